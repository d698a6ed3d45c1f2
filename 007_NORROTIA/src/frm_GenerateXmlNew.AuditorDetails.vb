Option Strict Off
Option Explicit On

Imports System.IO
Imports iTextSharp.text.pdf
Imports W23ACBLL

Partial Public Class frm_GenerateXmlNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wait dialog shared by the company lookup and the save button; each of them creates a new one
    ''' and closes it when its work ends.
    ''' </summary>
    Dim objfrm_wait As frm_wait
    ''' <summary>
    ''' Passed to the constructor of cls_Generatexml_FormAOC4 when the filing XML is built, so it
    ''' chooses which kind of filing that generator produces.
    ''' </summary>
    Dim ActTypeofFile As Integer
    ''' <summary>
    ''' Source for the relation grid: chk_quahe reads its "Auditorstructure_ForSinglereport" table,
    ''' and a missing DataSet or table simply leaves the grid as it is.
    ''' </summary>
    Dim ds_AuditorDetails As DataSet
    Dim arrRelation As ArrayList
    Dim arrDesignatedPartner As ArrayList
    ''' <summary>
    ''' Grid row picked by the last cell click, used by the delete menu; -1 means no row is picked,
    ''' and the delete handler resets it to -1 afterwards so each delete needs a fresh click.
    ''' </summary>
    Dim RowIndex As Integer

    ''' <summary>
    ''' Acts only when the box becomes checked; unchecking it leaves both the grid and arrRelation
    ''' untouched.
    ''' </summary>
    Private Sub chk_quahe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_quahe.CheckedChanged
        Dim i As Integer
        If chk_quahe.Checked Then
            arrRelation.Clear()
            i = 0
            If ds_AuditorDetails IsNot Nothing Then
                If Not ds_AuditorDetails.Tables("Auditorstructure_ForSinglereport") Is Nothing Then
                    If ds_AuditorDetails.Tables("Auditorstructure_ForSinglereport").Rows.Count > 0 Then
                        ' Each table row is appended as a new grid row, and the index returned by
                        ' Rows.Add is used to fill that row.
                        For Each drAuditor_Structure As DataRow In ds_AuditorDetails.Tables("Auditorstructure_ForSinglereport").Rows
                            Dim Rownumm As Integer = dgv_AmendmentHistory.Rows.Add
                            dgv_AmendmentHistory.Rows(Rownumm).Cells(0).Value = GenerateXmlDa.AddquoteIn(drAuditor_Structure("AuditorStructureDirector"), "'")
                            dgv_AmendmentHistory.Rows(Rownumm).Cells(1).Value = GenerateXmlDa.AddquoteIn(drAuditor_Structure("AuditorStructureRelation"), "'")
                            ' Column 2 holds the RelationID, which the delete handler reads back
                            ' as an integer to decide whether the row came from stored data.
                            dgv_AmendmentHistory.Rows(Rownumm).Cells(2).Value = GenerateXmlDa.AddquoteIn(drAuditor_Structure("RelationID"), "0")
                            i += 1
                        Next
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub mnu_DeleteRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_DeleteRow.Click
        If MessageBox.Show("Are you sure you want to delete the selected record?", MsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' Row index -1 (no row clicked, or a header click) makes Rows(RowIndex) throw; the
                ' Catch below absorbs that and nothing is removed.
                Dim RelationID As Integer = CInt(GenerateXmlDa.AddquoteIn(dgv_AmendmentHistory.Rows(RowIndex).Cells(2).Value, "0"))
                ' Only rows with a positive RelationID are recorded. The list is created on first
                ' use and keeps every deleted stored ID.
                If RelationID > 0 Then
                    If arrDesignatedPartner Is Nothing Then arrDesignatedPartner = New ArrayList
                    arrDesignatedPartner.Add(GenerateXmlDa.AddquoteIn(dgv_AmendmentHistory.Rows(RowIndex).Cells(2).Value, "0"))
                End If
                ' The row is removed from the grid whether or not it had a stored ID, so rows
                ' added on screen vanish without a trace in arrDesignatedPartner.
                dgv_AmendmentHistory.Rows.Remove(dgv_AmendmentHistory.Rows(RowIndex))
                Dim result As Windows.Forms.DialogResult = MessageBox.Show("Record deleted successfully.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                RowIndex = -1
            End Try
        End If
        RowIndex = -1
    End Sub

    Private Sub dgv_AmendmentHistory_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv_AmendmentHistory.CellMouseClick
        ' Header cells report -1 here, which the delete handler treats as "no row".
        RowIndex = e.RowIndex
    End Sub

    Private Sub dgv_AmendmentHistory_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgv_AmendmentHistory.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' e.Location is relative to the grid, which is the coordinate space Show expects when
            ' the grid is passed as the owner control.
            mnu_Amendmenthistory.Show(dgv_AmendmentHistory, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' Not wired to any event; it runs only when btn_FetchDetails passes its length check. It looks
    ''' up the trimmed, upper-cased number and copies the returned company name into txtauditornadd.
    ''' </summary>
    Private Sub txtauditorname_LostFocus()
        Try
            objfrm_wait = New frm_wait
            objfrm_wait.Show()
            ' DoEvents lets the wait dialog paint before the lookup blocks the UI thread.
            Application.DoEvents()
            Dim objCompPrefil As CompanyPrefill = New CompanyPrefill()

            Dim objCompPrefilmain As Cls_ComPrefil = objCompPrefil.GetComDetails(txtauditname.Text.Trim.ToUpper)

            ' The name is copied only when the returned record's CIN matches the input exactly, so
            ' a lookup that returns some other record leaves the name box unchanged. A Nothing
            ' result throws on .CIN and falls to the Catch.
            If txtauditname.Text.Trim.ToUpper = objCompPrefilmain.CIN Then
                txtauditornadd.Text = objCompPrefilmain.Company_Name.ToString
            End If

            objfrm_wait.Close()
            Application.DoEvents()

        Catch ex As Exception
            ' The wait dialog is closed on every failure path, so an exception never leaves it
            ' open over the form.
            objfrm_wait.Close()
            Application.DoEvents()
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btn_FetchDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_FetchDetails.Click
        ' Length 20 runs the lookup; any other length shows the message.
        If txtauditname.Text.Trim.Length >= 0 Then
            If txtauditname.Text.Trim.Length = 20 Then
                txtauditorname_LostFocus()
            Else
                MessageBox.Show("Auditor PAN must be of 20 digit.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filters keystrokes by text length, not caret position. While the box is empty, only one
    ''' narrow band of digit character codes passes. Once it holds any text, only a band of
    ''' upper-case letter codes passes.
    ''' </summary>
    Private Sub Comp_txtIrdi_Fun(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_RegistrNo.KeyPress
        If txt_RegistrNo.Text.Trim.Length = 0 Then

            ' And in VB evaluates both sides, which is harmless here because both sides are plain
            ' comparisons.
            If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then
                e.Handled = False

            Else
                e.Handled = True

            End If

        Else
            If Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90 Then
                e.Handled = False

            Else
                e.Handled = True

            End If
        End If


        ' Runs after both branches, so backspace (code 8) is always accepted whatever the branch
        ' above decided.
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Same keystroke rule as the registration number box: digit-code band for the first character,
    ''' upper-case letter-code band afterwards, and backspace always allowed.
    ''' </summary>
    Private Sub txtPanAuditor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPanAuditor.KeyPress
        If txtPanAuditor.Text.Trim.Length = 0 Then

            If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then
                e.Handled = False

            Else
                e.Handled = True

            End If

        Else
            If Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90 Then
                e.Handled = False

            Else
                e.Handled = True

            End If
        End If


        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    Private Sub chk_AuditorRemoves_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_AuditorRemoves.CheckedChanged
        ' One-way: unchecking does not disable the details box again; only the resign box disables
        ' it.
        If chk_AuditorRemoves.Checked Then
            txtDetailsOfApplicable.Enabled = True
        End If
    End Sub

    Private Sub chk_AuditorResigns_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_AuditorResigns.CheckedChanged
        If chk_AuditorResigns.Checked Then
            ' The text is cleared before the box is disabled, so no stale detail is carried into
            ' the filing for a resignation.
            txtDetailsOfApplicable.Text = ""
            txtDetailsOfApplicable.Enabled = False
        End If
    End Sub

    Private Sub chk_PartnerAdded_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_PartnerAdded.CheckedChanged
        ' Re-enables the record-removal option that the other two partner choices disable;
        ' unchecking has no effect.
        If chk_PartnerAdded.Checked Then
            chk_RecodRemoval.Enabled = True
        End If
    End Sub

    Private Sub chk_AuthorisedreAppointed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_AuthorisedreAppointed.CheckedChanged
        If chk_AuthorisedreAppointed.Checked Then
            ' Unchecked before being disabled so a hidden checked state cannot survive into the
            ' saved data.
            chk_RecodRemoval.Checked = False
            chk_RecodRemoval.Enabled = False
        End If
    End Sub

    Private Sub chk_PartnerRemoved_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_PartnerRemoved.CheckedChanged
        If chk_PartnerRemoved.Checked Then
            chk_RecodRemoval.Checked = False
            chk_RecodRemoval.Enabled = False
        End If
    End Sub

    Private Sub cmb_AddorRemove_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_AddorRemove.SelectedIndexChanged
        EnableControlsByType()
    End Sub

    ''' <summary>
    ''' Resets the dependent controls purely from the exact combo text. Text that matches none of
    ''' the four strings leaves every control as it is. Each branch first unchecks boxes and then
    ''' sets Enabled, so no disabled control keeps a checked value.
    ''' </summary>
    Private Sub EnableControlsByType()
        If cmb_AddorRemove.Text = "--Select--" Then
            chk_Detail1.Checked = False
            chk_Detail1.Enabled = False
            chk_Detail2.Checked = False
            chk_Detail2.Enabled = False
            chk_Detail3.Checked = False
            grp_Details.Enabled = False
            rdo_PanYes.Checked = False
            rdo_PanNo.Checked = False
            rdo_PanNA.Checked = False
            grp_Pan.Enabled = False
            chk_PartnerAdded.Checked = False
            chk_AuthorisedreAppointed.Checked = False
            chk_PartnerRemoved.Checked = False
            grp_Partner.Enabled = False
            chk_RecodRemoval.Checked = False
            chk_RecodRemoval.Enabled = False
            txt_RegistrNo.Text = ""
            txt_RegistrNo.Enabled = False
            txtPanAuditor.Text = ""
            txtPanAuditor.Enabled = False
            chk_Declaration.Checked = False
            chk_Declaration.Enabled = False
        ElseIf cmb_AddorRemove.Text = "Appointment of Auditor" Then
            chk_Detail1.Checked = False
            chk_Detail1.Enabled = False
            chk_Detail2.Checked = False
            chk_Detail2.Enabled = False
            chk_Detail3.Checked = False
            grp_Details.Enabled = False
            grp_Pan.Enabled = True
            grp_Partner.Enabled = False
            chk_RecodRemoval.Checked = False
            chk_RecodRemoval.Enabled = False
            txt_RegistrNo.Text = ""
            txt_RegistrNo.Enabled = True
            txtPanAuditor.Text = ""
            txtPanAuditor.Enabled = False
            chk_Declaration.Checked = False
            chk_Declaration.Enabled = True
            ' Runs after the PAN box was disabled above, so the final enabled state depends only
            ' on the Yes radio.
            EnablePanAuditor()
        ElseIf cmb_AddorRemove.Text = "Resignation of Auditor" Then
            rdo_PanYes.Checked = False
            rdo_PanNo.Checked = False
            rdo_PanNA.Checked = False
            grp_Pan.Enabled = False
            ' Only resignation opens the partner group; the partner boxes are unchecked first, so
            ' their CheckedChanged handlers, which act only on becoming checked, do nothing here.
            grp_Partner.Enabled = True
            chk_PartnerAdded.Checked = False
            chk_AuthorisedreAppointed.Checked = False
            chk_PartnerRemoved.Checked = False
            grp_Details.Enabled = False
            chk_Detail1.Checked = False
            chk_Detail1.Enabled = False
            chk_Detail2.Checked = False
            chk_Detail2.Enabled = False
            chk_Detail3.Checked = False
            chk_Detail3.Enabled = False
            txt_RegistrNo.Enabled = True
            txtPanAuditor.Enabled = False
            chk_RecodRemoval.Checked = False
            chk_RecodRemoval.Enabled = False
            chk_Declaration.Checked = False
            chk_Declaration.Enabled = False
            ' Called last so it sees the control states already set by this branch.
            RefreshAuditorControls()
        ElseIf cmb_AddorRemove.Text = "Removal of Auditor" Then
            chk_Detail1.Checked = False
            chk_Detail1.Enabled = True
            chk_Detail2.Checked = False
            chk_Detail2.Enabled = True
            chk_Detail3.Checked = False
            chk_Detail3.Enabled = True
            rdo_PanYes.Checked = False
            rdo_PanNo.Checked = False
            rdo_PanNA.Checked = False
            grp_Pan.Enabled = False
            grp_Details.Enabled = True
            txt_RegistrNo.Enabled = True
            txtPanAuditor.Enabled = False
            grp_Partner.Enabled = False
            chk_Declaration.Checked = False
            chk_Declaration.Enabled = True
            chk_PartnerAdded.Checked = False
            chk_AuthorisedreAppointed.Checked = False
            chk_PartnerRemoved.Checked = False
            chk_RecodRemoval.Checked = False
            chk_RecodRemoval.Enabled = False
            RefreshAuditorControls()
        End If
    End Sub

    ''' <summary>
    ''' Only ever enables the PAN box. Disabling is left to the No and NA handlers and to
    ''' EnableControlsByType, so an unchecked Yes on its own does not disable it.
    ''' </summary>
    Private Sub EnablePanAuditor()
        If cmb_AddorRemove.Text = "Appointment of Auditor" Then
            If rdo_PanYes.Checked Then
                txtPanAuditor.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires on both check and uncheck; EnablePanAuditor ignores the uncheck case.
    ''' </summary>
    Private Sub rdo_PanYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo_PanYes.CheckedChanged
        EnablePanAuditor()
    End Sub

    Private Sub rdo_PanNo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo_PanNo.CheckedChanged
        If rdo_PanNo.Checked Then
            ' Cleared as well as disabled so a PAN typed while Yes was chosen is not kept.
            txtPanAuditor.Text = ""
            txtPanAuditor.Enabled = False
        End If
    End Sub

    Private Sub rdo_PanNA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo_PanNA.CheckedChanged
        If rdo_PanNA.Checked Then
            txtPanAuditor.Text = ""
            txtPanAuditor.Enabled = False
        End If
    End Sub

    Private Sub txt_RegistrNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RegistrNo.TextChanged
        ' Every keystroke that changes the registration number refreshes the auditor controls.
        RefreshAuditorControls()
    End Sub

    Private Sub btn_Subsidiary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Subsidiary.Click
        ' The count is read once and handed to whichever subsidiary form opens; zero or less only
        ' shows the information message.
        Dim NoOfSubComp As Integer = GetNoOfSubComp()
        If NoOfSubComp > 0 Then
            If IsNewSubsidiaryForm() Then
                ' One shared instance per form: a new one is made when none exists or the old one
                ' was disposed (a closed form is disposed), otherwise the open one is brought
                ' forward.
                If objfrm_SubsidiaryNew Is Nothing Then
                    objfrm_SubsidiaryNew = New frm_SubsidiaryNew
                    objfrm_SubsidiaryNew.MdiParent = frmMain
                    objfrm_SubsidiaryNew.SendOption(NoOfSubComp)
                    objfrm_SubsidiaryNew.Show()
                ElseIf objfrm_SubsidiaryNew.IsDisposed Then
                    objfrm_SubsidiaryNew = New frm_SubsidiaryNew
                    objfrm_SubsidiaryNew.MdiParent = frmMain
                    objfrm_SubsidiaryNew.SendOption(NoOfSubComp)
                    objfrm_SubsidiaryNew.Show()
                Else
                    objfrm_SubsidiaryNew.Focus()
                End If
            Else
                ' Same single-instance pattern for the alternative subsidiary form chosen when
                ' IsNewSubsidiaryForm returns False.
                If objfrm_Subsidiary Is Nothing Then
                    objfrm_Subsidiary = New frm_Subsidiary
                    objfrm_Subsidiary.MdiParent = frmMain
                    objfrm_Subsidiary.SendOption(NoOfSubComp)
                    objfrm_Subsidiary.Show()
                ElseIf objfrm_Subsidiary.IsDisposed Then
                    objfrm_Subsidiary = New frm_Subsidiary
                    objfrm_Subsidiary.MdiParent = frmMain
                    objfrm_Subsidiary.SendOption(NoOfSubComp)
                    objfrm_Subsidiary.Show()
                Else
                    objfrm_Subsidiary.Focus()
                End If
            End If
        Else
            Dim result As Windows.Forms.DialogResult = MessageBox.Show("No subsidiary company found.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 unless the DataSet, its "Table" table and at least one row all exist; only the
    ''' first row's NoOfSubComp column is read.
    ''' </summary>
    Public Function GetNoOfSubComp() As Integer
        Dim NoOfSubComp As Integer = 0
        Dim dsSubComp As DataSet
        Dim objCompanyMaster As CompanyMaster = New CompanyMaster
        dsSubComp = objCompanyMaster.GetNoOfSubComp(CompanyID)
        If dsSubComp IsNot Nothing Then
            If dsSubComp.Tables("Table") IsNot Nothing Then
                If dsSubComp.Tables("Table").Rows.Count > 0 Then
                    ' AddquoteIn is given "0" as its second argument, as with the other numeric
                    ' cells here, before CInt converts the value.
                    NoOfSubComp = CInt(GenerateXmlDa.AddquoteIn(dsSubComp.Tables("Table").Rows(0)("NoOfSubComp"), "0"))
                End If
            End If
        End If
        Return NoOfSubComp
    End Function

    Private Sub SaveButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButtonNew.Click
        GenerateXmlAbredam()
    End Sub

    ''' <summary>
    ''' Builds the filing XML into the startup folder, then merges it into the PDF template at a
    ''' user-chosen path. The XML must exist before FillPdfForm runs, and it is deleted only after a
    ''' successful fill and launch.
    ''' </summary>
    Private Sub GenerateXmlAbredam()
        Dim objfrmwait As frm_wait
        Dim objGenerateXml As cls_Generatexml_FormAOC4
        Dim strTemplatePath As String = Application.StartupPath & "\Forms\Form_AOC4.pdf"
        Dim strStartupPath As String = Application.StartupPath
        Dim strFilePrefix As String = "\XmlData_"
        Dim strXmlPath As String
        Dim saveFile As SaveFileDialog
        Dim dtNow As DateTime = DateTime.Now
        ' The stamp is day, month, four-digit year and 24-hour time down to the second, so two
        ' runs within the same second would share one file name.
        strXmlPath = strStartupPath & strFilePrefix & dtNow.ToString("ddMMyyyyHHmmss") & ".xml"
        Application.DoEvents()
        objfrmwait = New frm_wait
        objfrmwait.Show()
        Application.DoEvents()
        objGenerateXml = New cls_Generatexml_FormAOC4(ActTypeofFile)
        ' A failed validation closes the wait dialog and then this whole form, without asking for
        ' a save location.
        If objGenerateXml.Validate() Then
            objGenerateXml.GenerateXmlAbredam(strXmlPath)
            objfrmwait.Close()
            Application.DoEvents()
            saveFile = New SaveFileDialog
            saveFile.Title = "Save Form As"
            saveFile.Filter = ".pdf Files|*.pdf"
            saveFile.FileName = "Form_" & strCompanyName & ".pdf"
            ' Cancelling the dialog, or an exception during the fill, leaves the timestamped XML
            ' file in the startup folder.
            If saveFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' Opening the saved PDF comes right after the fill; any error from either is
                    ' shown as a plain message box.
                    FillPdfForm(strTemplatePath, saveFile.FileName, strXmlPath)
                    Dim pdf As Process = Process.Start(saveFile.FileName)
                    File.Delete(strXmlPath)
                Catch ex As Exception
                    Dim result As Windows.Forms.DialogResult = MessageBox.Show(ex.Message)
                End Try
            End If
        Else
            objfrmwait.Close()
            Application.DoEvents()
            Close()
        End If
        objfrmwait = Nothing
    End Sub

    ''' <summary>
    ''' Injects XML data into the template's XFA form and writes the result to outputPath, keeping
    ''' the form fillable.
    ''' </summary>
    Private Sub FillPdfForm(ByVal templatePath As String, ByVal outputPath As String, ByVal xmlPath As String)
        Dim fields As AcroFields
        Dim reader As PdfReader = New PdfReader(templatePath)
        Dim stamper As PdfStamper
        ' A version char of 0 tells PdfStamper to keep the template's own PDF version.
        Dim pdfVersion As Char = ChrW(0)
        ' The final True selects append mode, so changes are written as an incremental update and
        ' the template's original bytes, including any usage rights, stay intact.
        stamper = New PdfStamper(reader, New FileStream(outputPath, FileMode.Create), pdfVersion, True)
        fields = stamper.AcroFields
        Dim xfa As XfaForm = fields.Xfa
        ' FillXfaForm loads the XML file into the XFA data set; the AcroFields themselves are not
        ' set one by one.
        xfa.FillXfaForm(xmlPath)
        stamper.FormFlattening = False
        ' Closing the stamper writes the output and closes the FileStream it was given; the reader
        ' is closed only after that, because the stamper still reads from it while writing.
        stamper.Close()
        reader.Close()
    End Sub

    ''' <summary>
    ''' The wait dialog covers SaveDetails, which runs on the UI thread; the DoEvents calls let the
    ''' dialog paint and then disappear.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        objfrm_wait = New frm_wait
        objfrm_wait.Show()
        Application.DoEvents()
        SaveDetails()
        objfrm_wait.Close()
        Application.DoEvents()
        objfrm_wait.Dispose()
        Application.DoEvents()
    End Sub

    Private Sub CancelButton_Click(sender As System.Object, e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
        ' The form is closed and hidden before the main form's frm_GenerateXML23ACANew runs, so
        ' that call is made after this instance has gone.
        Me.Hide()
        frmMain.frm_GenerateXML23ACANew()
    End Sub

    Private Sub btn_auditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_auditor.Click
        ' Single-instance pattern: a new auditor master form is made when none exists or the old
        ' one was disposed, otherwise the open one is focused.
        If objFrm_AuditorMaster Is Nothing Then
            objFrm_AuditorMaster = New Frm_AuditorMaster
            objFrm_AuditorMaster.MdiParent = frmMain
            objFrm_AuditorMaster.Sendoption()
            objFrm_AuditorMaster.Show()
        ElseIf objFrm_AuditorMaster.IsDisposed Then
            objFrm_AuditorMaster = New Frm_AuditorMaster
            objFrm_AuditorMaster.MdiParent = frmMain
            objFrm_AuditorMaster.Sendoption()
            objFrm_AuditorMaster.Show()
        Else
            Dim focused As Boolean = objFrm_AuditorMaster.Focus()
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Dim objReplaceRtf As Clsprintaoc4Rtf
        Dim ReplaceRtf As String = ""
        objReplaceRtf = New Clsprintaoc4Rtf

        ' ReplaceRptInFrm returns the path of the filled questionnaire; export runs only when that
        ' file actually exists.
        ReplaceRtf = objReplaceRtf.ReplaceRptInFrm("ABREDQUEST.rtf", "AbredamQuest.rtf")
        objReplaceRtf = Nothing
        If (System.IO.File.Exists(ReplaceRtf)) Then
            printdacument(ReplaceRtf)
        End If
    End Sub

    ''' <summary>
    ''' Exports the filled questionnaire file. Word output is a straight copy; PDF output converts
    ''' it and can route it through the signing dialog.
    ''' </summary>
    Public Sub printdacument(ByVal tempdocfile As String)

        Dim save1anifle As New SaveFileDialog

        If rd_print_word.Checked Then

            save1anifle.Title = "Save As"

            save1anifle.Filter = ".Doc Files|*.doc"
            save1anifle.FileName = strCompanyName & ".doc"

            If save1anifle.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Overwrite is True, so an existing file at the chosen path is replaced without
                ' another prompt beyond the dialog's own.
                File.Copy(tempdocfile, save1anifle.FileName, True)
                Dim htm As Process = System.Diagnostics.Process.Start(save1anifle.FileName)
            End If

        Else
            save1anifle.Title = "Save As"

            save1anifle.Filter = ".pdf Files|*.pdf"
            save1anifle.FileName = strCompanyName & ".pdf"

            If save1anifle.ShowDialog = Windows.Forms.DialogResult.OK Then

                Try
                    ' chk_signrequired is read only in this PDF branch, so its state is ignored
                    ' for Word output even if it was left checked.
                    If Not chk_signrequired.Checked Then
                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, save1anifle.FileName)

                        Dim pdf As Process = Diagnostics.Process.Start(save1anifle.FileName)
                    Else

                        ' A GUID makes the name unique, so the delete below only matters in the
                        ' rare case of a clash; if that delete fails, a fresh GUID name is used
                        ' instead.
                        Dim filesI As String = Application.StartupPath & "\_temp_doccc_" & Guid.NewGuid.ToString & ".pdf"

                        Try
                            If System.IO.File.Exists(filesI) Then
                                Try
                                    System.IO.File.Delete(filesI)
                                Catch ex As Exception
                                    filesI = Application.StartupPath & "\_temp_doccc_" & Guid.NewGuid.ToString & ".pdf"
                                End Try
                            End If
                            WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, filesI)
                            Dim frmsign As WebUtilCs.SignPDFNew.frm_PdfSign = New WebUtilCs.SignPDFNew.frm_PdfSign
                            ' The unsigned temporary PDF is the input and the user's chosen path
                            ' the output; the signing dialog writes the signed file there.
                            frmsign.SendOption(filesI, save1anifle.FileName, 1)
                            frmsign.ShowDialog()
                            ' The PDF is opened only when the signing dialog reports completion
                            ' and the output file exists; a cancelled signing just returns.
                            If frmsign.IsProcessdone Then
                                If System.IO.File.Exists(save1anifle.FileName) Then
                                    Dim pdf As Process = Diagnostics.Process.Start(save1anifle.FileName)
                                End If

                            End If
                            frmsign.Dispose()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try

                    End If

                Catch ex As Exception
                    MessageBox.Show(ex.Message, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub

    Private Sub rd_print_pdf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_print_pdf.CheckedChanged
        ' Signing applies only to PDF output, so the checkbox is enabled exactly while the PDF
        ' option is selected; its Checked value is kept when it is disabled.
        If rd_print_pdf.Checked Then
            chk_signrequired.Enabled = True
        Else
            chk_signrequired.Enabled = False
        End If
    End Sub

    Private Sub cbo_firmname_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_firmname.SelectedIndexChanged
        ' Index 0 is a placeholder entry, so ItemData1 is offset by one: selecting index 3 reads
        ' ItemData1(2).
        If cbo_firmname.SelectedIndex > 0 Then
            Dim sname As String = CStr(cbo_firmname.ItemData1(cbo_firmname.SelectedIndex - 1))
            ' An empty stored value skips the auditor lookup, leaving the current details
            ' unchanged.
            If sname.Length > 0 Then
                getauditordetails(sname)
            End If
        End If

    End Sub
End Class
