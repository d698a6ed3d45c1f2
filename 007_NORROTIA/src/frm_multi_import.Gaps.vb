' Members that the pieces of frm_multi_import use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_multi_import
    Friend Function CleanStr(ByVal text As Object) As String
        If text Is Nothing OrElse IsDBNull(text) Then Return ""
        Return New String(CStr(text).Where(Function(ch) Not Char.IsControl(ch)).ToArray()).Trim
    End Function
    Friend NotInheritable Class Msg
        Public Const vvc As String = ""
    End Class
End Class
