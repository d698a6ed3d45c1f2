' The table of dsXBRLData holding AccountingStandardName. No query or schema names
' it, so it stands in as "" (Fillifrs then finds no table and leaves mdl_Decimal as it is).
Partial Class cls_Generatexml_FormAOC4
    Private Const TableName As String = ""
End Class
