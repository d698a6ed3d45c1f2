Imports iTextSharp.text.pdf

Partial Class frm_Form8
    Inherits System.Windows.Forms.Form

    Dim wt As frm_wait
    Dim FormSerialNo As Integer
    Dim DocSerialNo As Integer
    Dim dsReadForm8 As DataSet
    Dim dsNameOfChrgHldr As DataSet
    Dim dsNameCategory As DataSet

    ''' <summary>
    ''' Fills a combo from the saved answers. It finds the first Form8_Mas row whose FormDesign_Id
    ''' column equals the label's Tag, which names the field. The row's HTMLElementId value goes
    ''' through CInt, so an empty or non-numeric stored value throws. The row's XmlTagNameId value
    ''' becomes the combo's Tag. Nothing changes when the dataset, the table or the matching row is
    ''' missing.
    ''' </summary>
    Private Sub CreateGridCol(ByVal e As Label, ByVal i As WebControl.WebCombo)
        If Not dsReadForm8 Is Nothing Then
            If Not dsReadForm8.Tables(modCon.Form8_Mas) Is Nothing Then

                ' The filter is the FormDesign_Id column name from modCon followed by ='tag'. For
                ' example, a label whose Tag is 12 selects rows where that column equals '12'.
                ' Only dr(0) is used, so duplicate rows after the first are ignored.
                Dim dr() As DataRow = dsReadForm8.Tables(modCon.Form8_Mas).Select(modCon.fld_FormDesign_Id & "='" & e.Tag & "'")
                If dr.Length > 0 Then
                    i.Text = GetComboboxText(CInt(ReadNullValues.ToString(dr(0)(modCon.fld_HTMLElementId))))
                    i.Tag = ReadNullValues.ToString(dr(0)(modCon.fld_XmlTagNameId))

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same lookup as CreateGridCol but copies the stored HTMLElementId text straight into
    ''' the text box, trimmed and with no numeric conversion. An empty stored value therefore just
    ''' gives an empty box.
    ''' </summary>
    Private Sub CreateGridTextBox(ByVal e As Label, ByVal i As TextBox)
        If Not dsReadForm8 Is Nothing Then
            If Not dsReadForm8.Tables(modCon.Form8_Mas) Is Nothing Then
                Dim dr() As DataRow = dsReadForm8.Tables(modCon.Form8_Mas).Select(modCon.fld_FormDesign_Id & "='" & e.Tag & "'")
                If dr.Length > 0 Then
                    i.Text = ReadNullValues.ToString(dr(0)(modCon.fld_HTMLElementId)).Trim()
                    i.Tag = ReadNullValues.ToString(dr(0)(modCon.fld_XmlTagNameId))

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Does the same lookup, but the combo text comes from PopulateCombobox12 applied to the stored
    ''' value converted to Integer. CreateGridCombo4 does exactly the same.
    ''' </summary>
    Private Sub CreateGridCombo(ByVal e As Label, ByVal i As WebControl.WebCombo)
        If Not dsReadForm8 Is Nothing Then
            If Not dsReadForm8.Tables(modCon.Form8_Mas) Is Nothing Then

                Dim dr() As DataRow = dsReadForm8.Tables(modCon.Form8_Mas).Select(modCon.fld_FormDesign_Id & "='" & e.Tag & "'")
                If dr.Length > 0 Then
                    i.Text = PopulateCombobox12(CInt(ReadNullValues.ToString(dr(0)(modCon.fld_HTMLElementId))))
                    i.Tag = ReadNullValues.ToString(dr(0)(modCon.fld_XmlTagNameId))

                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Does the same lookup, but the combo text comes from PopulateCombobox4 of the Integer value.
    ''' CreateGridCombo3 does exactly the same.
    ''' </summary>
    Private Sub CreateGridCombo1(ByVal e As Label, ByVal i As WebControl.WebCombo)
        If Not dsReadForm8 Is Nothing Then
            If Not dsReadForm8.Tables(modCon.Form8_Mas) Is Nothing Then

                Dim dr() As DataRow = dsReadForm8.Tables(modCon.Form8_Mas).Select(modCon.fld_FormDesign_Id & "='" & e.Tag & "'")
                If dr.Length > 0 Then
                    i.Text = PopulateCombobox4(CInt(ReadNullValues.ToString(dr(0)(modCon.fld_HTMLElementId))))
                    i.Tag = ReadNullValues.ToString(dr(0)(modCon.fld_XmlTagNameId))

                End If

            End If
        End If
    End Sub

    Private Sub CreateGridCombo4(ByVal e As Label, ByVal i As WebControl.WebCombo)
        If Not dsReadForm8 Is Nothing Then
            If Not dsReadForm8.Tables(modCon.Form8_Mas) Is Nothing Then

                Dim dr() As DataRow = dsReadForm8.Tables(modCon.Form8_Mas).Select(modCon.fld_FormDesign_Id & "='" & e.Tag & "'")
                If dr.Length > 0 Then
                    i.Text = PopulateCombobox12(CInt(ReadNullValues.ToString(dr(0)(modCon.fld_HTMLElementId))))
                    i.Tag = ReadNullValues.ToString(dr(0)(modCon.fld_XmlTagNameId))

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other combo fillers, this one passes the stored value to PopulateCombobox3 as a
    ''' string without CInt, so a non-numeric value does not throw here.
    ''' </summary>
    Private Sub CreateGridCombo2(ByVal e As Label, ByVal i As WebControl.WebCombo)
        If Not dsReadForm8 Is Nothing Then
            If Not dsReadForm8.Tables(modCon.Form8_Mas) Is Nothing Then

                Dim dr() As DataRow = dsReadForm8.Tables(modCon.Form8_Mas).Select(modCon.fld_FormDesign_Id & "='" & e.Tag & "'")
                If dr.Length > 0 Then
                    i.Text = PopulateCombobox3(ReadNullValues.ToString(dr(0)(modCon.fld_HTMLElementId)))
                    i.Tag = ReadNullValues.ToString(dr(0)(modCon.fld_XmlTagNameId))

                End If
            End If
        End If
    End Sub
    Private Sub CreateGridCombo3(ByVal e As Label, ByVal i As WebControl.WebCombo)
        If Not dsReadForm8 Is Nothing Then
            If Not dsReadForm8.Tables(modCon.Form8_Mas) Is Nothing Then

                Dim dr() As DataRow = dsReadForm8.Tables(modCon.Form8_Mas).Select(modCon.fld_FormDesign_Id & "='" & e.Tag & "'")
                If dr.Length > 0 Then
                    i.Text = PopulateCombobox4(CInt(ReadNullValues.ToString(dr(0)(modCon.fld_HTMLElementId))))
                    i.Tag = ReadNullValues.ToString(dr(0)(modCon.fld_XmlTagNameId))

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same lookup, but the combo text comes from GetComboboxText2 of the Integer value.
    ''' </summary>
    Private Sub CreateGridCombo5(ByVal e As Label, ByVal i As WebControl.WebCombo)
        If Not dsReadForm8 Is Nothing Then
            If Not dsReadForm8.Tables(modCon.Form8_Mas) Is Nothing Then

                Dim dr() As DataRow = dsReadForm8.Tables(modCon.Form8_Mas).Select(modCon.fld_FormDesign_Id & "='" & e.Tag & "'")
                If dr.Length > 0 Then
                    i.Text = GetComboboxText2(CInt(ReadNullValues.ToString(dr(0)(modCon.fld_HTMLElementId))))
                    i.Tag = ReadNullValues.ToString(dr(0)(modCon.fld_XmlTagNameId))

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the charge holders for the selected company into cmbNameofChargeholderAdd. Items holds
    ''' the display names and ItemData holds each row's XmlTagNameId. If the BLL returns Nothing,
    ''' the combo keeps its old entries because the Clear calls sit inside that check.
    ''' </summary>
    Private Sub FillNameofChrghldr()

        Dim objNameOfChrgHldr As New W23ACBLL.XmlStructureMas_BLL
        dsNameOfChrgHldr = objNameOfChrgHldr.GetData_NameOfChrgHldr_Form17(ObjCmndef.GetSelectedcompanySno)
        objNameOfChrgHldr = Nothing

        If Not dsNameOfChrgHldr Is Nothing Then
            ' Both lists are cleared together, and each row adds to both in the same pass. This
            ' keeps index n in Items matched to index n in ItemData.
            cmbNameofChargeholderAdd.Items.Clear()
            cmbNameofChargeholderAdd.ItemData.Clear()
            If Not dsNameOfChrgHldr.Tables(modCon.ChargeHolder_Mas) Is Nothing Then
                If dsNameOfChrgHldr.Tables(modCon.ChargeHolder_Mas).Rows.Count > 0 Then
                    For Each dRow As DataRow In dsNameOfChrgHldr.Tables(modCon.ChargeHolder_Mas).Rows
                        Dim sno As Integer = cmbNameofChargeholderAdd.Items.Add(ReadNullValues.ToString(dRow(modCon.fld_ChrgeHolder_Name)))
                        Dim selso As Integer = cmbNameofChargeholderAdd.ItemData.Add(ReadNullValues.ToString(dRow(modCon.fld_XmlTagNameId)))

                    Next
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Choosing the BtnSelectText entry opens the CIN and name boxes for manual entry and enables
    ''' Verify. Empty text leaves every field as it is. Any real holder clears the manual CIN, the
    ''' name, the address, the state, the country, the pincode and the email, and disables manual
    ''' entry.
    ''' </summary>
    Private Sub cmbNameofChargeholderAdd_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNameofChargeholderAdd.SelectedIndexChanged
        If cmbNameofChargeholderAdd.Text.Trim.ToUpper = modCon.BtnSelectText Then
            txtCINAdd.Enabled = True
            txtNameofChargeholderforADD.Enabled = True
            btnVerify.Enabled = True
        Else
            If cmbNameofChargeholderAdd.Text.Trim = "" Then

            Else
                txtCINAdd.Text = ""
                txtNameofChargeholderforADD.Text = ""
                txtCINAdd.Enabled = False
                txtNameofChargeholderforADD.Enabled = False
                txtAddFormAddLine1Modify.Text = ""
                txtAddFormAddLine2Modify.Text = ""
                txtAddFormCITYAdd.Text = ""
                ' A SelectedIndex of -1 clears the selection rather than picking the first item.
                cmbAddFormStatecmbAddFormState.SelectedIndex = -1
                cmbAddFormCountry.SelectedIndex = -1
                txtAddFormPincodeAdd.Text = ""
                txtAddFormEmailIdAdd.Text = ""


            End If
        End If

    End Sub
    ''' <summary>
    ''' Fills cmbNameOfChrgHldrCatgry the way FillNameofChrghldr fills the holder combo. Items gets
    ''' the category names, ItemData gets the NameCatRef_No values, and both stay index-aligned.
    ''' </summary>
    Private Sub FillnameofCategory()

        Dim objcatg As New W23ACBLL.XmlStructureMas_BLL
        dsNameCategory = objcatg.GetData_NameOfCategory_Form8(ObjCmndef.GetSelectedcompanySno)
        objcatg = Nothing

        If Not dsNameCategory Is Nothing Then
            cmbNameOfChrgHldrCatgry.Items.Clear()
            cmbNameOfChrgHldrCatgry.ItemData.Clear()
            If Not dsNameCategory.Tables(modCon.Form8_NameCategory) Is Nothing Then
                If dsNameCategory.Tables(modCon.Form8_NameCategory).Rows.Count > 0 Then
                    For Each dRow As DataRow In dsNameCategory.Tables(modCon.Form8_NameCategory).Rows
                        Dim sno As Integer = cmbNameOfChrgHldrCatgry.Items.Add(ReadNullValues.ToString(dRow(modCon.fld_NameChargeCatgry_Name)))
                        Dim selso As Integer = cmbNameOfChrgHldrCatgry.ItemData.Add(ReadNullValues.ToString(dRow(modCon.fld_NameCatRef_No)))

                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The free-text "others" box can be edited only while BtnSelectText is chosen. Any other
    ''' choice empties it, so text typed earlier is not kept with a listed category.
    ''' </summary>
    Private Sub cmbNameOfChrgHldrCatgry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNameOfChrgHldrCatgry.SelectedIndexChanged
        If cmbNameOfChrgHldrCatgry.Text.Trim.ToUpper = modCon.BtnSelectText Then

            txtOthersTexboxSelchrgholder.Enabled = True
        Else

            txtOthersTexboxSelchrgholder.Text = ""
            txtOthersTexboxSelchrgholder.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Looks up the typed CIN and prefills the holder's name and address. The frm_wait window is
    ''' shown and DoEvents runs so it paints before the blocking lookup starts.
    ''' </summary>
    Private Sub btnVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerify.Click
        Try
            wt = New frm_wait()
            wt.Show()
            Application.DoEvents()
            Dim cmpProvider As New CompanyPrefill

            ' The CIN is trimmed and upper-cased both for the lookup and for the comparison below,
            ' so input in lower case still matches.
            Dim ComDets As Cls_ComPrefil = cmpProvider.GetComDetails(txtCINAdd.Text.Trim.ToUpper)

            ' Fields are filled only when the returned CIN equals the typed one. On a mismatch
            ' they keep their current values and no message is shown.
            If txtCINAdd.Text.Trim.ToUpper = ComDets.CIN Then

                With ComDets

                    txtNameofChargeholderforADD.Text = .Company_Name.ToString
                    txtAddFormAddLine1Modify.Text = .AddLine1
                    txtAddFormAddLine2Modify.Text = .AddLine2

                    txtAddFormCITYAdd.Text = .CIty

                    ' State and country arrive as values that PopulateCombobox1 and
                    ' PopulateCombobox turn into the text shown in each combo.
                    cmbAddFormStatecmbAddFormState.Text = PopulateCombobox1(.State)
                    cmbAddFormCountry.Text = PopulateCombobox(.Country)

                    txtAddFormPincodeAdd.Text = .PinCode

                    txtAddFormEmailIdAdd.Text = .Email_Id

                End With

            End If
            wt.Close()
            Application.DoEvents()
        Catch ex As Exception
            ' The wait window is closed before the message box, so any lookup error is not hidden
            ' behind it.
            wt.Close()
            Application.DoEvents()
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the Verify button enabled only while the CIN box has text. In manual-entry mode, it
    ''' wipes prefilled holder details whenever the trimmed CIN is shorter than 21 characters. For
    ''' example, deleting one character from a verified 21-character CIN leaves 20 characters and
    ''' clears the name and address. A value of 21 or more characters keeps them.
    ''' </summary>
    Private Sub txtCINAdd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCINAdd.TextChanged
        If txtCINAdd.Text.Trim.Length > 0 Then
            btnVerify.Enabled = True

            If cmbNameofChargeholderAdd.Text.ToUpper = modCon.BtnSelectText And txtCINAdd.Text.Trim.Length < 21 Then
                txtNameofChargeholderforADD.Text = ""
                txtAddFormAddLine1Modify.Text = ""
                txtAddFormAddLine2Modify.Text = ""
                txtAddFormCITYAdd.Text = ""
                cmbAddFormStatecmbAddFormState.SelectedIndex = -1
                cmbAddFormCountry.SelectedIndex = -1
                txtAddFormPincodeAdd.Text = ""
                txtAddFormEmailIdAdd.Text = ""
            End If

        Else
            ' An emptied CIN disables Verify and, in manual-entry mode, clears the same prefilled
            ' fields.
            btnVerify.Enabled = False

            If cmbNameofChargeholderAdd.Text.ToUpper = modCon.BtnSelectText Then
                txtNameofChargeholderforADD.Text = ""
                txtAddFormAddLine1Modify.Text = ""
                txtAddFormAddLine2Modify.Text = ""
                txtAddFormCITYAdd.Text = ""
                cmbAddFormStatecmbAddFormState.SelectedIndex = -1
                cmbAddFormCountry.SelectedIndex = -1
                txtAddFormPincodeAdd.Text = ""
                txtAddFormEmailIdAdd.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the amount box loses focus with text in it, the amount is written in words. An empty
    ''' box leaves the previous words in place.
    ''' </summary>
    Private Sub txtAddFormDebentureText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddFormDebentureText.LostFocus
        If Not txtAddFormDebentureText.Text.Trim.Length = 0 Then
            Dim toword As New numbertextconverter
            Dim xvlaue As Object, xtext As String
            xvlaue = txtAddFormDebentureText.Text
            xtext = toword.ConverttoString(xvlaue)
            txtAddFormAmtWords.Text = xtext
        End If
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so one switch raises it twice, once for the unchecked
    ''' button and once for the checked one. Each call reads the current Checked states, so both
    ''' calls apply the same settings.
    ''' </summary>
    Private Sub rbtnCreation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnModification.CheckedChanged, rbtnCreation.CheckedChanged
        If rbtnCreation.Checked = True Then

            ' Creation clears and locks the serial number, selects the Yes options in groups 4 and
            ' 5 and turns on the completion date picker set to now. It also clears and locks the
            ' charge volume.
            txtSerialNumber.Text = ""
            txtSerialNumber.Enabled = False
            rbDebenture.Checked = True
            rbDebentureNo.Checked = False
            grpOption4.Enabled = True
            rbOption5Yes.Checked = True
            rbOption5No.Checked = False
            grpOption5.Enabled = True

            txtCmpltendate.Text = ""
            txtCmpltendate.Enabled = False
            dtpComp_Date.Checked = True
            dtpComp_Date.Value = Date.Now
            dtpComp_Date.Enabled = True
            txtChrgeVolume.Text = ""
            txtChrgeVolume.Enabled = False
        Else
            ' Modification opens the serial number and completion-date text, selects rbDebentureNo
            ' and locks groups 4 and 5 and the date picker.
            txtSerialNumber.Enabled = True
            rbDebentureNo.Checked = True
            grpOption4.Enabled = False
            rbOption5No.Checked = True
            grpOption5.Enabled = False

            txtCmpltendate.Enabled = True
            dtpComp_Date.Checked = False
            dtpComp_Date.Enabled = False

        End If

        ' This runs after the branch above, so it sees the radio values just set there. The volume
        ' box stays open only while rbDebenture is checked; otherwise it is emptied and locked.
        If rbtnModification.Checked = True Then

            If rbDebenture.Checked = True Then
                txtChrgeVolume.Enabled = True
            Else
                txtChrgeVolume.Text = ""
                txtChrgeVolume.Enabled = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Handles rbAnyOtherTerms and rbOtherTermsNo. The terms text box is editable only while
    ''' rbAnyOtherTerms is checked, and it is emptied when that option is cleared.
    ''' </summary>
    Private Sub rbDebenture_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAnyOtherTerms.CheckedChanged, rbOtherTermsNo.CheckedChanged
        If rbAnyOtherTerms.Checked = True Then
            txtAnyOtherTerms.Enabled = True
        Else
            txtAnyOtherTerms.Text = ""
            txtAnyOtherTerms.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A report is built only when DocSerialNo is positive; otherwise the modCon.Wrn_FrmSerNo
    ''' warning is shown.
    ''' </summary>
    Private Sub btnsum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsum.Click
        If DocSerialNo > 0 Then
            GenerateFormReport()
        Else
            Dim dr As DialogResult = MessageBox.Show(modCon.Wrn_FrmSerNo, GMsgCap, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    ''' <summary>
    ''' Validates the filing, writes its XML to a timestamped file under XmlFiles and fills the PDF
    ''' template from that XML into a file the user picks. The timestamp in the name gives each run
    ''' its own intermediate file.
    ''' </summary>
    Private Sub GenerateFormReport()
        Dim wtReport As frm_wait

        Dim pdftemplate As String = Application.StartupPath & "\Exceltemplate\Form5Template.pdf"
        Dim Outputfile As String = Application.StartupPath & "\XmlFiles\Form5" & Date.Now.ToString("yyyyMMddHHmmss") & ".pdf"
        Application.DoEvents()
        wtReport = New frm_wait()
        wtReport.Show()
        Application.DoEvents()
        Dim Xmlstrucvalue As New cls_GenerateXML_FormCHG1(FormSerialNo, DocSerialNo)

        ' A failed validation closes the wait window and this form, then opens
        ' frm_Validationsumlist with the error summary.
        If Xmlstrucvalue.Validate Then

            ' The creation or modification XML is chosen from the radio buttons. The file is
            ' written to Outputfile, which fillpdf reads afterwards.
            If rbtnCreation.Checked Then
                Xmlstrucvalue.GenerateXml_Creation(Outputfile)
            ElseIf rbtnModification.Checked Then
                Xmlstrucvalue.GenerateXml_Modification(Outputfile)

            End If
            ' The wait window is closed before the save dialog opens.
            wtReport.Close()
            Application.DoEvents()
            Dim savedlg As New SaveFileDialog
            savedlg.Title = "Export Form CHG-1 Report"
            savedlg.Filter = "PDF File (*.pdf) |*.pdf"
            savedlg.FileName = "Form_CHG1_" & CompName & ".pdf"
            If savedlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' After filling, the saved PDF is opened with the system's default handler and
                    ' the intermediate XML is deleted. If either of the first two steps throws,
                    ' the delete is skipped and only the message is shown.
                    fillpdf(pdftemplate, savedlg.FileName, Outputfile)
                    Dim yProcess = System.Diagnostics.Process.Start(savedlg.FileName)
                    System.IO.File.Delete(Outputfile)
                Catch ex As Exception
                    Dim dr As DialogResult = MessageBox.Show(ex.Message)
                End Try
            End If
        Else
            wtReport.Close()
            Application.DoEvents()
            ' This form closes before the validation list opens.
            Me.Close()
            Dim frmVM As New frm_Validationsumlist
            frmVM.Sendoption(modCon.Form8_Mas, Xmlstrucvalue.ErrorSummary)
            frmVM.Show()
            Exit Sub
        End If

        wtReport = Nothing

    End Sub
    ''' <summary>
    ''' Copies the template into des through a PdfStamper, loads the XFA form data from the XML file
    ''' at xmlpath, unflattened (flattening drops the XFA data). Any exception inside the Try is
    ''' passed on to the caller after the output stream and the reader are closed.
    ''' </summary>
    Private Sub fillpdf(ByVal source As String, ByVal des As String, ByVal xmlpath As String)
        Dim pdfrdr As New iTextSharp.text.pdf.PdfReader(source)

        ' VERSION_1_7 is the character iTextSharp uses for the PDF 1.7 header version.
        Dim vers As Char = PdfWriter.VERSION_1_7
        Dim fsOut As System.IO.FileStream = Nothing
        Try

            ' The final True opens the stamper in append mode, so changes are written as an
            ' incremental update after the template's original bytes.
            fsOut = New System.IO.FileStream(des, IO.FileMode.Create)
            Dim frmStamper As New iTextSharp.text.pdf.PdfStamper(pdfrdr, fsOut, vers, True)
            Dim form As AcroFields = frmStamper.AcroFields
            Dim xfa As XfaForm = form.Xfa
            ' FillXfaForm reads the XML file and places it in the form's XFA data.
            xfa.FillXfaForm(xmlpath)
            ' Flattening stays off: a stamper in append mode can't flatten (it throws on Close).
            frmStamper.FormFlattening = False
            frmStamper.Close()
        Finally
            If fsOut IsNot Nothing Then fsOut.Close()
            pdfrdr.Close()
        End Try

    End Sub

End Class
