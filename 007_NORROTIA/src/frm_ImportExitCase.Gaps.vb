' Members that the pieces of frm_ImportExitCase use and no piece declares, written from their callers.
Partial Class frm_ImportExitCase
    Friend Chakra_year_Id As Object
    Friend Const GblCCName As String = ""
    Friend Const GblFcYear As String = ""
End Class
