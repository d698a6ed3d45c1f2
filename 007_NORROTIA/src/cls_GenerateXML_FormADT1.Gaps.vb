' Members that the pieces of cls_GenerateXML_FormADT1 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class cls_GenerateXML_FormADT1
    Friend NotInheritable Class aafz
        Public Shared Function aazk(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class ae
        Public Shared Function aazp(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function vxv(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend _emptystring As Object
    Friend mdl_CompanyCode As Object
End Class
