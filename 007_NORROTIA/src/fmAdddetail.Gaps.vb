' Members that the pieces of fmAdddetail use and no piece declares, written from their callers.
Partial Class fmAdddetail
    Friend Function DecryptData(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
