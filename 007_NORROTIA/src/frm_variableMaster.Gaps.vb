' Members that the pieces of frm_variableMaster use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_variableMaster
    Friend MAIN_TITEL As Object
    Friend Function CStrIFNotNull(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    Friend Function CIntIfNotNull(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
