' More members cls_GenerateXML_FormDPT3 uses and no piece declares, written from their callers.
Partial Public Class cls_GenerateXML_FormDPT3
    ' The address tag's name is a value the code hides: a plain stand-in holding "".
    Private Const add As String = ""
    ' The defaults CheckNull gives a missing number or text.
    Private Const DataType_Integer As Integer = 0
    Private Const DataType_String As String = ""
End Class
