Imports System.IO
Imports W23ACBLL
Imports WebControl
Imports WebControlCS
Imports BrasatiaException
Imports Brasatia.Web.WebUtil23AC
Imports iTextSharp.text.pdf
Partial Public Class frm_Form17
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared by Save, btnLoadcin_Click and btnSubmit_prereq_Click, which each put a new frm_wait
    ''' in it and close it on their own paths; GenerateFinadvisDetails only closes whatever instance
    ''' is held here when its lookup fails.
    ''' </summary>
    Dim w As frm_wait
    ''' <summary>
    ''' Each AddForm and Save_Table call adds a row to the lists inside this object, and Insert
    ''' writes them all at once; Save creates it anew and sets it to Nothing at the end, so the
    ''' AddForm overloads and Save_Table can only run inside Save.
    ''' </summary>
    Dim objForm17_BLL As Form17_BLL
    Dim objForm17_BLL1 As Form17_BLL
    Dim objXBRLException As BrasatiaException.BrasatiaException
    Dim Formnumber As String
    ''' <summary>
    ''' Read by the LoadData overloads, which leave their control untouched when this DataSet or its
    ''' Form17Group table is Nothing.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Holds the key returned by a successful Insert; btnsubmit_Click will not generate the XML
    ''' while it is 0, so a save must come before submission.
    ''' </summary>
    Dim primarykey As Integer
    ''' <summary>
    ''' Parameterless delegate used by backgroundmetod to run SaveForm17 on the form's own thread.
    ''' </summary>
    Private Delegate Sub delgTASK()
    ''' <summary>
    ''' Finds the Form17Group row whose ElementName equals the label's Tag and puts its trimmed DataInput in
    ''' the text box; the row's Id goes into the box's Tag, so the next Save sends it back as the
    ''' record ID. With no matching row the box keeps its current text and Tag.
    ''' </summary>
    Private Sub LoadData(ByVal lbl As Label, ByVal Ctrl As TextBox)
        If Not ds Is Nothing Then
            If Not ds.Tables(DBTableNames.Form17Group) Is Nothing Then
                ' The Tag is placed between quotes in the filter, so a Tag of BCIN builds ElementName='BCIN'.
                Dim dr() As DataRow = ds.Tables(DBTableNames.Form17Group).Select(ColumnDP1C & lbl.Tag & ColumnDP4C)
                If dr.Length > 0 Then
                    Ctrl.Text = NullToString(dr(0)("DataInput")).Trim()
                    Ctrl.Tag = NullToValue(dr(0)("Id"), "0")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A null DataInput becomes 0 before CInt, and setCode turns that number into the text shown in
    ''' the combo.
    ''' </summary>
    Private Sub LoadData(ByVal lbl As Label, ByVal Ctrl As WebControl.WebCombo)
        If Not ds Is Nothing Then
            If Not ds.Tables(DBTableNames.Form17Group) Is Nothing Then
                Dim dr() As DataRow = ds.Tables(DBTableNames.Form17Group).Select(ColumnDP1C & lbl.Tag & ColumnDP4C)
                If dr.Length > 0 Then
                    Ctrl.Text = setCode(CInt(NullToValue(dr(0)("DataInput"), "0")))
                    Ctrl.Tag = NullToValue(dr(0)("Id"), "0")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same lookup as LoadData, but the stored number is turned into combo text by setCode_int.
    ''' </summary>
    Private Sub LoadData_int(ByVal lbl As Label, ByVal Ctrl As WebControl.WebCombo)
        If Not ds Is Nothing Then
            If Not ds.Tables(DBTableNames.Form17Group) Is Nothing Then
                Dim dr() As DataRow = ds.Tables(DBTableNames.Form17Group).Select(ColumnDP1C & lbl.Tag & ColumnDP4C)
                If dr.Length > 0 Then
                    Ctrl.Text = setCode_int(CInt(NullToValue(dr(0)("DataInput"), "0")))
                    Ctrl.Tag = NullToValue(dr(0)("Id"), "0")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same lookup as LoadData, but the stored number is turned into combo text by setCode_ivalid.
    ''' </summary>
    Private Sub LoadData_ivalid(ByVal lbl As Label, ByVal Ctrl As WebControl.WebCombo)
        If Not ds Is Nothing Then
            If Not ds.Tables(DBTableNames.Form17Group) Is Nothing Then
                Dim dr() As DataRow = ds.Tables(DBTableNames.Form17Group).Select(ColumnDP1C & lbl.Tag & ColumnDP4C)
                If dr.Length > 0 Then
                    Ctrl.Text = setCode_ivalid(CInt(NullToValue(dr(0)("DataInput"), "0")))
                    Ctrl.Tag = NullToValue(dr(0)("Id"), "0")
                End If
            End If
        End If
    End Sub
#Region " Add Section "
    ''' <summary>
    ''' The order matters: every AddForm call adds one row, then Insert writes them all under
    ''' ApplicationIDGLOBAL. A positive result becomes primarykey, after which save_details_doc and
    ''' thread run before the success message; zero or less shows DatabaseError from the exception
    ''' object instead.
    ''' </summary>
    Private Sub Save()
        w = New frm_wait
        w.Show()
        ' DoEvents lets the wait window paint before the rest of Save blocks the UI thread.
        Application.DoEvents()
        objForm17_BLL = New Form17_BLL()
        objForm17_BLL1 = New Form17_BLL()
        objXBRLException = BrasatiaException.BrasatiaException.getNewObject()
        AddForm(lblFinYear, dtpFinYear)
        AddForm(lblfilatlrn, dtpfilatlrn)
        AddForm(lbldateofapointmnt, dtpdateofapointmnt)
        AddForm(lblaudfilatlrn, dtpaudfilatlrn)
        AddForm(lblautosufidclyesno, rbtautosufidclyesno)
        AddForm(lbliepfarticle, rbtiepfarticle)
        AddForm(lblchoicenfra, rchoicenfra)
        AddForm(lblFinacialAdviser, cmbFinacialAdviser)
        AddForm(lblauditorexpln, cmbauditorexpln)
        AddForm(lblorgcategory, cmborgcategory)
        ' Runs before Insert, so the ID it copies from primarykey is the key left by an earlier
        ' successful save, or 0 on the first one.
        Save_Table(cmbFinacialAdviser, dtpdateofapointmnt, dtpaudfilatlrn)
        AddForm(lblautosufidcl, txtautosufidcl)
        AddForm(lblBCIN, txtBCIN)
        AddForm(lblDIN, txtDIN)
        AddForm(lbldinnwords, txtdinnwords)
        AddForm(lblspacein, txtspacein)
        AddForm(lblapprvadhs, txtapprvadhs)
        AddForm(lblFY, txtFY)
        AddForm(lbldtedadhsn, txtdtedadhsn)
        AddForm(lblssgdadhsn, txtssgdadhsn)
        AddForm(lbldfilatlrn, txtdfilatlrn)
        AddForm(lblFinadvisCIN, txtFinadvisCIN)
        AddForm(lblfinadvisName, txtfinadvisName)
        AddForm(lblFinancialadviseraddress, txtFinancialadviseraddress)
        AddForm(lblFinadvisEmail, txtFinadvisEmail)
        Dim document_status As Integer = objForm17_BLL.Insert(ApplicationIDGLOBAL, objXBRLException)
        If document_status > 0 Then
            primarykey = document_status
            save_details_doc()
            thread()
            w.Close()
            Application.DoEvents()
            MessageBox.Show("Data saved successfully.", MessageTitle_GLOBAL, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            w.Close()
            Application.DoEvents()
            MessageBox.Show(objXBRLException.DatabaseError, MessageTitle_GLOBAL, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        objForm17_BLL = Nothing
        w.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' DataInput is set only when the picker's check box is ticked, and then holds the number
    ''' UtilHelper.DateToNumber makes from the chosen date.
    ''' </summary>
    Private Sub AddForm(ByVal lbl As System.Windows.Forms.Label, ByVal ctl As System.Windows.Forms.DateTimePicker)
        ' A Tag that LoadData never filled is null and becomes ID 0.
        objForm17_BLL.Data_Form17.ID = CLng(NullToValue(ctl.Tag, "0"))
        If ctl.Checked = True Then
            objForm17_BLL.Data_Form17.DataInput = UtilHelper.DateToNumber(ctl.Value)
        End If
        objForm17_BLL.Data_Form17.ElementName = lbl.Tag
        objForm17_BLL.Data_Form17.FrmType = Formnumber
        objForm17_BLL.AddForm17List()
    End Sub
    ''' <summary>
    ''' A checked button is stored as 0 and an unchecked one as 1. The Tag goes straight into CLng,
    ''' with no null default as in the other overloads.
    ''' </summary>
    Private Sub AddForm(ByVal lbl As System.Windows.Forms.Label, ByVal ctl As System.Windows.Forms.RadioButton)
        objForm17_BLL.Data_Form17.ID = CLng(ctl.Tag)
        If ctl.Checked = True Then
            objForm17_BLL.Data_Form17.DataInput = 0
        Else
            objForm17_BLL.Data_Form17.DataInput = 1
        End If
        objForm17_BLL.Data_Form17.ElementName = lbl.Tag
        objForm17_BLL.Data_Form17.FrmType = Formnumber
        objForm17_BLL.AddForm17List()
    End Sub
    ''' <summary>
    ''' The stored value is the ItemData entry at the selected index, not the visible text. With
    ''' nothing selected the index is -1, the lookup throws, and the empty Catch lets the row be
    ''' added without setting DataInput.
    ''' </summary>
    Private Sub AddForm(ByVal lbl As System.Windows.Forms.Label, ByVal ctl As WebControl.WebCombo)
        objForm17_BLL.Data_Form17.ID = CLng(NullToValue(ctl.Tag, "0"))
        Try
            objForm17_BLL.Data_Form17.DataInput = ctl.ItemData(ctl.SelectedIndex)
        Catch ex As Exception
        End Try
        objForm17_BLL.Data_Form17.ElementName = lbl.Tag
        objForm17_BLL.Data_Form17.FrmType = Formnumber
        objForm17_BLL.AddForm17List()
    End Sub
    ''' <summary>
    ''' The text is stored exactly as typed, with no trimming.
    ''' </summary>
    Private Sub AddForm(ByVal lbl As System.Windows.Forms.Label, ByVal ctl As System.Windows.Forms.TextBox)
        objForm17_BLL.Data_Form17.ID = CLng(NullToValue(ctl.Tag, "0"))
        objForm17_BLL.Data_Form17.DataInput = ctl.Text
        objForm17_BLL.Data_Form17.ElementName = lbl.Tag
        objForm17_BLL.Data_Form17.FrmType = Formnumber
        objForm17_BLL.AddForm17List()
    End Sub

    ''' <summary>
    ''' Builds one Data_Form17_2 row from the adviser combo's visible text and the appointment and
    ''' filing dates, each date only when its check box is ticked, and queues it with
    ''' AddForm17_2_List so Insert writes it with the other rows.
    ''' </summary>
    Private Sub Save_Table(ByVal cmbauditor As WebControl.WebCombo, ByVal dtpappointment As System.Windows.Forms.DateTimePicker, ByVal dtpfiling As System.Windows.Forms.DateTimePicker)
        objForm17_BLL.Data_Form17_2.ID = primarykey
        objForm17_BLL.Data_Form17_2.DataInput1 = cmbauditor.Text
        If dtpappointment.Checked = True Then
            objForm17_BLL.Data_Form17_2.DataInput2 = UtilHelper.DateToNumber(dtpappointment.Value)
        End If
        If dtpfiling.Checked = True Then
            objForm17_BLL.Data_Form17_2.DataInput3 = UtilHelper.DateToNumber(dtpfiling.Value)
        End If
        objForm17_BLL.Data_Form17_2.FrmType = Formnumber
        objForm17_BLL.Data_Form17_2.FlagN1 = Val(FormType)
        ' The year chosen, which the launcher's check and the chooser's list select the form by.
        objForm17_BLL.Data_Form17_2.FromYear = A.dy.GetFyear()
        objForm17_BLL.Data_Form17_2.ToYear = A.dy.GetFyear()
        objForm17_BLL.AddForm17_2_List()
    End Sub
