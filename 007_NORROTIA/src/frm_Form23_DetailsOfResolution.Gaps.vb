' Members that the pieces of frm_Form23_DetailsOfResolution use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_Form23_DetailsOfResolution
    ' modGeneral.toString(value, default): the value as text, or the default when it is null.
    Friend NotInheritable Class modGeneral
        Public Shared Shadows Function toString(ByVal value As Object, ByVal defaultValue As String) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
            Return CStr(value)
        End Function
    End Class
End Class
