Imports System.ComponentModel
Imports System.Windows.Forms
Imports BrasatiaException
Imports W23ACBLL


Public Class frm_SelectdelFyear
    ''' <summary>
    ''' Each click on Select creates a new business object and releases it once the delete returns.
    ''' </summary>
    Dim obj_AOC4Bll As AOC4_BLL
    ''' <summary>
    ''' A new error object is fetched on every click and passed into the delete call.
    ''' </summary>
    Dim woj_exp As BrasatiaException.BrasatiaException
    Dim Waitfrm As frm_wait

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Applies the theme to every control on the form, using Var_c, then passes the year combo to
    ''' RestoreComboSelect.
    ''' </summary>
    Public Sub SendOption()
        Dim Theme As New FormResizer.SetTheem()

        ' set theme of the form to next
        ' all controls available on the form are changes style to the same
        Theme.ApplyTheme(Me, Var_c)

        Theme = Nothing
        RestoreComboSelect(Me.cmb_fyear)
    End Sub

    Private Sub frm_SelectdelFyear_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        Try
            ' SelectedIndex is -1 when no year is picked, so the warning branch runs and the
            ' dialog stays open.
            If cmb_fyear.SelectedIndex >= 0 Then
                Waitfrm = New frm_wait()
                Waitfrm.Show()
                ' Repaints at once so the wait window and form show before the delete call blocks
                ' the UI thread.
                Me.Refresh()

                Dim SelFyear_ID As Integer
                ' Takes the first entity ID of the picked item as the year ID; a non-numeric value
                ' makes CInt throw, which the Catch below reports.
                SelFyear_ID = CInt(cmb_fyear.Items.Item(cmb_fyear.SelectedIndex).GetEntityID(0))


                woj_exp = BrasatiaException.BrasatiaException.getNewObject
                obj_AOC4Bll = New AOC4_BLL
                Dim IsDeletFyear As Boolean
                IsDeletFyear = obj_AOC4Bll.DeleteExcelTemplete(SelFyear_ID, Var_sUserID1, woj_exp)
                obj_AOC4Bll = Nothing
                Waitfrm.Close()
                Me.Refresh()
                Dim ms As DialogResult
                ms = MessageBox.Show("FinancialYear with coresponding Excel Temp Data successfuly Deleted", Var_c, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The dialog closes only after the user dismisses the success message.
                Me.Close()
            Else
                Dim ms As DialogResult
                ms = MessageBox.Show("No Finanacial Year selected to delete, Please try again", Var_c, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If
        Catch ex As Exception
            If Waitfrm IsNot Nothing AndAlso Not Waitfrm.IsDisposed Then
                Waitfrm.Close()
            End If
            ' When there is an inner exception, its message becomes the box caption in place of
            ' Var_c.
            If ex.InnerException IsNot Nothing Then
                MessageBox.Show(ex.Message, ex.InnerException.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show(ex.Message, Var_c, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try


    End Sub

    Private Sub frm_DeleteExcel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()

    End Sub
End Class
