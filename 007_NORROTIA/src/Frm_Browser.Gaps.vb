' Members that the pieces of Frm_Browser use and no piece declares, written from their callers.
Partial Class Frm_Browser
    Friend form_MCA_UpdateDetails As Object
    Friend Function Get_Value_Cell(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
