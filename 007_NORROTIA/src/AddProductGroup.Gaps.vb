' Members that the pieces of AddProductGroup use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class AddProductGroup
    Friend Function W(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend NotInheritable Class UserImForm
        Public NotInheritable Class UserApplicationInfo
            Public Shared getApplicationName As Object
        End Class
    End Class
    Friend NotInheritable Class TblLst
        Public NotInheritable Class ListViewManager
            Public Shared Function List(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
        End Class
    End Class
    Friend NotInheritable Class FormCtrl
        Public NotInheritable Class FormControl
            Public Shared Function FormSetting(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
        End Class
    End Class
End Class
