' Members that the pieces of cls_GenerateXML_FormADT1 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class cls_GenerateXML_FormADT1
    ' aafz.aazk(n): numeric-id lookup of a text the code hides. Plain stand-in returning ""; no decoder.
    Friend NotInheritable Class aafz
        Public Shared Function aazk(ByVal id As Integer) As String
            Return ""
        End Function
    End Class
    ' ae.vxv / ae.aazp: the null check and text conversion (as A.ea.vxv / A.ea.aazp).
    Friend NotInheritable Class ae
        Public Shared Function aazp(ByVal value As Object) As String
            Return WebControlCS.UtilHelper.ToStr(value)
        End Function
        Public Shared Function vxv(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
            Return WebControlCS.UtilHelper.CheckNull(value, defaultValue)
        End Function
    End Class
    Friend _emptystring As Object
    Friend mdl_CompanyCode As Object
End Class
