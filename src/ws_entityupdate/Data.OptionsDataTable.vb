' Defines typed tables nested in the Data dataset. Each table builds its columns and an
' auto-incrementing ID key in InitClass, keeps the columns in private fields that InitVars rebinds
' by name after cloning or deserialization, and wraps the untyped DataTable members with typed
' add, find, index and remove members. Row change and delete notifications are passed to the base
' class first and then raised again as table-specific events carrying the typed row.
' GetTypedTableSchema gives XML serialization a wrapper type and adds the dataset schema to the
' caller's schema set unless an equal copy is already there.
Option Strict Off
Option Explicit On

Namespace ws_entityupdate
Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LicenzyAttivationsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Raised from OnRowChanging after the base DataTable handlers have run. It carries the
        ''' same DataRowAction the base event received.
        ''' </summary>
        Public Event LicenzyAttivationsRowChanging As LicenzyAttivationsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanged after the base handlers, so generic RowChanged subscribers
        ''' always see a change before typed subscribers do.
        ''' </summary>
        Public Event LicenzyAttivationsRowChanged As LicenzyAttivationsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting, which also runs when RemoveLicenzyAttivationsRow removes a
        ''' row.
        ''' </summary>
        Public Event LicenzyAttivationsRowDeleting As LicenzyAttivationsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted once the base class has marked the row deleted.
        ''' </summary>
        Public Event LicenzyAttivationsRowDeleted As LicenzyAttivationsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLicenzyAttivationsRow(ByVal row As LicenzyAttivationsRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and attaches a row in one call and returns it, so the caller can read the
        ''' ID assigned to it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLicenzyAttivationsRow(ByVal IDCommessa As Integer, ByVal HDD As String, ByVal Data As Date) As LicenzyAttivationsRow
            Dim rowLicenzyAttivationsRow As LicenzyAttivationsRow = CType(Me.NewRow,LicenzyAttivationsRow)
            ' The values must follow the column order set in InitClass: ID, IDCommessa, HDD, Data.
            ' Passing Nothing for ID leaves that slot untouched, so the AutoIncrement value is
            ' kept. With the default seed 0 and step 1, the first row added gets ID 0 and the next
            ' gets ID 1.
            Dim columnValuesArray() As Object = New Object() {Nothing, IDCommessa, HDD, Data}
            rowLicenzyAttivationsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLicenzyAttivationsRow)
            Return rowLicenzyAttivationsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As LicenzyAttivationsRow
            ' Rows.Find works only because InitClass makes ID the primary key. It returns Nothing
            ' when no row has the given ID.
            Return CType(Me.Rows.Find(New Object() {ID}),LicenzyAttivationsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Yields the rows as untyped objects in Rows order, so a For Each loop over the table
            ' casts each item to the typed row.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' MyBase.Clone builds the new table through CreateInstance and copies the schema into
            ' it. InitVars then reads the column fields again by name, so the copy's typed column
            ' properties point at its own columns and not at this table's.
            Dim cln As LicenzyAttivationsDataTable = CType(MyBase.Clone,LicenzyAttivationsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base class calls this whenever it needs a new empty instance, as in Clone, so
            ' that the copy has the typed class.
            Return New LicenzyAttivationsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Columns are looked up by name and a missing name gives Nothing. Any column renamed
            ' in InitClass must be renamed here too, or the matching property returns Nothing
            ' after a clone or deserialization.
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDCommessa = MyBase.Columns("IDCommessa")
            Me.columnHDD = MyBase.Columns("HDD")
            Me.columnData = MyBase.Columns("Data")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' The order in which columns are added here fixes the positions that
            ' AddLicenzyAttivationsRow writes to through ItemArray.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDCommessa = New Global.System.Data.DataColumn("IDCommessa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCommessa)
            Me.columnHDD = New Global.System.Data.DataColumn("HDD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHDD)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            ' The True argument makes this constraint the primary key, which FindByID needs.
            ' Because ID is also the key, a duplicate ID fails when the row is added.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            ' No seed or step is set, so IDs begin at 0 and rise by 1 for each new row in this
            ' table instance.
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLicenzyAttivationsRow() As LicenzyAttivationsRow
            ' NewRow goes through NewRowFromBuilder, which is why this cast holds. The row is
            ' detached until it is passed to AddLicenzyAttivationsRow.
            Return CType(Me.NewRow,LicenzyAttivationsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row this table creates is built here, which is what lets the event overrides
            ' and indexers cast e.Row or Rows(i) to the typed row.
            Return New LicenzyAttivationsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base class the element type to use when it builds row arrays, for example
            ' from Select.
            Return GetType(LicenzyAttivationsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call comes first so that the untyped RowChanged event fires before the
            ' typed one.
            MyBase.OnRowChanged(e)
            RaiseEvent LicenzyAttivationsRowChanged(Me, New LicenzyAttivationsRowChangeEvent(CType(e.Row,LicenzyAttivationsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' The base handlers run first, so an exception thrown by a RowChanging subscriber
            ' stops the typed event from being raised.
            RaiseEvent LicenzyAttivationsRowChanging(Me, New LicenzyAttivationsRowChangeEvent(CType(e.Row,LicenzyAttivationsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' The row still reports the deleted state when typed subscribers receive it.
            RaiseEvent LicenzyAttivationsRowDeleted(Me, New LicenzyAttivationsRowChangeEvent(CType(e.Row,LicenzyAttivationsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Runs before the row is marked deleted, so handlers can still read its current
            ' values.
            RaiseEvent LicenzyAttivationsRowDeleting(Me, New LicenzyAttivationsRowChangeEvent(CType(e.Row,LicenzyAttivationsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLicenzyAttivationsRow(ByVal row As LicenzyAttivationsRow)
            ' Rows.Remove deletes the row and accepts that deletion at once. The deleting and
            ' deleted events fire, but no pending deletion is left for a later update.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The returned type describes the table to XML serialization only as wildcard content,
            ' and the real column layout lives in the dataset schema added to xs.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' This Data instance is created only to read its Namespace and its serializable
            ' schema, and it is never filled.
            Dim ds As Data = New Data()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard accepts zero or more elements from the XML Schema namespace.
            ' Decimal.MaxValue is the value that schema particles treat as unbounded.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard requires at least one element from the diffgram namespace, where
            ' a DataTable writes its row data and change state.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' Fixed attribute values tell the reader which dataset namespace and which typed table
            ' class the payload belongs to.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LicenzyAttivationsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The schema for the whole dataset is used, not only this table's schema.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' If the set already holds schemas for this target namespace, each one is serialized
            ' and compared with this schema before anything is added.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is written once. s2 is emptied with SetLength(0) and
                    ' written again for every candidate schema.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas with different lengths are skipped without a byte compare.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop reads one byte from each stream in step and stops at the
                            ' end of s1 or at the first pair of bytes that differ. Reaching the
                            ' end of s1 is taken to mean a match.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' A match returns early, so the dataset schema is not added to xs
                                ' a second time.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The streams are closed here even when a schema write fails or the early
                    ' Return is taken.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs had no schema for this namespace or no existing schema matched. The
            ' dataset schema is then added to the caller's set.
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
    Partial Public Class OptionsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' This field and the other column fields below are set by InitClass in the public
        ''' constructor and by InitVars after cloning or deserialization. They back the read-only
        ''' column properties.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        Private columnNews As Global.System.Data.DataColumn
        
        Private columnSplash As Global.System.Data.DataColumn
        
        Private columnchkSplash As Global.System.Data.DataColumn
        
        Private columnchkJobHome As Global.System.Data.DataColumn
        
        Private columnVellaTix As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The table name is set before InitClass. BeginInit and EndInit defer applying the
            ' constraint and key settings until every column has been added.
            Me.TableName = "Options"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only where the source table overrides
            ' its dataset, so settings the dataset supplies are not pinned on this table.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString culture names, so two CultureInfo objects
            ' with the same name count as equal.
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
            ' The base constructor restores columns and rows from the serialized data. InitVars
            ' then binds the column fields to those restored columns by name.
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
        Public ReadOnly Property NewsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNews
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SplashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSplash
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chkSplashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchkSplash
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chkJobHomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchkJobHome
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VellaTixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVellaTix
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Same as Rows.Count. Browsable(False) hides this property from designer property
                ' grids.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As OptionsRow
            Get
                ' The index is zero-based in Rows order. An index out of range throws from the
                ' Rows indexer.
                Return CType(Me.Rows(index),OptionsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised from OnRowChanging after the base handlers, carrying the typed OptionsRow and the
        ''' original action.
        ''' </summary>
        Public Event OptionsRowChanging As OptionsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanged after the base RowChanged handlers have run.
        ''' </summary>
        Public Event OptionsRowChanged As OptionsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting, which also runs when RemoveOptionsRow removes a row.
        ''' </summary>
        Public Event OptionsRowDeleting As OptionsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted once the row has been marked deleted.
        ''' </summary>
        Public Event OptionsRowDeleted As OptionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddOptionsRow(ByVal row As OptionsRow)
            ' The row must come from NewOptionsRow on this table. Rows.Add throws if the row
            ' belongs to another table or if its ID breaks the unique key.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddOptionsRow(ByVal News As String, ByVal Splash As String, ByVal chkSplash As Boolean, ByVal chkJobHome As Boolean, ByVal VellaTix As String) As OptionsRow
            Dim rowOptionsRow As OptionsRow = CType(Me.NewRow,OptionsRow)
            ' The order must match InitClass: ID, News, Splash, chkSplash, chkJobHome, VellaTix.
            ' Nothing in slot 0 keeps the auto-increment ID. For example, AddOptionsRow("a", "b",
            ' True, False, "c") on an empty table gives ID 0 and chkSplash True.
            Dim columnValuesArray() As Object = New Object() {Nothing, News, Splash, chkSplash, chkJobHome, VellaTix}
            rowOptionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOptionsRow)
            Return rowOptionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As OptionsRow
            ' Relies on the primary key set in InitClass and returns Nothing when no row has that
            ' ID.
            Return CType(Me.Rows.Find(New Object() {ID}),OptionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Yields the rows as untyped objects in Rows order.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' InitVars runs on the copy so its column properties point at its own columns, as in
            ' the other table's Clone.
            Dim cln As OptionsDataTable = CType(MyBase.Clone,OptionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Used by the base class whenever it needs a new empty instance, such as during Clone,
            ' so the copy has the typed class.
            Return New OptionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Name lookups return Nothing for a missing column, so these names must stay in step
            ' with InitClass.
            Me.columnID = MyBase.Columns("ID")
            Me.columnNews = MyBase.Columns("News")
            Me.columnSplash = MyBase.Columns("Splash")
            Me.columnchkSplash = MyBase.Columns("chkSplash")
            Me.columnchkJobHome = MyBase.Columns("chkJobHome")
            Me.columnVellaTix = MyBase.Columns("VellaTix")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Column positions follow this order of Add calls. AddOptionsRow depends on that
            ' order.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNews = New Global.System.Data.DataColumn("News", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNews)
            Me.columnSplash = New Global.System.Data.DataColumn("Splash", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSplash)
            Me.columnchkSplash = New Global.System.Data.DataColumn("chkSplash", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchkSplash)
            Me.columnchkJobHome = New Global.System.Data.DataColumn("chkJobHome", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchkJobHome)
            Me.columnVellaTix = New Global.System.Data.DataColumn("VellaTix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVellaTix)
            ' The True flag makes ID the primary key, which FindByID uses.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            ' The default seed and step give IDs 0, 1, 2 and so on within each table instance.
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewOptionsRow() As OptionsRow
            ' The cast holds because NewRow builds rows through NewRowFromBuilder. The new row is
            ' detached until it is added.
            Return CType(Me.NewRow,OptionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Makes every row of this table an OptionsRow, which the event overrides and the
            ' indexer rely on when they cast.
            Return New OptionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Gives the base class the element type for the row arrays it builds.
            Return GetType(OptionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handlers run before the typed OptionsRowChanged subscribers.
            MyBase.OnRowChanged(e)
            RaiseEvent OptionsRowChanged(Me, New OptionsRowChangeEvent(CType(e.Row,OptionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' An exception thrown by a base RowChanging subscriber stops the typed event from
            ' being raised.
            RaiseEvent OptionsRowChanging(Me, New OptionsRowChangeEvent(CType(e.Row,OptionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' Typed subscribers receive the row in its deleted state.
            RaiseEvent OptionsRowDeleted(Me, New OptionsRowChangeEvent(CType(e.Row,OptionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Runs before the deletion, while the row's values can still be read.
            RaiseEvent OptionsRowDeleting(Me, New OptionsRowChangeEvent(CType(e.Row,OptionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveOptionsRow(ByVal row As OptionsRow)
            ' Deletes the row and accepts the deletion at once, so no pending deletion remains for
            ' a later update.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the same wildcard wrapper as the other table's GetTypedTableSchema. Only the
            ' tableTypeName value differs.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Data = New Data()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue stands for an unbounded occurrence count.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' At least one diffgram element is required.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' The fixed table type name tells the reader to rebuild this typed table class.
            attribute2.FixedValue = "OptionsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Schemas already in the set under this namespace are compared with the dataset schema
            ' by their serialized bytes.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A length mismatch skips the byte compare for that candidate.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Stops at the end of s1 or at the first pair of bytes that differ.
                            ' Ending at the end of s1 is counted as a match.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' A match returns without adding a second copy of the schema.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed on every exit path, including the early Return.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Runs when no schema in xs matched. The dataset schema is then added to the caller's
            ' set.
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
    Partial Public Class UnderConstructionDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' Sets the table name before initializing, and BeginInit and EndInit defer applying
            ' constraints until the columns from InitClass are in place.
            Me.TableName = "UnderConstruction"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
End Namespace
