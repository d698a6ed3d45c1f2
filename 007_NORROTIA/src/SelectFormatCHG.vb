''' <summary>
''' Stores the user's layout choice in a public field when Apply is pressed and closes the dialog,
''' so the caller reads the field after the dialog closes.
''' </summary>
Public Class SelectFormat

#Region "Variables"
    Public FormOpenType As Integer
    Public Frm_type As Integer
#End Region

#Region "Form Events"
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If rb_Normal.Checked = True Then
            FormOpenType = EnmSelectFormat.enmNormal
        ElseIf rb_excel.Checked = True Then
            FormOpenType = EnmSelectFormat.enmExcel
        End If
        Me.Close()
    End Sub

    Private Sub SelectFormatCHG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Closing the dialog without pressing Apply still leaves the caller with the normal
        ' layout.
        FormOpenType = EnmSelectFormat.enmNormal
    End Sub
#End Region

End Class
