' Members that the pieces of frm_Descrpititon use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Descrpititon
    Private frmCapitalFund As Object
    Private frmResultOfOperation As Object
    Private frmVerticalLOAN As Object
    Private frmVerticalTrialBalance As Object
    Private frm_Balance_Sheet As Object
End Class
