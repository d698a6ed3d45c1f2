' Serves three read-only, application-scoped web addresses from one shared MySettings object,
' reached as MySettings.Default or as My.Settings. Each getter reads its value by name from the
' base settings store, which takes the configuration file's entry when there is one and the
' attribute's default otherwise.
Namespace My

    ''' <summary>The addresses the server uses (App.config, applicationSettings); they point at this machine.</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Made once, when the class is first used; the Synchronized wrapper lets several threads
        ''' read the shared store.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1/")>
        Public ReadOnly Property InternetCheckUrl() As String
            Get
                ' The key must match the property name, as for the other two getters.
                Return CType(Me("InternetCheckUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1/XMLBlockDate/App1stblockdate.xml")>
        Public ReadOnly Property BlockListUrl() As String
            Get
                Return CType(Me("BlockListUrl"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1/softwareweb/update.xml")>
        Public ReadOnly Property UpdateXmlUrl() As String
            Get
                Return CType(Me("UpdateXmlUrl"), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.WMCASRV.My.MySettings
            Get
                Return Global.WMCASRV.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace
