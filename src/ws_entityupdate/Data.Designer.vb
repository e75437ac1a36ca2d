Namespace ws_entityupdate
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Data"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class Data
    Inherits Global.System.Data.DataSet
    
    Private tableJob As JobDataTable
    
    Private tableLicenzy As LicenzyDataTable
    
    Private tableLicenzyAttivations As LicenzyAttivationsDataTable
    
    Private tableOptions As OptionsDataTable
    
    Private tableUnderConstruction As UnderConstructionDataTable
    
    Private tableClient As ClientDataTable
    
    Private tableLibrary As LibraryDataTable
    
    Private tableLibraryClient As LibraryClientDataTable
    
    Private tableLibraryVersion As LibraryVersionDataTable
    
    Private tableLibraryVersionSQL As LibraryVersionSQLDataTable
    
    Private tableQ_LibraryVersion As Q_LibraryVersionDataTable
    
    Private tableQ_LibraryVersionLast As Q_LibraryVersionLastDataTable
    
    Private tableLibraryDownload As LibraryDownloadDataTable
    
    Private tableQ_LibraryDownload As Q_LibraryDownloadDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Job")) Is Nothing) Then
                MyBase.Tables.Add(New JobDataTable(ds.Tables("Job")))
            End If
            If (Not (ds.Tables("Licenzy")) Is Nothing) Then
                MyBase.Tables.Add(New LicenzyDataTable(ds.Tables("Licenzy")))
            End If
            If (Not (ds.Tables("LicenzyAttivations")) Is Nothing) Then
                MyBase.Tables.Add(New LicenzyAttivationsDataTable(ds.Tables("LicenzyAttivations")))
            End If
            If (Not (ds.Tables("Options")) Is Nothing) Then
                MyBase.Tables.Add(New OptionsDataTable(ds.Tables("Options")))
            End If
            If (Not (ds.Tables("UnderConstruction")) Is Nothing) Then
                MyBase.Tables.Add(New UnderConstructionDataTable(ds.Tables("UnderConstruction")))
            End If
            If (Not (ds.Tables("Client")) Is Nothing) Then
                MyBase.Tables.Add(New ClientDataTable(ds.Tables("Client")))
            End If
            If (Not (ds.Tables("Library")) Is Nothing) Then
                MyBase.Tables.Add(New LibraryDataTable(ds.Tables("Library")))
            End If
            If (Not (ds.Tables("LibraryClient")) Is Nothing) Then
                MyBase.Tables.Add(New LibraryClientDataTable(ds.Tables("LibraryClient")))
            End If
            If (Not (ds.Tables("LibraryVersion")) Is Nothing) Then
                MyBase.Tables.Add(New LibraryVersionDataTable(ds.Tables("LibraryVersion")))
            End If
            If (Not (ds.Tables("LibraryVersionSQL")) Is Nothing) Then
                MyBase.Tables.Add(New LibraryVersionSQLDataTable(ds.Tables("LibraryVersionSQL")))
            End If
            If (Not (ds.Tables("Q_LibraryVersion")) Is Nothing) Then
                MyBase.Tables.Add(New Q_LibraryVersionDataTable(ds.Tables("Q_LibraryVersion")))
            End If
            If (Not (ds.Tables("Q_LibraryVersionLast")) Is Nothing) Then
                MyBase.Tables.Add(New Q_LibraryVersionLastDataTable(ds.Tables("Q_LibraryVersionLast")))
            End If
            If (Not (ds.Tables("LibraryDownload")) Is Nothing) Then
                MyBase.Tables.Add(New LibraryDownloadDataTable(ds.Tables("LibraryDownload")))
            End If
            If (Not (ds.Tables("Q_LibraryDownload")) Is Nothing) Then
                MyBase.Tables.Add(New Q_LibraryDownloadDataTable(ds.Tables("Q_LibraryDownload")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Job() As JobDataTable
        Get
            Return Me.tableJob
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Licenzy() As LicenzyDataTable
        Get
            Return Me.tableLicenzy
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LicenzyAttivations() As LicenzyAttivationsDataTable
        Get
            Return Me.tableLicenzyAttivations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Options() As OptionsDataTable
        Get
            Return Me.tableOptions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UnderConstruction() As UnderConstructionDataTable
        Get
            Return Me.tableUnderConstruction
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Client() As ClientDataTable
        Get
            Return Me.tableClient
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Library() As LibraryDataTable
        Get
            Return Me.tableLibrary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LibraryClient() As LibraryClientDataTable
        Get
            Return Me.tableLibraryClient
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LibraryVersion() As LibraryVersionDataTable
        Get
            Return Me.tableLibraryVersion
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LibraryVersionSQL() As LibraryVersionSQLDataTable
        Get
            Return Me.tableLibraryVersionSQL
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Q_LibraryVersion() As Q_LibraryVersionDataTable
        Get
            Return Me.tableQ_LibraryVersion
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Q_LibraryVersionLast() As Q_LibraryVersionLastDataTable
        Get
            Return Me.tableQ_LibraryVersionLast
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LibraryDownload() As LibraryDownloadDataTable
        Get
            Return Me.tableLibraryDownload
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Q_LibraryDownload() As Q_LibraryDownloadDataTable
        Get
            Return Me.tableQ_LibraryDownload
        End Get
    End Property
    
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As Data = CType(MyBase.Clone,Data)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Job")) Is Nothing) Then
                MyBase.Tables.Add(New JobDataTable(ds.Tables("Job")))
            End If
            If (Not (ds.Tables("Licenzy")) Is Nothing) Then
                MyBase.Tables.Add(New LicenzyDataTable(ds.Tables("Licenzy")))
            End If
            If (Not (ds.Tables("LicenzyAttivations")) Is Nothing) Then
                MyBase.Tables.Add(New LicenzyAttivationsDataTable(ds.Tables("LicenzyAttivations")))
            End If
            If (Not (ds.Tables("Options")) Is Nothing) Then
                MyBase.Tables.Add(New OptionsDataTable(ds.Tables("Options")))
            End If
            If (Not (ds.Tables("UnderConstruction")) Is Nothing) Then
                MyBase.Tables.Add(New UnderConstructionDataTable(ds.Tables("UnderConstruction")))
            End If
            If (Not (ds.Tables("Client")) Is Nothing) Then
                MyBase.Tables.Add(New ClientDataTable(ds.Tables("Client")))
            End If
            If (Not (ds.Tables("Library")) Is Nothing) Then
                MyBase.Tables.Add(New LibraryDataTable(ds.Tables("Library")))
            End If
            If (Not (ds.Tables("LibraryClient")) Is Nothing) Then
                MyBase.Tables.Add(New LibraryClientDataTable(ds.Tables("LibraryClient")))
            End If
            If (Not (ds.Tables("LibraryVersion")) Is Nothing) Then
                MyBase.Tables.Add(New LibraryVersionDataTable(ds.Tables("LibraryVersion")))
            End If
            If (Not (ds.Tables("LibraryVersionSQL")) Is Nothing) Then
                MyBase.Tables.Add(New LibraryVersionSQLDataTable(ds.Tables("LibraryVersionSQL")))
            End If
            If (Not (ds.Tables("Q_LibraryVersion")) Is Nothing) Then
                MyBase.Tables.Add(New Q_LibraryVersionDataTable(ds.Tables("Q_LibraryVersion")))
            End If
            If (Not (ds.Tables("Q_LibraryVersionLast")) Is Nothing) Then
                MyBase.Tables.Add(New Q_LibraryVersionLastDataTable(ds.Tables("Q_LibraryVersionLast")))
            End If
            If (Not (ds.Tables("LibraryDownload")) Is Nothing) Then
                MyBase.Tables.Add(New LibraryDownloadDataTable(ds.Tables("LibraryDownload")))
            End If
            If (Not (ds.Tables("Q_LibraryDownload")) Is Nothing) Then
                MyBase.Tables.Add(New Q_LibraryDownloadDataTable(ds.Tables("Q_LibraryDownload")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableJob = CType(MyBase.Tables("Job"),JobDataTable)
        If (initTable = true) Then
            If (Not (Me.tableJob) Is Nothing) Then
                Me.tableJob.InitVars
            End If
        End If
        Me.tableLicenzy = CType(MyBase.Tables("Licenzy"),LicenzyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLicenzy) Is Nothing) Then
                Me.tableLicenzy.InitVars
            End If
        End If
        Me.tableLicenzyAttivations = CType(MyBase.Tables("LicenzyAttivations"),LicenzyAttivationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLicenzyAttivations) Is Nothing) Then
                Me.tableLicenzyAttivations.InitVars
            End If
        End If
        Me.tableOptions = CType(MyBase.Tables("Options"),OptionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOptions) Is Nothing) Then
                Me.tableOptions.InitVars
            End If
        End If
        Me.tableUnderConstruction = CType(MyBase.Tables("UnderConstruction"),UnderConstructionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUnderConstruction) Is Nothing) Then
                Me.tableUnderConstruction.InitVars
            End If
        End If
        Me.tableClient = CType(MyBase.Tables("Client"),ClientDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClient) Is Nothing) Then
                Me.tableClient.InitVars
            End If
        End If
        Me.tableLibrary = CType(MyBase.Tables("Library"),LibraryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLibrary) Is Nothing) Then
                Me.tableLibrary.InitVars
            End If
        End If
        Me.tableLibraryClient = CType(MyBase.Tables("LibraryClient"),LibraryClientDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLibraryClient) Is Nothing) Then
                Me.tableLibraryClient.InitVars
            End If
        End If
        Me.tableLibraryVersion = CType(MyBase.Tables("LibraryVersion"),LibraryVersionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLibraryVersion) Is Nothing) Then
                Me.tableLibraryVersion.InitVars
            End If
        End If
        Me.tableLibraryVersionSQL = CType(MyBase.Tables("LibraryVersionSQL"),LibraryVersionSQLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLibraryVersionSQL) Is Nothing) Then
                Me.tableLibraryVersionSQL.InitVars
            End If
        End If
        Me.tableQ_LibraryVersion = CType(MyBase.Tables("Q_LibraryVersion"),Q_LibraryVersionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQ_LibraryVersion) Is Nothing) Then
                Me.tableQ_LibraryVersion.InitVars
            End If
        End If
        Me.tableQ_LibraryVersionLast = CType(MyBase.Tables("Q_LibraryVersionLast"),Q_LibraryVersionLastDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQ_LibraryVersionLast) Is Nothing) Then
                Me.tableQ_LibraryVersionLast.InitVars
            End If
        End If
        Me.tableLibraryDownload = CType(MyBase.Tables("LibraryDownload"),LibraryDownloadDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLibraryDownload) Is Nothing) Then
                Me.tableLibraryDownload.InitVars
            End If
        End If
        Me.tableQ_LibraryDownload = CType(MyBase.Tables("Q_LibraryDownload"),Q_LibraryDownloadDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQ_LibraryDownload) Is Nothing) Then
                Me.tableQ_LibraryDownload.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "Data"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Data.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableJob = New JobDataTable()
        MyBase.Tables.Add(Me.tableJob)
        Me.tableLicenzy = New LicenzyDataTable()
        MyBase.Tables.Add(Me.tableLicenzy)
        Me.tableLicenzyAttivations = New LicenzyAttivationsDataTable()
        MyBase.Tables.Add(Me.tableLicenzyAttivations)
        Me.tableOptions = New OptionsDataTable()
        MyBase.Tables.Add(Me.tableOptions)
        Me.tableUnderConstruction = New UnderConstructionDataTable()
        MyBase.Tables.Add(Me.tableUnderConstruction)
        Me.tableClient = New ClientDataTable()
        MyBase.Tables.Add(Me.tableClient)
        Me.tableLibrary = New LibraryDataTable()
        MyBase.Tables.Add(Me.tableLibrary)
        Me.tableLibraryClient = New LibraryClientDataTable()
        MyBase.Tables.Add(Me.tableLibraryClient)
        Me.tableLibraryVersion = New LibraryVersionDataTable()
        MyBase.Tables.Add(Me.tableLibraryVersion)
        Me.tableLibraryVersionSQL = New LibraryVersionSQLDataTable()
        MyBase.Tables.Add(Me.tableLibraryVersionSQL)
        Me.tableQ_LibraryVersion = New Q_LibraryVersionDataTable()
        MyBase.Tables.Add(Me.tableQ_LibraryVersion)
        Me.tableQ_LibraryVersionLast = New Q_LibraryVersionLastDataTable()
        MyBase.Tables.Add(Me.tableQ_LibraryVersionLast)
        Me.tableLibraryDownload = New LibraryDownloadDataTable()
        MyBase.Tables.Add(Me.tableLibraryDownload)
        Me.tableQ_LibraryDownload = New Q_LibraryDownloadDataTable()
        MyBase.Tables.Add(Me.tableQ_LibraryDownload)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeJob() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLicenzy() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLicenzyAttivations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeOptions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUnderConstruction() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeClient() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLibrary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLibraryClient() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLibraryVersion() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLibraryVersionSQL() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQ_LibraryVersion() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQ_LibraryVersionLast() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLibraryDownload() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQ_LibraryDownload() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As Data = New Data()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class JobDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnDescrizione As Global.System.Data.DataColumn
        
        Private columnURL As Global.System.Data.DataColumn
        
        Private columnHomePage As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Job"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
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
        Public ReadOnly Property DescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property URLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HomePageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHomePage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As JobRow
            Get
                Return CType(Me.Rows(index),JobRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event JobRowChanging As JobRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event JobRowChanged As JobRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event JobRowDeleting As JobRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event JobRowDeleted As JobRowChangeEventHandler
        
    End Class
    
End Class
End Namespace
