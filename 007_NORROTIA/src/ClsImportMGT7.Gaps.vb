' Members that the pieces of ClsImportMGT7 use and no piece declares, written from their callers.
Partial Class ClsImportMGT7
    Friend NotInheritable Class fj
        Public Shared Function aamc(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
End Class
