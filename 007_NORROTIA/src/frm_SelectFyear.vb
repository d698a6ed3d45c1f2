Imports System.Data.SqlTypes
Imports System.Xml.XPath

Public Class frm_SelectFyear

    ''' <summary>
    ''' Applies the main form's default colour theme, then fills cmb_fyear with the year list; the
    ''' Load handler is empty, so the combo stays empty unless this runs before the form is shown.
    ''' </summary>
    Public Sub SendOption()
        Dim FormObject As New FormResizer.SetTheem

        FormObject.ApplyTheme(Me, frm_main.DefaultColorTheme)
        FormObject = Nothing

        modPublic.FillCombo(cmb_fyear)
    End Sub
    Private Sub frm_SelectFyear_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Try
            ' The combo is a DropDownList, so nothing can be typed; a negative index means no year
            ' has been chosen and only the warning is shown.
            If cmb_fyear.SelectedIndex >= 0 Then
                ' The chosen item's Key value is converted to Integer and passed to
                ' modPublic.FillMaincombo; the form closes only if that call returns without
                ' throwing.
                Call modPublic.FillMaincombo(CInt(cmb_fyear.Items.Item(cmb_fyear.SelectedIndex).Key.Value.ToString))
                Me.Close()
            Else
                MessageBox.Show("Please Select Financial Year.", frm_main.DefaultMessageboxcaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, If(ex.InnerException IsNot Nothing, ex.InnerException.Message, frm_main.DefaultMessageboxcaption), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frm_SelectFyear_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

    End Sub
End Class
