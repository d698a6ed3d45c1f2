' More names that cls_GenerateXML_FormPAS3 uses and no piece declares. gValueType is a column name
' the code hides: a plain stand-in holding "".
Partial Class cls_GenerateXML_FormPAS3
    Private Const gValueType As String = ""
End Class
