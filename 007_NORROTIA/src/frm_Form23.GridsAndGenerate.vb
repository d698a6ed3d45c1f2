Imports W23ACBLL
Imports System.IO

Partial Public Class frm_Form23
    Inherits System.Windows.Forms.Form

#Region "Global Variable"

    ''' <summary>
    ''' Used only inside Fill_Grid_InProgress_DateOfResolutionAgreement, where it is created for one
    ''' fetch and then set back to Nothing.
    ''' </summary>
    Dim objF23BLL_Agreement As Form23_BLL
    Dim objF23BLL_Liquidator As Form23_BLL

    ''' <summary>
    ''' Passed with ProfileId into cls_GenerateXML_FormMGT14. GetCompanyName takes its own case key
    ''' argument rather than reading this field.
    ''' </summary>
    Dim CaseKey As Integer
    ''' <summary>
    ''' Filters every grid load to one profile. It is also the gate for generation:
    ''' btn_GenerateForm23_Click does nothing but warn unless it is greater than zero.
    ''' </summary>
    Dim ProfileId As Integer

    ''' <summary>
    ''' GetCompanyName reads this as its lookup source and returns an empty string while it is
    ''' Nothing.
    ''' </summary>
    Dim objDsData_Form23 As DataSet

    Dim dsReso As DataSet
    Dim dsLiquidator As DataSet

    Dim objarr_Agreement As ArrayList
    Dim objarr_Reso As ArrayList
    Dim objarr_Liquidator As ArrayList

    ''' <summary>
    ''' Reset to False before each add-liquidator dialog opens and handed to that dialog together
    ''' with the current row count.
    ''' </summary>
    Dim _CheckDataSaved As Boolean

#End Region

#Region "Other Forms"

    Dim objfrm_Reso As frm_Form23_DetailsOfResolution
    ''' <summary>
    ''' Collects the second-column values of removed liquidator rows that hold a positive number, so
    ''' rows deleted from the grid can be traced afterwards.
    ''' </summary>
    Dim arrlist_DeleteLiquidatorData As ArrayList

#End Region


