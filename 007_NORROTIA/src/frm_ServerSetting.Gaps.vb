' Members that the pieces of frm_ServerSetting use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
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
