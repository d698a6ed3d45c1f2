' Members that the pieces of frm_ServerSetting use and no piece declares, written from their callers.
Partial Class frm_ServerSetting
    Friend GeneralFeature As Object
    Friend Function GetRegistry() As Object
        Return Nothing
    End Function
    Friend GlobalSettingAuthority As Object
    Friend regSuccess As Object
    Friend ServerName As Object
    Friend SettingLoadFromRegistryName As Object
    Friend SettingName As Object
    Friend XBRLSettingAuthority As Object
End Class
