Option Strict Off
Option Explicit On

Imports System

Namespace ws_entityupdate
Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UnderConstructionDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached reference to the ID column, set by InitClass when the schema is built here or by
        ''' InitVars when the columns already exist. Every typed accessor reads through these four
        ''' fields, so they must point at this instance's own columns.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        Private columnNome As Global.System.Data.DataColumn
        
        Private columnPwd As Global.System.Data.DataColumn
        
        Private columnIndexPath As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Copies table-level settings from an existing table, but no columns or rows.
        ''' CaseSensitive, Locale and Namespace are copied only when the source table differs from
        ''' its DataSet, so a matching setting stays inherited from whichever DataSet this table
        ''' joins. Locales are compared by their culture name string. The source table must belong
        ''' to a DataSet, because each comparison reads table.DataSet.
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
        ''' On deserialization the base constructor restores the columns and rows, so only InitVars
        ''' is needed to reattach the cached fields by name. Running InitClass here would try to add
        ''' columns that already exist.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each column accessor returns its cached field unchanged. It is Nothing if InitVars ran
        ''' against a table that lacks a column of that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PwdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPwd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IndexPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndexPath
            End Get
        End Property
        
        ''' <summary>
        ''' Count mirrors Rows.Count. Browsable(false) keeps the property out of designer property
        ''' grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Indexes rows by zero-based position. The cast holds because NewRowFromBuilder creates
        ''' only UnderConstructionRow instances. An out-of-range index throws from the Rows
        ''' collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As UnderConstructionRow
            Get
                Return CType(Me.Rows(index),UnderConstructionRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These typed events are raised by the On... overrides below, each after the matching base
        ''' event.
        ''' </summary>
        Public Event UnderConstructionRowChanging As UnderConstructionRowChangeEventHandler
        
        Public Event UnderConstructionRowChanged As UnderConstructionRowChangeEventHandler
        
        Public Event UnderConstructionRowDeleting As UnderConstructionRowChangeEventHandler
        
        Public Event UnderConstructionRowDeleted As UnderConstructionRowChangeEventHandler
        
        ''' <summary>
        ''' Appends a row obtained from NewUnderConstructionRow. Rows.Add rejects a row that already
        ''' belongs to a table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddUnderConstructionRow(ByVal row As UnderConstructionRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates and appends a row in one call. The value array follows the column order set in
        ''' InitClass (ID, Nome, Pwd, IndexPath). Nothing in the first slot leaves ID to the
        ''' auto-increment counter. For example, on an empty table with the default seed 0 and step
        ''' 1, two calls give rows with ID 0 and 1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddUnderConstructionRow(ByVal Nome As String, ByVal Pwd As String, ByVal IndexPath As String) As UnderConstructionRow
            Dim rowUnderConstructionRow As UnderConstructionRow = CType(Me.NewRow,UnderConstructionRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nome, Pwd, IndexPath}
            rowUnderConstructionRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUnderConstructionRow)
            Return rowUnderConstructionRow
        End Function
        
        ''' <summary>
        ''' Rows.Find works because InitClass marks the ID constraint as the primary key. It returns
        ''' Nothing when no row has that ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As UnderConstructionRow
            Return CType(Me.Rows.Find(New Object() {ID}),UnderConstructionRow)
        End Function
        
        ''' <summary>
        ''' Lets For Each run over the table itself. Items come out as Object and must be cast to
        ''' UnderConstructionRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema into an instance from CreateInstance. InitVars then
        ''' points the clone's cached fields at the clone's own columns, so its typed accessors read
        ''' the clone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As UnderConstructionDataTable = CType(MyBase.Clone,UnderConstructionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Factory the base class calls when it needs a new table of this type, such as in Clone,
        ''' so copies keep the typed class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UnderConstructionDataTable
        End Function
        
        ''' <summary>
        ''' Rebinds the cached fields by column name after the columns were created elsewhere, as in
        ''' deserialization or cloning. A missing name leaves its field Nothing, because the name
        ''' indexer returns Nothing instead of throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnPwd = MyBase.Columns("Pwd")
            Me.columnIndexPath = MyBase.Columns("IndexPath")
        End Sub
        
        ''' <summary>
        ''' Defines the schema in the column order that AddUnderConstructionRow's value array relies
        ''' on. The True argument makes the ID constraint the primary key. Auto-increment together
        ''' with AllowDBNull False gives every added row a distinct, non-null ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnPwd = New Global.System.Data.DataColumn("Pwd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPwd)
            Me.columnIndexPath = New Global.System.Data.DataColumn("IndexPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndexPath)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with this table's schema. It is not in Rows until passed to
        ''' AddUnderConstructionRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewUnderConstructionRow() As UnderConstructionRow
            Return CType(Me.NewRow,UnderConstructionRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this, which is why every cast to UnderConstructionRow in this
        ''' class succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UnderConstructionRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports the typed row class to the base DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UnderConstructionRow)
        End Function
        
        ''' <summary>
        ''' The base method runs first, so the untyped RowChanged event fires before
        ''' UnderConstructionRowChanged. Both carry the same row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent UnderConstructionRowChanged(Me, New UnderConstructionRowChangeEvent(CType(e.Row,UnderConstructionRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' The same order applies before a change: RowChanging handlers run first, then
        ''' UnderConstructionRowChanging, while the change is still pending.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent UnderConstructionRowChanging(Me, New UnderConstructionRowChangeEvent(CType(e.Row,UnderConstructionRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Fires after a row has been marked deleted, following the base RowDeleted event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent UnderConstructionRowDeleted(Me, New UnderConstructionRowChangeEvent(CType(e.Row,UnderConstructionRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Fires before the row is marked deleted, following the base RowDeleting event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent UnderConstructionRowDeleting(Me, New UnderConstructionRowChangeEvent(CType(e.Row,UnderConstructionRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Removes the row from Rows outright instead of marking it deleted. The removal therefore
        ''' leaves no Deleted row for change tracking such as GetChanges; row.Delete is the tracked
        ''' alternative.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveUnderConstructionRow(ByVal row As UnderConstructionRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds a complex type whose sequence allows any number of XML Schema elements, then
        ''' requires one DiffGram element. Fixed attributes carry the DataSet namespace and this
        ''' table's type name. It then makes sure the DataSet schema is in xs without adding a
        ''' byte-identical copy, and returns the type either way.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' This Data instance is created only to read its Namespace and serialized schema.
            Dim ds As Data = New Data
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates matched elements only where a definition is available and
            ' accepts the rest unchecked.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with the default MaxOccurs of 1 makes exactly one DiffGram element
            ' required.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "UnderConstructionDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The DataSet schema's target namespace selects which existing schemas in xs are
            ' candidates for the duplicate check.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A comparison is needed only when xs already holds schemas for that namespace;
            ' otherwise the method goes straight to Add.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The candidate is serialized once into s1. s2 is emptied with SetLength(0)
                    ' and rewritten for each existing schema.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different lengths cannot match, so the byte loop is skipped
                        ' for them.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' ReadByte advances both streams together, and the loop stops at the
                            ' first differing byte or at the end of s1. For example, two 500-byte
                            ' streams that differ at zero-based byte 37 leave s1.Position at 38,
                            ' so the test below fails and the next schema is tried. Identical
                            ' streams leave it at 500.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' An identical schema is already registered, so the type is returned
                            ' without adding the schema again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed on every exit from the Try, including the early
                    ' Return above.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no identical schema was found, so the DataSet schema is registered with
            ' the set.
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
    Partial Public Class ClientDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column references follow the same pattern as the table above: InitClass sets them
        ''' for new tables, and InitVars sets them for deserialized or cloned ones.
        ''' </summary>
        Private columnIdClient As Global.System.Data.DataColumn
        
        Private columnUsr As Global.System.Data.DataColumn
        
        Private columnPwd As Global.System.Data.DataColumn
        
        Private columnFirmName As Global.System.Data.DataColumn
        
        Private columnNameComplete As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnActived As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds an empty table named Client. InitClass runs between BeginInit and EndInit, so the
        ''' columns and primary key are set up as one initialization batch.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Client"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only table-level settings, with the same inherit-unless-different rule for
        ''' CaseSensitive, Locale and Namespace. The source table must belong to a DataSet.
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
        ''' The serialized data already holds the columns, so only InitVars runs to rebind the
        ''' cached fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdClientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdClient
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PwdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPwd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirmNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirmName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameCompleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameComplete
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActivedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActived
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property
        
        ''' <summary>
        ''' Count mirrors Rows.Count and is hidden from designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Zero-based positional access. The cast holds because NewRowFromBuilder creates only
        ''' ClientRow instances.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ClientRow
            Get
                Return CType(Me.Rows(index),ClientRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These events are raised by the On... overrides below, each after the matching base
        ''' event.
        ''' </summary>
        Public Event ClientRowChanging As ClientRowChangeEventHandler
        
        Public Event ClientRowChanged As ClientRowChangeEventHandler
        
        Public Event ClientRowDeleting As ClientRowChangeEventHandler
        
        Public Event ClientRowDeleted As ClientRowChangeEventHandler
        
        ''' <summary>
        ''' Appends a row from NewClientRow. Rows.Add rejects a row that already belongs to a table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddClientRow(ByVal row As ClientRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values must follow InitClass column order: IdClient, Usr, Pwd, FirmName, NameComplete,
        ''' Email, Actived, Code. Nothing in the first slot lets IdClient take the next
        ''' auto-increment value; after rows with IdClient 0 and 1, the next call yields 2. Actived
        ''' is a Boolean parameter, so this overload always stores True or False there, never
        ''' DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddClientRow(ByVal Usr As String, ByVal Pwd As String, ByVal FirmName As String, ByVal NameComplete As String, ByVal Email As String, ByVal Actived As Boolean, ByVal Code As String) As ClientRow
            Dim rowClientRow As ClientRow = CType(Me.NewRow,ClientRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Usr, Pwd, FirmName, NameComplete, Email, Actived, Code}
            rowClientRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowClientRow)
            Return rowClientRow
        End Function
        
        ''' <summary>
        ''' Searches by primary key and returns Nothing when no row has that IdClient.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIdClient(ByVal IdClient As Integer) As ClientRow
            Return CType(Me.Rows.Find(New Object() {IdClient}),ClientRow)
        End Function
        
        ''' <summary>
        ''' Enumerates Rows, so For Each over the table yields ClientRow objects typed as Object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' InitVars runs after the base Clone so the clone's cached fields refer to its own
        ''' columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ClientDataTable = CType(MyBase.Clone,ClientDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The returned table is built by the public constructor, so it already has its columns and
        ''' key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ClientDataTable
        End Function
        
        ''' <summary>
        ''' Rebinds the fields by column name. A name not present leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIdClient = MyBase.Columns("IdClient")
            Me.columnUsr = MyBase.Columns("Usr")
            Me.columnPwd = MyBase.Columns("Pwd")
            Me.columnFirmName = MyBase.Columns("FirmName")
            Me.columnNameComplete = MyBase.Columns("NameComplete")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnActived = MyBase.Columns("Actived")
            Me.columnCode = MyBase.Columns("Code")
        End Sub
        
        ''' <summary>
        ''' Column order here fixes the value order AddClientRow uses. IdClient is the
        ''' auto-incrementing, non-null primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIdClient = New Global.System.Data.DataColumn("IdClient", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdClient)
            Me.columnUsr = New Global.System.Data.DataColumn("Usr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsr)
            Me.columnPwd = New Global.System.Data.DataColumn("Pwd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPwd)
            Me.columnFirmName = New Global.System.Data.DataColumn("FirmName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirmName)
            Me.columnNameComplete = New Global.System.Data.DataColumn("NameComplete", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameComplete)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            ' Actived is the only Boolean column. All other columns except the integer key are
            ' strings.
            Me.columnActived = New Global.System.Data.DataColumn("Actived", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActived)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            ' The True argument makes this unique constraint the primary key, which FindByIdClient
            ' depends on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdClient}, true))
            Me.columnIdClient.AutoIncrement = true
            Me.columnIdClient.AllowDBNull = false
            Me.columnIdClient.Unique = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached row that joins Rows only through AddClientRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewClientRow() As ClientRow
            Return CType(Me.NewRow,ClientRow)
        End Function
        
        ''' <summary>
        ''' Called by the base NewRow; this is what makes the ClientRow casts in this class valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClientRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports the typed row class to the base DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClientRow)
        End Function
        
        ''' <summary>
        ''' The base RowChanged event fires before ClientRowChanged, and both carry the same row and
        ''' action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ClientRowChanged(Me, New ClientRowChangeEvent(CType(e.Row,ClientRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' The base RowChanging event fires before ClientRowChanging, while the change is still
        ''' pending.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ClientRowChanging(Me, New ClientRowChangeEvent(CType(e.Row,ClientRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Fires after the row is marked deleted, following the base RowDeleted event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ClientRowDeleted(Me, New ClientRowChangeEvent(CType(e.Row,ClientRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Fires before the row is marked deleted, following the base RowDeleting event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ClientRowDeleting(Me, New ClientRowChangeEvent(CType(e.Row,ClientRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Takes the row out of Rows outright, with no Deleted state left for change tracking;
        ''' row.Delete is the tracked alternative.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveClientRow(ByVal row As ClientRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
End Namespace
