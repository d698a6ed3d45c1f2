' Members that the pieces of frm_AuthorisedCapital use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_AuthorisedCapital
    Private Sub AssignFormProperty(ByVal p1 As Object)
    End Sub
    Friend NotInheritable Class FromSource
        Public Shared SourceReg As Object
    End Class
    Private Sub ResizeListViewColumns(ByVal p1 As Object)
    End Sub
    Private Function ToSafeString(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private frm_Master_Share_IncDec As frm_ShareIncreaseDecrease
    Private frm_ShareFolio As frm_ShareFolioSetting
    Private msg_title As Object
End Class
