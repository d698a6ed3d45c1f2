' Members that the pieces of frm_Appointmentdir12 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Appointmentdir12
    Friend NotInheritable Class Mains
        Public Shared ParentFromObject As Object
    End Class
    Private Sub SetComboItemData(ByVal p1 As Object)
    End Sub
    Private Sub SetDateComboItemData(ByVal p1 As Object)
    End Sub
    Private Sub SetYearComboItemData(ByVal p1 As Object)
    End Sub
    Private gstrLOGINCOMPID As Object
    Private gstrMessageTitle As Object
End Class
