' Members that the pieces of CommiteeUpdate use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class CommiteeUpdate
    Friend pCommiteeMasterUp As Frm_CommiteeMaster
    Friend sCommiteeMaster As Object
    ' The committee table and columns the committee BLL reads back (tblMeeting, CommitteeName, ID).
    Friend NotInheritable Class CommiteeTable
        Public Const NAME As String = "tblMeeting"
        Public Const COMMITEE As String = "CommitteeName"
        Public Const COMMITEEMASTER_ID As String = "ID"
    End Class
    Friend CommiteeUpdateNodeName As Object
    ' The main window the committee master opens in.
    Friend ReadOnly Property MDIparent1 As MdiMain
        Get
            Return AOC4MdiMainForm
        End Get
    End Property
    Friend DeleteCommitee As Object
    Friend DeleteCommiteeSuccess As Object
    Friend DeleteFailMessage As Object
    Friend NotInheritable Class RegistrationCommn
        ' The chamber the committees are kept for: the company worked on.
        Public Shared Function GetChamberID() As Integer
            Return CLSCompny.c_CompId
        End Function
    End Class
    Friend CommiteesTreeNodeName As Object
    Friend MessageSelection As Object
End Class
