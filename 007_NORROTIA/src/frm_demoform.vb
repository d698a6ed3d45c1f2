Imports NORROTIA.modApplication
Public Class frm_demoform

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The address is written here and again in LinkLabel1's text, so change both together.
        System.Diagnostics.Process.Start("http://www.xbrl-filing-tools.example")
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
        GC.Collect()
    End Sub

    Private Sub frm_demoform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The caption is filled from gVerMsg, imported from modApplication, each time the form
        ' loads.
        FormCaption1.caption.Text = gVerMsg
    End Sub
End Class
