Imports System.IO
Imports System.Windows.Forms.Form
Imports System.Data.SqlClient
Imports W23ACBLL
Imports Microsoft.Win32
Imports System.Web
Imports W23ACEntity
Imports WebUtilCs

Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the data-access object only while validatedata runs; it is set back to Nothing right
    ''' after its one call, so it is never kept between clicks.
    ''' </summary>
    Private objwaringdetail As W23ACBLL.XMLdata_BLL
    Private objwaringdetail1 As W23ACBLL.DesignationMaster
    ''' <summary>
    ''' Filled by validatedata and read by CheckfirmDetails, which must run after it.
    ''' CheckfirmDetails clears both only when none of its checks exits early; otherwise they keep
    ''' the old data until the next validatedata call overwrites them.
    ''' </summary>
    Private DSdesigmaster As DataSet
    Private WarningData As DataSet

    ''' <summary>
    ''' Because of its Handles clause, this runs on Load and also on
    ''' bkwNetSignal.DoWork and bkwStatus.RunWorkerCompleted. Each run sets the title and menus,
    ''' then loads settings, runs frmLoad, shows the pop-up and may launch an external program.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load, bkwNetSignal.DoWork, bkwStatus.RunWorkerCompleted
        System.Windows.Forms.Application.EnableVisualStyles()
        Me.WindowState = FormWindowState.Maximized
        Try
            ' The full version and the demo version build different titles; both show the
            ' financial period and the entity number in square brackets.
            If gblnDemoVersion = False Then

                ' Trim makes a version made only of spaces count as empty. For example, " " trims
                ' to length 0, so the title is built without the "AppVersion :" part.
                If Trim(gstrAppVerion).Length > 0 Then
                    ' Both period dates use the dd-MMM-yyyy pattern: a two-digit day, an
                    ' abbreviated month name and a four-digit year.
                    Me.Text = gstrCompanyName & " (" & gFinFrom.ToString("dd-MMM-yyyy") & " to " & gFinTo.ToString("dd-MMM-yyyy") & ") " & " AppVersion : " & gstrAppVerion & " " & gstrSoftwareName & " [" & gEntityNumber & "]"
                Else
                    Me.Text = gstrCompanyName & " (" & gFinFrom.ToString("dd-MMM-yyyy") & " to " & gFinTo.ToString("dd-MMM-yyyy") & ") " & " " & gstrSoftwareName & " [" & gEntityNumber & "]"
                End If


                ' Both flags must match at once: gbln63A equal to csEnabled and gbln63AWOCBooks
                ' equal to csDisabled.
                If gbln63A = csEnabled And gbln63AWOCBooks = csDisabled Then
                    Me.DesignProfitandLossToolStripMenuItem.Visible = True
                End If

                ' The empty Catch ignores any error from setting this visibility, so the menu
                ' setup below still runs.
                Try
                    If gbln63AWOCBooks = False Then
                        DesignProfitandLossToolStripMenuItem.Visible = True
                    End If
                Catch ex As Exception

                End Try

                ' When gbln63AWOCBooks is False, balance sheet design is enabled and profit and
                ' loss design visibility takes the Boolean value of csEnabled.
                If gbln63AWOCBooks = False Then
                    DesignBalanceSheetToolStripMenuItem.Enabled = True
                    DesignProfitandLossToolStripMenuItem.Visible = CBool(csEnabled)

                End If

                ' Only the SMC demo flag can show the btnMgtComplaie button; otherwise this code
                ' leaves it as it is.
                If gblnOnlyForSMCDemo Then
                    Me.btnMgtComplaie.Visible = Not csDisabled
                End If
            Else
                Me.Text = gstrCompanyName & " (" & gFinFrom.ToString("dd-MMM-yyyy") & " to " & gFinTo.ToString("dd-MMM-yyyy") & ") " & " - Demo Vesion " & gstrSoftwareName & " [" & gEntityNumber & "]"
                Me.DesignProfitandLossToolStripMenuItem.Visible = Not csDisabled
            End If
            ' This sits outside the demo and full-version branches, so the net worth menu follows
            ' gbln63AWOCBooks in both.
            If gbln63AWOCBooks Then
                Me.MnuitmNetWrth.Visible = Not csDisabled
            End If
        Catch ex As Exception

        End Try

        ' frmLoad runs after the settings load, and when gFinWiseNo is 1 it replaces the title set
        ' above with one that ends in the financial year.
        LoadCompanySettings()
        frmLoad()

        ' The pop-up is modal, so everything below waits until the user closes it; its result is
        ' not used.
        Dim frm As New frm_PopUp
        Dim Result As DialogResult
        Result = frm.ShowDialog()
        frm = Nothing
        ' The docking menu's Enabled state is the negation of csEnabled.
        mnuDocking.Enabled = Not csEnabled

        ' The external program runs only when CheckForFinacialYearAvilable returns False for
        ' gstrCurYear and the file at the startup path plus gstrAppSignActase exists; otherwise
        ' nothing is launched.
        If CheckForFinacialYearAvilable(gstrCurYear) = False Then
            If System.IO.File.Exists(Application.StartupPath & gstrAppSignActase) Then
                Dim ProcessID As Integer
                ' Shell starts the program with a normal, focused window; the returned ProcessID
                ' is not used afterwards.
                ProcessID = Shell(Application.StartupPath & gstrAppSignActase, AppWinStyle.NormalFocus, True, 0)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Acts only when gFinWiseNo is 1. It shows the year-selection dialog modally and then rebuilds
    ''' the title with " [ Financial Year :" added. Because + binds tighter than &amp;, gFinWiseNo +
    ''' 1 is added as a number first. For example, a value of 1 gives "1 to 2". The value is read
    ''' after the dialog returns.
    ''' </summary>
    Private Sub frmLoad()

        If gFinWiseNo = 1 Then
            Dim frmNew As New frm_SelectFyear
            frmNew.SendOption()
            Dim Result As DialogResult
            Result = frmNew.ShowDialog()

            frmNew = Nothing
            ' As in Form1_Load, any error while building the title is swallowed by the empty
            ' Catch.
            Try


                If gblnDemoVersion = False Then

                    If Trim(gstrAppVerion).Length > 0 Then
                        Me.Text = gstrCompanyName & " (" & gFinFrom.ToString("dd-MMM-yyyy") & " to " & gFinTo.ToString("dd-MMM-yyyy") & ") " & " AppVersion : " & gstrAppVerion & " " & gstrSoftwareName & " [" & gEntityNumber & "]" & " [ Financial Year :" & gFinWiseNo & " to " & gFinWiseNo + 1
                    Else
                        Me.Text = gstrCompanyName & " (" & gFinFrom.ToString("dd-MMM-yyyy") & " to " & gFinTo.ToString("dd-MMM-yyyy") & ") " & " " & gstrSoftwareName & " [" & gEntityNumber & "]" & " [ Financial Year :" & gFinWiseNo & " to " & gFinWiseNo + 1
                    End If


                    ' This branch repeats the gbln63A/gbln63AWOCBooks check from Form1_Load, so
                    ' the profit and loss menu state is set again after the year is chosen.
                    If gbln63A = csEnabled And gbln63AWOCBooks = csDisabled Then
                        Me.DesignProfitandLossToolStripMenuItem.Visible = Not csDisabled
                    End If
                Else
                    Me.Text = gstrCompanyName & " (" & gFinFrom.ToString("dd-MMM-yyyy") & " to " & gFinTo.ToString("dd-MMM-yyyy") & ") " & " - Demo Vesion " & gstrSoftwareName & " [" & gEntityNumber & "]" & " [ Financial Year :" & gFinWiseNo & " to " & gFinWiseNo + 1
                    Me.DesignProfitandLossToolStripMenuItem.Visible = Not csDisabled

                End If
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Keeps a single company window as an MDI child. A new one is made when the variable is
    ''' Nothing, or when it is disposed, as happens once a modeless form is closed; calling Show on
    ''' a disposed form would throw. Otherwise the open window is only focused.
    ''' </summary>
    Private Sub RegistrationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrationToolStripMenuItem.Click
        If frmCompany Is Nothing Then
            frmCompany = New Frm_CompanyMas
            frmCompany.MdiParent = Me
            ' SendOption is called before Show, so the form is configured with (0, False) before
            ' it is displayed.
            frmCompany.SendOption(0, False)
            frmCompany.Show()
        ElseIf frmCompany.IsDisposed Then
            frmCompany = New Frm_CompanyMas
            frmCompany.MdiParent = Me
            frmCompany.SendOption(0, False)
            frmCompany.Show()
        Else
            frmCompany.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same single-instance pattern and the same shared frmCompany variable as the
    ''' registration item, so both menu entries reach one window. The handler also runs for
    ''' bkwStatus.DoWork.
    ''' </summary>
    Private Sub CompanyCreationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyCreationToolStripMenuItem.Click, bkwStatus.DoWork
        If frmCompany Is Nothing Then
            frmCompany = New Frm_CompanyMas
            frmCompany.MdiParent = Me
            frmCompany.SendOption(0, False)
            frmCompany.Show()
        ElseIf frmCompany.IsDisposed Then
            frmCompany = New Frm_CompanyMas
            frmCompany.MdiParent = Me
            frmCompany.SendOption(0, False)
            frmCompany.Show()
        Else
            ' The Boolean returned by Focus is stored but never checked.
            Dim blnItemFocused As Boolean
            blnItemFocused = frmCompany.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A single auditor window lives in frmAuditor and is created again only when that variable is
    ''' Nothing or disposed.
    ''' </summary>
    Private Sub AuditoreCreationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuditoreCreationToolStripMenuItem.Click
        If frmAuditor Is Nothing Then
            frmAuditor = New Frm_AuditorMaster
            frmAuditor.MdiParent = Me
            frmAuditor.Sendoption()
            frmAuditor.Show()
        ElseIf frmAuditor.IsDisposed Then
            frmAuditor = New Frm_AuditorMaster
            frmAuditor.MdiParent = Me
            frmAuditor.Sendoption()
            frmAuditor.Show()
        Else
            Dim blnItemFocused As Boolean
            blnItemFocused = frmAuditor.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A new designation dialog is made on every click; ShowDialog blocks this window until it
    ''' closes, and the result is ignored.
    ''' </summary>
    Private Sub DesignationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesignationToolStripMenuItem.Click
        Dim frm As New Frm_Designationmas
        Dim Result As DialogResult
        Result = frm.ShowDialog()
        frm = Nothing
    End Sub

    Private Sub ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which is one of the events Form1_Load handles, so its steps run
    ''' again during closing.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On Yes, starts the updater MCALU.exe (006) from the startup folder, maximised, and then End stops this
    ''' process at once. Closing events for the open forms therefore do not run, and the updater is
    ''' left running on its own. On No, nothing happens.
    ''' </summary>
    Private Sub UpdateSoftwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateSoftwareToolStripMenuItem.Click
        Dim frmResult As DialogResult
        frmResult = MessageBox.Show("Do you want to close current software and update software", "Alert", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        If frmResult = Windows.Forms.DialogResult.Yes Then
            Dim ProcessID As New Process()
            ProcessID.StartInfo.FileName = IO.Path.Combine(Application.StartupPath, "MCALU.exe")
            ProcessID.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
            ProcessID.Start()
            End
        End If
    End Sub

    Private Sub HelpFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpFileToolStripMenuItem.Click
        ' The help path is the startup path joined to gstrAppHelpFiles. Process.Start opens it
        ' with the program Windows associates with that file type.
        If File.Exists(Application.StartupPath + gstrAppHelpFiles) Then
            Dim ProcessID As Process = System.Diagnostics.Process.Start(Application.StartupPath + gstrAppHelpFiles)
        Else
            Dim Result As DialogResult
            Result = MessageBox.Show("There is no config.ini file in application directory", gstrCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' The About dialog is modal, and a new instance is made on each click.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim frm As New frm_About
        frm.ShowDialog()
        frm = Nothing
    End Sub

    ''' <summary>
    ''' The demo version never reaches the backup dialog; it shows frm_demoform instead.
    ''' </summary>
    Private Sub BackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupToolStripMenuItem.Click
        If gblnDemoVersion = False Then
            Dim frm As New frm_Backuprestore
            frm.SendOption()
            Dim Result As DialogResult
            Result = frm.ShowDialog()
            frm = Nothing
        Else

            Dim frm As New frm_demoform
            Dim Result As DialogResult
            Result = frm.ShowDialog()
            frm = Nothing
        End If

    End Sub

    ''' <summary>
    ''' In the full version the restore window is a single MDI child, reused until it is closed and
    ''' disposed. The demo version gets the modal demo form.
    ''' </summary>
    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        If gblnDemoVersion = False Then
            If Frmrestore Is Nothing Then
                Frmrestore = New frm_restoredataBase
                Frmrestore.MdiParent = Me
                Frmrestore.SendOption()
                Frmrestore.Show()
            ElseIf Frmrestore.IsDisposed Then
                Frmrestore = New frm_restoredataBase
                Frmrestore.MdiParent = Me
                Frmrestore.SendOption()
                Frmrestore.Show()
            Else
                Dim blnItemFocused As Boolean
                blnItemFocused = Frmrestore.Focus()
            End If
        Else
            Dim frm As New frm_demoform
            Dim Result As DialogResult
            Result = frm.ShowDialog()
            frm = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Three gates must pass in order: Fnavoidinggeneratexml must return True for csGenerateXml,
    ''' validatedata loads fresh data, and CheckfirmDetails must find nothing to warn about. Only then is the
    ''' generation window created or focused.
    ''' </summary>
    Private Sub GenerateXMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateXMLToolStripMenuItem.Click
        With Me
            If .Fnavoidinggeneratexml(csGenerateXml) Then
                ' This must come before CheckfirmDetails, which reads only the WarningData and
                ' DSdesigmaster fields that validatedata fills.
                validatedata()
                If Not CheckfirmDetails() Then
                    If FrmGenerateXml Is Nothing Then
                        FrmGenerateXml = New frm_GenerateXml
                        FrmGenerateXml.MdiParent = Me
                        FrmGenerateXml.SendOption(csGenerateXml)
                        FrmGenerateXml.Show()
                    ElseIf FrmGenerateXml.IsDisposed Then
                        FrmGenerateXml = New frm_GenerateXml
                        FrmGenerateXml.MdiParent = Me
                        FrmGenerateXml.SendOption(csGenerateXml)
                        FrmGenerateXml.Show()
                    Else
                        FrmGenerateXml.Focus()
                    End If
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Loads the warning data set for the current gEntityNumber and the designation master data set
    ''' into the form fields. Each data-access object is released right after its single call.
    ''' </summary>
    Private Sub validatedata()
        objwaringdetail = New W23ACBLL.XMLdata_BLL
        WarningData = objwaringdetail.GetData(gEntityNumber)
        objwaringdetail = Nothing

        objwaringdetail1 = New W23ACBLL.DesignationMaster
        DSdesigmaster = objwaringdetail1.GetDesignationData
        objwaringdetail1 = Nothing
    End Sub
    ''' <summary>
    ''' Checks three tables in a fixed order: tblFirmMaster, then CompanyFirms, then tbldesigMaster.
    ''' At the first one whose row count equals gblnNo, it sets IsReturn to gblnYes, shows that
    ''' table's message, and Exit Try skips the later checks. A data set or table that is Nothing
    ''' skips its check, because DataSet.Tables returns Nothing for an unknown name.
    ''' </summary>
    Private Function CheckfirmDetails() As Boolean
        ' Keeps this False start value unless one of the three checks matches.
        Dim IsReturn As Boolean = False

        Try
            If WarningData IsNot Nothing Then
                If WarningData.Tables(tblFirmMaster) IsNot Nothing Then
                    If WarningData.Tables(tblFirmMaster).Rows.Count = gblnNo Then
                        IsReturn = gblnYes
                        Dim frmWarning As DialogResult = MessageBox.Show(rstrAddFirmDetail, gstrCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Exit Try
                    End If
                End If
                ' Runs only when the tblFirmMaster check did not exit, so the user sees at most
                ' one message per call.
                If WarningData.Tables("CompanyFirms") IsNot Nothing Then
                    If WarningData.Tables("CompanyFirms").Rows.Count = gblnNo Then
                        IsReturn = gblnYes
                        Dim frmWarning As DialogResult = MessageBox.Show(rstrAddFirmDetailMap, gstrCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Don't have any row in Master
                        Exit Try
                    End If
                End If
            End If

            If DSdesigmaster IsNot Nothing Then
                If DSdesigmaster.Tables(tbldesigMaster) IsNot Nothing Then
                    If DSdesigmaster.Tables(tbldesigMaster).Rows.Count = gblnNo Then
                        IsReturn = gblnYes
                        Dim frmWarning As DialogResult = MessageBox.Show(rstrAdddesigmaster, gstrCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Don't have any row in Master
                        Exit Try
                    End If
                End If
            End If

            ' Reached only when no check exited early, so after a message the fields still hold
            ' the data loaded by validatedata.
            WarningData = Nothing
            DSdesigmaster = Nothing
        Catch ex As Exception
        End Try
        Return IsReturn

    End Function
    ''' <summary>
    ''' Opened here without SendOption. The financial parameter paths open the same form with
    ''' SendOption(1) and then read IsCloseWithoutSaving.
    ''' </summary>
    Private Sub AutofillingDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutofillingDetailsToolStripMenuItem.Click
        Dim frm As New Frm_AutoFilDetaill
        Dim Result As DialogResult
        Result = frm.ShowDialog()
        frm = Nothing
    End Sub

    ''' <summary>
    ''' Nothing opens unless GetNoOfSubComp returns more than zero; otherwise the rstrCheckSubComp
    ''' message is shown. A non-zero gFinWiseNo picks frm_SubsidiaryNew and zero picks
    ''' frm_Subsidiary, each told the count. For example, a count of 3 with gFinWiseNo 1 calls
    ''' frm_SubsidiaryNew.SendOption(3).
    ''' </summary>
    Private Sub AuditorsReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuditorsReportToolStripMenuItem.Click
        Dim intno As Integer
        intno = GetNoOfSubComp()
        If intno > 0 Then
            If gFinWiseNo <> 0 Then
                If FrmSubsidiaryNew Is Nothing Then
                    FrmSubsidiaryNew = New frm_SubsidiaryNew
                    FrmSubsidiaryNew.MdiParent = Me
                    FrmSubsidiaryNew.SendOption(intno)
                    FrmSubsidiaryNew.Show()
                ElseIf FrmSubsidiaryNew.IsDisposed Then
                    FrmSubsidiaryNew = New frm_SubsidiaryNew
                    FrmSubsidiaryNew.MdiParent = Me
                    FrmSubsidiaryNew.SendOption(intno)
                    FrmSubsidiaryNew.Show()
                Else
                    FrmSubsidiaryNew.Focus()
                End If
            Else
                If frmSubsdairy Is Nothing Then
                    frmSubsdairy = New frm_Subsidiary
                    frmSubsdairy.MdiParent = Me
                    frmSubsdairy.SendOption(intno)
                    frmSubsdairy.Show()
                ElseIf frmSubsdairy.IsDisposed Then
                    frmSubsdairy = New frm_Subsidiary
                    frmSubsdairy.MdiParent = Me
                    frmSubsdairy.SendOption(intno)
                    frmSubsdairy.Show()
                Else
                    frmSubsdairy.Focus()
                End If
            End If
        Else
            Dim Result As DialogResult
            Result = MessageBox.Show(rstrCheckSubComp, gstrCompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub DirectorSpecificToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirectorSpecificToolStripMenuItem.Click
        Dim strCIN As String
        ' The CIN is fetched on every click, but it reaches only a newly created window; an open
        ' window keeps the CIN it was created with.
        strCIN = GetCin()
        If frmDirList Is Nothing Then
            frmDirList = New FrmDirectorList
            frmDirList.MdiParent = Me
            frmDirList.SendOption(strCIN)
            frmDirList.Show()
        ElseIf frmDirList.IsDisposed Then
            frmDirList = New FrmDirectorList
            frmDirList.MdiParent = Me
            frmDirList.SendOption(strCIN)
            frmDirList.Show()
        Else
            Dim blnItemFocused As Boolean
            blnItemFocused = frmDirList.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A non-zero gFinWiseNo opens frm_FinancialTaggingAOC4 directly. Zero first asks for OK/Cancel
    ''' and then opens frm_FinancialTagging. Either way, a new window is created only after
    ''' IsRecordSaved confirms autofill data for gEntityNumber, or after the user saves it in the
    ''' modal autofill form.
    ''' </summary>
    Private Sub FinancialParametersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinancialParametersToolStripMenuItem.Click

        If gFinWiseNo <> 0 Then

            If frmNewFinanceEntry Is Nothing Then
                Dim objcheck As New W23ACBLL.AutofillDetail_BLL
                Dim blnReturn As Boolean
                ' This check runs only when a new window is about to be created; focusing an open
                ' window skips it.
                blnReturn = objcheck.IsRecordSaved(gEntityNumber)
                objcheck = Nothing
                If blnReturn = False Then
                    Dim frmAutofill As New Frm_AutoFilDetaill
                    frmAutofill.SendOption(1)
                    Dim Result As DialogResult
                    Result = frmAutofill.ShowDialog()
                    ' The modal form can still be read after ShowDialog returns, because forms
                    ' shown with ShowDialog are not disposed on close. If the user closed it
                    ' without saving, the handler exits and no financial window opens.
                    If frmAutofill.IsCloseWithoutSaving Then
                        frmAutofill = Nothing
                        Exit Sub
                    Else
                        frmAutofill = Nothing
                    End If
                End If
                ' Reached when autofill data was already saved or was just saved; SendOption is
                ' called before Show.
                frmNewFinanceEntry = New frm_FinancialTaggingAOC4
                frmNewFinanceEntry.MdiParent = Me
                frmNewFinanceEntry.SendOption()
                frmNewFinanceEntry.Show()
            ElseIf frmNewFinanceEntry.IsDisposed Then

                Dim objcheck As New W23ACBLL.AutofillDetail_BLL
                Dim blnReturn As Boolean
                blnReturn = objcheck.IsRecordSaved(gEntityNumber)
                objcheck = Nothing
                If blnReturn = False Then
                    Dim frmAutofill As New Frm_AutoFilDetaill
                    frmAutofill.SendOption(1)
                    Dim Result As DialogResult
                    Result = frmAutofill.ShowDialog()
                    If frmAutofill.IsCloseWithoutSaving Then
                        frmAutofill = Nothing
                        Exit Sub
                    Else
                        frmAutofill = Nothing
                    End If
                End If

                frmNewFinanceEntry = New frm_FinancialTaggingAOC4
                frmNewFinanceEntry.MdiParent = Me
                frmNewFinanceEntry.SendOption()
                frmNewFinanceEntry.Show()
            Else
                Dim blnItemFocused As Boolean
                blnItemFocused = frmNewFinanceEntry.Focus()
            End If
        Else

            Dim response As DialogResult
            response = MessageBox.Show("Do you want to delete or modify Financial Details ?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            ' Cancel ends the handler with nothing opened.
            If response = DialogResult.OK Then
                If frmFinancialTag Is Nothing Then
                    'Financial Details tagging

                    Dim objcheck As New W23ACBLL.AutofillDetail_BLL
                    Dim blnReturn As Boolean
                    blnReturn = objcheck.IsRecordSaved(gEntityNumber)
                    objcheck = Nothing
                    If blnReturn = False Then
                        Dim frmAutofill As New Frm_AutoFilDetaill
                        frmAutofill.SendOption(1)
                        frmAutofill.ShowDialog()
                        If frmAutofill.IsCloseWithoutSaving Then
                            frmAutofill = Nothing
                            Exit Sub
                        Else
                            frmAutofill = Nothing
                        End If
                    End If

                    ' This path stores its window in frmFinancialTag, separate from
                    ' frmNewFinanceEntry, so the two financial windows are tracked apart.
                    frmFinancialTag = New frm_FinancialTagging
                    frmFinancialTag.MdiParent = Me
                    frmFinancialTag.SendOption()
                    frmFinancialTag.Show()
                ElseIf frmFinancialTag.IsDisposed Then
                    Dim objcheck As New W23ACBLL.AutofillDetail_BLL
                    Dim blnReturn As Boolean
                    blnReturn = objcheck.IsRecordSaved(gEntityNumber)
                    objcheck = Nothing
                    If blnReturn = False Then
                        Dim frmAutofill As New Frm_AutoFilDetaill
                        frmAutofill.SendOption(1)
                        frmAutofill.ShowDialog()
                        If frmAutofill.IsCloseWithoutSaving Then
                            frmAutofill = Nothing
                            Exit Sub
                        Else
                            frmAutofill = Nothing
                        End If
                    End If
                    frmFinancialTag = New frm_FinancialTagging
                    frmFinancialTag.MdiParent = Me
                    frmFinancialTag.SendOption()
                    frmFinancialTag.Show()
                Else
                    Dim blnItemFocused As Boolean
                    blnItemFocused = frmFinancialTag.Focus()
                End If

            End If
        End If


    End Sub

    ''' <summary>
    ''' With a non-zero gFinWiseNo (year-wise) the format-selection dialog opens modally with
    ''' csGenerateXml at once; when it is zero, only after the user confirms.
    ''' </summary>
    Private Sub GenerateXBRLDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateXBRLDocumentToolStripMenuItem.Click
        If gFinWiseNo <> 0 Then
            ' Year-wise: the details are kept under the year chosen at the start, so nothing is asked.
            Dim frmYearWise As New frm_selectFormat
            frmYearWise.SendOption(csGenerateXml)
            frmYearWise.ShowDialog()
        Else
            Dim response As DialogResult
            response = MessageBox.Show("Do you want to delete or modify Financial Details ?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If response = DialogResult.OK Then
                Dim frmformat As New frm_selectFormat

                frmformat.SendOption(csGenerateXml)
                frmformat.ShowDialog()

                frmformat = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Always passes csGenerateXml and "AOC-4" to the share capital form before showing it.
    ''' </summary>
    Private Sub ShareCapitalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShareCapitalToolStripMenuItem.Click
        If objfrm_sharecapital Is Nothing Then
            objfrm_sharecapital = New frm_ShareCapital
            objfrm_sharecapital.MdiParent = Me
            objfrm_sharecapital.sendoption(csGenerateXml, "AOC-4")
            objfrm_sharecapital.Show()
        ElseIf objfrm_sharecapital.IsDisposed Then
            objfrm_sharecapital = New frm_ShareCapital
            objfrm_sharecapital.MdiParent = Me
            objfrm_sharecapital.sendoption(csGenerateXml, "AOC-4")
            objfrm_sharecapital.Show()
        Else
            Dim blnItemFocused As Boolean
            blnItemFocused = objfrm_sharecapital.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The details form gets csGenerateXml and is kept as a single MDI child in frmDetailwrtCmply.
    ''' </summary>
    Private Sub DetailsofWholly_jointToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailsofWholly_jointToolStripMenuItem.Click
        If frmDetailwrtCmply Is Nothing Then
            frmDetailwrtCmply = New frm_DetailswrtCompanies
            frmDetailwrtCmply.MdiParent = Me
            frmDetailwrtCmply.SendOption(csGenerateXml)
            frmDetailwrtCmply.Show()
        ElseIf frmDetailwrtCmply.IsDisposed Then
            frmDetailwrtCmply = New frm_DetailswrtCompanies
            frmDetailwrtCmply.MdiParent = Me
            frmDetailwrtCmply.SendOption(csGenerateXml)
            frmDetailwrtCmply.Show()
        Else
            frmDetailwrtCmply.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other financial items, this one has no gFinWiseNo check or confirmation; the form
    ''' opens directly with csEnabledA.
    ''' </summary>
    Private Sub FinancialDetails_XBRL23AC_doc1VToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinancialDetails_XBRL23AC_doc1VToolStripMenuItem.Click
        If frmf23AC Is Nothing Then
            frmf23AC = New frm_FinancialParameters_23ACA
            frmf23AC.MdiParent = Me
            frmf23AC.sendoption(csEnabledA)
            frmf23AC.Show()
        ElseIf frmf23AC.IsDisposed Then
            frmf23AC = New frm_FinancialParameters_23ACA
            frmf23AC.MdiParent = Me
            frmf23AC.sendoption(csEnabledA)
            frmf23AC.Show()
        Else
            Dim blnItemFocused As Boolean
            blnItemFocused = frmf23AC.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Year-wise (gFinWiseNo non-zero) opens the screen as the other menu does (frm_DetailedProfitLoss);
    ''' zero opens it after the user presses OK. The window is created again only after it has been closed.
    ''' </summary>
    Private Sub DetailedProfitAndLossToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailedProfitAndLossToolStripMenuItem.Click
        If gFinWiseNo <> 0 Then
            frm_DetailedProfitLoss()
        Else
            Dim response As DialogResult
            response = MessageBox.Show("Do you want to delete or modify Financial Details ?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If response = DialogResult.OK Then


                If DProfitLoss Is Nothing Then
                    DProfitLoss = New frm_DetailedProfitLoss
                    DProfitLoss.MdiParent = Me
                    DProfitLoss.sendoption(csEnabledA)
                    DProfitLoss.Show()
                ElseIf DProfitLoss.IsDisposed Then
                    DProfitLoss = New frm_DetailedProfitLoss
                    DProfitLoss.MdiParent = Me
                    DProfitLoss.sendoption(csEnabledA)
                    DProfitLoss.Show()
                Else
                    Dim blnItemFocused As Boolean
                    blnItemFocused = DProfitLoss.Focus()
                End If
            End If
        End If
    End Sub

End Class
