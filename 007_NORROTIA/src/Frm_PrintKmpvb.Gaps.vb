' Members that the pieces of Frm_PrintKmpvb use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_PrintKmpvb
    Friend NotInheritable Class SignBy
        Public Shared Director As Object
    End Class
    Private TB_DIRECTOR As Object
    Private TB_DIRSIGN As Object
    Private WHOS_ID As Object
End Class
