' Members that the pieces of frmWrdAutomation use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frmWrdAutomation
    ''' <summary>The drafting screens kept open once: the board meeting and the minutes extract
    ''' (later clicks find them here), and the document editor.</summary>
    Friend NotInheritable Class BrasatiaMDIBaseForm
        Public Shared objfrmBoardMeeting As frm_BoardMeeting
        Public Shared objfrmExtractMinut As frm_ExtractMinutBM
        Public Shared DocWrdEditor1 As Object
    End Class
    ''' <summary>The company worked on, whose board meetings the lists opened here show.</summary>
    Friend ReadOnly Property cn_Status As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    ''' <summary>The company and year the board-meeting documents are looked up for.</summary>
    Friend NotInheritable Class Web23ACBLL
        Friend NotInheritable Class BoardMeeting_Word_Property
            ' The condition on the company the board-meeting documents are kept under (the
            ' CompanyCode column frm_ExportList reads BOARD_MEETING_WORD by); the company id follows.
            Public Shared ReadOnly AuthorisedCapital As String = "CompanyCode="
        End Class
        Friend NotInheritable Class GlobalData
            Public Shared Function CompanyId() As Integer
                Return CLSCompny.c_CompId
            End Function
            Public Shared ReadOnly Property FinancialYear As Integer
                Get
                    Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
                End Get
            End Property
        End Class
    End Class
End Class
