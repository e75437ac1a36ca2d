Namespace ws_entityupdate
Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class JobDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Adds a row already built with NewJobRow. Rows.Add rejects a row that belongs to another
        ''' table or is already in this one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddJobRow(ByVal row As JobRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds a row from field values and appends it. The array order must match the column
        ''' order set in InitClass: ID, Descrizione, URL, HomePage. Nothing in the ID slot leaves
        ''' that column unset, so the auto-increment value stays. For example, AddJobRow("Report",
        ''' "/r", True) on an empty table gives a row with ID 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddJobRow(ByVal Descrizione As String, ByVal URL As String, ByVal HomePage As Boolean) As JobRow
            ' NewRow goes through NewRowFromBuilder, so this cast to JobRow holds for rows made
            ' here.
            Dim rowJobRow As JobRow = CType(Me.NewRow,JobRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Descrizione, URL, HomePage}
            rowJobRow.ItemArray = columnValuesArray
            ' Adding to Rows applies the unique ID constraint and raises the row-changing and
            ' row-changed events, and with them the typed events below.
            Me.Rows.Add(rowJobRow)
            Return rowJobRow
        End Function
        
        ''' <summary>
        ''' Looks up a row through the primary key that InitClass declares on ID. It returns Nothing
        ''' when no row has that ID. Rows.Find throws on a table that has no primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As JobRow
            Return CType(Me.Rows.Find(New Object() {ID}),JobRow)
        End Function
        
        ''' <summary>
        ''' Enumerates the untyped Rows collection, so items come back as Object and are JobRow
        ''' instances that callers must cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' After the base copy, InitVars points the clone's typed column fields, by name, at the
        ''' columns the clone itself holds. The accessors then refer to the copy and not to this
        ''' table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As JobDataTable = CType(MyBase.Clone,JobDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base class calls this when it needs a fresh table of the same kind, as in Clone, so
        ''' copies stay JobDataTable instances.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New JobDataTable
        End Function
        
        ''' <summary>
        ''' Re-reads the column fields from the Columns collection by name. It is used after Clone
        ''' and deserialization, where the columns exist but the fields have not been bound. A
        ''' missing name leaves the field Nothing instead of throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnURL = MyBase.Columns("URL")
            Me.columnHomePage = MyBase.Columns("HomePage")
        End Sub
        
        ''' <summary>
        ''' Defines the schema for a newly built table. Columns are added in the order that
        ''' AddJobRow's value array relies on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.columnURL = New Global.System.Data.DataColumn("URL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnURL)
            Me.columnHomePage = New Global.System.Data.DataColumn("HomePage", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHomePage)
            ' The final True marks the constraint as the primary key, which is what lets FindByID
            ' use Rows.Find.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            ' With the default seed 0 and step 1, rows added without an explicit ID get 0, 1, 2
            ' and so on.
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        ''' <summary>
        ''' Creates a detached JobRow carrying the column defaults. It is not in Rows until
        ''' AddJobRow(row) is called.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewJobRow() As JobRow
            Return CType(Me.NewRow,JobRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this, and returning JobRow here is what makes every NewRow result
        ''' castable to JobRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New JobRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type to use when it creates typed row arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(JobRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first, so the untyped RowChanged event fires before the typed
            ' one. The typed event is raised only when a handler is attached, and no wrapper
            ' object is created otherwise.
            MyBase.OnRowChanged(e)
            If (Not (Me.JobRowChangedEvent) Is Nothing) Then
                RaiseEvent JobRowChanged(Me, New JobRowChangeEvent(CType(e.Row,JobRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same pattern as OnRowChanged, but before the change is committed. An exception from
            ' a typed handler propagates to the code that made the change.
            MyBase.OnRowChanging(e)
            If (Not (Me.JobRowChangingEvent) Is Nothing) Then
                RaiseEvent JobRowChanging(Me, New JobRowChangeEvent(CType(e.Row,JobRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires after deletion, when the row's RowState is Deleted, so reading its current
            ' field values throws.
            MyBase.OnRowDeleted(e)
            If (Not (Me.JobRowDeletedEvent) Is Nothing) Then
                RaiseEvent JobRowDeleted(Me, New JobRowChangeEvent(CType(e.Row,JobRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before deletion, while the row's field values can still be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me.JobRowDeletingEvent) Is Nothing) Then
                RaiseEvent JobRowDeleting(Me, New JobRowChangeEvent(CType(e.Row,JobRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveJobRow(ByVal row As JobRow)
            ' Rows.Remove takes the row out entirely instead of marking it Deleted, so no pending
            ' delete is left for a later database update.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the schema type used when the table is serialized to XML. It also makes sure the
        ''' dataset's own schema is in xs, and returns the same type whether or not it had to add
        ''' that schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A separate Data instance supplies the dataset namespace and the dataset schema used
            ' below.
            Dim ds As Data = New Data
            ' First particle: any number of elements from the XML Schema namespace, validated
            ' laxly. Decimal.MaxValue in MaxOccurs means unbounded.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' Second particle: one element from the diffgram namespace, since MinOccurs is 1 and
            ' MaxOccurs keeps its default of 1.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Two fixed attributes carry the dataset namespace and this table's type name in the
            ' generated type.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "JobDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The dataset schema is compared, in serialized form, with each schema xs already
            ' holds under the same target namespace.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' s1 receives the candidate schema's bytes once, while s2 is cleared and
                    ' rewritten for each registered schema.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared first, so the byte loop runs only for schemas of
                        ' the same serialized size.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Each pass reads one byte from each stream. The loop stops when s1
                            ' reaches its end or a byte pair differs. The body is empty because
                            ' the condition itself advances both streams.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match, and the type is returned
                            ' without adding the schema again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed on every exit from the Try, including the early
                    ' return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs had no schema for the namespace or none passed the comparison, so
            ' the dataset schema is registered here.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class LicenzyDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' The four column fields are set either by InitClass when a table is built or by InitVars
        ''' after cloning or deserialization. The Column properties below return them.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        Private columnCommessa As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' xPLANCode is an Integer column, matching the Integer parameter of AddLicenzyRow.
        ''' </summary>
        Private columnxPLANCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Numero is typed Short, so a stored value must fit in -32768 to 32767 or the conversion
        ''' into the column fails.
        ''' </summary>
        Private columnNumero As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds an empty, fully defined table named "Licenzy". InitClass runs between BeginInit
        ''' and EndInit, so the schema is set up as one initialization step.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Licenzy"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing table but creates no columns, so the column
        ''' fields stay Nothing here. table.DataSet must not be Nothing, because each comparison
        ''' reads it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the
            ' dataset's. Values that match keep being inherited from the containing dataset.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their names, for example "it-IT" against "en-US".
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores columns and rows from info. InitClass does not run on this path,
            ' so InitVars binds the fields by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommessaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommessa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property xPLANCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnxPLANCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumero
            End Get
        End Property
        
        ''' <summary>
        ''' Gives the same value as Rows.Count, and Browsable(false) hides it from property
        ''' browsers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Default property, so table(0) returns the first row already typed. An index outside 0 to
        ''' Count-1 makes the Rows indexer throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LicenzyRow
            Get
                Return CType(Me.Rows(index),LicenzyRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These typed counterparts of the base row events are raised from the OnRow overrides
        ''' below, with the row cast to LicenzyRow.
        ''' </summary>
        Public Event LicenzyRowChanging As LicenzyRowChangeEventHandler
        
        Public Event LicenzyRowChanged As LicenzyRowChangeEventHandler
        
        Public Event LicenzyRowDeleting As LicenzyRowChangeEventHandler
        
        Public Event LicenzyRowDeleted As LicenzyRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLicenzyRow(ByVal row As LicenzyRow)
            ' Appends a detached row from NewLicenzyRow. Rows.Add rejects a row that is already in
            ' a table.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Value order follows InitClass: ID, Commessa, xPLANCode, Numero. For example,
        ''' AddLicenzyRow("C-01", 42, 3) on an empty table stores ID 0 from the auto-increment,
        ''' since Nothing leaves ID unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLicenzyRow(ByVal Commessa As String, ByVal xPLANCode As Integer, ByVal Numero As Short) As LicenzyRow
            Dim rowLicenzyRow As LicenzyRow = CType(Me.NewRow,LicenzyRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Commessa, xPLANCode, Numero}
            rowLicenzyRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLicenzyRow)
            Return rowLicenzyRow
        End Function
        
        ''' <summary>
        ''' Uses the ID primary key declared in InitClass, and returns Nothing when no row matches.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As LicenzyRow
            Return CType(Me.Rows.Find(New Object() {ID}),LicenzyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Items are LicenzyRow instances returned as Object.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' InitVars after the base copy points the clone's column fields at the clone's own
            ' columns.
            Dim cln As LicenzyDataTable = CType(MyBase.Clone,LicenzyDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets base operations such as Clone create LicenzyDataTable instances instead of
            ' plain DataTables.
            Return New LicenzyDataTable
        End Function
        
        ''' <summary>
        ''' Names here must match those used in InitClass. A name that is not found leaves its field
        ''' Nothing, and the matching Column property then returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnCommessa = MyBase.Columns("Commessa")
            Me.columnxPLANCode = MyBase.Columns("xPLANCode")
            Me.columnNumero = MyBase.Columns("Numero")
        End Sub
        
        ''' <summary>
        ''' The order of Columns.Add sets the ItemArray positions that AddLicenzyRow depends on. ID
        ''' becomes a non-null, auto-incrementing primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnCommessa = New Global.System.Data.DataColumn("Commessa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommessa)
            Me.columnxPLANCode = New Global.System.Data.DataColumn("xPLANCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnxPLANCode)
            Me.columnNumero = New Global.System.Data.DataColumn("Numero", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumero)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        ''' <summary>
        ''' Detached row carrying the column defaults. Only AddLicenzyRow(row) puts it into the
        ''' table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLicenzyRow() As LicenzyRow
            Return CType(Me.NewRow,LicenzyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Makes the base NewRow produce LicenzyRow, which the casts in NewLicenzyRow and
            ' AddLicenzyRow rely on.
            Return New LicenzyRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LicenzyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Each OnRow override calls the base handler first, then raises the typed event only
            ' when a handler is attached.
            MyBase.OnRowChanged(e)
            If (Not (Me.LicenzyRowChangedEvent) Is Nothing) Then
                RaiseEvent LicenzyRowChanged(Me, New LicenzyRowChangeEvent(CType(e.Row,LicenzyRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LicenzyRowChangingEvent) Is Nothing) Then
                RaiseEvent LicenzyRowChanging(Me, New LicenzyRowChangeEvent(CType(e.Row,LicenzyRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Runs after deletion, when the row is in the Deleted state and its current values can
            ' no longer be read.
            MyBase.OnRowDeleted(e)
            If (Not (Me.LicenzyRowDeletedEvent) Is Nothing) Then
                RaiseEvent LicenzyRowDeleted(Me, New LicenzyRowChangeEvent(CType(e.Row,LicenzyRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Runs before deletion, while the row's values are still readable.
            MyBase.OnRowDeleting(e)
            If (Not (Me.LicenzyRowDeletingEvent) Is Nothing) Then
                RaiseEvent LicenzyRowDeleting(Me, New LicenzyRowChangeEvent(CType(e.Row,LicenzyRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLicenzyRow(ByVal row As LicenzyRow)
            ' Removes the row outright instead of marking it Deleted.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Same construction as JobDataTable.GetTypedTableSchema, with tableTypeName fixed to
        ''' "LicenzyDataTable". The dataset schema is added to xs unless the byte comparison finds
        ''' it already there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As Data = New Data
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LicenzyDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Contains is false for an empty xs, so a first call goes straight to xs.Add.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A registered schema of a different serialized length is skipped without
                        ' reading any bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Advances both streams together, stopping at the end of s1 or at the
                            ' first pair of differing bytes.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The streams are closed whether the method returns early on a match or falls
                    ' through to xs.Add.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Only reached when no registered schema passed the comparison.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LicenzyAttivationsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column references for ID, IDCommessa, HDD and Data, returned by the properties below.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIDCommessa As Global.System.Data.DataColumn
        
        Private columnHDD As Global.System.Data.DataColumn
        
        Private columnData As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates the table named "LicenzyAttivations" and builds its schema through InitClass,
        ''' between BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LicenzyAttivations"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies name, prefix and capacity from table. CaseSensitive, Locale and Namespace are
        ''' copied only where they differ from table's dataset, and the call throws if table has no
        ''' DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' Restores the table from serialized data, then InitVars rebinds the column fields by
            ' name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDCommessaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDCommessa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HDDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHDD
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the column named Data, which is held in columnData.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Row count of this table, equal to Rows.Count.
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Default indexer that returns the row at index as LicenzyAttivationsRow, and throws when
        ''' index is out of range.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LicenzyAttivationsRow
            Get
                Return CType(Me.Rows(index),LicenzyAttivationsRow)
            End Get
        End Property
        
    End Class
    
End Class
End Namespace
