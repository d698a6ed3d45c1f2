' More members FORMDPT_3 uses and no piece declares. FIELD_ID is the id column of the
' statement rows, named like FIELD_DATA_INPUT; the amount box the limit is taken from is created with
' the form (As New), like the other pieces' gaps.
Partial Class FORMDPT_3
    Private Const FIELD_ID As String = "ID"
    Friend __nb0dc5c381a7c21a3fa9fdc2b As New WebControl.WebTextBox
End Class