#End Region
    Private Sub btnLoadcin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadcin.Click
        Try
            w = New frm_wait
            w.Show()
            Application.DoEvents()
            Dim objCompanyPrefill As New CompanyPrefill()
            Dim objComPrefill As Cls_ComPrefil
            ' The lookup uses the trimmed, upper-cased text; an exception from it closes the wait
            ' window and shows the message.
            objComPrefill = objCompanyPrefill.GetComDetails(txtBCIN.Text.Trim().ToUpper())
            If txtBCIN.Text.Trim().ToUpper() <> objComPrefill.CIN Then
            End If
            w.Close()
            Application.DoEvents()
        Catch ex As Exception
            w.Close()
            Application.DoEvents()
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every keystroke as well as on leaving the box. The text goes through CDbl into
    ''' numbertextconverter.ConverttoString, and the result fills txtdinnwords; clearing the box
    ''' leaves the previous words in place.
    ''' </summary>
    Private Sub LostDIN(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDIN.TextChanged, txtDIN.LostFocus
        If txtDIN.Text.Trim().Length <> 0 Then
            Dim num As New numbertextconverter()
            Dim d As Object = txtDIN.Text
            Dim s1 As String
            s1 = num.ConverttoString(CDbl(d))
            txtdinnwords.Text = s1
        End If
    End Sub
    Private Sub TextChnage_txtCin(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBCIN.TextChanged
        ' Only exactly 21 characters after trimming enable btnLoadcin; 20 or 22 characters keep it
        ' disabled.
        If txtBCIN.Text.Trim.Length = 21 Then
            btnLoadcin.Enabled = True
        Else
            btnLoadcin.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Both buttons of the pair are handled, so this runs for each of them when the choice changes.
    ''' Choosing the second button clears and disables txtautosufidcl, so Save stores its text as
    ''' empty.
    ''' </summary>
    Private Sub RbtautosufidclyesnoCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtautosufidclyesno.CheckedChanged, rbtautosufidclyesno1.CheckedChanged

        If rbtautosufidclyesno.Checked = True Then
            txtautosufidcl.Enabled = True
            txtautosufidcl.Focus()
        Else
            txtautosufidcl.Text = ""
            txtautosufidcl.Enabled = False
        End If
    End Sub
    Private Sub btnsubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnsubmit.Click
        If primarykey > 0 Then
            GenerateXML()
        Else
            MessageBox.Show("Please save the form before generating the XBRL file.", MessageTitle_GLOBAL, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' When Validate returns True, the XML is written to a temporary file, merged into the template
    ''' at DestLocation, saved where the user chooses, and opened. When it returns False, this form
    ''' closes and frm_Validationsumlist shows ErrorSummary under the "Generate" option.
    ''' </summary>
    Private Sub GenerateXML()
        Dim DestLocation As String = Application.StartupPath & TOCXBRLLOCATION_COMMON
        ' The timestamp in DateAndTimeFormat gives each generation its own temporary file name
        ' under TempDoc.
        Dim strNewfilename As String = System.Windows.Forms.Application.StartupPath & "\TempDoc\XBRLFile " + DateTime.Now.ToString(DateAndTimeFormat) + FileNAMExmlXTN
        Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & "\TempDoc")
        Dim ValidationError As Boolean
        Application.DoEvents()
        Dim form As New frm_wait
        form.Show()
        Application.DoEvents()
        Dim objCommonHtmlToXML As New cls_GenerateXML_FormCHG4(A.dy.GetFyear(), primarykey)
        ValidationError = objCommonHtmlToXML.Validate()

        If ValidationError = True Then
            objCommonHtmlToXML.GenerateXml(strNewfilename)
            form.Close()
            Application.DoEvents()
            Dim SaveMessage As New SaveFileDialog
            SaveMessage.Title = "Save Your Form 17"
            SaveMessage.Filter = "XBRL Files(*.xbrl)|*.xbrl"
            ' The suggested name is XBRL_ followed by ApplicantNameGlobal and an underscore, which
            ' the user completes.
            SaveMessage.FileName = "XBRL_" + ApplicantNameGlobal + "_"
            If SaveMessage.ShowDialog() = DialogResult.OK Then
                Try

                    FillForm17(DestLocation, SaveMessage.FileName, strNewfilename)
                    ' Process.Start opens the saved file with the program Windows associates with
                    ' its extension.
                    Dim stp As System.Diagnostics.Process = System.Diagnostics.Process.Start(SaveMessage.FileName)
                    ' The temporary XML is deleted only after the fill and the open succeed;
                    ' cancelling the dialog or an exception leaves it in TempDoc.
                    File.Delete(strNewfilename)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Else
            form.Close()
            Application.DoEvents()
            Me.Close()
            '<To Show Mandatory list>
            Dim objValidationsumlist As New frm_Validationsumlist
            objValidationsumlist.Sendoption("Generate", objCommonHtmlToXML.ErrorSummary)
            objValidationsumlist.Show()
            Exit Sub
        End If
        form = Nothing

    End Sub

    ''' <summary>
    ''' Reads the template at OldPath and stamps a copy into path in append mode (the final True),
    ''' so the template itself is never written. It then loads the XFA data from xmlpath, unflattened
    ''' (flattening drops the XFA data). A null version character keeps the template's PDF version.
    ''' </summary>
    Private Sub FillForm17(ByVal OldPath As String, ByVal path As String, ByVal xmlpath As String)
        Dim reader As PdfReader = New PdfReader(OldPath)
        Dim appearance As Char = CType(vbNullChar, Char)

        Dim outStream As FileStream = Nothing
        Try
            outStream = New FileStream(path, FileMode.Create)
            Dim stamper As PdfStamper = New PdfStamper(reader, outStream, appearance, True)
            Dim fields As AcroFields = stamper.AcroFields
            Dim xfa As XfaForm
            xfa = fields.Xfa
            xfa.FillXfaForm(xmlpath)
            ' Flattening stays off: a stamper in append mode can't flatten (it throws on Close).
            stamper.FormFlattening = False
            stamper.Close()
        Catch ex As Exception
        Finally
            If outStream IsNot Nothing Then outStream.Close()
            reader.Close()
        End Try


    End Sub
    Private Sub DtpFinYear_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtpFinYear.ValueChanged

    End Sub
    Private Sub FilfilatlrnChecked(ByVal sender As Object, ByVal e As EventArgs) Handles dtpfilatlrn.ValueChanged

    End Sub
    Private Sub Dtpdateofapointmnt_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtpdateofapointmnt.ValueChanged

    End Sub
    Private Sub btn_save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_save.Click
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread; Invoke blocks until SaveForm17 finishes on the UI thread, while
    ''' the BeginInvoke branch only queues it.
    ''' </summary>
    Private Sub backgroundmetod(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        If Not BackgroundWorker1.CancellationPending Then

            If Me.InvokeRequired Then
                Dim objAsync As Object = Me.Invoke(New delgTASK(AddressOf SaveForm17))
            Else
                Me.BeginInvoke(New delgTASK(AddressOf SaveForm17))
            End If
        End If
    End Sub

#Region "Financial adviser"
    ''' <summary>
    ''' Only the text "yes", in any case, enables the four adviser fields; any other choice clears
    ''' and disables them, so they are saved empty. An index of -1 changes nothing.
    ''' </summary>
    Private Sub CmbFinacialAdviser_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFinacialAdviser.SelectedIndexChanged
        Dim fradviser As String = ""
        If cmbFinacialAdviser.SelectedIndex >= 0 Then
            fradviser = cmbFinacialAdviser.SelectedItem.ToString()
            If fradviser.ToString.ToLower() = "yes" Then
                txtFinadvisCIN.Enabled = True
                txtfinadvisName.Enabled = True
                txtFinancialadviseraddress.Enabled = True
                txtFinadvisEmail.Enabled = True
            Else
                txtFinadvisCIN.Text = String.Empty
                txtfinadvisName.Text = String.Empty
                txtFinancialadviseraddress.Text = String.Empty
                txtFinadvisEmail.Text = String.Empty
                txtFinadvisCIN.Enabled = False
                txtfinadvisName.Enabled = False
                txtFinancialadviseraddress.Enabled = False
                txtFinadvisEmail.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on the button click, not on losing focus. Empty text does nothing; any length other
    ''' than 21 returns focus to the box and shows the error.
    ''' </summary>
    Private Sub lostFocusfinadvisCin(ByVal sender As Object, ByVal e As EventArgs) Handles btnfinadvisCin.Click
        If txtFinadvisCIN.Text.Trim.Length > 0 Then
            If txtFinadvisCIN.Text.Trim.Length = 21 Then
                GenerateFinadvisDetails()
            Else
                txtFinadvisCIN.Focus()
                MessageBox.Show("Please enter a valid CIN.", MessageTitle_GLOBAL, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Fields are filled only when the returned CIN equals the trimmed, upper-cased input. The
    ''' email is replaced only when the result has one. The address joins AddLine1, AddLine2, CIty
    ''' and PinCode with CR LF, for example four lines ending in the pin code.
    ''' </summary>
    Private Sub GenerateFinadvisDetails()

        Try
            Dim objCompanyPrefill As New CompanyPrefill()
            Dim objComPrefill As Cls_ComPrefil
            objComPrefill = objCompanyPrefill.GetComDetails(txtFinadvisCIN.Text.Trim().ToUpper())
            If txtFinadvisCIN.Text.Trim().ToUpper() <> objComPrefill.CIN Then

            Else

                If NullToString(objComPrefill.Email_Id).Trim.Length > 0 Then
                    txtFinadvisEmail.Text = NullToString(objComPrefill.Email_Id).Trim()
                End If
                txtfinadvisName.Text = objComPrefill.Company_Name.ToString
                Dim strAddress As String = ""
                strAddress = objComPrefill.AddLine1
                strAddress += vbCrLf & objComPrefill.AddLine2
                strAddress += vbCrLf & objComPrefill.CIty
                strAddress += vbCrLf & objComPrefill.PinCode
                txtFinancialadviseraddress.Text = strAddress
            End If

        Catch ex As Exception
            ' This path never creates a wait window, so w may be Nothing or an instance another
            ' handler already closed.
            If w IsNot Nothing Then
                w.Close()
            End If
            MsgBox(ex.Message.ToString, MsgBoxStyle.Information)
        End Try

    End Sub
#End Region
    Private Sub btnSubmit_prereq_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit_prereq.Click
        Try
            w = New frm_wait
            w.Show()
            Application.DoEvents()
            ' The message is shown when OpenPrerequisite returns True; any exception, including
            ' one from the wait window, is swallowed.
            If OpenPrerequisite("PREREQUISITE_DOCUMENT", "PREREQUISITE", "PREREQUISITE") Then
                w.Close()
                MessageBox.Show("The document could not be opened.")
            End If
            Application.DoEvents()
            w.Dispose()
        Catch ex As Exception
        End Try
    End Sub

End Class