#Region "Fill Grid Data"

    ''' <summary>
    ''' Fills lv_InProgress with one row per matching resolution. The Key column becomes the item
    ''' text and eight more fields become sub-items in a fixed order.
    ''' </summary>
    Private Sub Fill_Grid_InProgress_DateOfResolutionAgreement()
        objF23BLL_Agreement = New Form23_BLL
        Dim TypeOfCourse As String = enumTypeApp.RESO.ToString

        dsReso = New DataSet
        ' Fetches every resolution of type RESO for the current company number. The ProfileID
        ' filter is applied below on the returned table.
        dsReso = objF23BLL_Agreement.GetData_Form23_ResoAgreement(dblvar_CompanyNo, enumTypeApp.RESO.ToString)

        objF23BLL_Agreement = Nothing

        ' Each level of the Nothing, missing-table and zero-row checks leaves the grid untouched,
        ' so an empty result simply shows no rows.
        If dsReso IsNot Nothing Then
            If dsReso.Tables(enumTable.Table.ToString) IsNot Nothing Then
                If dsReso.Tables(enumTable.Table.ToString).Rows.Count > 0 Then

                    Dim drData_ResoAgreement As DataRow()

                    ' Builds a DataTable.Select filter. With ProfileId 7 the expression is
                    ' "TypeOfCourse = 'RESO' and ProfileID = 7", so the RESO value is quoted and
                    ' the profile is compared as a number.
                    drData_ResoAgreement = dsReso.Tables(enumTable.Table.ToString).Select(enumField.TypeOfCourse.ToString & " = '" & TypeOfCourse &
                                                                                       "' and " & enumField.ProfileID.ToString & " = " & ProfileId)

                    If drData_ResoAgreement.Length > 0 Then

                        ' Rows are appended, not replaced. The list is emptied only by
                        ' Clear_Agreement_Field, so filling twice without clearing repeats the
                        ' rows.
                        For i As Integer = 0 To drData_ResoAgreement.Length - 1

                            Dim ListItem_Agreement As New ListViewItem

                            ListItem_Agreement = Me.lv_InProgress.Items.Add(ConvertDBNull(drData_ResoAgreement(i)(enumField.Key.ToString), ""))


                            ' The second column holds ProfileID. Remove_TaggedPerson relies on
                            ' this column position in the liquidator grid, which uses the same
                            ' layout.
                            ListItem_Agreement.SubItems.Add(ConvertDBNull(drData_ResoAgreement(i)(enumField.ProfileID.ToString), ""))

                            ListItem_Agreement.SubItems.Add(ConvertDBNull(drData_ResoAgreement(i)(enumField.Type.ToString), ""))

                            ListItem_Agreement.SubItems.Add(ConvertDBNull(drData_ResoAgreement(i)(enumField.DateOfResolution.ToString), ""))

                            ListItem_Agreement.SubItems.Add(ConvertDBNull(drData_ResoAgreement(i)(enumField.ProposeDateOfMeeting.ToString), ""))

                            ListItem_Agreement.SubItems.Add(ConvertDBNull(drData_ResoAgreement(i)(enumField.DateOfEGM.ToString), ""))

                            ListItem_Agreement.SubItems.Add(ConvertDBNull(drData_ResoAgreement(i)(enumField.DateOfDMS.ToString), ""))

                            ListItem_Agreement.SubItems.Add(ConvertDBNull(drData_ResoAgreement(i)(enumField.RegisteredOfficeState.ToString), ""))

                            ListItem_Agreement.SubItems.Add(ConvertDBNull(drData_ResoAgreement(i)(enumField.Status.ToString), ""))

                        Next i

                    End If

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the liquidators for the current profile into ListView_LiquidatorInfo. It uses the same
    ''' column layout as the in-progress grid, so the second column again carries ProfileID.
    ''' </summary>
    Private Sub Fill_Grid_InProgress_LiquidatorInfo()
        objF23BLL_Liquidator = New Form23_BLL

        dsLiquidator = New DataSet
        ' Unlike the resolution fetch, this call is already scoped by profile, and the rows are
        ' read from Table1 rather than Table.
        dsLiquidator = objF23BLL_Liquidator.GetData_Form23_Liquidator(dblvar_CompanyNo, Me.ProfileId)

        If dsLiquidator IsNot Nothing Then
            If dsLiquidator.Tables(enumTable.Table1.ToString) IsNot Nothing Then
                If dsLiquidator.Tables(enumTable.Table1.ToString).Rows.Count > 0 Then

                    Dim drData_Liquidator As DataRow()

                    ' The filter repeats the profile check on the returned rows. For ProfileId 7
                    ' the expression is "ProfileID = 7".
                    drData_Liquidator = dsLiquidator.Tables(enumTable.Table1.ToString).Select(enumField.ProfileID.ToString & " = " & Me.ProfileId)


                    If drData_Liquidator.Length > 0 Then

                        For i As Integer = 0 To drData_Liquidator.Length - 1

                            Dim ListItem_Liquidator As New ListViewItem

                            ListItem_Liquidator = Me.ListView_LiquidatorInfo.Items.Add(ConvertDBNull(drData_Liquidator(i)(enumField.Key.ToString), ""))

                            ListItem_Liquidator.SubItems.Add(ConvertDBNull(drData_Liquidator(i)(enumField.ProfileID.ToString), ""))

                            ListItem_Liquidator.SubItems.Add(ConvertDBNull(drData_Liquidator(i)(enumField.Type.ToString), ""))

                            ListItem_Liquidator.SubItems.Add(ConvertDBNull(drData_Liquidator(i)(enumField.DateOfResolution.ToString), ""))

                            ListItem_Liquidator.SubItems.Add(ConvertDBNull(drData_Liquidator(i)(enumField.ProposeDateOfMeeting.ToString), ""))

                            ListItem_Liquidator.SubItems.Add(ConvertDBNull(drData_Liquidator(i)(enumField.DateOfEGM.ToString), ""))

                            ListItem_Liquidator.SubItems.Add(ConvertDBNull(drData_Liquidator(i)(enumField.DateOfDMS.ToString), ""))

                            ListItem_Liquidator.SubItems.Add(ConvertDBNull(drData_Liquidator(i)(enumField.RegisteredOfficeState.ToString), ""))

                            ListItem_Liquidator.SubItems.Add(ConvertDBNull(drData_Liquidator(i)(enumField.Status.ToString), ""))

                        Next i

                    End If
                End If
            End If
        End If

    End Sub

#End Region

