' Members that the pieces of ClsImportMGT7 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class ClsImportMGT7
    Friend NotInheritable Class fj
        Public Shared Function aamc(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
End Class
