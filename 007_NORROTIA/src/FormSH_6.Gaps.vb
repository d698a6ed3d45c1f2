' Members that the pieces of FormSH_6 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class FormSH_6
    Private Sub ConfigFormDesign(ByVal p1 As Object)
    End Sub
    Friend NotInheritable Class DialogTitle
        ' Every BLL call passes it where the company id goes: the company worked on.
        Public Shared ReadOnly Property UserId As Integer
            Get
                Return gCompanyID
            End Get
        End Property
        Public Shared DlgCaptionConfirm As Object
    End Class
    Private _result As System.Windows.Forms.DialogResult
End Class