#Region "BLL"

    ''' <summary>
    ''' Returns a registered-office string for a case. It does this by passing state, city and
    ''' country from the first row matching the case key to GetRegister, and returns an empty string
    ''' when there is no dataset, no table or no match.
    ''' </summary>
    Private Function GetCompanyName(ByVal intCaseKey As Integer) As String

        GetCompanyName = ""

        If objDsData_Form23 IsNot Nothing Then
            If objDsData_Form23.Tables(enumTable.Table.ToString) IsNot Nothing Then
                Dim drData_Form23 As DataRow()
                ' Only the first matching row is used, so duplicate case keys after the first are
                ' ignored.
                drData_Form23 = objDsData_Form23.Tables(enumTable.Table.ToString).Select(enumField.CaseKey.ToString & " = " & intCaseKey)

                If drData_Form23.Length > 0 Then
                    GetCompanyName = GetRegister(CStr(ConvertDBNull(drData_Form23(0)(enumField.RegisteredOfficeState.ToString), "")),
                                                 CStr(ConvertDBNull(drData_Form23(0)(enumField.RegisteredOfficeCity.ToString), "")),
                                                 CStr(ConvertDBNull(drData_Form23(0)(enumField.RegisteredOfficeCountry.ToString), "")))
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Looks up one section row of the XML structure data for the current company. It returns that
    ''' row's RegisteredOfficePoscode value, or an empty string when nothing matches.
    ''' </summary>
    Private Function GetIndustrialActivity(ByVal intSectionNo As Integer) As String

        Dim ds_info As DataSet

        Dim objva_BLL As XmlStructureMas_BLL = New XmlStructureMas_BLL
        ds_info = New DataSet
        ' The data comes from XmlStructureMas_BLL keyed by GetCompanyNo(), not from the form's own
        ' datasets.
        ds_info = objva_BLL.GetData_IndusAct_Form23(GetCompanyNo())


        objva_BLL = Nothing

        GetIndustrialActivity = ""

        If ds_info IsNot Nothing Then
            If ds_info.Tables(enumTable.XmlStructureMas.ToString) IsNot Nothing Then
                If ds_info.Tables(enumTable.XmlStructureMas.ToString).Rows.Count > 0 Then

                    Dim dr_Row() As DataRow
                    ' The column name is upper-cased before the filter is built. For section 3 the
                    ' expression is "SECTIONNO = 3".
                    dr_Row = ds_info.Tables(enumTable.XmlStructureMas.ToString).Select(enumField.SectionNo.ToString.ToUpper & " = " & intSectionNo)

                    If dr_Row.Length > 0 Then
                        GetIndustrialActivity = CStr(ConvertDBNull(dr_Row(0)(enumField.RegisteredOfficePoscode.ToString), ""))
                    End If

                End If
            End If
        End If

    End Function

#End Region

#Region "Clear Form23 Control"

    ''' <summary>
    ''' Returns every resolution and liquidator input to an empty state and disables the dependent
    ''' panels and the add-liquidator button. Both grids are emptied, which is what lets the fill
    ''' routines start from no rows.
    ''' </summary>
    Private Sub Clear_Agreement_Field()
        Me.chk_AgreementPassed.Checked = False
        Me.chk_DeADiAgm.Checked = False
        Me.txt_AgreementDesc.Text = ""
        Me.txt_AmtOfSec.Text = ""
        ' Each date picker is first reset to today and then unchecked, so it shows today's date
        ' while reporting no chosen value.
        Me.dtp_DateOfAgreement.Value = Date.Now
        Me.dtp_DateOfAgreement.Checked = False
        Me.cbo_ClaOfSec.SelectedIndex = -1
        Me.Chk_Variation.Checked = False
        Me.chk_mergeresolutions.Checked = False
        Me.TextBox_SQ1_ReasonForVariation.Text = ""
        Me.TextBox_SQ1_ReasonWithdraw.Text = ""
        Me.ListView_PartiesInSummary.Items.Clear()
        Me.lv_InProgress.Items.Clear()
        Me.dtp_ProMeeting.Value = Date.Now
        Me.dtp_ProMeeting.Checked = False
        Me.dtp_DateOfEGM.Value = Date.Now
        Me.dtp_DateOfEGM.Checked = False
        Me.dtp_DateOfLetterOfNotice.Value = Date.Now
        Me.dtp_DateOfLetterOfNotice.Checked = False
        Me.dtp_DateOfDMS.Value = Date.Now
        Me.dtp_DateOfDMS.Checked = False
        Me.RadioButton_ExtraordinaryResolution.Checked = False
        ' The advertised-agreement selection is kept when that combo box is disabled, so a
        ' disabled choice survives a clear.
        If Me.cbo_AdvertisedAgreement.Enabled = True Then
            Me.cbo_AdvertisedAgreement.SelectedIndex = -1
        End If
        Me.TextBox_SQ4_ReasonNotAdvertise.Text = ""
        Me.RadioButton_SQ7_OmitPassAgreement_Yes.Checked = False
        Me.dtp_SQ7_OmitPassAgreement.Value = Date.Now
        Me.dtp_SQ7_OmitPassAgreement.Checked = False
        Me.ListView_LiquidatorInfo.Items.Clear()
        Me.lv_InProgress.Items.Clear()
        Me.RadioButton_SQ1_ChangeOfLiquidator_No.Checked = False
        Me.RadioButton_ExtraordinaryResolution.Checked = False
        Me.Panel_ProMeeting.Enabled = False
        Me.RadioButton_SQ7_OmitPassAgreement_Yes.Checked = False
        Me.RadioButton_SQ7_OmitPassAgreement_No.Checked = False
        Me.Panel_SQ7_OmitPassAgreement.Enabled = False
        Me.dtp_SQ7_OmitPassAgreement.Checked = False
        Me.dtp_SQ7_OmitPassAgreement.Enabled = False
        Me.Button_AddLiqInfo.Enabled = False
    End Sub

