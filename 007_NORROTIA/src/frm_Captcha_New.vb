Imports System
Imports System.Drawing

Imports System.Drawing.Imaging

''' <summary>
''' Shows a captcha image passed in through SendOption and keeps the operator's typed answer in
''' CaptchaText, which the caller reads after the form closes. A successful Verify stores the text
''' and closes the form. FormClosing then asks for confirmation, and answering No keeps the form
''' open with CaptchaText already set.
''' </summary>
Public Class frm_Captcha_New

    Public CaptchaText As String
    Dim IsClosingForm As Boolean = False

    Private Sub frm_Captcha_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Focus()
    End Sub
    Public Sub SendOption(ByVal img As Image)
        PictureBox1.Image = img
    End Sub
    Private Sub Btn_VerifyImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_VerifyImage.Click


        CaptchaText = ""
        ' Length is counted after trimming, so "  abc  " counts as 3 and is rejected, leaving
        ' CaptchaText empty.
        If Txt_Captch.Text.Trim.Length < 6 Then
            MessageBox.Show("Enter the Captcha Text's", "Captcha Text's Required.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Dim chk As Boolean = Txt_Captch.Focus()
        Else
            CaptchaText = Txt_Captch.Text.Trim
            IsClosingForm = True
            Me.Close()

        End If

    End Sub

    Private Sub frm_Captcha_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The flag is never reset, so after one successful Verify every later close asks first,
        ' including the title-bar button.
        If IsClosingForm = True Then
            Dim result As DialogResult = MessageBox.Show("Do you want to close this form.", "Captcha Form", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            If result = DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

End Class
