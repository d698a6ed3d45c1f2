' Members that the pieces of AddProductGroup use and no piece declares, written from their callers.
Partial Class AddProductGroup
    Friend Function W(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend NotInheritable Class UserImForm
        Public Shared UserApplicationInfo As Object
    End Class
    Friend NotInheritable Class TblLst
        Public Shared ListViewManager As Object
    End Class
    Friend NotInheritable Class FormCtrl
        Public Shared FormControl As Object
    End Class
End Class