#End Region


#Region "------ Public Properties Passing Data From Other Forms ---------"

    ''' <summary>
    ''' Stores the caller's list reference directly; later changes made by the caller through that
    ''' reference are seen here.
    ''' </summary>
    Public Sub GetArrayList_Agreement(ByVal alist_Agreement As ArrayList)
        objarr_Agreement = alist_Agreement
    End Sub

    ''' <summary>
    ''' Receives the resolution and liquidator lists together with the details form that produced
    ''' them, and keeps all three for later use.
    ''' </summary>
    Public Sub GetArrayList_Reso(ByVal alist_Reso As ArrayList, ByVal alist_Liquidator As ArrayList, ByRef objFrm As frm_Form23_DetailsOfResolution)
        objarr_Reso = alist_Reso
        objarr_Liquidator = alist_Liquidator
        objfrm_Reso = objFrm
    End Sub

#End Region

#Region "------ Form Event --------"


    ''' <summary>
    ''' Generates the filing in four steps: build XML from CaseKey and ProfileId, validate it, fill
    ''' the PDF template, then save and open the result. A failed validation closes this form and
    ''' opens a validation summary instead.
    ''' </summary>
    Private Sub btn_GenerateForm23_Click(sender As System.Object, e As System.EventArgs) Handles btn_GenerateForm23.Click

        If ProfileId > 0 Then

            ' The MGT-14 template FillInForm fills (a logo picture is no PDF to fill).
            Dim str_LogoPath As String = Application.StartupPath & "\XIV_TemplateForm_MGT-14_GL_Bus_Form_4_4.pdf"
            ' A temporary XML path under InputTempData, made unique per run by the date-format
            ' timestamp. It is deleted only after the PDF is filled and opened successfully.
            Dim xmlOutputFileName As String = Application.StartupPath & "\InputTempData\XBRLFile" & Date.Now.ToString(strFilePropertyDateFormat) & strXMLExtension


            ' Lets pending UI messages run so that the wait form paints before the long XML work
            ' starts.
            Application.DoEvents()
            Dim frm As New frm_wait
            frm.Show()
            Application.DoEvents()

            Dim alert As DialogResult
            Dim CheckRecordCounterThenExit As Boolean = False

            '--- Generate XML ---
            Dim cls_XMLGen As New cls_GenerateXML_FormMGT14(CaseKey, ProfileId)

            ' Without a COP record no XML is produced on this path. The wait form closes, the flag
            ' is set and a warning is shown, and the flag leads to the branch below.
            If cls_XMLGen.CheckCOPExists() = False Then
                frm.Close()
                Application.DoEvents()
                CheckRecordCounterThenExit = True

                alert = MessageBox.Show(strMessageNoCOP, MgtBLL.MessageBoxCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Else

                If cls_XMLGen.Validate() Then

                    ' The merge checkbox picks which XML layout GenerateXml_ProReso or GenerateXml
                    ' writes to the same temporary file.
                    If Me.chk_mergeresolutions.Checked = True Then
                        Call cls_XMLGen.GenerateXml_ProReso(xmlOutputFileName)
                    Else
                        Call cls_XMLGen.GenerateXml(xmlOutputFileName)
                    End If


                    frm.Close()
                    Application.DoEvents()

                    'If only show XmlOutput (no ssm form C1) then don't allow to save.
                    If IsPreviewOnly = False Then

                        Dim SaveFile As New SaveFileDialog
                        SaveFile.Title = MessageSaveFileTitle
                        SaveFile.Filter = strPdfFileDialogFilter
                        ' The suggested name is built from strPdfFileName, the company number and
                        ' the PDF extension.
                        SaveFile.FileName = strPdfFileName & CompanyNo & strXSD_PdfExtension

                        If SaveFile.ShowDialog = Windows.Forms.DialogResult.OK Then

                            Try
                                ' If filling or opening throws, the exception text is shown and
                                ' the temporary XML is kept. Cancelling the dialog also keeps it.
                                FillInForm(str_LogoPath, SaveFile.FileName, xmlOutputFileName)

                                ' Opens the saved PDF with the shell's default handler for that
                                ' file type.
                                Process.Start(SaveFile.FileName)
                                File.Delete(xmlOutputFileName)

                            Catch exp As Exception
                                Dim errmsg As DialogResult = MessageBox.Show(exp.Message)
                            End Try
                        End If

                    Else
                        ' In preview-only mode no PDF is written; the XML stays on disk and
                        ' frm_demoform is shown modally instead.
                        Dim newForm As New frm_demoform
                        Dim diareslt As DialogResult = newForm.ShowDialog
                        newForm = Nothing
                    End If
                Else
                    frm.Close()
                    Application.DoEvents()

                    ' This form is closed before the summary opens, so the user returns through
                    ' the validation summary list carrying cls_XMLGen.ErrorSummary.
                    Me.Close()
                    Dim frmvalsum As New frm_Validationsumlist
                    frmvalsum.Sendoption(strFormTypeCode, cls_XMLGen.ErrorSummary)
                    frmvalsum.Show()
                    Exit Sub

                End If

                frm = Nothing

            End If

            ' Runs only after the missing-COP warning. A Yes answer opens the account-type form;
            ' any other answer repeats the validate, generate and save sequence of the main
            ' branch.
            If CheckRecordCounterThenExit = True Then
                If alert = Windows.Forms.DialogResult.Yes Then

                    frm_Validation_Main.frmAcctType = New frm_AccountType

                    frm_Validation_Main.frmAcctType.SendOption()

                    frm_Validation_Main.frmAcctType.Show()

                Else

                    If cls_XMLGen.Validate() Then

                        If Me.chk_mergeresolutions.Checked = True Then
                            Call cls_XMLGen.GenerateXml_ProReso(xmlOutputFileName)
                        Else
                            Call cls_XMLGen.GenerateXml(xmlOutputFileName)
                        End If

                        frm.Close()
                        Application.DoEvents()

                        'If only show XmlOutput (no ssm form C1) then don't allow to save.
                        If IsPreviewOnly = False Then

                            Dim SaveFile As New SaveFileDialog
                            SaveFile.Title = MessageSaveFileTitle
                            SaveFile.Filter = strPdfFileDialogFilter
                            SaveFile.FileName = strPdfFileName & CompanyNo & strXSD_PdfExtension

                            If SaveFile.ShowDialog = Windows.Forms.DialogResult.OK Then

                                Try
                                    FillInForm(str_LogoPath, SaveFile.FileName, xmlOutputFileName)

                                    Dim Process1 As Process = Process.Start(SaveFile.FileName)
                                    File.Delete(xmlOutputFileName)

                                Catch exp As Exception
                                    Dim errmsg As DialogResult = MessageBox.Show(exp.Message)
                                End Try
                            End If

                        Else
                            Dim newForm As New frm_demoform
                            Dim diareslt As DialogResult = newForm.ShowDialog
                            newForm = Nothing
                        End If
                    Else
                        frm.Close()
                        Application.DoEvents()

                        Me.Close()
                        Dim frmvalsum As New frm_Validationsumlist
                        frmvalsum.Sendoption(strFormTypeCode, cls_XMLGen.ErrorSummary)
                        frmvalsum.Show()
                        Exit Sub
                    End If

                    frm = Nothing
                End If
            End If

        Else
            '--- alert user to do input data before want to generate something ---
            Dim alert As DialogResult = MessageBox.Show(strMessageNoDataInputForm, MgtBLL.MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    '''''Write Form data of this form to pdf data With a new DataSource
    ''' iTextShart open source library
    Private Sub FillInForm(ByVal imgPath As String, ByVal SavepdfFileName As String, ByVal SourceXmlFile As String)

        ' The file named by imgPath is opened as the PDF template whose XFA form receives the
        ' data.
        Dim pdfReader As iTextSharp.text.pdf.PdfReader = New iTextSharp.text.pdf.PdfReader(imgPath)

        ' The last argument opens the stamper in append mode, which adds changes after the
        ' original bytes instead of rewriting the document, and creates or overwrites the chosen
        ' output file.
        Dim outStream As FileStream = Nothing
        Try
        outStream = New FileStream(SavepdfFileName, FileMode.Create)
        Dim pdfStamper As iTextSharp.text.pdf.PdfStamper = New iTextSharp.text.pdf.PdfStamper(pdfReader, outStream, pdfVersion, True)
        Dim pdfFormFields As iTextSharp.text.pdf.AcroFields = pdfStamper.AcroFields()

        'Bind your XML to your pdf form template 
        Dim pdfxfa As iTextSharp.text.pdf.XfaForm = pdfFormFields.Xfa()
        ' Binds the generated XML file to the template's XFA data so that its fields take the
        ' values.
        pdfxfa.FillXfaForm(SourceXmlFile)

        ' Flattening stays off: a stamper in append mode can't flatten (it throws on Close).
        pdfStamper.FormFlattening = False

        ' The stamper is closed before the reader because closing the stamper writes the output
        ' from the reader's content.
        pdfStamper.Close()
        Finally
            If outStream IsNot Nothing Then
                outStream.Close()
            End If
            pdfReader.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Opens the add-liquidator dialog modally with the current row count and this form. When
    ''' exactly one liquidator is listed it warns and moves focus to lv_InProgress instead.
    ''' </summary>
    Private Sub btn_addliquidator_Click(sender As System.Object, e As System.EventArgs) Handles Button_AddLiqInfo.Click

        ' Only a count of exactly one blocks the dialog; an empty list opens it.
        If Me.ListView_LiquidatorInfo.Items.Count = 1 Then

            Dim alert As DialogResult = MessageBox.Show(strMessageReso_OneMemberDetailFound, MgtBLL.MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Dim focused As Boolean = Me.lv_InProgress.Focus

            Exit Sub
        End If

        Dim objfrm_AddLiquidator As New frm_AddLiquidator

        _CheckDataSaved = False

        objfrm_AddLiquidator.Sendoption(strWhoCallThisform, 0, Me.ListView_LiquidatorInfo.Items.Count, _CheckDataSaved, Me)

        objfrm_AddLiquidator.ShowDialog()
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts on the liquidator grid: F12 opens the add path and Ctrl+D removes the
    ''' selected row.
    ''' </summary>
    Private Sub Frm_Form23_01_KeyDown(sender As Object, e As KeyEventArgs) Handles ListView_LiquidatorInfo.KeyDown
        If e.KeyCode = Keys.F12 Then

            '--- add record ---
            Call Show_AddLiquidator()
        End If

        If (e.KeyCode = Keys.D And e.Control = True) Then

            '--- remove existed record ---
            Call Remove_TaggedPerson()
        End If
    End Sub

    ''' <summary>
    ''' Removes the first selected liquidator after a Yes confirmation, with No as the default
    ''' button. Rows whose second column is positive are also recorded in
    ''' arrlist_DeleteLiquidatorData.
    ''' </summary>
    Private Sub Remove_TaggedPerson()

        If Me.ListView_LiquidatorInfo.SelectedItems.Count > 0 Then

            Dim alert As DialogResult = MessageBox.Show(strMessageRemoveEmployeeRecord, MgtBLL.MessageBoxCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

            If alert = Windows.Forms.DialogResult.Yes Then

                ' A second column holding zero or nothing is treated as "0", so such a row is
                ' removed from the grid without being recorded.
                If ConvertDBNull(Me.ListView_LiquidatorInfo.SelectedItems.Item(0).SubItems(1).Text, "0") > 0 Then

                    Dim i As Integer = arrlist_DeleteLiquidatorData.Add(Me.ListView_LiquidatorInfo.SelectedItems.Item(0).SubItems(1).Text)

                End If

                ' Only the first selected item is removed even when several rows are selected.
                Me.ListView_LiquidatorInfo.SelectedItems.Item(0).Remove()

            End If
        Else
            Dim alert As DialogResult = MessageBox.Show(strMessageNoItemSelect, MgtBLL.MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' A double-click on the grid takes the same path as F12.
    ''' </summary>
    Private Sub ListView_LiquidatorInfo_DoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ListView_LiquidatorInfo.MouseDoubleClick

        Call Show_AddLiquidator()

    End Sub

#End Region

End Class
