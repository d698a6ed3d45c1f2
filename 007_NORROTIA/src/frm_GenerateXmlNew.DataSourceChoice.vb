Imports W23ACBLL

Partial Public Class frm_GenerateXmlNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' wait is reused by btn_Open_Click; oBllInfo, FormYear, FormType and FormDataSet feed the
    ''' reload of saved data in rb_SavedData_CheckedChanged.
    ''' </summary>
    Dim wait As frm_wait
    Dim oBllInfo As W23ACBLL.GeneralInfo_BLL
    Dim FormYear As Integer
    Dim FormType As String
    Dim FormDataSet As DataSet

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so the guard limits the work to the option
    ''' becoming checked. The eight entry fields are cleared before LoadNewData, so no value from
    ''' the other mode survives.
    ''' </summary>
    Private Sub rb_NewData_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_NewData.CheckedChanged
        If rb_NewData.Checked Then
            txt_Detail1.Text = ""
            txt_Detail2.Text = ""
            txt_Detail3.Text = ""
            txt_Detail4.Text = ""
            cmb_Detail1.Text = ""
            cmb_Detail2.Text = ""
            txt_Detail5.Text = ""
            txt_Detail6.Text = ""
            LoadNewData()
        End If
    End Sub

    ''' <summary>
    ''' Saved rows are read again for FormYear, Param.Language and FormType on every switch to this
    ''' option. The fields are cleared first so that LoadSavedData fills empty controls.
    ''' </summary>
    Private Sub rb_SavedData_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_SavedData.CheckedChanged
        If rb_SavedData.Checked Then
            oBllInfo = New GeneralInfo_BLL()
            FormDataSet = oBllInfo.GetData(FormYear, Param.Language, FormType)
            oBllInfo = Nothing
            txt_Detail1.Text = ""
            txt_Detail2.Text = ""
            txt_Detail3.Text = ""
            txt_Detail4.Text = ""
            cmb_Detail1.Text = ""
            cmb_Detail2.Text = ""
            txt_Detail5.Text = ""
            txt_Detail6.Text = ""
            LoadSavedData()
        End If
    End Sub

    ''' <summary>
    ''' Keeps a single director window. A new one is built when none exists or the old one has been
    ''' disposed, and Sendoption runs before Show; an open one only gets focus.
    ''' </summary>
    Private Sub btn_Director_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Director.Click
        If FormObjects.frmDirectorMas Is Nothing Then
            FormObjects.frmDirectorMas = New Frm_DirectorMas()
            FormObjects.frmDirectorMas.MdiParent = FormObjects.frmMain
            FormObjects.frmDirectorMas.Sendoption()
            FormObjects.frmDirectorMas.Show()
        ElseIf FormObjects.frmDirectorMas.IsDisposed Then
            FormObjects.frmDirectorMas = New Frm_DirectorMas()
            FormObjects.frmDirectorMas.MdiParent = FormObjects.frmMain
            FormObjects.frmDirectorMas.Sendoption()
            FormObjects.frmDirectorMas.Show()
        Else
            FormObjects.frmDirectorMas.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shows a wait form while CommonFunctions.OpenTemplate runs. The completion message appears
    ''' only when it returns True, and the wait form is disposed after either result.
    ''' </summary>
    Private Sub btn_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Open.Click
        Try
            wait = New frm_wait
            wait.Show()
            Application.DoEvents()
            If CommonFunctions.OpenTemplate("Template.xls", "", "Template") Then
                wait.Close()
                Dim DRes As DialogResult = MessageBox.Show("Process completed.")
            End If
            Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If wait IsNot Nothing Then wait.Dispose()
        End Try
    End Sub

    Private Sub txt_Reference_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Reference.Leave
        SetReferenceCheck()
    End Sub

    ''' <summary>
    ''' Shared by the Enter and Leave events of txt_Reference and by changes to rb_Reference.
    ''' chk_Reference is usable only while the reference text is non-blank, and text of only spaces
    ''' counts as blank. Disabling also clears the tick, so no stale check remains.
    ''' </summary>
    Private Sub SetReferenceCheck() Handles rb_Reference.CheckedChanged
        If txt_Reference.Text.Trim().Length > 0 Then
            chk_Reference.Enabled = True
        Else
            chk_Reference.Checked = False
            chk_Reference.Enabled = False
        End If
    End Sub

    Private Sub txt_Reference_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Reference.Enter
        SetReferenceCheck()
    End Sub

    ''' <summary>
    ''' Yes disables chk_Option and No enables it. Both clear its tick, so after either choice the
    ''' box starts unchecked.
    ''' </summary>
    Private Sub rb_OptionYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_OptionYes.Click
        If rb_OptionYes.Checked Then
            chk_Option.Checked = False
            chk_Option.Enabled = False
        End If
    End Sub

    Private Sub rb_OptionNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_OptionNo.Click
        If rb_OptionNo.Checked Then
            chk_Option.Checked = False
            chk_Option.Enabled = True
        End If
    End Sub

    Private Sub rb_Choice1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_Choice1.CheckedChanged
    End Sub

    Private Sub rb_Choice2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_Choice2.CheckedChanged
    End Sub

    Private Sub rb_Choice3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_Choice3.CheckedChanged
    End Sub

    Private Sub btn_Action1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Action1.Click
    End Sub

    Private Sub btn_Action2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Action2.Click
    End Sub

    ''' <summary>
    ''' Choosing not applicable empties both value boxes and disables them.
    ''' </summary>
    Private Sub rb_NotApplicable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_NotApplicable.CheckedChanged
        If rb_NotApplicable.Checked Then
            txt_Value1.Text = ""
            txt_Value2.Text = ""
            txt_Value1.Enabled = False
            txt_Value2.Enabled = False
        End If
    End Sub

    Private Delegate Sub CallbackDelegate()

End Class
