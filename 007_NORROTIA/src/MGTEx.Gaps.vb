' Members that the pieces of MGTEx use and no piece declares, written from their callers.
Partial Class MGTEx
    Friend Function ReplaceNC(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend vub As Object
    Friend vuc As Object
End Class
