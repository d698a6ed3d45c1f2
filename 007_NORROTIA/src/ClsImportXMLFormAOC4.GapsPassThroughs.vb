' Members that the pieces of ClsImportXMLFormAOC4 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class ClsImportXMLFormAOC4
    Friend Function Doc2000(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function Doc2000RoundPosex(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function returnPrefectureName(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function returnPrefectureName1(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
