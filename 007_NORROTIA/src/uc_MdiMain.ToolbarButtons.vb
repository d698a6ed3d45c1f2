Imports nrtftree
Imports WinHTMLEditorControl
Imports System.Data.SqlClient
Imports System.IO
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Drawing.Printing

Imports System.Web
Imports Brasatia.Web.WebUtil23AC
Imports WebUtilCs
Imports W23ACBLL
Imports System.Runtime.InteropServices.Marshal
Imports System.Windows.Forms.Application


Partial Public Class uc_MdiMain
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Handles the main screen's buttons and menu items, each opening one form for the company and
    ''' balance year held in MiV.Var. Most handlers follow one pattern: create the form, make it an
    ''' MDI child of frmMdiMain, pass it its options through a SendOption-style call, then show it
    ''' modelessly. Some handlers keep a single live instance: they reuse the form held in its
    ''' variable and only focus it, unless that variable is Nothing or the form is disposed. Other
    ''' handlers first ask a W23ACBLL business object whether data already exists for
    ''' MiV.Var.BalanceYear, then open either a choose-or-update form or a blank form in Create
    ''' mode. MiV.Var must already hold the balance year, financial year and company-type flags
    ''' before any handler runs, because every form reads its scope from them.
    ''' </summary>
    Friend WithEvents mnut_DirMast As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatutoryMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditorMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip13 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MembersCommiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MembersBoardMeetingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecurityOfCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_ShareHolding As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdditionalDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_DeserialDet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_GenerateMgtAFI As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The FormContCS bubble bar and vButton fields are declared WithEvents, so a Handles clause
    ''' can bind a handler to any of them.
    ''' </summary>
    Friend WithEvents BubbleBar_FormAOC_1 As FormContCS.vBubbleBar
    Friend WithEvents ButtonAOC4 As FormContCS.vButton
    Friend WithEvents ButtonAOC4CEnterprise As FormContCS.vButton
    Friend WithEvents Button_XML_23ACA As FormContCS.vButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel


    ''' <summary>
    ''' Loading the control only attaches the drop-down menus, so the split buttons show no menus
    ''' until this event has run.
    ''' </summary>
    Private Sub uc_MdiMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setContextMenuStrip()


    End Sub

    ''' <summary>
    ''' Each button's DropDownMenu is given a designer-built context menu. The menu items inside
    ''' those menus are what raise the Click events handled below.
    ''' </summary>
    Private Sub setContextMenuStrip()
        ButtonFinancialTagging.DropDownMenu = ContextMenuStrip1
        btn_AutofillMaster.DropDownMenu = ContextMenuStrip14
        btn_financialTagging.DropDownMenu = ContextMenuStrip13
        ButtonExtraOrdTransaction.DropDownMenu = Me.ContextMenuStrip20
        btn_XML_23ACANew.DropDownMenu = ContextMenuStrip28
        ButtonXmlgen.DropDownMenu = ContextMenuStrip22
    End Sub

    ''' <summary>
    ''' Opens the company master in Create mode. The second argument is the Boolean result of
    ''' comparing CompanyTypeLLP with True, which is the flag's own value. The empty Catch swallows
    ''' any failure, so a failed open leaves no window and no message.
    ''' </summary>
    Private Sub mnut_CompanyMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnut_CompanyMaster.Click
        Try
            frm_CompanyMas = New Frm_CompanyMas()
            frm_CompanyMas.MdiParent = frmMdiMain
            frm_CompanyMas.SendOption(MiV.Var.MenuOptions.Create, MiV.Var.CompanyTypeLLP = True)
            frm_CompanyMas.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the menu handler, but in Update mode and with no Try block, so an exception
    ''' here is not caught in this method.
    ''' </summary>
    Private Sub btn_Company_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Company.Click
        frm_CompanyMas = New Frm_CompanyMas()
        frm_CompanyMas.MdiParent = frmMdiMain
        frm_CompanyMas.SendOption(MiV.Var.MenuOptions.Update, MiV.Var.CompanyTypeLLP = True)
        frm_CompanyMas.Show()
    End Sub

    Private Sub btn_Designation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Designation.Click
        ''----Changes for Designation start--- 
        Dim frm As New Frm_Designationmas
        ' ShowDialog blocks until the designation dialog closes. The reference is then cleared,
        ' because nothing else in this class keeps the dialog.
        Dim r As DialogResult = frm.ShowDialog
        frm.Dispose()
        frm = Nothing
        ''----Changes for Designation end---
    End Sub

    '----Changes for Director details Start----

    Private Sub btn_Director_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Director.Click
        ' A new director master replaces the one held in frm_DirectorMas on every click. A window
        ' opened earlier stays open, but this variable no longer points to it.
        frm_DirectorMas = New Frm_DirectorMas()
        frm_DirectorMas.MdiParent = frmMdiMain
        frm_DirectorMas.Sendoption()
        frm_DirectorMas.Show()

    End Sub

    ''' <summary>
    ''' Add additionlal deta for Director
    ''' </summary>
    Private Sub mnut_DirAdditional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnut_DirAdditional.Click

        ' Additional director details are entered in a modal dialog in Create mode, so the main
        ' screen waits until it closes.
        Dim frm As New DirectorMasterAddidtionldetails
        frm.SendOption(MiV.Var.MenuOptions.Create)
        Dim r As DialogResult = frm.ShowDialog
        frm = Nothing
    End Sub

    Private Sub ButtonDirectorReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DirectorReg.Click

        ' Each click opens a new director register window as an MDI child.
        frmregdir = New Frmregdir()
        frmregdir.MdiParent = frmMdiMain
        frmregdir.SendOption()
        frmregdir.Show()
    End Sub

    Private Sub btn_Auditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Auditor.Click

        ' Each click opens a new auditor master window; no check is made for one already open.
        frm_AuditorMaster = New Frm_AuditorMaster()
        frm_AuditorMaster.MdiParent = frmMdiMain
        frm_AuditorMaster.Sendoption()
        frm_AuditorMaster.Show()
    End Sub

    Private Sub btn_AccountType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AccountType.Click

        ' The variable frm_AccTypeHolderMaster holds a frm_AccountType instance.
        frm_AccTypeHolderMaster = New frm_AccountType()
        frm_AccTypeHolderMaster.MdiParent = frmMdiMain
        frm_AccTypeHolderMaster.SendOption()
        frm_AccTypeHolderMaster.Show()

    End Sub

    ''' <summary>
    ''' Chooses the tagging form by MiV.Var.CompanyTypeDefECA4. True selects
    ''' frm_FinancialTaggingAOC4, held in frm_FinancialTagging_23AC; False selects
    ''' frm_FinancialTagging. Each kind is single-instance: it is created only when its variable is
    ''' Nothing or the form is disposed, otherwise it is focused. Before creating one, autofill
    ''' details for the balance year must be saved. For example, on a first click with nothing
    ''' saved, the autofill dialog opens; if the user closes it without saving, the method exits and
    ''' no tagging form opens.
    ''' </summary>
    Private Sub btn_financialTagging_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinancialTagging.Click

        If MiV.Var.CompanyTypeDefECA4 = True Then

            If frm_FinancialTagging_23AC Is Nothing Then   ''------Changes for 10 m auto 
                Dim chk As Boolean
                Dim aa As New W23ACBLL.AutofillDetail_BLL
                ' IsRecordSaved asks whether autofill details exist for the balance year. Only
                ' when they do not is the user sent through the autofill dialog first.
                chk = aa.IsRecordSaved(MiV.Var.BalanceYear)    ''------Changes for 10 m auto 
                aa = Nothing
                If chk = False Then

                    Dim frm As New Frm_AutoFilDetaill
                    frm.SendOption(MiV.Var.MenuOptions.Create)
                    Dim r As DialogResult = frm.ShowDialog
                    ' IsCloseWithoutSaving is read after ShowDialog returns. True aborts the whole
                    ' click, so a tagging form is never opened without autofill data.
                    If frm.IsCloseWithoutSaving = True Then
                        frm = Nothing
                        Exit Sub
                    End If
                    frm = Nothing
                End If

                frm_FinancialTagging_23AC = New frm_FinancialTaggingAOC4
                frm_FinancialTagging_23AC.MdiParent = frmMdiMain
                frm_FinancialTagging_23AC.SendOption()
                frm_FinancialTagging_23AC.Show()

                ''------Changes for forTransaction table 22/11/2014 start

            ElseIf frm_FinancialTagging_23AC.IsDisposed = True Then
                Dim chk As Boolean
                Dim aa As New W23ACBLL.AutofillDetail_BLL
                chk = aa.IsRecordSaved(MiV.Var.BalanceYear)    ''------Changes for 10 m auto 
                aa = Nothing
                If chk = False Then

                    Dim frm As New Frm_AutoFilDetaill
                    frm.SendOption(MiV.Var.MenuOptions.Create)
                    Dim r As DialogResult = frm.ShowDialog
                    If frm.IsCloseWithoutSaving = True Then
                        frm = Nothing
                        Exit Sub
                    End If
                    frm = Nothing
                End If

                frm_FinancialTagging_23AC = New frm_FinancialTaggingAOC4
                frm_FinancialTagging_23AC.MdiParent = frmMdiMain
                frm_FinancialTagging_23AC.SendOption()
                frm_FinancialTagging_23AC.Show()
            Else

                ' Focus only activates the live instance; it is not recreated and keeps its
                ' unsaved state.
                Dim f As Boolean = frm_FinancialTagging_23AC.Focus()

            End If
            ''------Changes for forTransaction table 22/11/2014 end

        Else

            ' This is the same gate-then-open sequence for the non-ECA4 tagging form, with the
            ' same single-instance rule.
            If frm_FinancialTagging Is Nothing Then   ''------Changes for 10 m auto 
                Dim chk As Boolean
                Dim aa As New W23ACBLL.AutofillDetail_BLL
                chk = aa.IsRecordSaved(MiV.Var.BalanceYear)    ''------Changes for 10 m auto 
                aa = Nothing
                If chk = False Then

                    Dim frm As New Frm_AutoFilDetaill
                    frm.SendOption(MiV.Var.MenuOptions.Create)
                    Dim r As DialogResult = frm.ShowDialog
                    If frm.IsCloseWithoutSaving = True Then
                        frm = Nothing
                        Exit Sub
                    End If
                    frm = Nothing
                End If

                frm_FinancialTagging = New frm_FinancialTagging()
                frm_FinancialTagging.MdiParent = frmMdiMain
                frm_FinancialTagging.SendOption()
                frm_FinancialTagging.Show()
            ElseIf frm_FinancialTagging.IsDisposed = True Then
                Dim chk As Boolean
                Dim aa As New W23ACBLL.AutofillDetail_BLL
                chk = aa.IsRecordSaved(MiV.Var.BalanceYear)    ''------Changes for 10 m auto 
                aa = Nothing
                If chk = False Then

                    Dim frm As New Frm_AutoFilDetaill
                    frm.SendOption(MiV.Var.MenuOptions.Create)
                    Dim r As DialogResult = frm.ShowDialog
                    If frm.IsCloseWithoutSaving = True Then
                        frm = Nothing
                        Exit Sub
                    End If
                    frm = Nothing
                End If

                frm_FinancialTagging = New frm_FinancialTagging()
                frm_FinancialTagging.MdiParent = frmMdiMain
                frm_FinancialTagging.SendOption()
                frm_FinancialTagging.Show()
            Else
                frm_FinancialTagging.Focus()
            End If
        End If
    End Sub

    Private Sub bt_autoFillMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutofillMaster.Click

        ' The format selection dialog is scoped to MiV.Var.FormAOC4 and shown modally.
        Dim frm As New frm_selectFormat
        frm.SendOption(MiV.Var.FormAOC4)
        frm.ShowDialog()
        frm = Nothing

    End Sub

    Private Sub btn_financialParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFinancialParameter.Click

        ' A new parameters form is created on every click and scoped to MiV.Var.FormECA4 before it
        ' is shown.
        frm_FinancialParameters_23ACA = New frm_FinancialParameters_23ACA()
        frm_FinancialParameters_23ACA.MdiParent = frmMdiMain
        frm_FinancialParameters_23ACA.sendoption(MiV.Var.FormECA4)

        frm_FinancialParameters_23ACA.Show()


    End Sub

    Private Sub btn_ShareCapital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShareHolding.Click
        ' The share capital form receives the financial year and the HasParameterDirectors flag
        ' before it is shown.
        frm_ShareCapital = New frm_ShareCapital()
        frm_ShareCapital.MdiParent = frmMdiMain
        frm_ShareCapital.sendoption(MiV.Var.FinancialYear, MiV.Var.HasParameterDirectors)
        frm_ShareCapital.Show()
    End Sub

    Private Sub btn_DetailswrtCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DetailswrtCompanies.Click
        ' The variable frmDetailswrtCompanies holds a frm_DetailswrtCompaniesNew instance, scoped
        ' by the financial year.
        frmDetailswrtCompanies = New frm_DetailswrtCompaniesNew()
        frmDetailswrtCompanies.MdiParent = frmMdiMain
        frmDetailswrtCompanies.SendOption(MiV.Var.FinancialYear)
        frmDetailswrtCompanies.Show()
    End Sub

    Private Sub btn_DetailProfitAndLoss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDetailProfitLoss.Click

        ' The detailed profit and loss form is scoped to MiV.Var.FormECA4, as the financial
        ' parameters form is.
        frm_DetailedProfitLoss = New frm_DetailedProfitLoss()
        frm_DetailedProfitLoss.MdiParent = frmMdiMain
        frm_DetailedProfitLoss.sendoption(MiV.Var.FormECA4)

        frm_DetailedProfitLoss.Show()

    End Sub

    Private Sub btnAoc4New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAoc4New.Click

        ' frmAOC4Sign is replaced on every click with a new formAOC4 window.
        frmAOC4Sign = New formAOC4
        frmAOC4Sign.MdiParent = frmMdiMain
        frmAOC4Sign.SendOption()
        frmAOC4Sign.Show()

    End Sub

    Private Sub btn_XML_23ACANew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_XML_23ACANew.Click
        ' Each click opens a new frm_GenerateXML23ACANew window; its SendOption takes no
        ' arguments.
        frmGenerateXML_23ACANew = New frm_GenerateXML23ACANew
        frmGenerateXML_23ACANew.MdiParent = frmMdiMain
        frmGenerateXML_23ACANew.SendOption()
        frmGenerateXML_23ACANew.Show()
    End Sub

    Private Sub btn_XmlGen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_XmlGen.Click
        ' XML generation through frm_GenerateXmlNew is scoped by the financial year.
        frmGenerateXml = New frm_GenerateXmlNew
        frmGenerateXml.MdiParent = frmMdiMain
        frmGenerateXml.SendOption(MiV.Var.FinancialYear)
        frmGenerateXml.Show()

    End Sub

    ''' <summary>
    ''' Committee records for the balance year decide which form opens. If the Commitee table holds
    ''' any row, CommiteeUpdate opens. A Nothing DataSet, a missing table or an empty table all lead
    ''' to NewCommite. DataTableCollection returns Nothing for a table name it does not hold, which
    ''' is why the table check cannot throw.
    ''' </summary>
    Private Sub MembersCommiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MembersCommiteToolStripMenuItem.Click
        Dim ds As DataSet
        Dim obj As New W23ACBLL.Commitee_BLL
        ds = obj.GetRecordNew(CLSCompny.c_CompId, Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear)
        If Not ds Is Nothing Then
            If Not ds.Tables(MiV.Tbl.Commitee) Is Nothing Then
                If ds.Tables(MiV.Tbl.Commitee).Rows.Count > 0 Then
                    ' CommiteeUpdate is shown without an MDI parent, so it opens as a separate
                    ' top-level window.
                    Dim frm As New CommiteeUpdate()
                    frm.Sendoption(Tbl.Commitee)
                    frm.Show()
                Else
                    NewCommite()
                End If
            Else
                NewCommite()
            End If
        Else
            NewCommite()

        End If

        obj = Nothing
        ds = Nothing
    End Sub

    ''' <summary>
    ''' Opens a blank committee master in Create mode. Sendoption is called before MdiParent is set,
    ''' so the form gets its options before it is attached to the main window.
    ''' </summary>
    Private Sub NewCommite()
        frmCommitee = New Frm_CommiteeMaster()
        frmCommitee.Sendoption(Tbl.Commitee, MiV.Var.MenuOptions.Create)
        frmCommitee.MdiParent = frmMdiMain
        frmCommitee.Show()

    End Sub

    Private Sub MembersBoardMeetingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MembersBoardMeetingToolStripMenuItem.Click

        OpenBoardMeetingMaster()

    End Sub

    ''' <summary>
    ''' Public so it can be called from outside this control. Precondition: GetRecordNew must return
    ''' a DataSet, because ds1.Tables is read with no Nothing check. Existing board meeting rows
    ''' open frm_MGT7_NewOrUpdate. A missing or empty table opens a blank board meeting form in
    ''' Create mode.
    ''' </summary>
    Public Sub OpenBoardMeetingMaster()
        Dim ds1 As DataSet
        Dim obj As New W23ACBLL.BoardMaster_BLL
        ds1 = obj.GetRecordNew(CLSCompny.c_CompId, Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear)
        If ds1.Tables(MiV.Tbl.BoardMeeting) IsNot Nothing Then
            If ds1.Tables(MiV.Tbl.BoardMeeting).Rows.Count > 0 Then
                ' The choice form is shown without an MDI parent and is passed Tbl.Commitee, not
                ' the board meeting table.
                Dim frm As New frm_MGT7_NewOrUpdate()
                frm.Sendoption(Tbl.Commitee)
                frm.Show()

            Else
                frmBoardMeet = New Frm_BoaeMeeting()
                frmBoardMeet.Sendoption(Tbl.Commitee, MiV.Var.MenuOptions.Create)
                frmBoardMeet.MdiParent = frmMdiMain
                frmBoardMeet.Show()
            End If
        Else
            frmBoardMeet = New Frm_BoaeMeeting()
            frmBoardMeet.Sendoption(Tbl.Commitee, MiV.Var.MenuOptions.Create)
            frmBoardMeet.MdiParent = frmMdiMain
            frmBoardMeet.Show()
        End If
        obj = Nothing
        ds1 = Nothing


    End Sub

    Private Sub SecurityOfCompanyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecurityOfCompanyToolStripMenuItem.Click
        OpenSecurityofcompany()
    End Sub

    ''' <summary>
    ''' Acts only when CompanyType equals CompanyTypeCompany. It asks for confirmation and, on Yes,
    ''' opens the company master in Update mode. For any other company type the method does nothing.
    ''' </summary>
    Public Sub OpenSecurityofcompany()
        If MiV.Var.CompanyType = CompanyTypeCompany Then
            Dim a As Integer = MessageBox.Show("The form is not applicable for applicable for the opted category of company.Are you sure to proceed?", MiV.Var.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            ' MessageBox returns a DialogResult stored as an Integer. The test against
            ' MsgBoxResult.Yes holds because both enums give Yes the value 6.
            If a = MsgBoxResult.Yes Then


                frm_CompanyMas = New Frm_CompanyMas()
                frm_CompanyMas.MdiParent = frmMdiMain
                frm_CompanyMas.SendOption(MiV.Var.MenuOptions.Update, MiV.Var.CompanyTypeLLP = True)
                frm_CompanyMas.Show()

            End If
        End If
    End Sub

    Private Sub mnut_ShareHolding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ShareHolding.Click

        ' Each click opens a new share holding form with no options passed.
        frmShareHolder = New Frm_ShareHolding
        frmShareHolder.MdiParent = frmMdiMain
        frmShareHolder.SendOption()
        frmShareHolder.Show()


    End Sub

    Private Sub AdditionalDetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdditionalDetailToolStripMenuItem.Click
        ' frmADDI holds an Additionaldetails instance that is replaced on every click.
        frmADDI = New Additionaldetails()
        frmADDI.MdiParent = frmMdiMain
        frmADDI.Sendoption()
        frmADDI.Show()
    End Sub

    Private Sub btn_DeserialDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DeserialDet.Click

        ' Debenture transfer details open in a new MDI child on every click.
        frmDebenturesTransfer = New DebenturesTransfer
        frmDebenturesTransfer.MdiParent = frmMdiMain
        frmDebenturesTransfer.Sendoption()
        frmDebenturesTransfer.Show()

    End Sub

    ''' <summary>
    ''' For a company of type CompanyTypeCompany, the user is warned with Company_Type_NRULE and can
    ''' go to the company master instead. That master is reused when it is live and rebuilt when it
    ''' is Nothing or disposed. For any other company type, the MGT-7 generation form is opened
    ''' under the same single-instance rule, scoped by the financial year.
    ''' </summary>
    Private Sub btn_GenerateMgtAFI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateMgtAFI.Click
        If NORROTIA.MiV.Var.CompanyType = NORROTIA.CompanyTypeCompany Then
            Dim r As Integer = MessageBox.Show(NORROTIA.MiV.Var.Company_Type_NRULE, NORROTIA.MiV.Var.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If r = MsgBoxResult.Yes Then
                ' Unlike the company menu handlers, this path reuses a live company master instead
                ' of always creating a new one.
                If frm_CompanyMas Is Nothing Then

                    frm_CompanyMas = New Frm_CompanyMas()
                    frm_CompanyMas.MdiParent = frmMdiMain
                    frm_CompanyMas.SendOption(MiV.Var.MenuOptions.Update, MiV.Var.CompanyTypeLLP = True)
                    frm_CompanyMas.Show()
                Else

                    If frm_CompanyMas.IsDisposed Then
                        frm_CompanyMas = New Frm_CompanyMas()
                        frm_CompanyMas.MdiParent = frmMdiMain
                        frm_CompanyMas.SendOption(MiV.Var.MenuOptions.Update, MiV.Var.CompanyTypeLLP = True)
                        frm_CompanyMas.Show()
                    Else
                        Dim f As Boolean = frm_CompanyMas.Focus()
                    End If

                End If
            End If
        Else
            If frmGenerateMGTA7 Is Nothing Then
                frmGenerateMGTA7 = New Frm_genrateMGT7()
                frmGenerateMGTA7.MdiParent = frmMdiMain
                frmGenerateMGTA7.SendOption(MiV.Var.FinancialYear)
                frmGenerateMGTA7.Show()
            Else
                ' A disposed generation form is replaced; a live one is only focused, so its state
                ' is kept.
                If frmGenerateMGTA7.IsDisposed = True Then
                    frmGenerateMGTA7 = New Frm_genrateMGT7()
                    frmGenerateMGTA7.MdiParent = frmMdiMain
                    frmGenerateMGTA7.SendOption(MiV.Var.FinancialYear)
                    frmGenerateMGTA7.Show()
                Else
                    Dim fx As Boolean = frmGenerateMGTA7.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub btn_Form8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Form8.Click
        Form8_Menu_Click()
    End Sub

    ''' <summary>
    ''' The wait form is shown, and DoEvents lets it paint before the Form8 data query blocks the UI
    ''' thread. Precondition: GetData must return a DataSet, because its Tables are read without a
    ''' Nothing check. Existing rows open the choose-or-update form; otherwise a blank Form8 opens
    ''' in Create mode.
    ''' </summary>
    Private Sub Form8_Menu_Click()
        frmWait = New frm_wait()
        Try
        frmWait.Show()
        Application.DoEvents()
        Dim ds As DataSet
        Dim obj As New W23ACBLL.Form8_BLL
        ds = obj.GetData(MiV.Var.BalanceYear, MiV.Var.CompanyTypeDefECA4)
        If ds.Tables(MiV.Tbl.Form8) IsNot Nothing Then
            If ds.Tables(MiV.Tbl.Form8).Rows.Count > 0 Then
                Dim frm As New frm_Form8_NewOrUpdate()
                frm.Sendoption(MiV.Var.Form8)
                frm.Show()
            Else
                frmForm8 = New frm_Form8()
                frmForm8.Sendoption(MiV.Var.Form8, MiV.Var.MenuOptions.Create)
                frmForm8.MdiParent = frmMdiMain
                frmForm8.Show()
            End If
        Else
            frmForm8 = New frm_Form8()
            frmForm8.Sendoption(MiV.Var.Form8, MiV.Var.MenuOptions.Create)
            frmForm8.MdiParent = frmMdiMain
            frmForm8.Show()
        End If
        obj = Nothing
        ds = Nothing
        Finally
        ' The wait form is closed and disposed once the chosen form is shown or the open fails.
        ' DoEvents then lets the screen repaint where the wait form was.
        frmWait.Close()
        frmWait.Dispose()
        End Try
        Application.DoEvents()
    End Sub


    Private Sub btn_Form17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Form17.Click
        Form17_Menu_Click()
    End Sub

    ''' <summary>
    ''' The wait cursor covers the existence query and is reset in each branch before a form is
    ''' shown. Here CheckRecordExist takes the company-type flag first and the balance year second.
    ''' When a record exists, frm_NewOrUpdate opens with no Sendoption call.
    ''' </summary>
    Private Sub Form17_Menu_Click()
        Me.Cursor = Cursors.WaitCursor
        Dim obj As New W23ACBLL.Form17_BLL
        If obj.CheckRecordExist(MiV.Var.CompanyTypeDefECA4, MiV.Var.BalanceYear) Then
            Dim frm As New frm_NewOrUpdate()
            Me.Cursor = Cursors.Default
            frm.Show()
        Else
            frmForm17 = New frm_Form17()
            frmForm17.MdiParent = frmMdiMain
            Me.Cursor = Cursors.Default
            frmForm17.Sendoption(MiV.Var.Form17, MiV.Var.MenuOptions.Create)
            frmForm17.Show()
        End If
        obj = Nothing
    End Sub

    Private Sub btn_Form5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Form5.Click
        Form5_Menu_Click()
    End Sub

    ''' <summary>
    ''' Follows the same flow as Form 17, with Form5_BLL and frm_Form5_NewOrUpdate. The cursor is
    ''' reset before Show in both branches.
    ''' </summary>
    Private Sub Form5_Menu_Click()
        Me.Cursor = Cursors.WaitCursor
        Dim obj As New W23ACBLL.Form5_BLL
        If obj.CheckRecordExist(MiV.Var.CompanyTypeDefECA4, MiV.Var.BalanceYear) Then
            Dim frm As New frm_Form5_NewOrUpdate()
            Me.Cursor = Cursors.Default
            frm.Show()
        Else
            frmForm5 = New frm_Form5()
            frmForm5.MdiParent = frmMdiMain
            Me.Cursor = Cursors.Default
            frmForm5.Sendoption(MiV.Var.Form5, MiV.Var.MenuOptions.Create)
            frmForm5.Show()
        End If
        obj = Nothing
    End Sub


    ''' <summary>
    ''' Follows the same wait-form and existence-check flow as Form 8, but with Form2_BLL, the Form2
    ''' table and the Form2 forms. A Nothing DataSet from GetData would throw on the Tables read.
    ''' </summary>
    Private Sub btn_Form2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Form2.Click
        frmWait = New frm_wait()
        frmWait.Show()
        Application.DoEvents()
        Dim ds As DataSet
        Dim obj As New W23ACBLL.Form2_BLL
        ds = obj.GetData(MiV.Var.BalanceYear, MiV.Var.CompanyTypeDefECA4)
        If ds.Tables(MiV.Tbl.Form2) IsNot Nothing Then
            If ds.Tables(MiV.Tbl.Form2).Rows.Count > 0 Then
                Dim frm As New frm_Form2_NewOrUpdate()
                frm.Sendoption(MiV.Var.Form2)
                frm.Show()
            Else
                frmForm2 = New frm_Form2()
                frmForm2.Sendoption(MiV.Var.Form2, MiV.Var.MenuOptions.Create)
                frmForm2.MdiParent = frmMdiMain
                frmForm2.Show()
            End If
        Else
            frmForm2 = New frm_Form2()
            frmForm2.Sendoption(MiV.Var.Form2, MiV.Var.MenuOptions.Create)
            frmForm2.MdiParent = frmMdiMain
            frmForm2.Show()
        End If
        obj = Nothing
        ds = Nothing
        frmWait.Close()
        frmWait.Dispose()
        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' The click only delegates to MGT_7_Menu_Click, so the MGT-7 opening logic lives in that
    ''' method.
    ''' </summary>
    Private Sub btn_MGT_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_MGT_7.Click
        MGT_7_Menu_Click()
    End Sub


End Class 'uc_MdiMain
