' Members that the pieces of frmWrdAutomation use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frmWrdAutomation
    Friend NotInheritable Class BrasatiaMDIBaseForm
        Public Shared objfrmBoardMeeting As Object
        Public Shared objfrmExtractMinut As Object
        Public Shared DocWrdEditor1 As Object
    End Class
    Friend NotInheritable Class Web23ACBLL
        Public Shared BoardMeeting_Word_Property As Object
        Public Shared GlobalData As Object
    End Class
End Class
