' Defines two typed ADO.NET tables nested in the Data dataset. One holds SQL command text keyed by
' an auto-increment id and tied to a library version id. The other holds library version records
' with entity metadata, an image blob and file details. Each table creates its columns once in
' InitClass and keeps them in private fields that InitVars re-binds by name after cloning or
' deserialization, and it creates its own typed rows through NewRowFromBuilder. Base row events
' are re-raised as typed events after the base handling runs, and GetTypedTableSchema supplies the
' XML type used when either table is serialized on its own.
Option Strict Off
Option Explicit On

Namespace ws_entityupdate
Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LibraryVersionSQLDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' The base DataTable calls this when it needs an empty table of the same kind, as Clone
        ''' does, so copies stay LibraryVersionSQLDataTable rather than plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LibraryVersionSQLDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIdLibraryVersionSQL = MyBase.Columns("IdLibraryVersionSQL")
            Me.columnIdLibraryVersion = MyBase.Columns("IdLibraryVersion")
            Me.columnSQLCommand = MyBase.Columns("SQLCommand")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIdLibraryVersionSQL = New Global.System.Data.DataColumn("IdLibraryVersionSQL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdLibraryVersionSQL)
            Me.columnIdLibraryVersion = New Global.System.Data.DataColumn("IdLibraryVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdLibraryVersion)
            Me.columnSQLCommand = New Global.System.Data.DataColumn("SQLCommand", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSQLCommand)
            ' The True argument makes Constraint1 the primary key, which is what lets Rows.Find
            ' search by IdLibraryVersionSQL. The column must already be in the collection before
            ' the constraint is added.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdLibraryVersionSQL}, true))
            ' A row added without an id gets one from the table. With the default seed 0 and step
            ' 1, the first three rows added get 0, 1 and 2.
            Me.columnIdLibraryVersionSQL.AutoIncrement = true
            ' Null ids are rejected, so together with the unique flag every row has a distinct,
            ' non-null key.
            Me.columnIdLibraryVersionSQL.AllowDBNull = false
            Me.columnIdLibraryVersionSQL.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLibraryVersionSQLRow() As LibraryVersionSQLRow
            Return CType(Me.NewRow,LibraryVersionSQLRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LibraryVersionSQLRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LibraryVersionSQLRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LibraryVersionSQLRowChanged(Me, New LibraryVersionSQLRowChangeEvent(CType(e.Row,LibraryVersionSQLRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LibraryVersionSQLRowChanging(Me, New LibraryVersionSQLRowChangeEvent(CType(e.Row,LibraryVersionSQLRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LibraryVersionSQLRowDeleted(Me, New LibraryVersionSQLRowChangeEvent(CType(e.Row,LibraryVersionSQLRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LibraryVersionSQLRowDeleting(Me, New LibraryVersionSQLRowChangeEvent(CType(e.Row,LibraryVersionSQLRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLibraryVersionSQLRow(ByVal row As LibraryVersionSQLRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway Data instance is created only to read its namespace and serializable
            ' schema.
            Dim ds As Data = New Data()
            ' Zero or more elements from the XML Schema namespace (MaxOccurs Decimal.MaxValue
            ' means unbounded), validated laxly so unknown content is not rejected.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' MinOccurs 1 with the default MaxOccurs of 1 requires exactly one diffgram element
            ' carrying the row data.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Fixed attribute values let a reader match the XML back to this dataset namespace and
            ' this table type.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LibraryVersionSQLDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only when xs already holds a schema for the same target namespace is a comparison
            ' needed; otherwise it goes straight to Add.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is written into s1 once and reused for every candidate.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 before each write keeps bytes from a longer earlier
                        ' candidate from remaining at its end.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Unequal lengths reject a candidate without reading any bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Advances both streams in step until a pair of bytes differs or s1
                            ' reaches its end. Reaching the end of s1 is treated as a match.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' A matching schema is already in xs, so it returns without adding
                                ' it again.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit path, including the
                    ' early Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no candidate matched, so the dataset schema
            ' joins the set before the type is returned.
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
    Public Class Q_LibraryVersionDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column references, set by InitClass on construction and by InitVars after cloning
        ''' or deserialization. The Column properties return them directly.
        ''' </summary>
        Private columnIdLibraryVersion As Global.System.Data.DataColumn
        
        Private columnEntityImage As Global.System.Data.DataColumn
        
        Private columnEntityName As Global.System.Data.DataColumn
        
        Private columnEntityDescription As Global.System.Data.DataColumn
        
        Private columnEntityNameParent As Global.System.Data.DataColumn
        
        Private columnEntityCode As Global.System.Data.DataColumn
        
        Private columnVersion As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnDateVersion As Global.System.Data.DataColumn
        
        Private columnIdClient As Global.System.Data.DataColumn
        
        Private columnIdType As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' FileLength is the only column given a default value (0) in InitClass.
        ''' </summary>
        Private columnFileLength As Global.System.Data.DataColumn
        
        Private columnFileName As Global.System.Data.DataColumn
        
        Private columnFileContentType As Global.System.Data.DataColumn
        
        Private columnUpDateType As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Q_LibraryVersion"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only where the source differs from
            ' its dataset; otherwise they keep the defaults. Locales are compared by name, so two
            ' cultures that both print as "en-US" count as equal.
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
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdLibraryVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdLibraryVersion
            End Get
        End Property
        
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
        Public ReadOnly Property EntityCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntityCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdClientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdClient
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FileLengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileLength
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FileContentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileContentType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UpDateTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpDateType
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(false) hides Count from designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, including rows marked Deleted that have not yet been
                ' accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Q_LibraryVersionRow
            Get
                ' The index is zero-based over Rows, and an out-of-range index fails inside Rows.
                ' The cast holds because every row here is a Q_LibraryVersionRow.
                Return CType(Me.Rows(index),Q_LibraryVersionRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These four events are raised by the OnRow* overrides below, each after the matching base
        ''' event.
        ''' </summary>
        Public Event Q_LibraryVersionRowChanging As Q_LibraryVersionRowChangeEventHandler
        
        Public Event Q_LibraryVersionRowChanged As Q_LibraryVersionRowChangeEventHandler
        
        Public Event Q_LibraryVersionRowDeleting As Q_LibraryVersionRowChangeEventHandler
        
        Public Event Q_LibraryVersionRowDeleted As Q_LibraryVersionRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQ_LibraryVersionRow(ByVal row As Q_LibraryVersionRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQ_LibraryVersionRow( _
                    ByVal EntityImage() As Byte,  _
                    ByVal EntityName As String,  _
                    ByVal EntityDescription As String,  _
                    ByVal EntityNameParent As String,  _
                    ByVal EntityCode As String,  _
                    ByVal Version As String,  _
                    ByVal Description As String,  _
                    ByVal DateVersion As Date,  _
                    ByVal IdClient As Integer,  _
                    ByVal IdType As Short,  _
                    ByVal FileLength As Integer,  _
                    ByVal FileName As String,  _
                    ByVal FileContentType As String,  _
                    ByVal UpDateType As Short) As Q_LibraryVersionRow
            ' NewRow is used instead of NewQ_LibraryVersionRow, with the same result through
            ' NewRowFromBuilder.
            Dim rowQ_LibraryVersionRow As Q_LibraryVersionRow = CType(Me.NewRow,Q_LibraryVersionRow)
            ' Slot 0 is Nothing so the auto-increment IdLibraryVersion column supplies the key.
            ' The rest must follow InitClass order exactly: counting from 0, slot 11 is FileLength
            ' and slot 14 is UpDateType.
            Dim columnValuesArray() As Object = New Object() {Nothing, EntityImage, EntityName, EntityDescription, EntityNameParent, EntityCode, Version, Description, DateVersion, IdClient, IdType, FileLength, FileName, FileContentType, UpDateType}
            rowQ_LibraryVersionRow.ItemArray = columnValuesArray
            ' Adding checks the IdLibraryVersion unique constraint, so a clashing key throws here
            ' and the row is not added.
            Me.Rows.Add(rowQ_LibraryVersionRow)
            Return rowQ_LibraryVersionRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIdLibraryVersion(ByVal IdLibraryVersion As Integer) As Q_LibraryVersionRow
            ' Rows.Find searches the primary key set by Constraint1 and returns Nothing when no
            ' row has that id.
            Return CType(Me.Rows.Find(New Object() {IdLibraryVersion}),Q_LibraryVersionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Q_LibraryVersionDataTable = CType(MyBase.Clone,Q_LibraryVersionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Q_LibraryVersionDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIdLibraryVersion = MyBase.Columns("IdLibraryVersion")
            Me.columnEntityImage = MyBase.Columns("EntityImage")
            Me.columnEntityName = MyBase.Columns("EntityName")
            Me.columnEntityDescription = MyBase.Columns("EntityDescription")
            Me.columnEntityNameParent = MyBase.Columns("EntityNameParent")
            Me.columnEntityCode = MyBase.Columns("EntityCode")
            Me.columnVersion = MyBase.Columns("Version")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDateVersion = MyBase.Columns("DateVersion")
            Me.columnIdClient = MyBase.Columns("IdClient")
            Me.columnIdType = MyBase.Columns("IdType")
            Me.columnFileLength = MyBase.Columns("FileLength")
            Me.columnFileName = MyBase.Columns("FileName")
            Me.columnFileContentType = MyBase.Columns("FileContentType")
            Me.columnUpDateType = MyBase.Columns("UpDateType")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIdLibraryVersion = New Global.System.Data.DataColumn("IdLibraryVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdLibraryVersion)
            Me.columnEntityImage = New Global.System.Data.DataColumn("EntityImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntityImage)
            Me.columnEntityName = New Global.System.Data.DataColumn("EntityName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntityName)
            Me.columnEntityDescription = New Global.System.Data.DataColumn("EntityDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntityDescription)
            Me.columnEntityNameParent = New Global.System.Data.DataColumn("EntityNameParent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntityNameParent)
            Me.columnEntityCode = New Global.System.Data.DataColumn("EntityCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntityCode)
            Me.columnVersion = New Global.System.Data.DataColumn("Version", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersion)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnDateVersion = New Global.System.Data.DataColumn("DateVersion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateVersion)
            Me.columnIdClient = New Global.System.Data.DataColumn("IdClient", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdClient)
            Me.columnIdType = New Global.System.Data.DataColumn("IdType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdType)
            Me.columnFileLength = New Global.System.Data.DataColumn("FileLength", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileLength)
            Me.columnFileName = New Global.System.Data.DataColumn("FileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileName)
            Me.columnFileContentType = New Global.System.Data.DataColumn("FileContentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileContentType)
            Me.columnUpDateType = New Global.System.Data.DataColumn("UpDateType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpDateType)
            ' As the primary key, Constraint1 is what FindByIdLibraryVersion relies on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdLibraryVersion}, true))
            ' Keys come from the table: with the default seed 0 and step 1, three rows added
            ' through the value overload get ids 0, 1 and 2.
            Me.columnIdLibraryVersion.AutoIncrement = true
            Me.columnIdLibraryVersion.AllowDBNull = false
            Me.columnIdLibraryVersion.Unique = true
            ' A new row reads 0 for FileLength instead of DBNull; every other column without a
            ' value starts as DBNull.
            Me.columnFileLength.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQ_LibraryVersionRow() As Q_LibraryVersionRow
            Return CType(Me.NewRow,Q_LibraryVersionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Q_LibraryVersionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Q_LibraryVersionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Q_LibraryVersionRowChanged(Me, New Q_LibraryVersionRowChangeEvent(CType(e.Row,Q_LibraryVersionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Q_LibraryVersionRowChanging(Me, New Q_LibraryVersionRowChangeEvent(CType(e.Row,Q_LibraryVersionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Q_LibraryVersionRowDeleted(Me, New Q_LibraryVersionRowChangeEvent(CType(e.Row,Q_LibraryVersionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Q_LibraryVersionRowDeleting(Me, New Q_LibraryVersionRowChangeEvent(CType(e.Row,Q_LibraryVersionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQ_LibraryVersionRow(ByVal row As Q_LibraryVersionRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Data = New Data()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The namespace attribute is fixed to the dataset namespace read from a fresh Data
            ' instance.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' This fixed type name is what tells the serialized XML apart from the sibling table's
            ' type.
            attribute2.FixedValue = "Q_LibraryVersionDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A schema set without this target namespace skips the comparison and gets the schema
            ' added directly.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is reset for each candidate so only the current schema's bytes are
                        ' compared.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Both ReadByte calls run on each pass, so the streams stay aligned;
                            ' the loop ends at the first unequal pair or at the end of s1.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Ending at the end of s1 counts as a match, so the set is left
                            ' unchanged.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed whether the loop returned early, finished or threw.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' No stored schema matched, so the dataset schema is added before the type is
            ' returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
End Namespace
