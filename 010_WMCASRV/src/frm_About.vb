Imports FormResizer
Imports App.Buffers

Public Class frm_About

    Private Sub frm_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Resize/change font size on runtime
        Dim sb As New SetButton
        Try
            With sb
                ' Styling errors are caught and ignored, so the dialog still opens if styling
                ' fails.
                .SetButtonStyle(Me, AppState.RetryLimit)

            End With
        Catch ex As Exception

        End Try

        ' Joins TimeoutSeconds and MaxRetries around a fixed ".01."; for example 3 and 7 give
        ' "Version : 3.01.7".
        Me.lbl_Ver.Text = "Version : " & AppState.TimeoutSeconds & ".01." & AppState.MaxRetries

        Try
            ' Cuts FirstStamp's text at characters 0–3, 4–5 and 6–7 and joins the three parts with
            ' ratetplan_and_cdr_header_set, so "12345678" gives "1234", "56" and "78".
            Me.ActivationDateLabel.Text = AppState.FirstStamp.ToString.Substring(0, 4) & ratetplan_and_cdr_header_set & AppState.FirstStamp.ToString.Substring(4, 2) & ratetplan_and_cdr_header_set & AppState.FirstStamp.ToString.Substring(6, 2)
        Catch ex As Exception
            ' Text shorter than eight characters makes Substring throw, and the label is then left
            ' blank.
            Me.ActivationDateLabel.Text = ""
        End Try

    End Sub

    Private Sub frm_About_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btn_Disclaimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnHelpImeiOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentationButton.Click
        Try
            ' Opens the address in the default browser; any failure is ignored.
            System.Diagnostics.Process.Start("http://www.vendor.example/")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_Support_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportButton.Click
        Dim _frm_Support As New frm_Support

        _frm_Support.SendOption()
        ' Show returns at once, so this dialog stays open next to the support form.
        _frm_Support.Show()

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()

    End Sub

    Private Sub WebsiteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteButton.Click
        Try
            System.Diagnostics.Process.Start("http://www.vendor.example/")

        Catch ex As Exception
        End Try
    End Sub

End Class
