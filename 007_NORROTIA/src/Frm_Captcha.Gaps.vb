' Members that the pieces of Frm_Captcha use and no piece declares, written from their callers.
Partial Class Frm_Captcha
    Friend Function SetSessionMstStr(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend pb_Dca_Url As Object
    Friend pb_Dca_Captcha As Object
End Class
