Option Strict Off
Option Explicit On

Namespace ws_entityupdate
Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LibraryClientDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Returns the XML schema type for this table. The type is a sequence of zero or more
        ''' elements from the XML Schema namespace, followed by one DiffGram element. Two fixed
        ''' attributes carry the dataset namespace and the table type name. It also puts the
        ''' dataset's own schema into xs. If xs already holds a schema with the same target
        ''' namespace and a byte-identical serialized form, that schema is reused and nothing is
        ''' added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A new Data instance is built on every call, only to read its Namespace and its
            ' serializable schema.
            Dim ds As Data = New Data()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue makes this particle optional and
            ' unbounded, so any number of schema elements may come before the DiffGram.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with the default MaxOccurs of 1 requires exactly one DiffGram element
            ' after the schema elements.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' FixedValue pins the attribute to the dataset's namespace, so a document with any
            ' other value for it does not validate against this type.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LibraryClientDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Contains matches by target namespace only. The byte comparison below decides whether
            ' a schema already in the set is really the same one.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is written once into s1. Each candidate is written into
                    ' s2 in turn and compared against it.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' SetLength(0) clears the previous candidate from s2. Without it, s2's
                        ' length would add up across iterations and no later candidate could
                        ' match.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A length mismatch rejects the candidate at once. Equal lengths also mean
                        ' s2 cannot run out of bytes before s1 does in the loop below.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Both streams advance one byte per test. The loop stops at the end of
                            ' s1 or at the first differing byte. Example: two 10-byte streams that
                            ' differ at index 3 stop after the fourth read, with Position 4, which
                            ' is not 10.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Position reaches Length only when every byte matched. Two empty
                            ' streams also count as a match.
                            If (s1.Position = s1.Length) Then
                                ' An identical schema is already registered, so the type is
                                ' returned without adding a duplicate. The Finally block still
                                ' closes both streams.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed in Finally, so they are released on the early Return
                    ' and also when Write throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This is reached when no schema with this namespace exists, or none matches byte for
            ' byte. The dataset schema is then added before the type is returned.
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
    Public Class LibraryVersionDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' The column fields are cached so the typed properties skip name lookups. InitClass
        ''' creates them for a new table, and InitVars rebinds them after deserialization or Clone.
        ''' </summary>
        Private columnIdLibraryVersion As Global.System.Data.DataColumn
        
        Private columnEntityName As Global.System.Data.DataColumn
        
        Private columnVersion As Global.System.Data.DataColumn
        
        Private columnFileByte As Global.System.Data.DataColumn
        
        Private columnFileLength As Global.System.Data.DataColumn
        
        Private columnFileContentType As Global.System.Data.DataColumn
        
        Private columnFileName As Global.System.Data.DataColumn
        
        Private columnIdType As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnDateVersion As Global.System.Data.DataColumn
        
        Private columnUpDateType As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Names the table "LibraryVersion" and builds its columns and constraint in InitClass,
        ''' bracketed by BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LibraryVersion"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies the name, prefix and capacity from table. CaseSensitive, Locale and Namespace are
        ''' copied only when they differ from the table's DataSet, so values the DataSet supplies
        ''' stay inherited. table.DataSet must not be Nothing, or the comparisons throw. This
        ''' constructor adds no columns and leaves the column fields unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' The locales are compared by their ToString culture names, not by reference.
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
        ''' The base constructor restores the columns from the serialized data, and InitVars then
        ''' points the cached fields at them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each column property returns the field set by InitClass or InitVars. It is Nothing until
        ''' one of them has run on this instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdLibraryVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdLibraryVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EntityNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntityName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FileByteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileByte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FileLengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileLength
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FileContentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileContentType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdType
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
        Public ReadOnly Property UpDateTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpDateType
            End Get
        End Property
        
        ''' <summary>
        ''' Count is Rows.Count. Browsable(false) keeps it out of designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The cast always succeeds for rows this table created, because NewRowFromBuilder builds
        ''' every row as a LibraryVersionRow. An out-of-range index throws from Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LibraryVersionRow
            Get
                Return CType(Me.Rows(index),LibraryVersionRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These four typed events are raised from the OnRow overrides, after the base DataTable
        ''' events for the same change.
        ''' </summary>
        Public Event LibraryVersionRowChanging As LibraryVersionRowChangeEventHandler
        
        Public Event LibraryVersionRowChanged As LibraryVersionRowChangeEventHandler
        
        Public Event LibraryVersionRowDeleting As LibraryVersionRowChangeEventHandler
        
        Public Event LibraryVersionRowDeleted As LibraryVersionRowChangeEventHandler
        
        ''' <summary>
        ''' The row must be detached and created by this table, for example with
        ''' NewLibraryVersionRow. DataRowCollection.Add throws if the row belongs to another table
        ''' or is already added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLibraryVersionRow(ByVal row As LibraryVersionRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' The arguments are placed by position into the row's ItemArray. Their order must match
        ''' the column order set in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLibraryVersionRow( _
                    ByVal EntityName As String,  _
                    ByVal Version As String,  _
                    ByVal FileByte() As Byte,  _
                    ByVal FileLength As Integer,  _
                    ByVal FileContentType As String,  _
                    ByVal FileName As String,  _
                    ByVal IdType As Short,  _
                    ByVal Description As String,  _
                    ByVal DateVersion As Date,  _
                    ByVal UpDateType As Short) As LibraryVersionRow
            Dim rowLibraryVersionRow As LibraryVersionRow = CType(Me.NewRow,LibraryVersionRow)
            ' Slot 0 is left Nothing so IdLibraryVersion keeps the auto-increment value the new
            ' row received. With the default seed 0 and step 1, the first row gets 0 and the next
            ' gets 1. The other ten values follow InitClass order.
            Dim columnValuesArray() As Object = New Object() {Nothing, EntityName, Version, FileByte, FileLength, FileContentType, FileName, IdType, Description, DateVersion, UpDateType}
            ' Setting ItemArray converts and checks each value. A type mismatch throws here,
            ' before the row joins the table.
            rowLibraryVersionRow.ItemArray = columnValuesArray
            ' Adding enforces Constraint1. A duplicate IdLibraryVersion raises a
            ' ConstraintException, and the row is not added.
            Me.Rows.Add(rowLibraryVersionRow)
            Return rowLibraryVersionRow
        End Function
        
        ''' <summary>
        ''' Rows.Find searches the primary key, which InitClass sets to IdLibraryVersion through
        ''' Constraint1. It returns Nothing when no row has that id.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIdLibraryVersion(ByVal IdLibraryVersion As Integer) As LibraryVersionRow
            Return CType(Me.Rows.Find(New Object() {IdLibraryVersion}),LibraryVersionRow)
        End Function
        
        ''' <summary>
        ''' Enumerates Rows directly, so callers get DataRow objects that can be cast to
        ''' LibraryVersionRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' After the base copies the schema, InitVars rebinds the cached fields to the clone's own
        ''' columns. Without it, the clone's properties would not point at its own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LibraryVersionDataTable = CType(MyBase.Clone,LibraryVersionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base class calls this whenever it needs a fresh instance, such as in Clone, so
        ''' copies stay LibraryVersionDataTable rather than a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LibraryVersionDataTable()
        End Function
        
        ''' <summary>
        ''' Looks up each column by name. A column that is missing, for example from a foreign
        ''' schema, leaves its field Nothing instead of throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIdLibraryVersion = MyBase.Columns("IdLibraryVersion")
            Me.columnEntityName = MyBase.Columns("EntityName")
            Me.columnVersion = MyBase.Columns("Version")
            Me.columnFileByte = MyBase.Columns("FileByte")
            Me.columnFileLength = MyBase.Columns("FileLength")
            Me.columnFileContentType = MyBase.Columns("FileContentType")
            Me.columnFileName = MyBase.Columns("FileName")
            Me.columnIdType = MyBase.Columns("IdType")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDateVersion = MyBase.Columns("DateVersion")
            Me.columnUpDateType = MyBase.Columns("UpDateType")
        End Sub
        
        ''' <summary>
        ''' Defines the eleven columns in a fixed order. AddLibraryVersionRow depends on that order
        ''' for its positional value array.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIdLibraryVersion = New Global.System.Data.DataColumn("IdLibraryVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdLibraryVersion)
            Me.columnEntityName = New Global.System.Data.DataColumn("EntityName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntityName)
            Me.columnVersion = New Global.System.Data.DataColumn("Version", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersion)
            Me.columnFileByte = New Global.System.Data.DataColumn("FileByte", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileByte)
            Me.columnFileLength = New Global.System.Data.DataColumn("FileLength", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileLength)
            Me.columnFileContentType = New Global.System.Data.DataColumn("FileContentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileContentType)
            Me.columnFileName = New Global.System.Data.DataColumn("FileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileName)
            Me.columnIdType = New Global.System.Data.DataColumn("IdType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdType)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnDateVersion = New Global.System.Data.DataColumn("DateVersion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateVersion)
            Me.columnUpDateType = New Global.System.Data.DataColumn("UpDateType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpDateType)
            ' The final true marks Constraint1 as the primary key on IdLibraryVersion, which
            ' FindByIdLibraryVersion needs.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdLibraryVersion}, true))
            ' IDs are generated locally and may never be null. Setting Unique as well restates the
            ' uniqueness Constraint1 already enforces.
            Me.columnIdLibraryVersion.AutoIncrement = true
            Me.columnIdLibraryVersion.AllowDBNull = false
            Me.columnIdLibraryVersion.Unique = true
            ' New rows start with FileLength 0 and FileContentType as an empty string. The other
            ' non-key columns start as DBNull.
            Me.columnFileLength.DefaultValue = CType(0,Integer)
            Me.columnFileContentType.DefaultValue = CType("",String)
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with the column defaults and the next auto-increment id. It joins
        ''' the table only when passed to AddLibraryVersionRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLibraryVersionRow() As LibraryVersionRow
            Return CType(Me.NewRow,LibraryVersionRow)
        End Function
        
        ''' <summary>
        ''' Every row the table builds is a LibraryVersionRow, so the casts in Item, Find and the
        ''' event overrides hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LibraryVersionRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports LibraryVersionRow as the row type for the base class's typed row handling.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LibraryVersionRow)
        End Function
        
        ''' <summary>
        ''' The base handlers run first. The typed event then wraps the same row, cast to
        ''' LibraryVersionRow, together with the change action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LibraryVersionRowChanged(Me, New LibraryVersionRowChangeEvent(CType(e.Row,LibraryVersionRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' This runs before the change is committed. An exception thrown from a handler propagates
        ''' out of the operation that caused the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LibraryVersionRowChanging(Me, New LibraryVersionRowChangeEvent(CType(e.Row,LibraryVersionRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised after the row is marked deleted, once the base handlers have run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LibraryVersionRowDeleted(Me, New LibraryVersionRowChangeEvent(CType(e.Row,LibraryVersionRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before deletion, after the base handlers, with the row still readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LibraryVersionRowDeleting(Me, New LibraryVersionRowChangeEvent(CType(e.Row,LibraryVersionRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the table entirely rather than marking it Deleted, so
        ''' no deleted row is left for a later update to act on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLibraryVersionRow(ByVal row As LibraryVersionRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' This is the schema provider named in the XmlSchemaProviderAttribute above. It works the
        ''' same way as the LibraryClientDataTable version, checking for a byte-identical schema
        ''' under the dataset namespace before adding one.
        ''' </summary>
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
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' This fixed table type name is the only value that differs from the
            ' LibraryClientDataTable schema method.
            attribute2.FixedValue = "LibraryVersionDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only a schema already registered under the same target namespace is compared.
            ' Otherwise the code skips straight to adding dsSchema.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Clears the previous candidate so each schema is compared on its own
                        ' bytes.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Stops at the first unequal byte or at the end of s1. Because the
                            ' lengths are equal, s2 keeps pace with s1.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' An exact copy is already in xs, so nothing is added. Finally
                                ' still closes both streams.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Adds the dataset schema when no identical one was found, so a later call with the
            ' same set finds it and returns early.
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
    Partial Public Class LibraryVersionSQLDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' The three fields cache the columns behind the typed column properties below.
        ''' </summary>
        Private columnIdLibraryVersionSQL As Global.System.Data.DataColumn
        
        Private columnIdLibraryVersion As Global.System.Data.DataColumn
        
        Private columnSQLCommand As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Names the table "LibraryVersionSQL" and runs InitClass between BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LibraryVersionSQL"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' As in LibraryVersionDataTable, CaseSensitive, Locale and Namespace are copied only when
        ''' they differ from the source table's DataSet. table.DataSet must not be Nothing. No
        ''' columns are added here.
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
        ''' After the base restores the serialized columns, InitVars rebinds the fields by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' The column properties return the cached fields. They stay Nothing until initialization
        ''' or InitVars has run on this instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdLibraryVersionSQLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdLibraryVersionSQL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdLibraryVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdLibraryVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SQLCommandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSQLCommand
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Count is the number of rows in Rows.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LibraryVersionSQLRow
            Get
                ' The cast to LibraryVersionSQLRow assumes the table builds its rows as that type.
                ' An out-of-range index throws from Rows.
                Return CType(Me.Rows(index),LibraryVersionSQLRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These are the typed change and delete events for this table's rows.
        ''' </summary>
        Public Event LibraryVersionSQLRowChanging As LibraryVersionSQLRowChangeEventHandler
        
        Public Event LibraryVersionSQLRowChanged As LibraryVersionSQLRowChangeEventHandler
        
        Public Event LibraryVersionSQLRowDeleting As LibraryVersionSQLRowChangeEventHandler
        
        Public Event LibraryVersionSQLRowDeleted As LibraryVersionSQLRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLibraryVersionSQLRow(ByVal row As LibraryVersionSQLRow)
            ' The row must be detached and belong to this table, or Rows.Add throws.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLibraryVersionSQLRow(ByVal IdLibraryVersion As Integer, ByVal SQLCommand As String) As LibraryVersionSQLRow
            Dim rowLibraryVersionSQLRow As LibraryVersionSQLRow = CType(Me.NewRow,LibraryVersionSQLRow)
            ' Slot 0 is left Nothing for IdLibraryVersionSQL. IdLibraryVersion and SQLCommand fill
            ' positions 1 and 2 in that order.
            Dim columnValuesArray() As Object = New Object() {Nothing, IdLibraryVersion, SQLCommand}
            rowLibraryVersionSQLRow.ItemArray = columnValuesArray
            ' Adding the row runs the table's constraints. A violation throws, and the row is not
            ' added.
            Me.Rows.Add(rowLibraryVersionSQLRow)
            Return rowLibraryVersionSQLRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIdLibraryVersionSQL(ByVal IdLibraryVersionSQL As Integer) As LibraryVersionSQLRow
            ' Searches by the single key value IdLibraryVersionSQL. It returns Nothing when no row
            ' matches.
            Return CType(Me.Rows.Find(New Object() {IdLibraryVersionSQL}),LibraryVersionSQLRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerates Rows directly, yielding DataRow objects.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' After the base clone, InitVars points the three cached fields at the clone's own
            ' columns instead of leaving them unset.
            Dim cln As LibraryVersionSQLDataTable = CType(MyBase.Clone,LibraryVersionSQLDataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
End Class
End Namespace
