Namespace My
    ''' <summary>The application's settings, read from app.config (VellaTix.exe.config).</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8089/WS_EntityUpdate.asmx")>
        Public ReadOnly Property VellaTix_ws_entityupdate_WS_EntityUpdate() As String
            Get
                Return CType(Me("VellaTix_ws_entityupdate_WS_EntityUpdate"), String)
            End Get
        End Property

        ''' <summary>Base address of the update server's download page.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8089/")>
        Public ReadOnly Property UpdateServerUrl() As String
            Get
                Return CType(Me("UpdateServerUrl"), String)
            End Get
        End Property

        ''' <summary>Invariant name of the ADO.NET provider that opens the WelleVel Server databases.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Mono.Data.Sqlite")>
        Public ReadOnly Property DbProvider() As String
            Get
                Return CType(Me("DbProvider"), String)
            End Get
        End Property

        ''' <summary>Connection string of a database file; {0} is the file's path.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source={0}")>
        Public ReadOnly Property DbConnectionString() As String
            Get
                Return CType(Me("DbConnectionString"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.VellaTix.My.MySettings
            Get
                Return Global.VellaTix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
