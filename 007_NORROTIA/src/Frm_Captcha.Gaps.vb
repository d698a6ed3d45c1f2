' Members that the pieces of Frm_Captcha use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class Frm_Captcha
    Friend Sub SetSessionMstStr(ParamArray args() As Object)
    End Sub
    Friend pb_Dca_Url As Object
End Class
