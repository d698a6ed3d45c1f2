Imports Brasatia.Web.Util23AC
Imports W23ACEntity
Imports W23ACBLL

Partial Public Class Frm_ShareCapital_MGT_7

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form's text boxes and yes radio buttons from the FormMGT7 entries in al_FormMGT7,
    ''' using the first entry whose TagID matches the given tag and storing that entry's Id in the
    ''' control's Tag. Both loaders share obj7, which keeps the last entry matched. The process
    ''' button runs Process synchronously behind a wait window.
    ''' </summary>
    Private obj_frmWait As frm_wait
    Private obj7 As FormMGT7

    Private Sub RunProcess() Handles btnProcess.Click
        obj_frmWait = New frm_wait
        obj_frmWait.Show()
        ' DoEvents lets the wait window paint before Process blocks the UI thread.
        Application.DoEvents()
        Process()
        obj_frmWait.Close()
        Application.DoEvents()
        obj_frmWait.Dispose()
        Application.DoEvents()

    End Sub

    Public Sub Load_MGT7DataInTextBox(TagId As String, Txt As TextBox)
        ' With no list, an empty list or no matching tag, the text box is left unchanged.
        If Not al_FormMGT7 Is Nothing AndAlso al_FormMGT7.Count > 0 Then
            Dim query = From MGT7 In al_FormMGT7 Where CType(MGT7, FormMGT7).TagID = TagId Select CType(MGT7, FormMGT7)
            For Each item In query
                obj7 = item
                Txt.Text = obj7.DataInput
                Txt.Tag = obj7.Id
                Exit For
            Next
        End If
    End Sub

    Public Sub Load_MGT7DataInRadiobtn(TagId As String, rbnyes As RadioButton, rbno As RadioButton)

        If Not al_FormMGT7 Is Nothing AndAlso al_FormMGT7.Count > 0 Then
            Dim query = From MGT7 In al_FormMGT7 Where CType(MGT7, FormMGT7).TagID = TagId Select CType(MGT7, FormMGT7)
            For Each item In query
                obj7 = item
                ' Any value other than conYES, including an empty one, unchecks the yes button.
                If obj7.DataInput = conYES Then
                    rbnyes.Checked = True
                Else
                    rbnyes.Checked = False
                    rbno.Checked = True
                End If
                rbnyes.Tag = obj7.Id
                rbno.Tag = obj7.Id
                Exit For
            Next
        End If
    End Sub
End Class
