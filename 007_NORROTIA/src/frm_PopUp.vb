''' <summary>
''' Shows a fixed-size promotional popup whose hand-cursor labels each pass a website address to
''' Process.Start, while Escape, the cross image or a click on the bare form closes it. KeyPreview
''' lets the form see Escape before the focused control does.
''' </summary>
Public Class frm_PopUp

    Private Sub frm_PopUp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_PopUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start("www.vendor-portal.example")
    End Sub

    Private Sub lnklblOpenBrasatiaSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOpenBrasatiaSite.Click
        ' The returned Process goes into a local that is never read, so only the launch matters.
        Dim WebsitePath As System.Diagnostics.Process = System.Diagnostics.Process.Start("www.vendor-portal.example")
    End Sub

    Private Sub Cross_ButtonClk(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub

    Private Sub lblClickHere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClickHere.Click
        Dim WebsitePath As System.Diagnostics.Process = System.Diagnostics.Process.Start("www.tax-product.example")
    End Sub

    Private Sub lblOpenGstIndia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOpenGstIndia.Click
        System.Diagnostics.Process.Start("www.vendor-portal.example")
    End Sub

    ''' <summary>
    ''' Only clicks on bare background reach here, because the labels and cross raise their own
    ''' Click events.
    ''' </summary>
    Private Sub frm_PopUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        ' Unlike the other labels, this one passes a full https address.
        System.Diagnostics.Process.Start("https://www.vendor-portal.example/GstV2/2017/TaxApp/mTaxApp/EN/gst_wta_find_mtax.html")
    End Sub
End Class
