' Holds part of a typed ADO.NET DataSet named Data: strongly typed tables and row classes that
' wrap DataTable and DataRow with named, typed access to fixed columns. Q_LibraryDownloadDataTable
' builds six columns when constructed. It creates Q_LibraryDownloadRow objects through
' NewRowFromBuilder and re-raises the base row change events as typed events. After
' deserialization or Clone it must call InitVars so its cached column fields point at the live
' columns. JobRow and LicenzyRow read their table's columns through a cached table reference and
' turn DBNull cast failures into StrongTypingException. The GetTypedTableSchema functions add the
' DataSet schema to an XmlSchemaSet only when a byte-identical copy is not already there.
Namespace ws_entityupdate
Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LibraryDownloadDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Calls the base handler first so DataTable's own RowChanged subscribers run, then raises
        ''' the typed event. The typed event args are built only when the implicit event field shows
        ''' at least one subscriber. The cast expects every row in this table to be a
        ''' LibraryDownloadRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LibraryDownloadRowChangedEvent) Is Nothing) Then
                RaiseEvent LibraryDownloadRowChanged(Me, New LibraryDownloadRowChangeEvent(CType(e.Row,LibraryDownloadRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as OnRowChanged, for the changing notification. Base handling runs before
        ''' the typed event, so typed subscribers see the row after any base-level handling of the
        ''' change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LibraryDownloadRowChangingEvent) Is Nothing) Then
                RaiseEvent LibraryDownloadRowChanging(Me, New LibraryDownloadRowChangeEvent(CType(e.Row,LibraryDownloadRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Re-raises the deleted notification as the typed LibraryDownloadRowDeleted event, after
        ''' the base event, and only when someone has subscribed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LibraryDownloadRowDeletedEvent) Is Nothing) Then
                RaiseEvent LibraryDownloadRowDeleted(Me, New LibraryDownloadRowChangeEvent(CType(e.Row,LibraryDownloadRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Re-raises the deleting notification as the typed LibraryDownloadRowDeleting event, after
        ''' the base event, and only when someone has subscribed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LibraryDownloadRowDeletingEvent) Is Nothing) Then
                RaiseEvent LibraryDownloadRowDeleting(Me, New LibraryDownloadRowChangeEvent(CType(e.Row,LibraryDownloadRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row from the Rows collection at once instead of marking it Deleted, so no
        ''' Deleted row state is left for change tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLibraryDownloadRow(ByVal row As LibraryDownloadRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the XML schema type that describes this table for XmlSerializer and ensures the
        ''' containing DataSet's schema is in xs. The type is a sequence of two wildcards plus two
        ''' fixed attributes. The DataSet schema is added to xs unless a byte-identical schema with
        ''' the same target namespace is already registered.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As Data = New Data
            ' First wildcard: zero or more elements from the XML Schema namespace, processed
            ' laxly. This lets an inline schema travel with the data.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaAny expresses an unbounded maxOccurs.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' Second wildcard: at least one element from the diffgram namespace, which carries the
            ' row data and its change state.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The fixed attribute values record the DataSet namespace and the table type name, so
            ' a reader can map the XML back to this table class.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LibraryDownloadDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' A fresh Data instance supplies the schema, so the comparison below works on the
            ' schema as the DataSet class defines it, not on any live instance's state.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs already holds schemas for this target namespace, both are serialized to
            ' memory so that duplicates can be found by content rather than by reference.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' s1 is written once; s2 is emptied and refilled for each candidate schema in
                    ' the namespace.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A length mismatch rules a candidate out without comparing bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads byte pairs until s1 is exhausted or a pair differs. For two
                            ' identical 1200-byte schemas, s1.Position ends at 1200. A difference
                            ' at the 41st byte stops the loop with the position at 41, short of
                            ' the end, so the candidate is skipped.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched. The existing schema
                            ' is reused and dsSchema is not added a second time.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Runs on every exit, including the early Return inside the loop, so both
                    ' memory streams are closed.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is absent or no registered schema matched byte for byte.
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
    Public Class Q_LibraryDownloadDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column references. InitClass sets them during normal construction, and InitVars
        ''' rebinds them by name after deserialization or Clone. The column properties return these
        ''' fields directly.
        ''' </summary>
        Private columnEntityImage As Global.System.Data.DataColumn
        
        Private columnEntityName As Global.System.Data.DataColumn
        
        Private columnEntityDescription As Global.System.Data.DataColumn
        
        Private columnEntityNameParent As Global.System.Data.DataColumn
        
        Private columnDateDownload As Global.System.Data.DataColumn
        
        Private columnIdClient As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Sets the table name, then creates the columns inside BeginInit/EndInit so that column
        ''' setup is treated as one initialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Q_LibraryDownload"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies CaseSensitive, Locale and Namespace only when they differ from the source table's
        ''' DataSet, so otherwise they follow the DataSet this table joins. table.DataSet must not
        ''' be Nothing. InitClass is not called, so no columns are created here and the column
        ''' fields stay Nothing.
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
        
        ''' <summary>
        ''' The base constructor restores the columns from the serialized data. InitVars then points
        ''' the cached fields at those restored columns, or the column properties would return
        ''' Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EntityImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntityImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EntityNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntityName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EntityDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntityDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EntityNameParentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntityNameParent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateDownloadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateDownload
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdClientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdClient
            End Get
        End Property
        
        ''' <summary>
        ''' Mirrors Rows.Count. Browsable(false) hides it from designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed indexer over Rows. An index outside 0..Count-1 fails in Rows. The cast holds
        ''' because NewRowFromBuilder makes every row a Q_LibraryDownloadRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Q_LibraryDownloadRow
            Get
                Return CType(Me.Rows(index),Q_LibraryDownloadRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of the base row events, raised by the OnRow* overrides below with the
        ''' row already cast to Q_LibraryDownloadRow.
        ''' </summary>
        Public Event Q_LibraryDownloadRowChanging As Q_LibraryDownloadRowChangeEventHandler
        
        Public Event Q_LibraryDownloadRowChanged As Q_LibraryDownloadRowChangeEventHandler
        
        Public Event Q_LibraryDownloadRowDeleting As Q_LibraryDownloadRowChangeEventHandler
        
        Public Event Q_LibraryDownloadRowDeleted As Q_LibraryDownloadRowChangeEventHandler
        
        ''' <summary>
        ''' Attaches a row obtained from NewQ_LibraryDownloadRow. Adding a row that already belongs
        ''' to a table fails in Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQ_LibraryDownloadRow(ByVal row As Q_LibraryDownloadRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and attaches a row in one call. The array order must match the column
        ''' order set by InitClass. For example, (Nothing, "Pump", "desc", "Root", Date.Today, 7)
        ''' puts "Pump" in EntityName and 7 in IdClient. Rows.Add then raises the change events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQ_LibraryDownloadRow(ByVal EntityImage() As Byte, ByVal EntityName As String, ByVal EntityDescription As String, ByVal EntityNameParent As String, ByVal DateDownload As Date, ByVal IdClient As Integer) As Q_LibraryDownloadRow
            Dim rowQ_LibraryDownloadRow As Q_LibraryDownloadRow = CType(Me.NewRow,Q_LibraryDownloadRow)
            Dim columnValuesArray() As Object = New Object() {EntityImage, EntityName, EntityDescription, EntityNameParent, DateDownload, IdClient}
            ' Assigning ItemArray sets every column at once, so a value of the wrong type for its
            ' column fails here, before the row is added.
            rowQ_LibraryDownloadRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQ_LibraryDownloadRow)
            Return rowQ_LibraryDownloadRow
        End Function
        
        ''' <summary>
        ''' Enumerates the untyped Rows collection. Callers get DataRow objects and must cast them
        ''' to Q_LibraryDownloadRow themselves.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base clone creates the copy through CreateInstance and copies the schema. InitVars
        ''' then rebinds the cached fields by name, so the column properties of the clone refer to
        ''' its own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Q_LibraryDownloadDataTable = CType(MyBase.Clone,Q_LibraryDownloadDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets the base class create copies of this exact typed table during Clone and similar
        ''' operations.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Q_LibraryDownloadDataTable
        End Function
        
        ''' <summary>
        ''' Looks each column up by name in the current Columns collection. A name that is not
        ''' present leaves the matching field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnEntityImage = MyBase.Columns("EntityImage")
            Me.columnEntityName = MyBase.Columns("EntityName")
            Me.columnEntityDescription = MyBase.Columns("EntityDescription")
            Me.columnEntityNameParent = MyBase.Columns("EntityNameParent")
            Me.columnDateDownload = MyBase.Columns("DateDownload")
            Me.columnIdClient = MyBase.Columns("IdClient")
        End Sub
        
        ''' <summary>
        ''' Creates the six columns in a fixed order. That order is the ItemArray order that
        ''' AddQ_LibraryDownloadRow depends on. No key, defaults or null constraints are set, so
        ''' every column accepts DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnEntityImage = New Global.System.Data.DataColumn("EntityImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntityImage)
            Me.columnEntityName = New Global.System.Data.DataColumn("EntityName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntityName)
            Me.columnEntityDescription = New Global.System.Data.DataColumn("EntityDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntityDescription)
            Me.columnEntityNameParent = New Global.System.Data.DataColumn("EntityNameParent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntityNameParent)
            Me.columnDateDownload = New Global.System.Data.DataColumn("DateDownload", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateDownload)
            Me.columnIdClient = New Global.System.Data.DataColumn("IdClient", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdClient)
            ' The caption differs from the column name, so bound controls show this header while
            ' code still uses "DateDownload".
            Me.columnDateDownload.Caption = "DateVersion"
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row with the table's schema. It becomes part of the table only
        ''' after AddQ_LibraryDownloadRow(row).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQ_LibraryDownloadRow() As Q_LibraryDownloadRow
            Return CType(Me.NewRow,Q_LibraryDownloadRow)
        End Function
        
        ''' <summary>
        ''' Every row the base class creates, through NewRow or loading, passes through here. That
        ''' is why the casts in Item and the typed events succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Q_LibraryDownloadRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type this table holds, for cases where it needs arrays of
        ''' rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Q_LibraryDownloadRow)
        End Function
        
        ''' <summary>
        ''' Raises the base RowChanged event, then the typed Q_LibraryDownloadRowChanged event. The
        ''' typed event args are built only when a subscriber exists.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Q_LibraryDownloadRowChangedEvent) Is Nothing) Then
                RaiseEvent Q_LibraryDownloadRowChanged(Me, New Q_LibraryDownloadRowChangeEvent(CType(e.Row,Q_LibraryDownloadRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raises the base RowChanging event, then the typed Q_LibraryDownloadRowChanging event,
        ''' only when a subscriber exists.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Q_LibraryDownloadRowChangingEvent) Is Nothing) Then
                RaiseEvent Q_LibraryDownloadRowChanging(Me, New Q_LibraryDownloadRowChangeEvent(CType(e.Row,Q_LibraryDownloadRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raises the base RowDeleted event, then the typed Q_LibraryDownloadRowDeleted event, only
        ''' when a subscriber exists.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Q_LibraryDownloadRowDeletedEvent) Is Nothing) Then
                RaiseEvent Q_LibraryDownloadRowDeleted(Me, New Q_LibraryDownloadRowChangeEvent(CType(e.Row,Q_LibraryDownloadRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raises the base RowDeleting event, then the typed Q_LibraryDownloadRowDeleting event,
        ''' only when a subscriber exists.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Q_LibraryDownloadRowDeletingEvent) Is Nothing) Then
                RaiseEvent Q_LibraryDownloadRowDeleting(Me, New Q_LibraryDownloadRowChangeEvent(CType(e.Row,Q_LibraryDownloadRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out immediately rather than marking it Deleted, so the removal
        ''' leaves no pending change state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQ_LibraryDownloadRow(ByVal row As Q_LibraryDownloadRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Named by the XmlSchemaProvider attribute on this class, so XmlSerializer calls it to
        ''' describe the table. It works like the LibraryDownloadDataTable version, with its own
        ''' type name as the fixed tableTypeName. The DataSet schema is added to xs only when no
        ''' byte-identical schema already shares its target namespace.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As Data = New Data
            ' Optional, unbounded, laxly processed elements from the XML Schema namespace, so an
            ' inline schema may precede the data.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' One or more laxly processed diffgram elements carrying the rows and their change
            ' state.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Fixed attributes that tie the serialized XML to the DataSet namespace and to this
            ' table class name.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Q_LibraryDownloadDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Schemas already registered under the same target namespace are compared by their
            ' serialized bytes to avoid adding a duplicate.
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
                        ' Equal lengths are required before the byte-by-byte comparison runs.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Stops at the first differing byte pair or at the end of s1. Only the
                            ' end-of-stream case counts as a match.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' A full match means xs already has this schema, so the type is
                            ' returned without adding anything.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Closes both streams whether the loop returns early, finishes, or throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' No identical schema was found, so the DataSet schema is registered alongside any
            ' others in the namespace.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class JobRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table, cast once in the constructor so each property reaches its column without a
        ''' lookup by name.
        ''' </summary>
        Private tableJob As JobDataTable
        
        ''' <summary>
        ''' The row is built by the base class through a DataRowBuilder. The cast requires the
        ''' owning table to be a JobDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableJob = CType(Me.Table,JobDataTable)
        End Sub
        
        ''' <summary>
        ''' No DBNull handling here: reading a DBNull ID fails in CType with InvalidCastException
        ''' rather than StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableJob.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableJob.IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull value makes the cast throw InvalidCastException, which is rethrown as
        ''' StrongTypingException naming the column and table. Check IsDescrizioneNull before
        ''' reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableJob.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'Job' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJob.DescrizioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same DBNull-to-StrongTypingException conversion as Descrizione. Use IsURLNull to test
        ''' first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property URL() As String
            Get
                Try 
                    Return CType(Me(Me.tableJob.URLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'URL' nella tabella 'Job' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJob.URLColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull value throws StrongTypingException instead of returning False, so
        ''' IsHomePageNull must be checked when the column may be empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HomePage() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJob.HomePageColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'HomePage' nella tabella 'Job' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJob.HomePageColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The only way to read this column without an exception when it holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableJob.DescrizioneColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull, after which the Descrizione getter throws until a string is assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableJob.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True when URL holds DBNull. Use it to guard the URL getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsURLNull() As Boolean
            Return Me.IsNull(Me.tableJob.URLColumn)
        End Function
        
        ''' <summary>
        ''' Clears URL to DBNull. The URL getter then throws until a value is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetURLNull()
            Me(Me.tableJob.URLColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True when HomePage holds DBNull. Use it to guard the HomePage getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHomePageNull() As Boolean
            Return Me.IsNull(Me.tableJob.HomePageColumn)
        End Function
        
        ''' <summary>
        ''' Clears HomePage to DBNull, which is distinct from False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHomePageNull()
            Me(Me.tableJob.HomePageColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LicenzyRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table, cached in the constructor for the column properties below.
        ''' </summary>
        Private tableLicenzy As LicenzyDataTable
        
        ''' <summary>
        ''' The cast requires the owning table to be a LicenzyDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLicenzy = CType(Me.Table,LicenzyDataTable)
        End Sub
        
        ''' <summary>
        ''' A DBNull ID is not caught here and surfaces as InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableLicenzy.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableLicenzy.IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull value is reported as StrongTypingException. Test IsCommessaNull first when the
        ''' column may be empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Commessa() As String
            Get
                Try 
                    Return CType(Me(Me.tableLicenzy.CommessaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Commessa' nella tabella 'Licenzy' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLicenzy.CommessaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer column with the same DBNull-to-StrongTypingException conversion. Guard reads
        ''' with IsxPLANCodeNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property xPLANCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLicenzy.xPLANCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'xPLANCode' nella tabella 'Licenzy' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLicenzy.xPLANCodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read as Short. A DBNull value throws StrongTypingException, so guard reads with
        ''' IsNumeroNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Numero() As Short
            Get
                Try 
                    Return CType(Me(Me.tableLicenzy.NumeroColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Numero' nella tabella 'Licenzy' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLicenzy.NumeroColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' True when Commessa holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommessaNull() As Boolean
            Return Me.IsNull(Me.tableLicenzy.CommessaColumn)
        End Function
        
        ''' <summary>
        ''' Clears Commessa to DBNull. The getter then throws until a value is assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommessaNull()
            Me(Me.tableLicenzy.CommessaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True when xPLANCode holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsxPLANCodeNull() As Boolean
            Return Me.IsNull(Me.tableLicenzy.xPLANCodeColumn)
        End Function
        
        ''' <summary>
        ''' Clears xPLANCode to DBNull, which is distinct from zero.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetxPLANCodeNull()
            Me(Me.tableLicenzy.xPLANCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True when Numero holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumeroNull() As Boolean
            Return Me.IsNull(Me.tableLicenzy.NumeroColumn)
        End Function
        
        ''' <summary>
        ''' Clears Numero to DBNull, which is distinct from zero.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumeroNull()
            Me(Me.tableLicenzy.NumeroColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
End Namespace
