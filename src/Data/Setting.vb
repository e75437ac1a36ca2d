' Keeps two in-memory tables in one DataSet: Settings, which holds name/value string pairs keyed
' by a unique, non-null name, and RegisterKey, which holds name/version string pairs with no key
' or constraints. The container builds both tables in InitClass and caches them in fields. It
' rebinds those fields through InitVars whenever tables are rebuilt by deserialization, XML
' reading, cloning or table removal. Each table class caches its own column objects and refreshes
' them in its own InitVars, and the row classes use those cached columns for typed reads and
' writes. Row changes are raised as typed events carrying the row and its DataRowAction, and the
' schema provider methods give serializers the XML schema without adding the same schema twice.
Namespace Data
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Setting"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class Setting
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the Settings table in Tables. It is set by InitClass and refreshed by
    ''' InitVars, and it becomes Nothing if the table is absent after a rebuild or removal.
    ''' </summary>
    Private tableSettings As SettingsDataTable
    
    ''' <summary>
    ''' Cached reference to the RegisterKey table, kept in step with Tables in the same way as
    ''' tableSettings.
    ''' </summary>
    Private tableRegisterKey As RegisterKeyDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode. It starts as IncludeSchema, and
    ''' Clone copies it explicitly because it lives only in this field.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds an empty set with both typed tables. BeginInit and EndInit bracket the schema setup
    ''' so that tables and properties are applied together.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        ' One handler serves both collections. It refreshes the cached table fields when a table
        ' or relation is removed, so the typed properties never point at a table that has left the
        ' set.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Deserialization constructor. Passing false to the base constructor stops the base from
    ''' building a schema itself, so this constructor decides how tables are rebuilt from the
    ''' payload.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' In the binary format the base constructor has already restored the tables, and each
        ' typed table's own serialization constructor has bound its columns. Only the container
        ' fields need binding here, so InitVars(False) skips the per-table column rebinding.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The XML format stores the schema as a string under the "XmlSchema" key. It is read
        ' before any data so that the tables exist when rows are loaded.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema the schema is first loaded into a plain DataSet. Each known table is
        ' then wrapped in its typed class so that later lookups by name return typed tables rather
        ' than plain DataTables.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' A table missing from the incoming schema is simply not added. InitVars then leaves
            ' the matching typed property as Nothing.
            If (Not (ds.Tables("Settings")) Is Nothing) Then
                MyBase.Tables.Add(New SettingsDataTable(ds.Tables("Settings")))
            End If
            If (Not (ds.Tables("RegisterKey")) Is Nothing) Then
                MyBase.Tables.Add(New RegisterKeyDataTable(ds.Tables("RegisterKey")))
            End If
            ' Copies the set-level properties from the schema-only copy, because the typed tables
            ' above were created without them.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add brings in the columns and constraints. The typed
            ' tables were created by the Friend constructor, which adds no columns, so this is
            ' where their columns come from. Passing False for preserveChanges lets incoming
            ' values replace existing ones.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Binds both table fields and their column fields now that the merged schema is in
            ' place.
            Me.InitVars
        Else
            ' With ExcludeSchema the schema string is read straight into this set, with no typed
            ' wrapping step.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the row data only after the schema exists, because rows need their columns to be
        ' present.
        Me.GetSerializationData(info, context)
        ' The handlers are attached last, so the tables added during reconstruction do not trigger
        ' InitVars part-way through.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed access to the Settings table. It returns the cached field, so it is Nothing whenever
    ''' InitVars found no table named "Settings".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Settings() As SettingsDataTable
        Get
            Return Me.tableSettings
        End Get
    End Property
    
    ''' <summary>
    ''' Typed access to the RegisterKey table, with the same Nothing case as Settings.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RegisterKey() As RegisterKeyDataTable
        Get
            Return Me.tableRegisterKey
        End Get
    End Property
    
    ''' <summary>
    ''' Overridden so the mode can be stored locally and shown in the designer. The constructor and
    ''' Clone both read or write it through _schemaSerializationMode.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows the base collection only to hide it from designer serialization. It returns the same
    ''' collection as MyBase.Tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Shadows the base relations collection for the same designer reason as Tables and returns the
    ''' base collection unchanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Called by the base class when it needs the derived schema rebuilt. It runs the same
    ''' BeginInit, InitClass and EndInit sequence as the public constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base clone produces a Setting whose cached fields would otherwise not track the copy's
    ''' own tables. InitVars rebinds them to the copy, and the serialization mode is carried over by
    ''' hand.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As Setting = CType(MyBase.Clone,Setting)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False stops the designer from writing the Tables collection, since InitClass
    ''' recreates the tables on every construction.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Returning False stops the designer from writing the Relations collection, for the same
    ''' reason as ShouldSerializeTables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads this set back from XML during XML serialization. The mode found in the reader decides
    ''' whether the typed tables are wrapped by hand or read directly.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the current tables and relations, so the tables built below do not
            ' collide by name with the ones InitClass created.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' The whole XML, schema and data together, is read into a plain DataSet first. Its
            ' tables are then wrapped in the typed classes in the same way as in the
            ' deserialization constructor.
            ds.ReadXml(reader)
            If (Not (ds.Tables("Settings")) Is Nothing) Then
                MyBase.Tables.Add(New SettingsDataTable(ds.Tables("Settings")))
            End If
            If (Not (ds.Tables("RegisterKey")) Is Nothing) Then
                MyBase.Tables.Add(New RegisterKeyDataTable(ds.Tables("RegisterKey")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merging here brings in both the columns and the rows read from the XML. InitVars
            ' then binds the typed fields.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an inline schema the XML is read straight into the existing typed tables,
            ' and InitVars refreshes the fields afterwards.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces this set's schema as an XmlSchema object by writing it to memory and reading it
    ''' back.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream must be rewound after writing. Otherwise the reader would start at the end
        ' and read nothing.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Shortcut that rebinds both the table fields and each table's column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Looks up both tables by name. When initTable is True, it also has each table that is found
    ''' rebind its own column fields; a missing table stays Nothing and is skipped.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableSettings = CType(MyBase.Tables("Settings"),SettingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSettings) Is Nothing) Then
                Me.tableSettings.InitVars
            End If
        End If
        Me.tableRegisterKey = CType(MyBase.Tables("RegisterKey"),RegisterKeyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRegisterKey) Is Nothing) Then
                Me.tableRegisterKey.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Defines the set's identity and creates both tables. The order matters: set-level properties
    ''' are assigned first, then each table is created, stored in its field and added to Tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "Setting"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Setting.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableSettings = New SettingsDataTable()
        MyBase.Tables.Add(Me.tableSettings)
        Me.tableRegisterKey = New RegisterKeyDataTable()
        MyBase.Tables.Add(Me.tableRegisterKey)
    End Sub
    
    ''' <summary>
    ''' Returning False keeps the designer from serializing the Settings property, because its
    ''' content is rebuilt by InitClass.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSettings() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Returning False keeps the designer from serializing the RegisterKey property, for the same
    ''' reason as Settings.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRegisterKey() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Only removals call for a refresh. Additions made during construction or reading are followed
    ''' by explicit InitVars calls in the code that makes them.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Schema provider named in the class's XmlSchemaProviderAttribute. It returns a complex type
    ''' that accepts any element in this set's namespace, and it adds the full schema to xs unless
    ''' an equivalent schema is already there.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance supplies the namespace and the schema text.
        Dim ds As Setting = New Setting()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Before adding, each schema already registered under the same target namespace is
        ' serialized and compared with this one, so repeated calls do not add the same schema
        ' twice.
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
                    ' Schemas of different length are skipped without reading any bytes.
                    ' Equal-length ones are compared byte by byte from position 0.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' ReadByte advances both streams together. For example, with two 120-byte
                        ' schemas that first differ at index 37, the loop stops with s1.Position
                        ' at 38, which is not 120, so the search moves on to the next schema.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' When the scan has reached the end of s1, the schema is treated as
                        ' already present and the type is returned without adding anything to xs.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both memory streams on every path, including the early
                ' return and any failure while writing a schema.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' When no matching schema was found, or xs had nothing under this namespace, the schema is
        ' registered before the type is returned.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Handler signature for the four typed Settings row events. It receives the table as sender
    ''' and a SettingsRowChangeEvent.
    ''' </summary>
    Public Delegate Sub SettingsRowChangeEventHandler(ByVal sender As Object, ByVal e As SettingsRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature for the four typed RegisterKey row events.
    ''' </summary>
    Public Delegate Sub RegisterKeyRowChangeEventHandler(ByVal sender As Object, ByVal e As RegisterKeyRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SettingsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached SettingsName column. InitClass sets it, InitVars refreshes it, and SettingsRow
        ''' reads through it.
        ''' </summary>
        Private columnSettingsName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Cached SettingsValue column, refreshed in the same way as columnSettingsName.
        ''' </summary>
        Private columnSettingsValue As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates the table with its two columns and its key. TableName is set before InitClass so
        ''' that the table is already named when its schema is built.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Settings"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wraps the name and settings of an existing table without creating any columns; the
        ''' caller adds those later through Merge. The table passed in must belong to a DataSet,
        ''' because its properties are compared with that set's. Properties are copied only where
        ''' they differ from the set's, so matching values keep inheriting from whichever set this
        ''' table joins.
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
        ''' After the base class restores the columns from the payload, InitVars binds the cached
        ''' column fields to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SettingsNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSettingsName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SettingsValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSettingsValue
            End Get
        End Property
        
        ''' <summary>
        ''' Row count including rows marked deleted, because it reads Rows.Count directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed indexer over Rows. An index outside 0 to Count - 1 throws from the Rows
        ''' collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SettingsRow
            Get
                Return CType(Me.Rows(index),SettingsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised before a row change takes effect, after the base DataTable handling has run.
        ''' </summary>
        Public Event SettingsRowChanging As SettingsRowChangeEventHandler
        
        Public Event SettingsRowChanged As SettingsRowChangeEventHandler
        
        Public Event SettingsRowDeleting As SettingsRowChangeEventHandler
        
        Public Event SettingsRowDeleted As SettingsRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row built by NewSettingsRow. A row that already belongs to a table, or whose name
        ''' repeats an existing one, is rejected by the Rows collection or by the unique constraint.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSettingsRow(ByVal row As SettingsRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row in one call. The array order must match the column order fixed in
        ''' InitClass: SettingsName first, then SettingsValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSettingsRow(ByVal SettingsName As String, ByVal SettingsValue As String) As SettingsRow
            Dim rowSettingsRow As SettingsRow = CType(Me.NewRow,SettingsRow)
            Dim columnValuesArray() As Object = New Object() {SettingsName, SettingsValue}
            rowSettingsRow.ItemArray = columnValuesArray
            ' Adding checks the primary-key constraint, so a SettingsName that already exists
            ' fails here and the row is not added.
            Me.Rows.Add(rowSettingsRow)
            Return rowSettingsRow
        End Function
        
        ''' <summary>
        ''' Looks up by the primary key declared in InitClass and returns Nothing when no row has
        ''' that name. Whether name matching ignores case follows the table's CaseSensitive setting.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBySettingsName(ByVal SettingsName As String) As SettingsRow
            Return CType(Me.Rows.Find(New Object() {SettingsName}),SettingsRow)
        End Function
        
        ''' <summary>
        ''' Lets For Each run over the table directly. It yields the untyped DataRow objects from
        ''' Rows, which are SettingsRow instances at run time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' InitVars rebinds the cached column fields to the copy's own columns, so the typed row
        ''' properties on the copy use the right columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SettingsDataTable = CType(MyBase.Clone,SettingsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Gives base-class copying a SettingsDataTable, so that copies keep the typed row factory.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SettingsDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds the cached columns by name. A column missing from the current schema leaves its
        ''' field as Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSettingsName = MyBase.Columns("SettingsName")
            Me.columnSettingsValue = MyBase.Columns("SettingsValue")
        End Sub
        
        ''' <summary>
        ''' Defines the column layout that AddSettingsRow depends on: SettingsName at index 0 and
        ''' SettingsValue at index 1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSettingsName = New Global.System.Data.DataColumn("SettingsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettingsName)
            Me.columnSettingsValue = New Global.System.Data.DataColumn("SettingsValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettingsValue)
            ' The last argument, True, makes this unique constraint the table's primary key.
            ' FindBySettingsName relies on that key.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSettingsName}, true))
            ' Together with the key, this means every Settings row must have a distinct, non-null
            ' name. SettingsValue keeps the defaults and may be DBNull.
            Me.columnSettingsName.AllowDBNull = false
            Me.columnSettingsName.Unique = true
        End Sub
        
        ''' <summary>
        ''' Creates a detached SettingsRow with this table's schema. It still has to be added with
        ''' AddSettingsRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSettingsRow() As SettingsRow
            Return CType(Me.NewRow,SettingsRow)
        End Function
        
        ''' <summary>
        ''' Row factory used by NewRow. It is the reason the casts to SettingsRow elsewhere in this
        ''' class succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SettingsRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type this table creates, so that typed arrays of rows use
        ''' SettingsRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SettingsRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first. The typed event is then raised only when it has
        ''' subscribers, which avoids building an event-argument object that no one would read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SettingsRowChangedEvent) Is Nothing) Then
                RaiseEvent SettingsRowChanged(Me, New SettingsRowChangeEvent(CType(e.Row,SettingsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' The base handler runs first, and the typed Changing event is raised only when handlers
        ''' are attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SettingsRowChangingEvent) Is Nothing) Then
                RaiseEvent SettingsRowChanging(Me, New SettingsRowChangeEvent(CType(e.Row,SettingsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' The base handler runs first, and the typed Deleted event is raised only when handlers
        ''' are attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SettingsRowDeletedEvent) Is Nothing) Then
                RaiseEvent SettingsRowDeleted(Me, New SettingsRowChangeEvent(CType(e.Row,SettingsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' The base handler runs first, and the typed Deleting event is raised only when handlers
        ''' are attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SettingsRowDeletingEvent) Is Nothing) Then
                RaiseEvent SettingsRowDeleting(Me, New SettingsRowChangeEvent(CType(e.Row,SettingsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row from the collection outright, instead of marking it deleted. The row
        ''' then no longer takes part in change tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSettingsRow(ByVal row As SettingsRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for serializing this table on its own. It describes a wrapper that holds
        ''' any number of XML Schema elements followed by one diffgram element, with fixed
        ''' attributes naming the set's namespace and this table type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Setting = New Setting()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' The inline schema part is optional and may repeat without limit (0 to
            ' Decimal.MaxValue occurrences). Lax processing validates its elements only when a
            ' declaration for them is known.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' Exactly one diffgram element must follow. It carries the row data and change state.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SettingsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Registers the set's schema only if no schema with the same target namespace compares
            ' equal byte by byte, using the same scan as GetTypedDataSetSchema.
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
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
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
            ' Runs when no equal schema was found under this namespace, so the set's schema is
            ' added before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RegisterKeyDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached Name column, set by InitClass and refreshed by InitVars.
        ''' </summary>
        Private columnName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Cached Version column, maintained in the same way as columnName.
        ''' </summary>
        Private columnVersion As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates the table with its two columns. Unlike Settings it declares no key, so rows may
        ''' repeat and either value may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RegisterKey"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wraps an existing table's name and settings without columns, in the same way as
        ''' SettingsDataTable. The source table must belong to a DataSet.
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
        ''' Binds the cached column fields after the base class restores the columns from the
        ''' payload.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersion
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows marked deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed indexer over Rows. An out-of-range index throws from the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As RegisterKeyRow
            Get
                Return CType(Me.Rows(index),RegisterKeyRow)
            End Get
        End Property
        
        Public Event RegisterKeyRowChanging As RegisterKeyRowChangeEventHandler
        
        Public Event RegisterKeyRowChanged As RegisterKeyRowChangeEventHandler
        
        Public Event RegisterKeyRowDeleting As RegisterKeyRowChangeEventHandler
        
        Public Event RegisterKeyRowDeleted As RegisterKeyRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRegisterKeyRow(ByVal row As RegisterKeyRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row in one call. The values go in the column order from InitClass:
        ''' Name first, then Version. Duplicates are accepted because the table has no unique
        ''' constraint.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRegisterKeyRow(ByVal Name As String, ByVal Version As String) As RegisterKeyRow
            Dim rowRegisterKeyRow As RegisterKeyRow = CType(Me.NewRow,RegisterKeyRow)
            Dim columnValuesArray() As Object = New Object() {Name, Version}
            rowRegisterKeyRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRegisterKeyRow)
            Return rowRegisterKeyRow
        End Function
        
        ''' <summary>
        ''' Enumerates the underlying Rows collection, which yields RegisterKeyRow objects at run
        ''' time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' InitVars rebinds the copy's column fields so that typed access works on the clone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RegisterKeyDataTable = CType(MyBase.Clone,RegisterKeyDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Ensures base-class copies are typed RegisterKeyDataTable instances.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RegisterKeyDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds the columns by name. If a column is absent from the current schema, its field
        ''' becomes Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnName = MyBase.Columns("Name")
            Me.columnVersion = MyBase.Columns("Version")
        End Sub
        
        ''' <summary>
        ''' Adds only the two columns, both nullable strings. With no primary key, this table has no
        ''' FindBy method.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnVersion = New Global.System.Data.DataColumn("Version", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersion)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewRegisterKeyRow() As RegisterKeyRow
            Return CType(Me.NewRow,RegisterKeyRow)
        End Function
        
        ''' <summary>
        ''' Row factory that makes NewRow and NewRegisterKeyRow return RegisterKeyRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RegisterKeyRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RegisterKeyRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, and the typed Changed event is raised only when handlers
        ''' are attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RegisterKeyRowChangedEvent) Is Nothing) Then
                RaiseEvent RegisterKeyRowChanged(Me, New RegisterKeyRowChangeEvent(CType(e.Row,RegisterKeyRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' The base handler runs first, and the typed Changing event is raised only when handlers
        ''' are attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RegisterKeyRowChangingEvent) Is Nothing) Then
                RaiseEvent RegisterKeyRowChanging(Me, New RegisterKeyRowChangeEvent(CType(e.Row,RegisterKeyRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' The base handler runs first, and the typed Deleted event is raised only when handlers
        ''' are attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RegisterKeyRowDeletedEvent) Is Nothing) Then
                RaiseEvent RegisterKeyRowDeleted(Me, New RegisterKeyRowChangeEvent(CType(e.Row,RegisterKeyRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' The base handler runs first, and the typed Deleting event is raised only when handlers
        ''' are attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RegisterKeyRowDeletingEvent) Is Nothing) Then
                RaiseEvent RegisterKeyRowDeleting(Me, New RegisterKeyRowChangeEvent(CType(e.Row,RegisterKeyRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row from the collection immediately instead of marking it deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRegisterKeyRow(ByVal row As RegisterKeyRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Same wrapper schema as SettingsDataTable.GetTypedTableSchema, with the fixed
        ''' tableTypeName set to this table's type and the same check against schemas already in xs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Setting = New Setting()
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
            attribute2.FixedValue = "RegisterKeyDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A schema already in xs under this namespace that compares equal suppresses the add,
            ' so the set's schema appears at most once across repeated calls.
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
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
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
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SettingsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, cast once at construction. Each property uses it to reach the cached
        ''' columns instead of looking columns up by name.
        ''' </summary>
        Private tableSettings As SettingsDataTable
        
        ''' <summary>
        ''' Reached only through the table's NewRowFromBuilder, so the owning table is always a
        ''' SettingsDataTable and the cast succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSettings = CType(Me.Table,SettingsDataTable)
        End Sub
        
        ''' <summary>
        ''' No DBNull guard is needed for reading, because the column disallows null for rows in the
        ''' table. Writing a name already used by another row breaks the key constraint.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SettingsName() As String
            Get
                Return CType(Me(Me.tableSettings.SettingsNameColumn),String)
            End Get
            Set
                Me(Me.tableSettings.SettingsNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull value cannot be cast to String. The getter converts that InvalidCastException
        ''' into a StrongTypingException whose message names the column and the table, so callers
        ''' should test IsSettingsValueNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SettingsValue() As String
            Get
                Try 
                    Return CType(Me(Me.tableSettings.SettingsValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SettingsValue' nella tabella 'Settings' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSettings.SettingsValueColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The check to use before reading SettingsValue, so the getter's exception is avoided.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSettingsValueNull() As Boolean
            Return Me.IsNull(Me.tableSettings.SettingsValueColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull, which is the only way to clear the value through this class. After this,
        ''' IsSettingsValueNull returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSettingsValueNull()
            Me(Me.tableSettings.SettingsValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RegisterKeyRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, cast once when the row is built and used to reach the cached columns.
        ''' </summary>
        Private tableRegisterKey As RegisterKeyDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRegisterKey = CType(Me.Table,RegisterKeyDataTable)
        End Sub
        
        ''' <summary>
        ''' Both getters in this class guard against DBNull, because neither column disallows null.
        ''' A null Name throws a StrongTypingException instead of an InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableRegisterKey.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Name' nella tabella 'RegisterKey' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRegisterKey.NameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Name, a DBNull Version surfaces as a StrongTypingException, so IsVersionNull should
        ''' be checked first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Version() As String
            Get
                Try 
                    Return CType(Me(Me.tableRegisterKey.VersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Version' nella tabella 'RegisterKey' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRegisterKey.VersionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tests Name for DBNull without going through the throwing getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableRegisterKey.NameColumn)
        End Function
        
        ''' <summary>
        ''' Clears Name by storing DBNull. This is allowed because the column has no non-null rule.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableRegisterKey.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests Version for DBNull before a read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersionNull() As Boolean
            Return Me.IsNull(Me.tableRegisterKey.VersionColumn)
        End Function
        
        ''' <summary>
        ''' Clears Version by storing DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersionNull()
            Me(Me.tableRegisterKey.VersionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SettingsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The affected row, passed in by the table's On-Row override that raises the event.
        ''' </summary>
        Private eventRow As SettingsRow
        
        ''' <summary>
        ''' The DataRowAction reported by the base DataTable for this change, such as Add, Change or
        ''' Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Takes the row and action as given. Both are exposed read-only and never change after
        ''' construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SettingsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SettingsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RegisterKeyRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The RegisterKey row that the event concerns, as cast from the base event arguments.
        ''' </summary>
        Private eventRow As RegisterKeyRow
        
        ''' <summary>
        ''' The DataRowAction taken from the base event arguments.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the row and action once. The read-only properties below expose them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As RegisterKeyRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As RegisterKeyRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
End Namespace
