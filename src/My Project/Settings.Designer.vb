Namespace My

    'Application-scoped settings; their values stand in App.config.
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("ftp://203.0.113.10/")>
        Public ReadOnly Property MasterServerUrl() As String
            Get
                Return CType(Me("MasterServerUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("ftp://203.0.113.11/")>
        Public ReadOnly Property StandbyServerUrl() As String
            Get
                Return CType(Me("StandbyServerUrl"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.JK00.My.MySettings
            Get
                Return Global.JK00.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
