' More members cls_GenerateXML_FormGNL3 uses and no piece declares, written from their callers.
Partial Class cls_GenerateXML_FormGNL3
    ' Field-type codes the code hides, as DataType_Int and DataType_Date in the other piece.
    Friend DataType_String As Object
    Friend DataType_Integer As Object
End Class
