' Defines typed DataTable classes nested in the Data dataset. LibraryDataTable holds entities
' keyed by EntityName, and LibraryClientDataTable pairs a client id with an entity name under a
' composite key. Each table creates its columns once in InitClass and caches them in fields. The
' deserialization constructor and Clone re-bind those fields by name through InitVars. Rows are
' built through NewRowFromBuilder, so they are always the typed row classes, and base row
' notifications are re-raised as typed events. GetTypedTableSchema gives the XML schema type for a
' table and registers the shared dataset schema in the caller's schema set once.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_entityupdate
    
    Partial Public Class Data
        Inherits DataSet
        
        Partial Public Class ClientDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Builds the XML schema type that describes this table for XML and web-service
            ''' serialization. The type is a sequence of XML Schema content followed by one required
            ''' diffgram element, with fixed attributes naming the dataset namespace and the table
            ''' type. The dataset's full schema is added to xs only if no byte-identical schema
            ''' already sits under the same target namespace, so repeated calls on one set do not
            ''' pile up copies.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                ' A fresh Data instance supplies the namespace value and also the dataset schema
                ' that must be registered next to the returned type.
                Dim ds As Data = New Data
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' First particle: zero or more elements from the XML Schema namespace, which is
                ' where a serialized DataSet places its inline schema ahead of the data.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                ' Decimal.MaxValue is how the schema object model expresses an unbounded
                ' maxOccurs.
                any1.MaxOccurs = Decimal.MaxValue
                ' Lax processing validates these elements when a matching declaration is known and
                ' lets them through otherwise.
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' Second particle: exactly one element (minOccurs 1 and the default maxOccurs of
                ' 1) from the diffgram namespace, which carries the rows and their change state.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                ' The two fixed attributes let a consumer map the XML back to this dataset
                ' namespace and this table class.
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "ClientDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                ' The duplicate check below compares serialized bytes. This schema is written once
                ' to s1, and each candidate already in xs is written to s2.
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' A duplicate can only exist when xs already holds schemas under the same target
                ' namespace. Otherwise the scan is skipped and the schema is added directly.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            ' s2 is truncated before each write so that a shorter candidate never
                            ' keeps trailing bytes from the previous one.
                            s2.SetLength(0)
                            schema.Write(s2)
                            ' Streams of different lengths cannot match, so the byte scan runs
                            ' only for equal lengths. For example, a 900-byte s1 is scanned only
                            ' against 900-byte candidates.
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' Each test reads one byte from each stream and stops at the first
                                ' unequal pair or when s1 is exhausted. The body is empty because
                                ' ReadByte itself advances both positions.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' When s1 has reached its end, the check counts as a match. The
                                ' type is then returned without adding dsSchema again.
                                If (s1.Position = s1.Length) Then
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        ' Closing in Finally releases both streams on the early return inside the
                        ' loop and also when a schema write throws.
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                ' Reached when xs has no schema under the namespace or none of them matched byte
                ' for byte.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <Global.System.Serializable(),  _
         XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Class LibraryDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Column references set by InitClass or InitVars. The typed column properties return
            ''' them as they are, so they must match the columns the table actually holds.
            ''' </summary>
            Private columnEntityName As DataColumn
            
            Private columnEntityDescription As DataColumn
            
            Private columnEntityNameParent As DataColumn
            
            Private columnEntityImage As DataColumn
            
            Private columnEntityCode As DataColumn
            
            ''' <summary>
            ''' Creates an empty Library table with its five columns and key. BeginInit and EndInit
            ''' wrap InitClass so that the columns and the primary-key constraint are applied as one
            ''' initialization step.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "Library"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Copies table-level settings from an existing table but creates no columns. table
            ''' must belong to a DataSet, because each setting is compared against that DataSet.
            ''' CaseSensitive, Locale and Namespace are copied only when they differ from the
            ''' DataSet's, so matching values keep following whichever DataSet this table later
            ''' joins.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their names through ToString rather than as objects.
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
            ''' Deserialization constructor. The base rebuilds columns and rows from info, and
            ''' InitVars then re-binds the cached column fields by name, since InitClass does not
            ''' run on this path.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EntityNameColumn() As DataColumn
                Get
                    Return Me.columnEntityName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EntityDescriptionColumn() As DataColumn
                Get
                    Return Me.columnEntityDescription
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EntityNameParentColumn() As DataColumn
                Get
                    Return Me.columnEntityNameParent
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EntityImageColumn() As DataColumn
                Get
                    Return Me.columnEntityImage
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EntityCodeColumn() As DataColumn
                Get
                    Return Me.columnEntityCode
                End Get
            End Property
            
            ''' <summary>
            ''' Browsable(false) hides this from property grids. The value is simply Rows.Count.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Indexes Rows by position and casts each row to LibraryRow. The cast holds because
            ''' NewRowFromBuilder creates this table's rows.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As LibraryRow
                Get
                    Return CType(Me.Rows(index),LibraryRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Typed counterparts of the DataTable row events, raised by the On… overrides after
            ''' the base notifications.
            ''' </summary>
            Public Event LibraryRowChanging As LibraryRowChangeEventHandler
            
            Public Event LibraryRowChanged As LibraryRowChangeEventHandler
            
            Public Event LibraryRowDeleting As LibraryRowChangeEventHandler
            
            Public Event LibraryRowDeleted As LibraryRowChangeEventHandler
            
            ''' <summary>
            ''' The row must come from this table's NewLibraryRow. Rows.Add rejects a row that
            ''' belongs to another table, a missing EntityName, or an EntityName already present.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddLibraryRow(ByVal row As LibraryRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Creates, fills and adds a row in one call. The array order must match the column
            ''' order in InitClass: EntityName, EntityDescription, EntityNameParent, EntityImage,
            ''' EntityCode. A Nothing or repeated EntityName is rejected when the row is added, and
            ''' the row is not added.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddLibraryRow(ByVal EntityName As String, ByVal EntityDescription As String, ByVal EntityNameParent As String, ByVal EntityImage() As Byte, ByVal EntityCode As String) As LibraryRow
                Dim rowLibraryRow As LibraryRow = CType(Me.NewRow,LibraryRow)
                Dim columnValuesArray() As Object = New Object() {EntityName, EntityDescription, EntityNameParent, EntityImage, EntityCode}
                rowLibraryRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowLibraryRow)
                Return rowLibraryRow
            End Function
            
            ''' <summary>
            ''' Searches the primary key set in InitClass, which is EntityName alone, and returns
            ''' Nothing when no row has that name. String matching follows the table's CaseSensitive
            ''' setting.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByEntityName(ByVal EntityName As String) As LibraryRow
                Return CType(Me.Rows.Find(New Object() {EntityName}),LibraryRow)
            End Function
            
            ''' <summary>
            ''' Enumerates Rows, so For Each over the table yields its rows, typed as Object, in
            ''' collection order.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            ''' <summary>
            ''' Copies the structure, then InitVars binds the cached fields to the copy's own
            ''' columns by name, so the clone's typed accessors do not refer to the source table's
            ''' columns.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As LibraryDataTable = CType(MyBase.Clone,LibraryDataTable)
                cln.InitVars
                Return cln
            End Function
            
            ''' <summary>
            ''' The DataTable base calls this when it needs a new instance, for example in Clone.
            ''' The cast to LibraryDataTable in Clone depends on it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New LibraryDataTable
            End Function
            
            ''' <summary>
            ''' Looks up each column by name. An unknown name leaves its field Nothing instead of
            ''' throwing, because Columns(name) returns Nothing when no column matches.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnEntityName = MyBase.Columns("EntityName")
                Me.columnEntityDescription = MyBase.Columns("EntityDescription")
                Me.columnEntityNameParent = MyBase.Columns("EntityNameParent")
                Me.columnEntityImage = MyBase.Columns("EntityImage")
                Me.columnEntityCode = MyBase.Columns("EntityCode")
            End Sub
            
            ''' <summary>
            ''' Defines the schema: five columns in a fixed order, then a uniqueness rule on
            ''' EntityName that also serves as the primary key searched by FindByEntityName.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnEntityName = New DataColumn("EntityName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEntityName)
                Me.columnEntityDescription = New DataColumn("EntityDescription", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEntityDescription)
                Me.columnEntityNameParent = New DataColumn("EntityNameParent", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEntityNameParent)
                Me.columnEntityImage = New DataColumn("EntityImage", GetType(Byte()), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEntityImage)
                Me.columnEntityCode = New DataColumn("EntityCode", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEntityCode)
                ' The True argument makes this constraint the table's primary key as well as a
                ' uniqueness rule.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnEntityName}, true))
                ' With AllowDBNull false, a row without a name fails when added, so every stored
                ' row has a distinct, non-null name. Unique repeats what the constraint already
                ' enforces.
                Me.columnEntityName.AllowDBNull = false
                Me.columnEntityName.Unique = true
                ' A new row starts with "-" in EntityNameParent instead of DBNull unless a value
                ' is assigned.
                Me.columnEntityNameParent.DefaultValue = CType("-",String)
            End Sub
            
            ''' <summary>
            ''' Returns a detached row with the column defaults applied. It joins the table only
            ''' through AddLibraryRow or Rows.Add.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewLibraryRow() As LibraryRow
                Return CType(Me.NewRow,LibraryRow)
            End Function
            
            ''' <summary>
            ''' The base NewRow routes through here, which makes the LibraryRow casts in Item,
            ''' NewLibraryRow and the event overrides valid.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New LibraryRow(builder)
            End Function
            
            ''' <summary>
            ''' Tells the DataTable base which row class this table uses.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(LibraryRow)
            End Function
            
            ''' <summary>
            ''' The base handler runs first, so handlers of the untyped RowChanged event see the
            ''' change before LibraryRowChanged is raised with the row cast to LibraryRow.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                RaiseEvent LibraryRowChanged(Me, New LibraryRowChangeEvent(CType(e.Row,LibraryRow), e.Action))
            End Sub
            
            ''' <summary>
            ''' Same ordering as OnRowChanged, but fired before the change takes effect.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                RaiseEvent LibraryRowChanging(Me, New LibraryRowChangeEvent(CType(e.Row,LibraryRow), e.Action))
            End Sub
            
            ''' <summary>
            ''' e.Row is the deleted row. It can still be cast, but its current values can no longer
            ''' be read.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                RaiseEvent LibraryRowDeleted(Me, New LibraryRowChangeEvent(CType(e.Row,LibraryRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                RaiseEvent LibraryRowDeleting(Me, New LibraryRowChangeEvent(CType(e.Row,LibraryRow), e.Action))
            End Sub
            
            ''' <summary>
            ''' Rows.Remove deletes and detaches the row at once, so unlike Delete it leaves no
            ''' deleted row behind for a later change pass.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveLibraryRow(ByVal row As LibraryRow)
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' Same construction as ClientDataTable.GetTypedTableSchema except for the fixed
            ''' tableTypeName. Both register the same Data schema, so whichever table asks first
            ''' adds it and later calls find the byte-identical copy.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As Data = New Data
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "LibraryDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            ' Clearing s2 keeps bytes from an earlier, longer candidate out of
                            ' this comparison.
                            s2.SetLength(0)
                            schema.Write(s2)
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' ReadByte advances both streams, so the empty loop only moves
                                ' through the bytes until a difference or the end of s1.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' Reaching the end of s1 counts as a match, so dsSchema is not
                                ' added a second time.
                                If (s1.Position = s1.Length) Then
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
                ' No matching schema was found under the namespace, so this call registers the
                ' dataset schema.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <Global.System.Serializable(),  _
         XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Partial Public Class LibraryClientDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Cached columns. Together they form the composite primary key set in InitClass, with
            ''' IdClient first.
            ''' </summary>
            Private columnIdClient As DataColumn
            
            Private columnEntityName As DataColumn
            
            ''' <summary>
            ''' Creates an empty LibraryClient table holding the IdClient and EntityName columns and
            ''' their composite key.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "LibraryClient"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Works like LibraryDataTable's copy constructor: no columns are created, and table
            ''' must belong to a DataSet.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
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
            ''' The base restores columns and rows, and InitVars re-binds the two cached fields by
            ''' name.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property IdClientColumn() As DataColumn
                Get
                    Return Me.columnIdClient
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property EntityNameColumn() As DataColumn
                Get
                    Return Me.columnEntityName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Cast holds because NewRowFromBuilder creates every row as a LibraryClientRow.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As LibraryClientRow
                Get
                    Return CType(Me.Rows(index),LibraryClientRow)
                End Get
            End Property
            
            Public Event LibraryClientRowChanging As LibraryClientRowChangeEventHandler
            
            Public Event LibraryClientRowChanged As LibraryClientRowChangeEventHandler
            
            Public Event LibraryClientRowDeleting As LibraryClientRowChangeEventHandler
            
            Public Event LibraryClientRowDeleted As LibraryClientRowChangeEventHandler
            
            ''' <summary>
            ''' Rows.Add rejects a row from another table, a missing IdClient or EntityName, or a
            ''' pair already present.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddLibraryClientRow(ByVal row As LibraryClientRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Values follow the InitClass column order, IdClient then EntityName. For example,
            ''' adding (5, "A") and then (5, "B") succeeds, but adding (5, "A") again throws a
            ''' ConstraintException.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddLibraryClientRow(ByVal IdClient As Integer, ByVal EntityName As String) As LibraryClientRow
                Dim rowLibraryClientRow As LibraryClientRow = CType(Me.NewRow,LibraryClientRow)
                Dim columnValuesArray() As Object = New Object() {IdClient, EntityName}
                rowLibraryClientRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowLibraryClientRow)
                Return rowLibraryClientRow
            End Function
            
            ''' <summary>
            ''' Key values are passed in key column order, IdClient first. The method returns
            ''' Nothing when the pair is absent.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function FindByIdClientEntityName(ByVal IdClient As Integer, ByVal EntityName As String) As LibraryClientRow
                Return CType(Me.Rows.Find(New Object() {IdClient, EntityName}),LibraryClientRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            ''' <summary>
            ''' InitVars points the fields at the clone's own columns, so its accessors do not refer
            ''' to the source table.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As LibraryClientDataTable = CType(MyBase.Clone,LibraryClientDataTable)
                cln.InitVars
                Return cln
            End Function
            
            ''' <summary>
            ''' Used by the base for new instances such as clones, which keeps the cast in Clone
            ''' valid.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New LibraryClientDataTable
            End Function
            
            ''' <summary>
            ''' An unknown name leaves its field Nothing instead of throwing.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnIdClient = MyBase.Columns("IdClient")
                Me.columnEntityName = MyBase.Columns("EntityName")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnIdClient = New DataColumn("IdClient", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIdClient)
                Me.columnEntityName = New DataColumn("EntityName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnEntityName)
                ' Uniqueness applies to the pair, not to each column, so one EntityName may appear
                ' under many IdClient values. The True argument also makes the pair the primary
                ' key used by FindByIdClientEntityName.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnIdClient, Me.columnEntityName}, true))
                ' Both key columns reject DBNull, so every stored row carries a complete key.
                Me.columnIdClient.AllowDBNull = false
                Me.columnEntityName.AllowDBNull = false
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewLibraryClientRow() As LibraryClientRow
                Return CType(Me.NewRow,LibraryClientRow)
            End Function
            
            ''' <summary>
            ''' The base NewRow routes through here, so every created row is a LibraryClientRow.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New LibraryClientRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(LibraryClientRow)
            End Function
            
            ''' <summary>
            ''' The base RowChanged handlers run before LibraryClientRowChanged is raised with the
            ''' typed row.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                RaiseEvent LibraryClientRowChanged(Me, New LibraryClientRowChangeEvent(CType(e.Row,LibraryClientRow), e.Action))
            End Sub
            
            ''' <summary>
            ''' Fired before the change takes effect, after the base RowChanging notification.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                RaiseEvent LibraryClientRowChanging(Me, New LibraryClientRowChangeEvent(CType(e.Row,LibraryClientRow), e.Action))
            End Sub
            
            ''' <summary>
            ''' e.Row is already deleted, so its current values cannot be read in handlers.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                RaiseEvent LibraryClientRowDeleted(Me, New LibraryClientRowChangeEvent(CType(e.Row,LibraryClientRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                RaiseEvent LibraryClientRowDeleting(Me, New LibraryClientRowChangeEvent(CType(e.Row,LibraryClientRow), e.Action))
            End Sub
            
            ''' <summary>
            ''' Removes the row outright rather than marking it deleted, so no deleted row is left
            ''' to process later.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveLibraryClientRow(ByVal row As LibraryClientRow)
                Me.Rows.Remove(row)
            End Sub
            
        End Class
        
    End Class
    
End Namespace
