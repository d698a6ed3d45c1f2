Imports W23ACBLL
Imports W23ACEntity
Imports WebControl
Imports System.Data.SqlClient

Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wait window for the Form2 menu handler. It is replaced with a new instance on every click
    ''' and closed and disposed before that handler returns.
    ''' </summary>
    Private frmWait As frm_wait

#Region "MCA DOWNLOAD LINK"
    ''' <summary>
    ''' Locates the folder that holds the e-forms executable, records it in Mca12.xml beside the
    ''' application, and launches the executable from there. The loop keeps going until a launch is
    ''' attempted, the user cancels the folder dialog, or the executable cannot be placed or found.
    ''' </summary>
    Private Sub MCADownloadEFormsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MCADownloadEFormsToolStripMenuItem.Click
        ' Each pass either builds the config file or reads it. If the executable is then missing
        ' at the recorded location, the config is deleted and the next pass builds it again, so a
        ' stale location heals itself.
        While True
            Dim str_Filename As String = ""
            Dim bln_Built As Boolean = False
            ' A missing Mca12.xml means no location has been recorded yet, so this branch works
            ' one out and writes it.
            If IO.File.Exists(Application.StartupPath & "\Mca12.xml") = False Then
                ' Takes the parent of the startup folder by cutting at the last backslash. For
                ' example, C:\Tool\Bin becomes C:\Tool, so the sibling checked next is
                ' C:\Tool\Mca21.
                str_Filename = Application.StartupPath.Substring(0, Application.StartupPath.LastIndexOf("\"))
                ' The user is asked for a folder only when that sibling Mca21 folder does not
                ' exist. Any folder picked in the dialog is used as it is, without appending
                ' Mca21.
                If IO.Directory.Exists(str_Filename & "\Mca21") = False Then
                    Dim fbd As New FolderBrowserDialog
                    fbd.Description = "Mca21 Folder Location"
                    fbd.ShowNewFolderButton = True
                    If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        str_Filename = fbd.SelectedPath
                    Else
                        ' Cancelling the dialog leaves the loop. Nothing is launched and no config
                        ' is written.
                        Exit While
                    End If
                Else
                    ' The sibling Mca21 folder exists, so it becomes the target location.
                    str_Filename = str_Filename & "\Mca21"
                End If

                ' With UnitTestFlag set, the executable is never copied. Launch then depends on a
                ' copy already being in the folder.
                If DeploydetailsClass.UnitTestFlag = False Then
                    ' The copy is made only when the target has no executable yet. An existing
                    ' file there is never replaced.
                    If IO.File.Exists(str_Filename & "\Mca22V20Eforms.exe") = False Then
                        Try
                            ' The target file is first created with text content, then overwritten
                            ' by Copy, whose third argument True allows replacing it. The
                            ' executable is copied from the application's own startup folder.
                            IO.File.WriteAllText(str_Filename & "\Mca22V20Eforms.exe", System.DateTime.Today.ToString("ddMMyyyy"))
                            IO.File.Copy(Application.StartupPath & "\Mca22V20Eforms.exe", str_Filename & "\Mca22V20Eforms.exe", True)
                        Catch ex As Exception
                            ' Any failure while writing or copying removes the partial file and
                            ' leaves the loop with a message. No config is written.
                            Try
                                IO.File.Delete(str_Filename & "\Mca22V20Eforms.exe")
                            Catch
                            End Try
                            MessageBox.Show("Unable to copy Mca22V20Eforms.exe to " & str_Filename & "." & vbCrLf & ex.Message, DeploydetailsClass.AppName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit While
                        End Try
                    End If
                End If

                ' The config is a single Location element under an Mca21 root. The reading branch
                ' below looks only for the Location tag.
                Dim sb As New System.Text.StringBuilder
                sb.Append("<?xml version=""1.0"" ?>")
                ' The stored folder passes through StrCheck. When it is read back, the text goes
                ' through CStr_RevStrCheck and Trim before use.
                sb.Append("<Mca21>" & vbCrLf & ControlChars.Tab & "<Location>" & StrCheck(str_Filename) & "</Location>" & vbCrLf)
                sb.Append("</Mca21>")

                ' The StreamWriter creates Mca12.xml, or overwrites it if it exists. It is closed
                ' before the launch check below runs.
                Dim TW As New IO.StreamWriter(Application.StartupPath & "\Mca12.xml")
                TW.Write(sb.ToString)
                TW.Close()
                TW.Dispose()
                bln_Built = True

            Else

                ' The config exists, so the stored location is read instead of being searched for
                ' or asked for.
                Dim xmlDoc As New Xml.XmlDocument
                Dim ELSTP As Xml.XmlNodeList
                Try
                    xmlDoc.Load(Application.StartupPath & "\Mca12.xml")
                    ELSTP = xmlDoc.GetElementsByTagName("Location")
                    ' Only the first Location element is used. If there is none, str_Filename
                    ' stays empty.
                    If ELSTP.Count > 0 Then
                        str_Filename = CStr_RevStrCheck(ELSTP(0).InnerText).Trim
                    End If

                Catch ex As Exception

                End Try
                xmlDoc = Nothing
                ELSTP = Nothing

            End If


            ' This check decides whether the loop ends. It runs on both branches, whether the
            ' location was just written or just read.
            If IO.File.Exists(str_Filename & "\Mca22V20Eforms.exe") = True Then
                Try
                    ' The process is started and not waited on. A start failure is reported, and
                    ' the loop still exits on the next line, so a failed start does not lead to a
                    ' retry.
                    Dim objproc As Process = Process.Start(str_Filename & "\Mca22V20Eforms.exe")
                Catch ex As Exception
                    MessageBox.Show("Unable to start " & str_Filename & "\Mca22V20Eforms.exe." & vbCrLf & ex.Message, DeploydetailsClass.AppName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try

                Exit While
            Else
                ' No executable at the recorded location: the config is removed. A location read
                ' from it gets another pass through the building branch; one just built ends the
                ' loop with a message.
                IO.File.Delete(Application.StartupPath & "\Mca12.xml")
                If bln_Built = True Then
                    MessageBox.Show("Mca22V20Eforms.exe was not found in " & str_Filename & ".", DeploydetailsClass.AppName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit While
                End If
            End If
        End While

    End Sub
    ''' <summary>
    ''' Returns True only when the entity number is at least 225, the current year's nRoundoff is
    ''' above 200000000, and Str_Opt matches one of the four option names below. Each of those cases
    ''' shows its own message first. Every other case returns False without a message.
    ''' </summary>
    Private Function Check_delete(ByVal Str_Opt As String) As Boolean
        Check_delete = False
        ' For entity numbers below 225 no query runs and the result stays False.
        If DeploydetailsClass.EntityNumber >= 225 Then
            Dim _result As DataSet
            Dim objBll As New GeneralInfo_BLL
            ' The query is run for DeploydetailsClass.Financial_year and its result is read from
            ' the table named TABLE.
            _result = objBll.GetDataFyear("Select nRoundoff from tblgeneralInfo", DeploydetailsClass.Financial_year)
            objBll = Nothing
            Dim boolHaveto_delete As Boolean = False
            If _result IsNot Nothing Then
                If _result.Tables("TABLE") IsNot Nothing Then
                    ' Select("") returns every row, but only the first row's nRoundoff is looked
                    ' at. An empty result leaves the function False.
                    Dim _rows As DataRow() = _result.Tables("TABLE").Select("")
                    If _rows.Length > 0 Then
                        boolHaveto_delete = True
                        ' Worked example: nRoundoff 250000000 with Str_Opt "Equity Capital" shows
                        ' the message and returns True. The same value with any unlisted option
                        ' string returns False silently.
                        If CInt_RevStrCheck(_rows(0)("nRoundoff"), "0") > 200000000 Then
                            ' The option strings must match exactly, including case, for a branch
                            ' to fire.
                            If Str_Opt = "Equity Capital" Then
                                Dim msgw As DialogResult = MessageBox.Show("Current selected round off more than ten crores. Balance sheet DTD updated on 14th July 2016. Existing saved data may not be correct." & vbCrLf & ControlChars.Tab & "All saved data is deleted and able to enter balance sheet as per updated DTD. ", DeploydetailsClass.AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Check_delete = True
                            ElseIf Str_Opt = "Telecom Business Details" Then
                                Dim msgw As DialogResult = MessageBox.Show("Current selected round off more than ten crores. Balance sheet DTD updated on 14th July 2016. Existin(g saved data may not be correct." & vbCrLf & ControlChars.Tab & "All saved data is deleted and able to enter balance sheet as per updated DTD. ", DeploydetailsClass.AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Check_delete = True
                            ElseIf Str_Opt = "Statement of change in equity" Then
                                ' This branch shows a message without keeping its result, unlike
                                ' the other three, but it still sets the return to True.
                                MessageBox.Show("16april2020. Statement of change in equity. Current selected round off more than ten crores. Balance sheet DTD updated on 14th July 2016. Existing saved data may not be correct.", DeploydetailsClass.AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Check_delete = True
                            ElseIf Str_Opt = "Directors Remuneration and other disclosures" Then
                                Dim msgw As DialogResult = MessageBox.Show("Current selected round off more than ten crores. Director’s Remuneration DTD updated on 14th July 2016. Existing saved data may not be correct." & vbCrLf & ControlChars.Tab & "All saved data is deleted and able to enter remuneration as per updated DTD.", DeploydetailsClass.AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Check_delete = True
                            End If
                        End If
                    End If
                End If
            End If
            _result = Nothing
        End If

    End Function

    ''' <summary>
    ''' The menu click only delegates, so other code can open the same screen through the public
    ''' method.
    ''' </summary>
    Private Sub Frm_ShareCapital_xml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frm_ShareCapital_xml.Click
        Frm_ShareCapital()
    End Sub
    ''' <summary>
    ''' Opens the share capital screen as a single MDI child of this window. This is the lazy
    ''' single-instance pattern used throughout this class: create on first use or after disposal,
    ''' otherwise bring the existing one forward.
    ''' </summary>
    Public Sub Frm_ShareCapital()

        ' Both a never-created form and a closed form get a fresh instance. Closing a form
        ' disposes it, so checking only for Nothing would try to reuse a dead form.
        If frm_ShareCapital_form Is Nothing Then
            frm_ShareCapital_form = New frm_ShareCapital
            frm_ShareCapital_form.MdiParent = Me
            ' The options are passed before Show, so they are in place before the form is first
            ' displayed.
            frm_ShareCapital_form.sendoption("Equity Capital", "PrecedingYear")
            frm_ShareCapital_form.Show()
        ElseIf frm_ShareCapital_form.IsDisposed = True Then
            frm_ShareCapital_form = New frm_ShareCapital
            frm_ShareCapital_form.MdiParent = Me
            frm_ShareCapital_form.sendoption("Equity Capital", "PrecedingYear")
            frm_ShareCapital_form.Show()
        Else
            ' An open instance is focused rather than recreated, which keeps any unsaved input on
            ' it.
            frm_ShareCapital_form.Focus()
        End If

    End Sub


#End Region

    Private Sub TVSDetailsWithDivisorCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVSDetailsWithDivisorCompanies.Click
        frm_DetailswrtCompaniesNew()
    End Sub
    ''' <summary>
    ''' The same single-instance MDI pattern, passing "Equity Capital" as the option.
    ''' </summary>
    Public Sub frm_DetailswrtCompaniesNew()

        If FrmDetailswrtCompaniesNew Is Nothing Then
            FrmDetailswrtCompaniesNew = New frm_DetailswrtCompaniesNew
            FrmDetailswrtCompaniesNew.MdiParent = Me
            FrmDetailswrtCompaniesNew.SendOption("Equity Capital")
            FrmDetailswrtCompaniesNew.Show()
        ElseIf FrmDetailswrtCompaniesNew.IsDisposed = True Then
            FrmDetailswrtCompaniesNew = New frm_DetailswrtCompaniesNew
            FrmDetailswrtCompaniesNew.MdiParent = Me
            FrmDetailswrtCompaniesNew.SendOption("Equity Capital")
            FrmDetailswrtCompaniesNew.Show()
        Else
            FrmDetailswrtCompaniesNew.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Opens the format chooser as a modal dialog. Nothing after ShowDialog reads its result; the
    ''' variable is simply cleared.
    ''' </summary>
    Private Sub MasterAttachmentDetailSheetTelecom2021_2b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MasterAttachmentDetailSheetTelecom2021_2b.Click

        Dim FrmDob As New frm_selectFormat
        FrmDob.SendOption("MasterAttachmentDetailSheetTelecom2021")
        FrmDob.ShowDialog()
        FrmDob = Nothing

    End Sub

    Private Sub OtherPerformaDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherPerformaDetailsToolStripMenuItem.Click

        frm_FinancialParameters_23ACA()

    End Sub

    ''' <summary>
    ''' The same single-instance pattern for the financial parameters screen.
    ''' </summary>
    Public Sub frm_FinancialParameters_23ACA()

        If frm_FinancialParameters_23ACA_Form Is Nothing Then

            frm_FinancialParameters_23ACA_Form = New frm_FinancialParameters_23ACA
            frm_FinancialParameters_23ACA_Form.MdiParent = Me
            ' "Telecom Business Details" is one of the exact option strings that Check_delete
            ' recognises.
            frm_FinancialParameters_23ACA_Form.sendoption("Telecom Business Details")
            frm_FinancialParameters_23ACA_Form.Show()

        ElseIf frm_FinancialParameters_23ACA_Form.IsDisposed = True Then
            frm_FinancialParameters_23ACA_Form = New frm_FinancialParameters_23ACA
            frm_FinancialParameters_23ACA_Form.MdiParent = Me
            frm_FinancialParameters_23ACA_Form.sendoption("Telecom Business Details")
            frm_FinancialParameters_23ACA_Form.Show()
        Else
            frm_FinancialParameters_23ACA_Form.Focus()

        End If

    End Sub

    Private Sub DetailedProfitLossToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailedProfitLossToolStripMenuItem.Click

        frm_DetailedProfitLoss()

    End Sub
    ''' <summary>
    ''' The same single-instance pattern for the detailed profit and loss screen, using the same
    ''' option string.
    ''' </summary>
    Public Sub frm_DetailedProfitLoss()

        If frm_DetailedProfitLoss_Form Is Nothing Then

            frm_DetailedProfitLoss_Form = New frm_DetailedProfitLoss
            frm_DetailedProfitLoss_Form.MdiParent = Me
            frm_DetailedProfitLoss_Form.sendoption("Telecom Business Details")
            frm_DetailedProfitLoss_Form.Show()

        ElseIf frm_DetailedProfitLoss_Form.IsDisposed = True Then
            frm_DetailedProfitLoss_Form = New frm_DetailedProfitLoss
            frm_DetailedProfitLoss_Form.MdiParent = Me
            frm_DetailedProfitLoss_Form.sendoption("Telecom Business Details")
            frm_DetailedProfitLoss_Form.Show()
        Else
            frm_DetailedProfitLoss_Form.Focus()

        End If

    End Sub

    Private Sub GenerateXmlNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateXmlNew.Click
        frm_GenerateXmlNew()
    End Sub
    ''' <summary>
    ''' The same single-instance pattern for the XML generation screen.
    ''' </summary>
    Public Sub frm_GenerateXmlNew()
        If GenerateXmlNewFrm Is Nothing Then
            GenerateXmlNewFrm = New frm_GenerateXmlNew
            GenerateXmlNewFrm.MdiParent = Me
            GenerateXmlNewFrm.SendOption("Equity Capital")
            GenerateXmlNewFrm.Show()
        ElseIf GenerateXmlNewFrm.IsDisposed = True Then
            GenerateXmlNewFrm = New frm_GenerateXmlNew
            GenerateXmlNewFrm.MdiParent = Me
            GenerateXmlNewFrm.SendOption("Equity Capital")
            GenerateXmlNewFrm.Show()
        Else
            GenerateXmlNewFrm.Focus()
        End If

    End Sub

    Private Sub AOC4MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AOC4MenuItem.Click
        formAOC4()
    End Sub
    ''' <summary>
    ''' Unlike most screens here, this one is parented to AOC4MdiMainForm rather than to this
    ''' window.
    ''' </summary>
    Public Sub formAOC4()
        If formaoc4form Is Nothing Then
            formaoc4form = New formAOC4
            formaoc4form.MdiParent = AOC4MdiMainForm
            formaoc4form.SendOption()
            formaoc4form.Show()
        ElseIf formaoc4form.IsDisposed = True Then
            formaoc4form = New formAOC4
            formaoc4form.MdiParent = AOC4MdiMainForm
            formaoc4form.SendOption()
            formaoc4form.Show()
        Else
            formaoc4form.Focus()
        End If
    End Sub

    Private Sub CommiteemasMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommiteemasMenu.Click
        OpenCommiteemas()

    End Sub

    ''' <summary>
    ''' Chooses between updating and creating committee data for the current financial year and
    ''' entity. Existing rows open the update screen; no rows, no table or no result opens a blank
    ''' committee master.
    ''' </summary>
    Public Sub OpenCommiteemas()
        Dim _result As DataSet
        Dim objBll As New Commitee_BLL
        _result = objBll.GetRecordNew(DeploydetailsClass.EntityNumber, DeploydetailsClass.Financial_year)

        If _result IsNot Nothing Then
            If _result.Tables("tblMeeting") IsNot Nothing Then
                ' At least one committee meeting row counts as existing data.
                If _result.Tables("tblMeeting").Rows.Count > 0 Then
                    ' A new update form is created on every call, with no MdiParent and no reuse
                    ' check, so repeated clicks can open several copies.
                    Dim FormCommitee As New CommiteeUpdate
                    FormCommitee.Sendoption("CommiteemasMenu")
                    FormCommitee.Show()
                Else
                    OpenCommiteemasFormNew()
                End If
            Else
                OpenCommiteemasFormNew()
            End If
        Else
            OpenCommiteemasFormNew()
        End If
        ' The BLL and the result are released before returning. These references are local and are
        ' not shared with other methods.
        objBll = Nothing
        _result = Nothing
    End Sub

    ''' <summary>
    ''' This also handles the New menu item directly. It always creates a fresh master form,
    ''' replaces the previous reference in CommiteemasFrm, and passes 0 with the option string.
    ''' </summary>
    Private Sub OpenCommiteemasFormNew() Handles CommiteeNewMenuItem.Click
        CommiteemasFrm = New Frm_CommiteeMaster
        CommiteemasFrm.Sendoption("CommiteemasMenu", 0)
        CommiteemasFrm.MdiParent = AOC4MdiMainForm
        CommiteemasFrm.Show()
    End Sub

    Private Sub BoardMeetingMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoardMeetingMenuItem.Click
        OpenBoardMeetingMaster()

    End Sub

    ''' <summary>
    ''' Branches the same way as OpenCommiteemas, but on board meeting records. Existing rows open
    ''' the MGT 7 new-or-update chooser; otherwise a blank board meeting form opens under
    ''' AOC4MdiMainForm.
    ''' </summary>
    Public Sub OpenBoardMeetingMaster()
        Dim _result As DataSet
        Dim objBll As New BoardMaster_BLL
        _result = objBll.GetRecordNew(DeploydetailsClass.EntityNumber, DeploydetailsClass.Financial_year)

        ' Unlike OpenCommiteemas, the result itself is not checked for Nothing before its Tables
        ' collection is read.
        If _result.Tables("BoardMaster") IsNot Nothing Then
            If _result.Tables("BoardMaster").Rows.Count > 0 Then
                'MGT 7 NEW LOGIC
                Dim FormBoardMeeting As New frm_MGT7_NewOrUpdate
                FormBoardMeeting.Sendoption("CommiteemasMenu")
                FormBoardMeeting.Show()
            Else
                'MGT 7 NEW LOGIC
                boardmeetingfrm = New Frm_BoaeMeeting
                boardmeetingfrm.Sendoption("CommiteemasMenu", 0)
                boardmeetingfrm.MdiParent = AOC4MdiMainForm
                boardmeetingfrm.Show()
            End If
        Else
            ' A missing table gets the same blank form as an empty one.
            boardmeetingfrm = New Frm_BoaeMeeting
            boardmeetingfrm.Sendoption("CommiteemasMenu", 0)
            boardmeetingfrm.MdiParent = AOC4MdiMainForm
            boardmeetingfrm.Show()
        End If
        objBll = Nothing
        _result = Nothing
    End Sub


    Private Sub SecuritiesOfCompanyMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecuritiesOfCompanyMenuItem.Click
        OpenSecurityofcompany()

    End Sub
    ''' <summary>
    ''' The path depends on DeploydetailsClass.Migracheck. When it equals MigraDate.No, the user is
    ''' warned and may go to the company master instead. Any other value opens the share capital
    ''' screen directly.
    ''' </summary>
    Public Sub OpenSecurityofcompany()
        ' Answering No to the warning does nothing at all, so neither screen opens.
        If DeploydetailsClass.Migracheck = MigraDate.No Then
            If MessageBox.Show("Companies adoption toggle is on, You can still use company administration to enter shareholding. Do you want to Continue?" _
                                          , DeploydetailsClass.AppName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                If FrmCompanyMas Is Nothing Then
                    FrmCompanyMas = New Frm_CompanyMas
                    FrmCompanyMas.MdiParent = Me
                    ' The company master opens with the arguments 8 and True. OpenFormMGT7 uses
                    ' the same arguments and shares the same FrmCompanyMas field, so the two menus
                    ' reuse one instance.
                    FrmCompanyMas.SendOption(8, True)
                    FrmCompanyMas.Show()
                ElseIf FrmCompanyMas.IsDisposed = True Then
                    FrmCompanyMas = New Frm_CompanyMas
                    FrmCompanyMas.MdiParent = Me
                    FrmCompanyMas.SendOption(8, True)
                    FrmCompanyMas.Show()
                Else
                    FrmCompanyMas.Focus()
                End If
            End If

        Else

            ' The usual single-instance pattern, used only when the Migracheck condition above
            ' does not hold.
            If FrmShare_Capital Is Nothing Then
                FrmShare_Capital = New Frm_Share_Capital
                FrmShare_Capital.MdiParent = Me
                FrmShare_Capital.Sendopetion()
                FrmShare_Capital.Show()
            ElseIf FrmShare_Capital.IsDisposed = True Then
                FrmShare_Capital = New Frm_Share_Capital
                FrmShare_Capital.MdiParent = Me
                FrmShare_Capital.Sendopetion()
                FrmShare_Capital.Show()
            Else
                FrmShare_Capital.Focus()
            End If
        End If

    End Sub

    Private Sub TurnoveroptionMenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TurnoveroptionMenuitem.Click
        Openturnoverdetail()

    End Sub
    ''' <summary>
    ''' Despite its name, this opens the shareholding screen using the single-instance pattern.
    ''' </summary>
    Public Sub Openturnoverdetail()
        If FrmShareHolding Is Nothing Then
            FrmShareHolding = New Frm_ShareHolding
            FrmShareHolding.MdiParent = Me
            FrmShareHolding.SendOption()
            FrmShareHolding.Show()
        ElseIf FrmShareHolding.IsDisposed = True Then
            FrmShareHolding = New Frm_ShareHolding
            FrmShareHolding.MdiParent = Me
            FrmShareHolding.SendOption()
            FrmShareHolding.Show()
        Else
            FrmShareHolding.Focus()
        End If
    End Sub

    Private Sub GenerateXMLMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateXMLMenuItem.Click
        frm_GenerateXML23ACANew()

    End Sub
    ''' <summary>
    ''' The same single-instance pattern for the second XML generation screen, whose SendOption
    ''' takes no arguments.
    ''' </summary>
    Public Sub frm_GenerateXML23ACANew()
        If GenerateXML23ACAFrm Is Nothing Then
            GenerateXML23ACAFrm = New frm_GenerateXML23ACANew
            GenerateXML23ACAFrm.MdiParent = Me
            GenerateXML23ACAFrm.SendOption()
            GenerateXML23ACAFrm.Show()
        ElseIf GenerateXML23ACAFrm.IsDisposed = True Then
            GenerateXML23ACAFrm = New frm_GenerateXML23ACANew
            GenerateXML23ACAFrm.MdiParent = Me
            GenerateXML23ACAFrm.SendOption()
            GenerateXML23ACAFrm.Show()
        Else
            GenerateXML23ACAFrm.Focus()
        End If

    End Sub

    Private Sub DirmemurunrationMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirmemurunrationMenuItem.Click
        Opendirrenuration()
    End Sub
    ''' <summary>
    ''' The same pattern, except that an already open instance gets Show rather than Focus.
    ''' </summary>
    Public Sub Opendirrenuration()
        If FrmAdditionaldetails Is Nothing Then
            FrmAdditionaldetails = New Additionaldetails
            FrmAdditionaldetails.MdiParent = Me
            FrmAdditionaldetails.Sendoption()
            FrmAdditionaldetails.Show()
        ElseIf FrmAdditionaldetails.IsDisposed = True Then
            FrmAdditionaldetails = New Additionaldetails
            FrmAdditionaldetails.MdiParent = Me
            FrmAdditionaldetails.Sendoption()
            FrmAdditionaldetails.Show()
        Else
            FrmAdditionaldetails.Show()
        End If
    End Sub

    Private Sub GenerateXMLMGT7MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateXMLMGT7MenuItem.Click
        OpenFormMGT7()

    End Sub
    ''' <summary>
    ''' The same Migracheck gate and company master fallback as OpenSecurityofcompany. Otherwise it
    ''' opens the MGT7 generation screen with "Equity Capital".
    ''' </summary>
    Public Sub OpenFormMGT7()
        If DeploydetailsClass.Migracheck = MigraDate.No Then
            If MessageBox.Show("Companies adoption toggle is on, You can still use company administration to enter shareholding. Do you want to Continue?" _
                                          , DeploydetailsClass.AppName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                If FrmCompanyMas Is Nothing Then
                    FrmCompanyMas = New Frm_CompanyMas
                    FrmCompanyMas.MdiParent = Me
                    FrmCompanyMas.SendOption(8, True)
                    FrmCompanyMas.Show()
                ElseIf FrmCompanyMas.IsDisposed = True Then
                    FrmCompanyMas = New Frm_CompanyMas
                    FrmCompanyMas.MdiParent = Me
                    FrmCompanyMas.SendOption(8, True)
                    FrmCompanyMas.Show()
                Else
                    FrmCompanyMas.Focus()
                End If
            End If

        Else
            ' FrmGenerateMGT7 is reused only while it is still alive. A disposed one is replaced.
            If FrmGenerateMGT7 Is Nothing Then
                FrmGenerateMGT7 = New Frm_genrateMGT7
                FrmGenerateMGT7.MdiParent = Me
                FrmGenerateMGT7.SendOption("Equity Capital")
                FrmGenerateMGT7.Show()
            ElseIf FrmGenerateMGT7.IsDisposed = True Then
                FrmGenerateMGT7 = New Frm_genrateMGT7
                FrmGenerateMGT7.MdiParent = Me
                FrmGenerateMGT7.SendOption("Equity Capital")
                FrmGenerateMGT7.Show()
            Else
                FrmGenerateMGT7.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the period dialog modally, then recomputes DeploydetailsClass.TelecomSector from the
    ''' current year's nRoundoff.
    ''' </summary>
    Private Sub Form_8R1MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form_8R1MenuItem.Click
        Dim FrmPeriod As New Frm_Period
        FrmPeriod.SendOption("Equity Capital")
        ' The query below runs only after this dialog closes, so it reads the row as it stands at
        ' that point.
        FrmPeriod.ShowDialog()
        FrmPeriod = Nothing

        Dim _result As DataSet
        Dim objBll As New GeneralInfo_BLL
        ' The same query Check_delete runs. Only the first returned row is used.
        _result = objBll.GetDataFyear("Select nRoundoff from tblgeneralInfo", DeploydetailsClass.Financial_year)

        If _result IsNot Nothing Then
            If _result.Tables("TABLE") IsNot Nothing Then
                Dim _rows As DataRow() = _result.Tables("TABLE").Select("")
                If _rows.Length > 0 Then
                    ' Worked example: nRoundoff 36 sets TelecomSector to True, while 35 or
                    ' anything lower sets it to False.
                    If CInt_RevStrCheck(_rows(0)("nRoundoff"), "0") > 35 Then
                        DeploydetailsClass.TelecomSector = True
                    Else
                        DeploydetailsClass.TelecomSector = False
                    End If
                End If
            End If
        End If
        ' No table or no rows leaves TelecomSector at whatever value it already had.
        _result = Nothing


    End Sub

    Private Sub DebenturesTransfermentmenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebenturesTransfermentmenuitem.Click
        OpenDebenturesTransfer()

    End Sub
    ''' <summary>
    ''' The same single-instance pattern as the others, except that a live instance gets Show rather
    ''' than Focus.
    ''' </summary>
    Public Sub OpenDebenturesTransfer()
        If FrmDebenturesTransfer Is Nothing Then
            FrmDebenturesTransfer = New DebenturesTransfer
            FrmDebenturesTransfer.MdiParent = Me
            FrmDebenturesTransfer.Sendoption()
            FrmDebenturesTransfer.Show()
        ElseIf FrmDebenturesTransfer.IsDisposed = True Then
            FrmDebenturesTransfer = New DebenturesTransfer
            FrmDebenturesTransfer.MdiParent = Me
            FrmDebenturesTransfer.Sendoption()
            FrmDebenturesTransfer.Show()
        Else
            FrmDebenturesTransfer.Show()
        End If
    End Sub


    ''' <summary>
    ''' The single-instance pattern written inline rather than through a public helper, so there is
    ''' no separate entry point for other code to call.
    ''' </summary>
    Private Sub DirectorsInforamtionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirectorsInforamtionMenuItem.Click
        If FrmDirectorMas Is Nothing Then
            FrmDirectorMas = New Frm_DirectorMas
            FrmDirectorMas.MdiParent = Me
            FrmDirectorMas.Sendoption()
            FrmDirectorMas.Show()
        ElseIf FrmDirectorMas.IsDisposed = True Then
            FrmDirectorMas = New Frm_DirectorMas
            FrmDirectorMas.MdiParent = Me
            FrmDirectorMas.Sendoption()
            FrmDirectorMas.Show()
        Else
            FrmDirectorMas.Focus()
        End If
    End Sub

    Private Sub Additionaldetailsmenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Additionaldetailsmenuitem.Click
        ' The additional details dialog is created fresh and shown modally each time, with 0
        ' passed as its option.
        Dim FrmDob As New DirectorMasterAddidtionldetails
        FrmDob.SendOption(0)
        ' The dialog result is captured but not used. The handler returns once the dialog closes.
        Dim UpdateResult As DialogResult = FrmDob.ShowDialog()
        FrmDob = Nothing
    End Sub

    ''' <summary>
    ''' The single-instance pattern inline for the INC-29 form.
    ''' </summary>
    Private Sub Form29menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form29menu.Click
        If FormINC_29_Form Is Nothing Then
            FormINC_29_Form = New FormINC_29
            FormINC_29_Form.MdiParent = Me
            FormINC_29_Form.SendOption()
            FormINC_29_Form.Show()
        ElseIf FormINC_29_Form.IsDisposed = True Then
            FormINC_29_Form = New FormINC_29
            FormINC_29_Form.MdiParent = Me
            FormINC_29_Form.SendOption()
            FormINC_29_Form.Show()
        Else
            FormINC_29_Form.Focus()
        End If
    End Sub

    ''' <summary>
    ''' An already open capital structure form gets Show rather than Focus.
    ''' </summary>
    Private Sub CapitalstructuremenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CapitalstructuremenuItem.Click
        If FormINC29Capitalstruct_Form Is Nothing Then
            FormINC29Capitalstruct_Form = New FormINC29Capitalstruct
            FormINC29Capitalstruct_Form.MdiParent = Me
            FormINC29Capitalstruct_Form.SendOption()
            FormINC29Capitalstruct_Form.Show()
        ElseIf FormINC29Capitalstruct_Form.IsDisposed = True Then
            FormINC29Capitalstruct_Form = New FormINC29Capitalstruct
            FormINC29Capitalstruct_Form.MdiParent = Me
            FormINC29Capitalstruct_Form.SendOption()
            FormINC29Capitalstruct_Form.Show()
        Else
            FormINC29Capitalstruct_Form.Show()
        End If

    End Sub

    ''' <summary>
    ''' The same inline pattern, with Show on a live instance.
    ''' </summary>
    Private Sub NomnationmenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NomnationmenuItem.Click
        If FormINC29Nomnation_Form Is Nothing Then
            FormINC29Nomnation_Form = New FormINC29Nomnation
            FormINC29Nomnation_Form.MdiParent = Me
            FormINC29Nomnation_Form.Sendoption()
            FormINC29Nomnation_Form.Show()
        ElseIf FormINC29Nomnation_Form.IsDisposed = True Then
            FormINC29Nomnation_Form = New FormINC29Nomnation
            FormINC29Nomnation_Form.MdiParent = Me
            FormINC29Nomnation_Form.Sendoption()
            FormINC29Nomnation_Form.Show()
        Else
            FormINC29Nomnation_Form.Show()
        End If

    End Sub

    ''' <summary>
    ''' The same inline pattern, with Show on a live instance.
    ''' </summary>
    Private Sub FormINC29ParposedName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormINC29ParposedName.Click
        If FormINC29ParposedName_Form Is Nothing Then
            FormINC29ParposedName_Form = New FormINC29ParposedName
            FormINC29ParposedName_Form.MdiParent = Me
            FormINC29ParposedName_Form.Sendoption()
            FormINC29ParposedName_Form.Show()
        ElseIf FormINC29ParposedName_Form.IsDisposed = True Then
            FormINC29ParposedName_Form = New FormINC29ParposedName
            FormINC29ParposedName_Form.MdiParent = Me
            FormINC29ParposedName_Form.Sendoption()
            FormINC29ParposedName_Form.Show()
        Else
            FormINC29ParposedName_Form.Show()
        End If

    End Sub

    Private Sub MATInformationMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MATInformationMenuItem.Click


    End Sub

    ''' <summary>
    ''' The director details dialog is created fresh and shown modally. Its result is not used.
    ''' </summary>
    Private Sub DirDtsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirDtsMenuItem.Click

        Dim FrmDob As New frmdtsdirector
        FrmDob.sendoption()
        Dim UpdateResult As DialogResult = FrmDob.ShowDialog()
        FrmDob = Nothing

    End Sub

    ''' <summary>
    ''' The single-instance pattern inline for the non-individual partner screen.
    ''' </summary>
    Private Sub PartnerFirmMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartnerFirmMenuItem.Click
        If FrmNonIndividual_Form Is Nothing Then
            FrmNonIndividual_Form = New FrmNonIndividual
            FrmNonIndividual_Form.MdiParent = Me
            FrmNonIndividual_Form.Sendoption()
            FrmNonIndividual_Form.Show()
        ElseIf FrmNonIndividual_Form.IsDisposed = True Then
            FrmNonIndividual_Form = New FrmNonIndividual
            FrmNonIndividual_Form.MdiParent = Me
            FrmNonIndividual_Form.Sendoption()
            FrmNonIndividual_Form.Show()
        Else
            FrmNonIndividual_Form.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Imports a single MGT7 or AOC-4 file through ClsImportMultiXMLFormAoc4. Everything about the
    ''' import happens inside that call.
    ''' </summary>
    Private Sub FromImportxml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromImportxml.Click
        Dim ObjImportWork As New ClsImportMultiXMLFormAoc4
        ObjImportWork.ImportSingle_MGT7_Aoc4()
        ObjImportWork = Nothing
    End Sub

    ' Starts a session on the MCA portal (the McaHost setting) and asks for its captcha.
    Private Sub MCALoginToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MCALoginToolStripMenuItem.Click
        Dim login As New McaLogin()
        login.StartLogin()
    End Sub


    Private Sub Certificateofnottakeinc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CertificateofnottakeincMenuItem.Click

        If FormNoINC_Form Is Nothing Then
            FormNoINC_Form = New FormNoINC
            FormNoINC_Form.MdiParent = Me
            FormNoINC_Form.SendOption()
            FormNoINC_Form.Show()
        ElseIf FormNoINC_Form.IsDisposed = True Then
            FormNoINC_Form = New FormNoINC
            FormNoINC_Form.MdiParent = Me
            FormNoINC_Form.SendOption()
            FormNoINC_Form.Show()
        Else
            FormNoINC_Form.Focus()
        End If
    End Sub


    Private Sub Registeredoffice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Registeredoffice.Click

        If Frmregdir__Form Is Nothing Then
            Frmregdir__Form = New Frmregdir
            Frmregdir__Form.MdiParent = Me
            Frmregdir__Form.SendOption()
            Frmregdir__Form.Show()
        ElseIf Frmregdir__Form.IsDisposed = True Then
            Frmregdir__Form = New Frmregdir
            Frmregdir__Form.MdiParent = Me
            Frmregdir__Form.SendOption()
            Frmregdir__Form.Show()
        Else
            Frmregdir__Form.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Runs the multi-file AOC-4 import on a fresh importer instance.
    ''' </summary>
    Private Sub MultiXMLFormAoc4ile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiXMLFormAoc4ile.Click
        Dim ObjImportWork As New ClsImportMultiXMLFormAoc4
        ObjImportWork.ImportMultiAoc_4()
        ObjImportWork = Nothing

    End Sub

    ''' <summary>
    ''' Opening is delegated to Openbalancesheetform, but only when the field is Nothing or
    ''' disposed. A live form is focused instead.
    ''' </summary>
    Private Sub BalancesheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalancesheetToolStripMenuItem.Click
        If frm_balancesheet_form Is Nothing Then
            Openbalancesheetform()
        ElseIf frm_balancesheet_form.IsDisposed = True Then
            Openbalancesheetform()
        Else
            frm_balancesheet_form.Focus()
        End If
    End Sub

#Region "Beneficial Owner Details form"
    ''' <summary>
    ''' The same delegation rule: a new form comes only from Openbeneficialowner, and a live one is
    ''' focused.
    ''' </summary>
    Private Sub DetailsofBeneficialInterestInSharesOfTheCompanyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailsofBeneficialInterestInSharesOfTheCompanyToolStripMenuItem.Click
        If frm_BeneficialOwnerDR_Form Is Nothing Then
            Openbeneficialowner()
        ElseIf frm_BeneficialOwnerDR_Form.IsDisposed = True Then
            Openbeneficialowner()
        Else
            frm_BeneficialOwnerDR_Form.Focus()
        End If
    End Sub
#End Region


    ''' <summary>
    ''' The same delegation rule, using OpenFormAchievedetails.
    ''' </summary>
    Private Sub achievedetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles achievedetails.Click
        If FormAchievedetails_Form Is Nothing Then
            OpenFormAchievedetails()
        ElseIf FormAchievedetails_Form.IsDisposed = True Then
            OpenFormAchievedetails()
        Else
            FormAchievedetails_Form.Focus()
        End If
    End Sub

    Private Sub Form2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form2ToolStripMenuItem.Click
        ' The wait window is shown and DoEvents lets it paint before the blocking database call.
        frmWait = New frm_wait
        frmWait.Show()
        Application.DoEvents()
        Try

        Dim _result As DataSet
        Dim objBll As New Form2_BLL
        ' Checks for saved Form2 data for the current financial year and entity, which decides
        ' whether to update or create.
        _result = objBll.GetData(DeploydetailsClass.Financial_year, DeploydetailsClass.EntityNumber)
        ' Existing rows in _TABLE2 open the new-or-update chooser. An empty or missing table opens
        ' a blank Form2 with option 0 under AOC4MdiMainForm.
        If _result.Tables("_TABLE2") IsNot Nothing Then
            If _result.Tables("_TABLE2").Rows.Count > 0 Then
                ' The chooser is created fresh on every click with no MdiParent.
                Dim NewFrm As New frm_Form2_NewOrUpdate
                NewFrm.Sendoption("Form2")
                NewFrm.Show()

            Else
                ' frm_Form2_Form is always replaced here, with no check for an instance that is
                ' already open.
                frm_Form2_Form = New frm_Form2
                frm_Form2_Form.Sendoption("Form2", 0)
                frm_Form2_Form.MdiParent = AOC4MdiMainForm
                frm_Form2_Form.Show()
            End If
        Else
            frm_Form2_Form = New frm_Form2
            frm_Form2_Form.Sendoption("Form2", 0)
            frm_Form2_Form.MdiParent = AOC4MdiMainForm
            frm_Form2_Form.Show()

        End If
        objBll = Nothing
        _result = Nothing

        ' The wait window is closed only after the chosen form has been shown. DoEvents then
        ' processes the pending repaint.
        Finally
        frmWait.Close()
        frmWait.Dispose()
        Application.DoEvents()
        End Try

    End Sub

    ''' <summary>
    ''' Delegates to OpenFormAchievedetailsNew for a missing or disposed form, and otherwise focuses
    ''' the live one.
    ''' </summary>
    Private Sub OpenAchievedetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenAchievedetails.Click
        If FormAchieveDetailsNew Is Nothing Then
            OpenFormAchievedetailsNew()
        ElseIf FormAchieveDetailsNew.IsDisposed = True Then
            OpenFormAchievedetailsNew()
        Else
            FormAchieveDetailsNew.Focus()
        End If

    End Sub

    ''' <summary>
    ''' The same delegation rule, using Openfrmdeclaration.
    ''' </summary>
    Private Sub DeclartionOpenClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeclartionOpen.Click
        If frmDeclaration_Form Is Nothing Then
            Openfrmdeclaration()
        ElseIf frmDeclaration_Form.IsDisposed = True Then
            Openfrmdeclaration()
        Else
            frmDeclaration_Form.Focus()
        End If

    End Sub

#Region "Form3"
    ''' <summary>
    ''' The same delegation rule, using Openform3.
    ''' </summary>
    Private Sub Form3MnuCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form3MnuCreate.Click
        If frmForm3_Form Is Nothing Then
            Openform3()
        ElseIf frmForm3_Form.IsDisposed = True Then
            Openform3()
        Else
            frmForm3_Form.Focus()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The same delegation rule, using OPenshareholdingLtm.
    ''' </summary>
    Private Sub ShareholdingLtm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShareholdingLtm.Click
        If frm_LikeMindedPerson_Form Is Nothing Then
            OPenshareholdingLtm()
        ElseIf frm_LikeMindedPerson_Form.IsDisposed = True Then
            OPenshareholdingLtm()
        Else
            frm_LikeMindedPerson_Form.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The same delegation rule, using Openform2, tracked through frm_SmallCompanyTypeForm2_Form.
    ''' </summary>
    Private Sub Form2Menuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form2Menuitem.Click
        If frm_SmallCompanyTypeForm2_Form Is Nothing Then
            Openform2()
        ElseIf frm_SmallCompanyTypeForm2_Form.IsDisposed = True Then
            Openform2()
        Else
            frm_SmallCompanyTypeForm2_Form.Focus()
        End If

    End Sub

    ''' <summary>
    ''' The same delegation rule, using OpenCompanyauditorform, tracked through frm_LLPAuditor_form.
    ''' </summary>
    Private Sub CompanyauditorreportMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyauditorreportMenu.Click
        If frm_LLPAuditor_form Is Nothing Then
            OpenCompanyauditorform()

        ElseIf frm_LLPAuditor_form.IsDisposed = True Then
            OpenCompanyauditorform()

        Else
            frm_LLPAuditor_form.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Creates the form under AOC4MdiMainForm with option 0. There is no Else branch, so clicking
    ''' while the form is open and not disposed does nothing.
    ''' </summary>
    Private Sub MCA21FormMGT_14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MCA21FormMGT_14.Click
        If FrmTelecom_MGT15_16 Is Nothing Then
            FrmTelecom_MGT15_16 = New FormMGT_15vb
            FrmTelecom_MGT15_16.MdiParent = AOC4MdiMainForm
            FrmTelecom_MGT15_16.SendOption(0)
            FrmTelecom_MGT15_16.Show()
        ElseIf FrmTelecom_MGT15_16.IsDisposed = True Then
            FrmTelecom_MGT15_16 = New FormMGT_15vb
            FrmTelecom_MGT15_16.MdiParent = AOC4MdiMainForm
            FrmTelecom_MGT15_16.SendOption(0)
            FrmTelecom_MGT15_16.Show()
        End If
    End Sub

    ''' <summary>
    ''' The same delegation rule, using OpenOtherForm.
    ''' </summary>
    Private Sub OtherFormMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherFormMenuItem.Click
        If frm_OtherForm_Form Is Nothing Then
            OpenOtherForm()
        ElseIf frm_OtherForm_Form.IsDisposed = True Then
            OpenOtherForm()
        Else
            frm_OtherForm_Form.Focus()
        End If
    End Sub

End Class
