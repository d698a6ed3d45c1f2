' Members that the pieces of Frm_CurrYearColm use and no piece declares, written from their callers.
Partial Class Frm_CurrYearColm
    Friend Function Eval(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
