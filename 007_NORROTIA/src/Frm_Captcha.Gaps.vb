' Members that the pieces of Frm_Captcha use and no piece declares, written from their callers.
Partial Class Frm_Captcha
    Friend Sub SetSessionMstStr(ParamArray args() As Object)
    End Sub
    Friend pb_Dca_Url As Object
End Class
