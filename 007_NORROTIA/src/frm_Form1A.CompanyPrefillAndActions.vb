Imports WebControl
Imports WebControl.frm_wait
Imports WebControl.clsScan
Imports WebControl.WebDate
Imports W23ACBLL
Imports System.Web.Services
Imports iTextSharp.text.xml
Imports iTextSharp.text.pdf
Imports Brasatia.Web.WebUtil23AC
Imports System.IO

Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

#Region "Company Prefill"

    ''' <summary>
    ''' Passed together with intaddType into the Cls_GenrateXML_FormINC1 constructor when the XML is
    ''' generated in VisibleControlXML.
    ''' </summary>
    Dim intActionR As Integer
    ''' <summary>
    ''' Progress form for the CIN lookup; CIN_Details creates a new one on every call and closes it
    ''' once the lookup returns or when it throws.
    ''' </summary>
    Dim wait As frm_wait
    ''' <summary>
    ''' Holds the tnComp table, whose rows the Get_* routines find by matching Row_Identifier
    ''' against a label's Tag; each of them exits without changes while this or its table is
    ''' Nothing.
    ''' </summary>
    Dim dsCompany As DataSet
    ''' <summary>
    ''' Holds the tnBranch table, searched by U_in in Get_UinFC and Show_Actions and by Action_Name
    ''' in Get_ActionID; it supplies Branch_Name, Action_Code and Autno.
    ''' </summary>
    Dim dsBranch As DataSet
    Dim intaddType As Integer
    ''' <summary>
    ''' Holds tnMainTable, which Get_ActionName uses to turn a numeric Action into its Action_Name
    ''' text.
    ''' </summary>
    Dim dsHoEntry As DataSet
#Region "Action Related Functions"
    ''' <summary>
    ''' Finds the company row keyed by the label's Tag, shows that row's action name in the combo
    ''' and stores its AutNo in the combo's Tag; with no matching row the combo keeps its text and
    ''' Tag.
    ''' </summary>
    Private Sub Get_CompInfo(ByVal e As System.Windows.Forms.Label, ByVal cbo As WebControl.WebCombo)
        If dsCompany Is Nothing Then Exit Sub
        If dsCompany.Tables(tnComp) Is Nothing Then Exit Sub
        Dim drCurr() As DataRow = dsCompany.Tables(tnComp).Select("Row_Identifier='" & e.Tag & "'")
        If drCurr.Length <= 0 Then Exit Sub
        With cbo
            ' The trimmed Action text is implicitly converted to Integer for Get_ActionName's
            ' parameter, so non-numeric text raises a conversion exception here.
            .Text = Get_ActionName(drCurr(0)("Action").ToString.Trim)
            cbo.Tag = drCurr(0)("AutNo").ToString.Trim
        End With
    End Sub

    ''' <summary>
    ''' Returns the Action_Name of the first tnMainTable row whose Action equals intNo, for example
    ''' filter "Action=2" for intNo 2; it returns an empty string when the dataset, the table or a
    ''' match is missing.
    ''' </summary>
    Private Function Get_ActionName(ByVal intNo As Integer) As String
        Get_ActionName = ""
        If dsHoEntry Is Nothing Then Exit Function
        If dsHoEntry.Tables(tnMainTable) Is Nothing Then Exit Function
        Dim drCurr() As DataRow = dsHoEntry.Tables(tnMainTable).Select("Action=" & intNo)
        If drCurr.Length <= 0 Then Exit Function
        Get_ActionName = drCurr(0)("Action_Name").ToString.Trim
    End Function

    ''' <summary>
    ''' Same row lookup as Get_CompInfo, but the combo shows the raw Action value rather than its
    ''' looked-up name.
    ''' </summary>
    Private Sub Get_Idname(ByVal e As System.Windows.Forms.Label, ByVal cbo As WebControl.WebCombo)
        If dsCompany Is Nothing Then Exit Sub
        If dsCompany.Tables(tnComp) Is Nothing Then Exit Sub
        Dim drCurr() As DataRow = dsCompany.Tables(tnComp).Select("Row_Identifier='" & e.Tag & "'")
        If drCurr.Length <= 0 Then Exit Sub
        With cbo
            .Text = drCurr(0)("Action").ToString.Trim
            cbo.Tag = drCurr(0)("AutNo").ToString.Trim
        End With
    End Sub

    ''' <summary>
    ''' Treats the company row's Action value as a U_in key into the branch table and shows the
    ''' first matching Branch_Name; when no branch matches, the combo keeps whatever text it already
    ''' had.
    ''' </summary>
    Private Sub Get_UinFC(ByVal e As System.Windows.Forms.Label, ByVal cbo As WebControl.WebCombo)
        If dsCompany Is Nothing Then Exit Sub
        If dsCompany.Tables(tnComp) Is Nothing Then Exit Sub
        Dim drCurr() As DataRow = dsCompany.Tables(tnComp).Select("Row_Identifier='" & e.Tag & "'")
        If drCurr.Length <= 0 Then Exit Sub
        With cbo
            If dsBranch IsNot Nothing Then
                If dsBranch.Tables(tnBranch) IsNot Nothing Then
                    If dsBranch.Tables(tnBranch).Rows.Count > 0 Then
                        Dim drBr() As DataRow = dsBranch.Tables(tnBranch).Select("U_in='" & drCurr(0)("Action").ToString.Trim & "'")
                        If drBr.Length > 0 Then
                            .Text = drBr(0)("Branch_Name").ToString.Trim
                        End If
                    End If
                End If
            End If
            ' AutNo is stored even when no branch row was found, so the Tag can change while the
            ' text does not.
            cbo.Tag = drCurr(0)("AutNo").ToString.Trim
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Folds some action codes onto others before the name lookup: 6 and 8 become 1, 7 becomes 2,
    ''' and every other code is used unchanged. For example, a stored 8 makes the combo show the
    ''' name of action 1.
    ''' </summary>
    Private Sub Get_ActionName_Regisrtation(ByVal e As System.Windows.Forms.Label, ByVal cbo As WebControl.WebCombo)
        If dsCompany Is Nothing Then Exit Sub
        If dsCompany.Tables(tnComp) Is Nothing Then Exit Sub
        Dim drCurr() As DataRow = dsCompany.Tables(tnComp).Select("Row_Identifier='" & e.Tag & "'")
        If drCurr.Length <= 0 Then Exit Sub
        With cbo
            ' Assigns the field straight to an Integer, so a DBNull or non-numeric Action fails
            ' the conversion here.
            Dim intAction As Integer = drCurr(0)("Action")
            If intAction = 6 Then intAction = 1
            If intAction = 7 Then intAction = 2
            If intAction = 8 Then intAction = 1
            .Text = Get_ActionName(intAction)
            cbo.Tag = drCurr(0)("AutNo").ToString.Trim
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the WC_Action list for the chosen action name; empty text is skipped, and the value
    ''' Get_ActionID returns is not used.
    ''' </summary>
    Private Sub cbo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles WebCombo1.SelectedIndexChanged
        Dim strActionID As String = WebCombo1.Text
        If (strActionID <> "") Then
            Dim intActionID = Get_ActionID(strActionID)
        End If
    End Sub

    ''' <summary>
    ''' Clears WC_Action and refills it with one entry per branch row whose Action_Name equals the
    ''' given text: Branch_Name as display item, Action_Code in ItemData and Autno in ItemData1. The
    ''' function always returns an empty string.
    ''' </summary>
    Private Function Get_ActionID(ByVal strActionID As String) As String
        Get_ActionID = ""
        If dsBranch Is Nothing Then Exit Function
        ' Clearing happens before the table check, so a missing tnBranch table still leaves the
        ' list empty.
        WC_Action.Items.Clear()
        WC_Action.ItemData.Clear()
        WC_Action.ItemData1.Clear()
        If dsBranch.Tables(tnBranch) Is Nothing Then Exit Function
        Dim drCurr() As DataRow = dsBranch.Tables(tnBranch).Select("Action_Name='" & strActionID & "'")
        Dim dtRow As DataRow
        Dim intCnt As Integer
        For intCnt = 0 To drCurr.Length - 1
            dtRow = drCurr(intCnt)
            Dim index As Integer = WC_Action.Items.Add(dtRow("Branch_Name").ToString.Trim)
            Dim index2 As Integer = WC_Action.ItemData.Add(dtRow("Action_Code").ToString.Trim)
            Dim index3 As Integer = WC_Action.ItemData1.Add(dtRow("Autno").ToString.Trim)
            ' Runs on every pass, so with one or more matches the first entry ends up selected;
            ' with none, no selection is made.
            WC_Action.SelectedIndex = 0
        Next
    End Function

    ''' <summary>
    ''' Sets WC_Action's text to the Branch_Name of the first branch row whose U_in equals the given
    ''' id; an empty table or no match leaves the text unchanged.
    ''' </summary>
    Private Sub Show_Actions(ByVal strActionId As String)
        If dsBranch Is Nothing Then Exit Sub
        If dsBranch.Tables(tnBranch) Is Nothing Then Exit Sub
        If dsBranch.Tables(tnBranch).Rows.Count <= 0 Then Exit Sub
        Dim drCurr() As DataRow = dsBranch.Tables(tnBranch).Select("U_in='" & strActionId & "'")
        If drCurr.Length <= 0 Then Exit Sub
        WC_Action.Text = drCurr(0)("Branch_Name").ToString.Trim
    End Sub

    ''' <summary>
    ''' pnlAction is usable only while radincorporation is checked; unchecking it forces radothers
    ''' on and locks the panel.
    ''' </summary>
    Private Sub Action_CheckedChanged(sender As Object, e As EventArgs) Handles radincorporation.CheckedChanged
        If radincorporation.Checked = True Then
            pnlAction.Enabled = True
        Else
            radothers.Checked = True
            pnlAction.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' One handler for four radios that re-applies all three rules on every change. A new company
    ''' clears and locks radexistingcompany. radothercompany is enabled only under radother. Under
    ''' radadh, radmca picks which of radself and radlodha is enabled, and the other one is cleared.
    ''' </summary>
    Private Sub radincor_CheckedChanged(sender As Object, e As EventArgs) Handles radnewcompany.CheckedChanged, radforeign.CheckedChanged, radother.CheckedChanged, radmca.CheckedChanged
        If radnewcompany.Checked = True Then
            radexistingcompany.Checked = False
            radexistingcompany.Enabled = False
        Else
            radexistingcompany.Enabled = True
        End If
        If radother.Checked = True Then
            radothercompany.Enabled = True
        Else
            radothercompany.Checked = False
            radothercompany.Enabled = False
        End If
        ' When radadh is not checked, radlodha and radself keep their current state.
        If radadh.Checked = True Then
            If radmca.Checked = True Then
                radlodha.Checked = False
                radlodha.Enabled = False
                radself.Enabled = True
            Else
                radlodha.Enabled = True
                radself.Checked = False
                radself.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Branch reports show the branch combo; hub reports hide it and clear its selection with -1.
    ''' When neither radio is checked, nothing changes.
    ''' </summary>
    Private Sub Branch_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbranchreports.CheckedChanged, radhubreports.CheckedChanged
        If radbranchreports.Checked = True Then
            cmbbranchreports.Visible = True
        ElseIf radhubreports.Checked = True Then
            cmbbranchreports.Visible = False
            cmbbranchreports.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' The PAN box accepts input only while radpan is checked and is emptied when it is unchecked.
    ''' </summary>
    Private Sub radpan_CheckedChanged(sender As Object, e As EventArgs) Handles radpan.CheckedChanged
        If radpan.Checked = True Then
            txtpan.Enabled = True
        Else
            txtpan.Text = ""
            txtpan.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Checking radcin clears and locks the company name field; CIN_Details refills it from the
    ''' lookup. Unchecking radcin does nothing here.
    ''' </summary>
    Private Sub radcin_CheckedChanged(sender As Object, e As EventArgs) Handles radcin.CheckedChanged
        If radcin.Checked = True Then
            txtcin.Enabled = True
            txtformname.Text = ""
            txtformname.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The match on "OTHERS" ignores case through ToUpper. Any other choice, including no
    ''' selection, clears txtothers and both yes/no radios.
    ''' </summary>
    Private Sub cmbtype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbtype.SelectedIndexChanged
        If cmbtype.Text.ToUpper = "OTHERS" Then
            txtothers.Enabled = True
            pnlothers.Enabled = True
        Else
            txtothers.Text = ""
            txtothers.Enabled = False
            pnlothers.Enabled = False
            radyes.Checked = False
            radno.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' cmbtype is usable only while radlodha is checked. Resetting it to -1 can raise
    ''' cmbtype_SelectedIndexChanged, whose else branch then clears txtothers and the yes/no radios.
    ''' </summary>
    Private Sub radlodha_CheckedChanged(sender As Object, e As EventArgs) Handles radlodha.CheckedChanged
        If radlodha.Checked = True Then
            cmbtype.Enabled = True
        Else
            cmbtype.SelectedIndex = -1
            cmbtype.Enabled = False
        End If
    End Sub

    Private Sub btnAuthorisedCapital_click(sender As Object, e As EventArgs) Handles btnCIN.Click
        CIN_Details()
    End Sub

    ''' <summary>
    ''' Runs the company lookup on the UI thread with a wait form shown. The name is filled only
    ''' when the CIN returned by GetComDetails equals the entered CIN, after trimming and
    ''' upper-casing, and non-printable characters are stripped from it first. Any exception is
    ''' shown in a message box.
    ''' </summary>
    Private Sub CIN_Details()
        wait = New frm_wait
        Try
            wait.Show()
            ' Lets the wait form paint before the blocking GetComDetails call takes over the UI
            ' thread.
            Application.DoEvents()

            Dim objPrefill As New CompanyPrefill
            Dim objA As Cls_ComPrefil = objPrefill.GetComDetails(txtcin.Text.Trim.ToUpper())
            If txtcin.Text.Trim.ToUpper() = objA.CIN Then
                txtformname.Text = RemoveNonPrintable(objA.Company_Name.ToString)
            End If
            wait.Close()
        Catch ex As Exception
            wait.Close()
            MsgBox((ex.Message.ToString))
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and marshals LoadDatabase to the UI thread. There InvokeRequired
    ''' is true, so Invoke blocks the worker until LoadDatabase finishes; the BeginInvoke branch
    ''' only queues it. Cancellation is checked once, before dispatch.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW_Comp.DoWork
        If Not BW_Comp.CancellationPending Then
            If Me.InvokeRequired Then
                Dim x As Object = Me.Invoke(New LoadDelegate(AddressOf LoadDatabase))
            Else
                Dim x As IAsyncResult = Me.BeginInvoke(New LoadDelegate(AddressOf LoadDatabase))
            End If
        End If
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the state changes, so CheckedItems.Count does not yet include the
    ''' item being checked. For example, with five items checked, checking a sixth gives 5 &gt; 4
    ''' and is undone by setting NewValue to Unchecked. The limit applies when radindividual,
    ''' radexistingcompany or radothercompany is checked.
    ''' </summary>
    Private Sub chk_CheckStateChanged(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles chklist.ItemCheck
        If e.NewValue = CheckState.Checked Then
            Dim index As Integer = chklist.CheckedItems.Count
            If radindividual.Checked = True Then
                If index > 4 Then
                    MessageBox.Show("Maximum 5 service provider can be selected.", classGlobal.gstrApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    e.NewValue = CheckState.Unchecked
                End If
            ElseIf radexistingcompany.Checked = True Then
                If index > 4 Then
                    MessageBox.Show("Maximum 5 service provider can be selected.", classGlobal.gstrApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    e.NewValue = CheckState.Unchecked
                End If
            ElseIf radothercompany.Checked = True Then
                If index > 4 Then
                    MessageBox.Show("Maximum 5 service provider can be selected.", classGlobal.gstrApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    e.NewValue = CheckState.Unchecked
                End If
            ElseIf radnewcompany.Checked = True Then
                If radindividual.Checked = True Then
                    If index > 4 Then
                        MessageBox.Show("Maximum 5 service provider can be selected.", classGlobal.gstrApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        e.NewValue = CheckState.Unchecked
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing txtcin fires txtcin_TextChanged, and the length 0 there disables btnCIN too.
    ''' </summary>
    Private Sub Others_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles radnotapplicable.CheckedChanged
        If radnotapplicable.Checked = True Then
            txtcin.Enabled = False
            txtcin.Text = ""
            txtcin.Enabled = False
            txtformname.Enabled = False
            txtformname.Text = ""
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' The lookup button is enabled only for exactly 21 characters after trimming; 20 or 22 disable
    ''' it, and the characters themselves are not checked.
    ''' </summary>
    Private Sub txtcin_TextChanged(sender As Object, e As EventArgs) Handles txtcin.TextChanged
        If txtcin.Text.Trim.Length = 21 Then
            btnCIN.Enabled = True
        Else
            btnCIN.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Local selection shows Label1, hides Label6 and lblfaceval, and clears both return-type
    ''' radios; unchecking changes nothing.
    ''' </summary>
    Private Sub Radlocal_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles radlocal.CheckedChanged
        If radlocal.Checked = True Then
            Label1.Visible = True
            radrectifydefect.Checked = False
            radrevisedreturn.Checked = False
            Label6.Visible = False
            lblfaceval.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Listed selection reverses the label layout of Radlocal_CheckedChanged and also disables
    ''' Label1.
    ''' </summary>
    Private Sub radcompanycategory_CheckedChanged(sender As Object, e As EventArgs) Handles radlisted.CheckedChanged
        If radlisted.Checked = True Then
            Label1.Enabled = False
            lblfaceval.Visible = False
            Label1.Visible = False
            Label6.Visible = True
        End If
    End Sub

    Private Sub GenerateXML_btn(sender As Object, e As EventArgs) Handles btnGenerateXML.Click

        VisibleControlXML()
    End Sub

    ''' <summary>
    ''' Validates and writes the XML under a prefix made of StartupPath\XBRLOutput\ plus an
    ''' _year_month_day_hour_minute_second_ stamp, then fills the Ahframe1.pdf template with it.
    ''' Without maker-checker the user picks a save path and the PDF is opened; with it,
    ''' frm_demoform is shown modally instead. A failed validation closes this form and shows the
    ''' error summary.
    ''' </summary>
    Private Sub VisibleControlXML()
        Dim bgdOutPutFolder As String
        Dim strXBRLFileDate As String

        Dim newFile As String
        bgdOutPutFolder = Application.StartupPath & "\XBRLOutput\"
        ' The same prefix string is passed to GenerateXml and later to FillXfaForm, which reads
        ' the XFA data from that path.
        strXBRLFileDate = bgdOutPutFolder & DateTime.Now.ToString("_yyyy_MM_dd_HH_mm_ss") & "_"
        newFile = System.Windows.Forms.Application.StartupPath & "\AttachmentPDFForm\Ahframe1.pdf"

        Application.DoEvents()
        Dim frmwait As New frm_wait
        frmwait.Show()
        Application.DoEvents()
        Dim objClineRes As New Cls_GenrateXML_FormINC1(intaddType, intActionR)
        If objClineRes.Validate Then

            objClineRes.GenerateXml(strXBRLFileDate)

            Dim SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
            ' The wait form is closed before the save dialog opens so that it cannot cover the
            ' dialog.
            frmwait.Close()
            Application.DoEvents()
            If gblnMakerChecker = False Then
                SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
                SaveFileDialog1.Title = "Save XBRL in PDF Format"
                SaveFileDialog1.Filter = "Adobe Acrobat (*.PDF)|*.PDF"
                SaveFileDialog1.FileName = "Form 1-A_ (SFI)_" & gstrCINFCRN & ".PDF"
                SaveFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

                If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Try
                        Create_XBRL_PDF(newFile, SaveFileDialog1.FileName, strXBRLFileDate)

                        ' Opens the saved PDF with the shell's default handler; an error while
                        ' writing or opening it is reported in the message box below.
                        Dim objProcess As Process = Process.Start(SaveFileDialog1.FileName)

                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            Else

                Dim frmdemoform As New frm_demoform
                frmdemoform.ShowDialog()
                frmdemoform = Nothing

            End If
        Else

            ' Me.Close runs before the summary form is shown, and Exit Sub skips the final frmwait
            ' reset.
            frmwait.Close()
            Application.DoEvents()
            Me.Close()
            Dim frmSummary As New frm_Validationsumlist
            frmSummary.Sendoption("AH", objClineRes.ErrorSummary)
            frmSummary.Show()
            Exit Sub

        End If

        frmwait = Nothing

    End Sub

    ''' <summary>
    ''' Reads the template, writes a stamped copy to outputFile, loads the XFA data from the file at
    ''' strXBRLFileDate and keeps the form unflattened, with its data. The version character '1' and append set to False
    ''' make the stamper write a complete new file rather than an incremental update.
    ''' </summary>
    Private Sub Create_XBRL_PDF(ByVal newFile As String, ByVal outputFile As String, ByVal strXBRLFileDate As String)

        Dim reader As PdfReader = New PdfReader(newFile)

        ' open the stream 
        Dim outStream As FileStream = Nothing
        Try
            outStream = New FileStream(outputFile, FileMode.Create)
            Dim stamper As PdfStamper = New PdfStamper(reader, outStream, "1"c, False)

            'Getting the Prefilling Information form acroFields 
            Dim form As AcroFields = stamper.AcroFields
            Dim XFA As XfaForm = form.Xfa

            XFA.FillXfaForm(strXBRLFileDate)

            ' Flattening stays off, as it would drop the XFA form and the prefilled information with it
            stamper.FormFlattening = False
            ' Closing the stamper writes the flattened PDF and closes the output FileStream; the
            ' reader is closed only after that.
            stamper.Close()
        Finally
            If outStream IsNot Nothing Then outStream.Close()
            reader.Close()
        End Try

    End Sub

    Private Sub txtsrn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsrn.TextChanged

    End Sub

#End Region

End Class
