' More members that frm_BoardMeeting uses and no piece declares, written from their callers
' (column and table names as in frm_BoardMeeting.Gaps.vb).
Partial Class frm_BoardMeeting
    Friend NotInheritable Class FieldName
        Public Const BoardMeetingTemplates_ID As String = "BoardMeetingTemplates_ID"
        Public Const Committee_Code As String = "Committee_Code"
        Public Const Committee_ID As String = "Committee_ID"
        Public Const Committee_Name As String = "Committee_Name"
        Public Const SeqNo As String = "SeqNo"
        Public Const TemplateName As String = "TemplateName"
    End Class

    Friend NotInheritable Class TableNames
        Public Const tbl_ResolutionMaster As String = "tbl_ResolutionMaster"
        Public Const tbl_brdmeeting As String = "tbl_brdmeeting"
    End Class

    ''' <summary>The meeting's document is saved by its own panel (frm_PanelmainBM); nothing more to save here.</summary>
    Private Sub SaveDocument()
    End Sub
End Class
