Imports System.Runtime.InteropServices
Imports System.IO
Imports mshtml
Public Class frm_Captcha
    ''' <summary>
    ''' The portal page taken from pb_Dca_Browser when the form loads; save_captcha_from_dcaportal
    ''' searches its images for the captcha.
    ''' </summary>
    Dim docDownload As IHTMLDocument
    ''' <summary>
    ''' Selection range used to copy the captcha image; it is set to Nothing after each copy.
    ''' </summary>
    Dim doc2 As IHTMLControlRange
    Dim imgcoll As IHTMLElementCollection

    Private Sub form_captcha_load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        OpenCaptchaBrowser()
        Me.Focus()
    End Sub
    ''' <summary>
    ''' Deletes the previously saved image before saving a new one, so the picture box cannot show
    ''' an older captcha. Both helpers catch their own errors, so only a failure while reading the
    ''' browser document returns False. Load ignores the returned value.
    ''' </summary>
    Function OpenCaptchaBrowser() As Boolean
        Try
            Dim strUrl As String = pb_Dca_Url
            docDownload = CType(CType(pb_Dca_Browser.Document, HTMLDocument), IHTMLDocument)

            delete_previous_captcha_in_dca()
            save_captcha_from_dcaportal()

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    Private Sub btn_VerifyImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_VerifyImage.Click
        Dim pb_Dca_Captcha As Object

        ' Input is trimmed first and must be at least six characters long; longer input is
        ' accepted. Example: " ab12c " trims to five characters and is refused.
        If Txt_Captch.Text.Trim.Length < 6 Then
            MessageBox.Show("Please insert a six digit CAPCHA to proceed.", "Invalid CAPCHA", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Txt_Captch.Focus()
        Else
            ' The code is stored before Close so that it remains readable after the dialog ends.
            pb_Dca_Captcha = Txt_Captch.Text.Trim
            SetSessionMstStr("DCA_CAPTHA", "Entered")
            Close()
        End If

    End Sub

    Private Sub frm_Captcha_Closing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing with fewer than six characters, for example by the title-bar button, only shows
        ' a warning. The close always goes ahead because e.Cancel is never set.
        If Txt_Captch.Text.Trim.Length < 6 Then
            If MessageBox.Show("Please skip if portal is in maintainance mode." & vbNewLine & "If You Click Ok You Will Skip The DCA portal", "Skip Form", MessageBoxButtons.OK, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End If
    End Sub

    Private Sub save_captcha_from_dcaportal()
        Try
            imgcoll = CType(CObj(docDownload).images, IHTMLElementCollection)
            For Each img As IHTMLImgElement In imgcoll
                ' Only the first image that passes this size and src test is copied; Exit For
                ' stops the search.
                If (img.height = 110 And img.width = 220 And img.src = "") Then
                    doc2 = DirectCast(DirectCast(
                    CObj(docDownload).body, HTMLBody).createControlRange(),
                    IHTMLControlRange)

                    doc2.add(CType(img, IHTMLControlElement))
                    SetSessionMstStr("Downloading Captcha...", "DCA_STATUS")
                    ' The copy passes through the system clipboard, replacing its content, and is
                    ' read back as a Bitmap.
                    doc2.execCommand("Copy", False, Nothing)
                    Dim b As Bitmap = CType(Clipboard.GetDataObject().GetData(DataFormats.Bitmap), Bitmap)
                    b.Save((Application.StartupPath) + "\DcaportalCaptchaImage.jpg")
                    SetSessionMstStr("Captcha Downloaded", "DCA_STATUS")
                    b.Dispose()
                    b = Nothing
                    doc2 = Nothing
                    Exit For
                End If
            Next
            ' The file is checked whether or not a match was found. Because the old file was
            ' deleted first, a file here normally comes from this run.
            Dim fileFind As New System.IO.FileInfo((Application.StartupPath) + "\DcaportalCaptchaImage.jpg")
            If fileFind.Exists = True Then
                PictureCaptcha.ImageLocation = fileFind.ToString
                SetSessionMstStr("Captcha Saved", "DCA_STATUS")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub delete_previous_captcha_in_dca()
        Try
            ' Deletes only when both the folder and the file exist. A failed delete is ignored, so
            ' an old image can remain.
            Dim dir As New DirectoryInfo((Application.StartupPath))
            Dim Files As New FileInfo((Application.StartupPath) + "\DcaportalCaptchaImage.jpg")

            If dir.Exists = True Then
                If Files.Exists = True Then
                    Try
                        Files.Delete()
                        SetSessionMstStr("PreviousCaptchaDeleted", "DCA_CAPTCHA")
                    Catch ex As Exception
                    End Try
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
