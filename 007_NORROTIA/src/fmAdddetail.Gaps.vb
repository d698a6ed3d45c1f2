' Members that the pieces of fmAdddetail use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class fmAdddetail
    Friend Function DecryptData(ParamArray args() As Object) As Object
        ' Value converted to the kind the second argument names ("String"/"c" for text, else a
        ' number); Nothing and DBNull give "" or 0.
        Dim value As Object = If(args.Length > 0, args(0), Nothing)
        Dim kind As String = If(args.Length > 1 AndAlso args(1) IsNot Nothing, CStr(args(1)), "String").Trim.ToLower
        Dim asText As Boolean = (kind = "string" OrElse kind = "c" OrElse kind = "str" OrElse kind = "text")
        If value Is Nothing OrElse IsDBNull(value) Then Return If(asText, CObj(""), CObj(0))
        If asText Then Return CStr(value)
        If TypeOf value Is Date Then Return value
        Return Val(CStr(value).Replace(",", ""))
    End Function
End Class
