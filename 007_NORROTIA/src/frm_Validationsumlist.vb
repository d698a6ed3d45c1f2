Imports System.Windows.Forms
Imports W23ACBLL

''' <summary>
''' Error list screen that receives a prepared list of validation entries, shows one row per entry
''' and, on double-click, sends the user to the entry screen named in that row's Form Name column.
''' Callers must call Sendoption after construction, because the Load handler never fills the list;
''' a form shown without that call stays empty and double-clicks do nothing.
''' </summary>
Public Class frm_Validationsumlist

    ''' <summary>
    ''' Holds the caller's ArrayList itself rather than a copy of its items. Rows are built from it
    ''' once per Sendoption call, so later changes to that list do not appear until Sendoption is
    ''' called again.
    ''' </summary>
    Dim Errlist As ArrayList
    ''' <summary>
    ''' Statement type chosen by the caller: "BEG", "P&amp;L", "CASH" or anything else. gotoform
    ''' uses it to pick which set of form names it can open, so the same form name, such as "Select
    ''' Financial Period", can lead to different screens for different types.
    ''' </summary>
    Dim FrmType As String
    ''' <summary>
    ''' Single entry point for callers. It stores the type and entries, sets the caption and builds
    ''' the rows. Because it fills the list directly instead of waiting for Load, it can be called
    ''' before Show, and calling it again on an open form rebuilds the rows.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, ByVal errlst As ArrayList)
        CenterForm(Me)
        Errlist = errlst
        Me.FrmType = FrmType
        ' The comparisons use exact strings. Any type other than the three named values takes the
        ' Changes in Equity caption and, later, the final Else branch of gotoform.
        If FrmType = "CASH" Then
            Me.Text = "Cash flow Statement - Error List"
        ElseIf FrmType = "P&L" Then
            Me.Text = "Profit and Loss Statement - Error List"
        ElseIf FrmType = "BEG" Then
            Me.Text = "Balance Sheet - Error List"
        Else
            Me.Text = "Changes in Equity - Error List"
        End If
        ' FrmType is already stored at this point, so a double-click made straight after loading
        ' is routed by the new type and not by a previous one.
        LoadErrList()
    End Sub

    ''' <summary>
    ''' Maximizes on every load, matching the designer setting, so the borderless window opens at
    ''' full size even though it has no title bar to resize it with.
    ''' </summary>
    Private Sub frm_Validationsumlist_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

    End Sub
    ''' <summary>
    ''' Builds one ListView row per entry in the order Message, frmName, MessageType, matching the
    ''' headers Error Log, Form Name and Error Type. gotoform depends on frmName being subitem 1, so
    ''' this column order must stay fixed.
    ''' </summary>
    Private Sub LoadErrList()

        ' When Errlist is Nothing, the rows already in the view are kept rather than cleared, and
        ' only the column formatting below runs.
        If Not Errlist Is Nothing Then
            Me.lvw_Errorlist.Items.Clear()
            ' Worked example: three entries where the second is Nothing give Count - 1 = 2, so i
            ' runs 0, 1, 2 and two rows are added. An empty list gives 0 To -1, which runs no
            ' iterations and leaves an empty view.
            For i As Int32 = 0 To Errlist.Count - 1
                ' The element is converted to Form23ACErrList as it is assigned. An element of any
                ' other type raises InvalidCastException and stops the load with the rows added so
                ' far still in the view.
                Dim objForm23ACErrList As Form23ACErrList = Errlist(i)
                ' Nothing entries are skipped silently, so the row count can be lower than
                ' Errlist.Count.
                If Not objForm23ACErrList Is Nothing Then
                    Dim lvwItem As ListViewItem
                    With objForm23ACErrList
                        ' Items.Add returns the new row, whose text fills the first column; each
                        ' SubItems.Add that follows fills the next column in order.
                        lvwItem = Me.lvw_Errorlist.Items.Add(.Message)
                        lvwItem.SubItems.Add(.frmName)
                        lvwItem.SubItems.Add(.MessageType)
                    End With
                End If
            Next
        End If
        ' Runs even when no rows were added, so the column formatting applies to an empty list as
        ' well.
        FormatListView(Me.lvw_Errorlist)
    End Sub

    ''' <summary>
    ''' Acts on the current selection, not on the point that was clicked. With FullRowSelect, a
    ''' click anywhere in a row selects it.
    ''' </summary>
    Private Sub lvw_Errorlist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvw_Errorlist.DoubleClick
        gotoform()
    End Sub
    ''' <summary>
    ''' Reads the form name from the first selected row, trims it and matches it against fixed
    ''' captions for the current FrmType. A name that matches no case does nothing, and the list
    ''' stays open. Most matching cases close this list first, then either open a new target screen
    ''' or bring forward the one already open.
    ''' </summary>
    Private Sub gotoform()
        Dim itm As String
        ' With nothing selected, nothing happens, so a double-click on empty space in the list is
        ' ignored.
        If Me.lvw_Errorlist.SelectedItems.Count > 0 Then
            ' Index 1 is the Form Name column. Reordering the subitems in LoadErrList would break
            ' every match below.
            itm = Me.lvw_Errorlist.SelectedItems.Item(0).SubItems(1).Text 'gets the form name
            If FrmType = "BEG" Then
                ' Each case must equal the text the validation code put in frmName, apart from
                ' surrounding spaces. If the spelling changes on either side, that jump stops
                ' working without any error.
                Select Case itm.Trim
                    Case "Fixed Assets Details"
                        ' Close does not end this method. The lines below still run and open the
                        ' target screen.
                        Me.Close()
                        ' DoEvents lets the pending close messages be processed, so this list is
                        ' gone before the next window is created and shown.
                        Application.DoEvents()
                        ' Single-instance pattern used throughout: the shared variable is Nothing
                        ' before first use, and reports IsDisposed once a shown window has been
                        ' closed, because closing a modeless form disposes it. Both states build
                        ' and configure a fresh window. Otherwise the existing window only
                        ' receives Focus, so SendOption is not called again and it keeps the
                        ' options it was first opened with.
                        If objfrm_CurrPreTaxComparison Is Nothing Then
                            objfrm_CurrPreTaxComparison = New frm_CurrPreTaxComparison
                            ' MdiParent and SendOption are both set before Show, so the screen is
                            ' an MDI child and already has its mode when its Load event fires on
                            ' first display.
                            objfrm_CurrPreTaxComparison.MdiParent = objfrm_Main
                            objfrm_CurrPreTaxComparison.SendOption("Standalone")
                            objfrm_CurrPreTaxComparison.Show()
                        ElseIf objfrm_CurrPreTaxComparison.IsDisposed Then
                            objfrm_CurrPreTaxComparison = New frm_CurrPreTaxComparison
                            objfrm_CurrPreTaxComparison.MdiParent = objfrm_Main
                            objfrm_CurrPreTaxComparison.SendOption("Standalone")
                            objfrm_CurrPreTaxComparison.Show()
                        Else
                            ' Bringing an open window forward keeps any unsaved edits in it,
                            ' because no new instance replaces it.
                            objfrm_CurrPreTaxComparison.Focus()
                        End If
                    ' This target is modal. ShowDialog blocks until the dialog closes, its result
                    ' is never read, and no MdiParent is set, because a modal dialog cannot be an
                    ' MDI child.
                    Case "Select Financial Period"
                        Me.Close()
                        Application.DoEvents()
                        Dim frmsel As New frm_selectFormat
                        frmsel.ShowDialog()
                        frmsel = Nothing
                    Case "Share Capital"
                        Me.Close()
                        Application.DoEvents()
                        If objfrm_ShareCapital Is Nothing Then
                            objfrm_ShareCapital = New frm_ShareCapital
                            objfrm_ShareCapital.MdiParent = objfrm_Main
                            objfrm_ShareCapital.sendoption("BEG", "Company")
                            objfrm_ShareCapital.Show()
                        ElseIf objfrm_ShareCapital.IsDisposed Then
                            objfrm_ShareCapital = New frm_ShareCapital
                            objfrm_ShareCapital.MdiParent = objfrm_Main
                            objfrm_ShareCapital.sendoption("BEG", "Company")
                            objfrm_ShareCapital.Show()
                        Else
                            objfrm_ShareCapital.Focus()
                        End If
                    Case "Details w.r.t Companies"
                        Me.Close()
                        Application.DoEvents()
                        If objfrm_DetailswrtCompanies Is Nothing Then
                            objfrm_DetailswrtCompanies = New frm_DetailswrtCompanies
                            objfrm_DetailswrtCompanies.MdiParent = objfrm_Main
                            objfrm_DetailswrtCompanies.SendOption("BEG")
                            objfrm_DetailswrtCompanies.Show()
                        ElseIf objfrm_DetailswrtCompanies.IsDisposed Then
                            objfrm_DetailswrtCompanies = New frm_DetailswrtCompanies
                            objfrm_DetailswrtCompanies.MdiParent = objfrm_Main
                            objfrm_DetailswrtCompanies.SendOption("BEG")
                            objfrm_DetailswrtCompanies.Show()
                        Else
                            objfrm_DetailswrtCompanies.Focus()
                        End If
                    Case "Subsidiary Information"
                        Me.Close()
                        Application.DoEvents()
                        ' Defaults to zero subsidiary companies when the main window reference is
                        ' Nothing, so the subsidiary screen still opens.
                        Dim NoOfSubComp As Integer = 0
                        If Not objfrm_Main Is Nothing Then
                            ' The count is read at the moment of the click, so it reflects the
                            ' main window's current state and not its state when the list was
                            ' built.
                            NoOfSubComp = objfrm_Main.GetNoOfSubComp()
                        End If
                        If objfrm_Subsidiary Is Nothing Then
                            objfrm_Subsidiary = New frm_Subsidiary
                            objfrm_Subsidiary.MdiParent = objfrm_Main
                            objfrm_Subsidiary.SendOption(NoOfSubComp)
                            objfrm_Subsidiary.Show()
                        ElseIf objfrm_Subsidiary.IsDisposed Then
                            objfrm_Subsidiary = New frm_Subsidiary
                            objfrm_Subsidiary.MdiParent = objfrm_Main
                            objfrm_Subsidiary.SendOption(NoOfSubComp)
                            objfrm_Subsidiary.Show()
                        Else
                            objfrm_Subsidiary.Focus()
                        End If
                    ' Modal like the financial period dialog. A new instance is created on every
                    ' visit and is not kept in a shared variable.
                    Case "Designation Master"
                        Me.Close()
                        Application.DoEvents()
                        Dim frmDes As New Frm_Designationmas
                        frmDes.ShowDialog()
                        frmDes = Nothing
                    Case "Director's Master"
                        Me.Close()
                        Application.DoEvents()
                        If objFrm_DirectorMas Is Nothing Then
                            objFrm_DirectorMas = New Frm_DirectorMas
                            objFrm_DirectorMas.MdiParent = objfrm_Main
                            objFrm_DirectorMas.Sendoption()
                            objFrm_DirectorMas.Show()
                        ElseIf objFrm_DirectorMas.IsDisposed Then
                            objFrm_DirectorMas = New Frm_DirectorMas
                            objFrm_DirectorMas.MdiParent = objfrm_Main
                            objFrm_DirectorMas.Sendoption()
                            objFrm_DirectorMas.Show()
                        Else
                            objFrm_DirectorMas.Focus()
                        End If
                    Case "Auditor Details"
                        Me.Close()
                        Application.DoEvents()
                        If objFrm_AuditorMaster Is Nothing Then
                            objFrm_AuditorMaster = New Frm_AuditorMaster
                            objFrm_AuditorMaster.MdiParent = objfrm_Main
                            objFrm_AuditorMaster.Sendoption()
                            objFrm_AuditorMaster.Show()
                        ElseIf objFrm_AuditorMaster.IsDisposed Then
                            objFrm_AuditorMaster = New Frm_AuditorMaster
                            objFrm_AuditorMaster.MdiParent = objfrm_Main
                            objFrm_AuditorMaster.Sendoption()
                            objFrm_AuditorMaster.Show()
                        Else
                            objFrm_AuditorMaster.Focus()
                        End If
                    ' Opened in the same single-instance way, with the balance sheet type passed
                    ' so the screen starts in that mode.
                    Case "Generate XML"
                        Me.Close()
                        Application.DoEvents()
                        If objfrm_GenerateXml Is Nothing Then
                            objfrm_GenerateXml = New frm_GenerateXml
                            objfrm_GenerateXml.MdiParent = objfrm_Main
                            objfrm_GenerateXml.SendOption("BEG")
                            objfrm_GenerateXml.Show()
                        ElseIf objfrm_GenerateXml.IsDisposed Then
                            objfrm_GenerateXml = New frm_GenerateXml
                            objfrm_GenerateXml.MdiParent = objfrm_Main
                            objfrm_GenerateXml.SendOption("BEG")
                            objfrm_GenerateXml.Show()
                        Else
                            objfrm_GenerateXml.Focus()
                        End If

                    ' The tagging screen may need autofill details first. The saved-record check
                    ' is made only when a new tagging window has to be built; an already open
                    ' tagging window is simply focused without it.
                    Case "Autofill Detail"
                        Me.Close()
                        Application.DoEvents()
                        If objfrm_FinancialTagging Is Nothing Then
                            Dim objAutofillDetail_BLL As New AutofillDetail_BLL
                            ' Asks the business layer whether autofill details are already stored
                            ' for the current registration ID.
                            Dim recExists As Boolean = objAutofillDetail_BLL.IsRecordSaved(usr_Registration.RegID)
                            objAutofillDetail_BLL = Nothing
                            ' With no stored record, the autofill details dialog is shown modally
                            ' before the tagging screen. Each call site in this method passes its
                            ' own number through SendOption.
                            If recExists = False Then
                                Dim frmAutoFilDetaill As New Frm_AutoFilDetaill
                                frmAutoFilDetaill.SendOption(1)
                                frmAutoFilDetaill.ShowDialog()
                                ' If the user leaves the details dialog without saving, the method
                                ' exits without opening the tagging screen. This list was already
                                ' closed above, so neither window is left on screen.
                                If frmAutoFilDetaill.IsCloseWithoutSaving = True Then
                                    frmAutoFilDetaill = Nothing
                                    Exit Sub
                                End If
                                frmAutoFilDetaill = Nothing
                            End If
                            ' Reached either when a record already exists or after the details
                            ' dialog closed with a save, so the tagging screen always opens with
                            ' autofill data available to it.
                            objfrm_FinancialTagging = New frm_FinancialTagging
                            objfrm_FinancialTagging.MdiParent = objfrm_Main
                            objfrm_FinancialTagging.SendOption()
                            objfrm_FinancialTagging.Show()
                        ElseIf objfrm_FinancialTagging.IsDisposed Then
                            Dim objAutofillDetail_BLL As New AutofillDetail_BLL
                            Dim recExists As Boolean = objAutofillDetail_BLL.IsRecordSaved(usr_Registration.RegID)
                            objAutofillDetail_BLL = Nothing
                            If recExists = False Then
                                Dim frmAutoFilDetaill As New Frm_AutoFilDetaill
                                frmAutoFilDetaill.SendOption(2)
                                frmAutoFilDetaill.ShowDialog()
                                If frmAutoFilDetaill.IsCloseWithoutSaving = True Then
                                    frmAutoFilDetaill = Nothing
                                    Exit Sub
                                End If
                                frmAutoFilDetaill = Nothing
                            End If
                            objfrm_FinancialTagging = New frm_FinancialTagging
                            objfrm_FinancialTagging.MdiParent = objfrm_Main
                            objfrm_FinancialTagging.SendOption()
                            objfrm_FinancialTagging.Show()
                        Else
                            objfrm_FinancialTagging.Focus()
                        End If
                End Select

            ElseIf FrmType = "P&L" Then
                ' Profit and loss errors recognise only two names, each opening a capital screen
                ' with a fixed option string.
                Select Case itm.Trim
                    Case "Detailed equity-share capital breakup"
                        Close()
                        Application.DoEvents()
                        If objfrm_CapitalStructure Is Nothing Then
                            objfrm_CapitalStructure = New frm_CapitalStructure
                            objfrm_CapitalStructure.MdiParent = objfrm_Main
                            objfrm_CapitalStructure.SendOption("Detailed equity-share capital breakup")
                            objfrm_CapitalStructure.Show()
                        ElseIf objfrm_CapitalStructure.IsDisposed Then
                            objfrm_CapitalStructure = New frm_CapitalStructure
                            objfrm_CapitalStructure.MdiParent = objfrm_Main
                            objfrm_CapitalStructure.SendOption("Detailed equity-share capital breakup")
                            objfrm_CapitalStructure.Show()
                        Else
                            objfrm_CapitalStructure.Focus()
                        End If
                    ' Same reuse pattern, opening the share holding breakup with the "BS" option
                    ' on both creation paths.
                    Case "Equity-share holding break-up"
                        Close()
                        Application.DoEvents()
                        If objfrm_EquityShareBreakup Is Nothing Then
                            objfrm_EquityShareBreakup = New frm_EquityShareBreakup
                            objfrm_EquityShareBreakup.MdiParent = objfrm_Main
                            objfrm_EquityShareBreakup.SendOption("BS")
                            objfrm_EquityShareBreakup.Show()
                        ElseIf objfrm_EquityShareBreakup.IsDisposed Then
                            objfrm_EquityShareBreakup = New frm_EquityShareBreakup
                            objfrm_EquityShareBreakup.MdiParent = objfrm_Main
                            objfrm_EquityShareBreakup.SendOption("BS")
                            objfrm_EquityShareBreakup.Show()
                        Else
                            objfrm_EquityShareBreakup.Focus()
                        End If
                End Select
            ElseIf FrmType = "CASH" Then
                ' Cash flow errors reuse some names from the balance sheet branch but open
                ' different screens, such as the New variants of the companies and subsidiary
                ' forms and a separate AOC4 tagging form.
                Select Case itm.Trim
                    Case "Select Financial Period"
                        Close()
                        Application.DoEvents()
                        Dim frmsel As New frm_selectFormat
                        frmsel.ShowDialog()
                        frmsel = Nothing
                    Case "Details w.r.t Companies"
                        Close()
                        Application.DoEvents()
                        If objfrm_DetailswrtCompaniesNew Is Nothing Then
                            objfrm_DetailswrtCompaniesNew = New frm_DetailswrtCompaniesNew
                            objfrm_DetailswrtCompaniesNew.MdiParent = objfrm_Main
                            objfrm_DetailswrtCompaniesNew.SendOption("BEG")
                            objfrm_DetailswrtCompaniesNew.Show()
                        ElseIf objfrm_DetailswrtCompaniesNew.IsDisposed Then
                            objfrm_DetailswrtCompaniesNew = New frm_DetailswrtCompaniesNew
                            objfrm_DetailswrtCompaniesNew.MdiParent = objfrm_Main
                            objfrm_DetailswrtCompaniesNew.SendOption("BEG")
                            objfrm_DetailswrtCompaniesNew.Show()
                        Else
                            objfrm_DetailswrtCompaniesNew.Focus()
                        End If
                    ' The persons appointed entry opens the AOC4 form, which takes no options.
                    Case "Persons Appointed"
                        Close()
                        Application.DoEvents()
                        If objformAOC4 Is Nothing Then
                            objformAOC4 = New formAOC4
                            objformAOC4.MdiParent = objfrm_Main
                            objformAOC4.SendOption()
                            objformAOC4.Show()
                        ElseIf objformAOC4.IsDisposed Then
                            objformAOC4 = New formAOC4
                            objformAOC4.MdiParent = objfrm_Main
                            objformAOC4.SendOption()
                            objformAOC4.Show()
                        Else
                            objformAOC4.Focus()
                        End If
                    ' This case, Share Capital and Autofill Detail below do not call Close first,
                    ' so the error list stays open behind the screen they open.
                    Case "Subsidiary Information"
                        Dim NoOfSubComp As Integer = 0
                        If Not objfrm_Main Is Nothing Then
                            NoOfSubComp = objfrm_Main.GetNoOfSubComp()
                        End If
                        If objfrm_SubsidiaryNew Is Nothing Then
                            objfrm_SubsidiaryNew = New frm_SubsidiaryNew
                            objfrm_SubsidiaryNew.MdiParent = objfrm_Main
                            objfrm_SubsidiaryNew.SendOption(NoOfSubComp)
                            objfrm_SubsidiaryNew.Show()
                        ElseIf objfrm_SubsidiaryNew.IsDisposed Then
                            objfrm_SubsidiaryNew = New frm_SubsidiaryNew
                            objfrm_SubsidiaryNew.MdiParent = objfrm_Main
                            objfrm_SubsidiaryNew.SendOption(NoOfSubComp)
                            objfrm_SubsidiaryNew.Show()
                        Else
                            objfrm_SubsidiaryNew.Focus()
                        End If
                    ' Share capital is opened with a second option string different from the
                    ' balance sheet branch, but both branches share one window variable. If the
                    ' screen is already open, it keeps whichever options it was created with.
                    Case "Share Capital"
                        If objfrm_ShareCapital Is Nothing Then
                            objfrm_ShareCapital = New frm_ShareCapital
                            objfrm_ShareCapital.MdiParent = objfrm_Main
                            objfrm_ShareCapital.sendoption("BEG", "x")
                            objfrm_ShareCapital.Show()
                        ElseIf objfrm_ShareCapital.IsDisposed Then
                            objfrm_ShareCapital = New frm_ShareCapital
                            objfrm_ShareCapital.MdiParent = objfrm_Main
                            objfrm_ShareCapital.sendoption("BEG", "x")
                            objfrm_ShareCapital.Show()
                        Else
                            objfrm_ShareCapital.Focus()
                        End If
                    ' Same autofill check and early exit as in the balance sheet branch, applied
                    ' to the AOC4 tagging window with its own numbers for the details dialog.
                    Case "Autofill Detail"
                        If objfrm_FinancialTaggingAOC4 Is Nothing Then
                            Dim objAutofillDetail_BLL As New AutofillDetail_BLL
                            Dim recExists As Boolean = objAutofillDetail_BLL.IsRecordSaved(usr_Registration.RegID)
                            objAutofillDetail_BLL = Nothing
                            If recExists = False Then
                                Dim frmAutoFilDetaill As New Frm_AutoFilDetaill
                                frmAutoFilDetaill.SendOption(3)
                                frmAutoFilDetaill.ShowDialog()
                                If frmAutoFilDetaill.IsCloseWithoutSaving = True Then
                                    frmAutoFilDetaill = Nothing
                                    Exit Sub
                                End If
                                frmAutoFilDetaill = Nothing
                            End If
                            objfrm_FinancialTaggingAOC4 = New frm_FinancialTaggingAOC4
                            objfrm_FinancialTaggingAOC4.MdiParent = objfrm_Main
                            objfrm_FinancialTaggingAOC4.SendOption()
                            objfrm_FinancialTaggingAOC4.Show()
                        ElseIf objfrm_FinancialTaggingAOC4.IsDisposed Then
                            Dim objAutofillDetail_BLL As New AutofillDetail_BLL
                            Dim recExists As Boolean = objAutofillDetail_BLL.IsRecordSaved(usr_Registration.RegID)
                            objAutofillDetail_BLL = Nothing
                            If recExists = False Then
                                Dim frmAutoFilDetaill As New Frm_AutoFilDetaill
                                frmAutoFilDetaill.SendOption(4)
                                frmAutoFilDetaill.ShowDialog()
                                If frmAutoFilDetaill.IsCloseWithoutSaving = True Then
                                    frmAutoFilDetaill = Nothing
                                    Exit Sub
                                End If
                                frmAutoFilDetaill = Nothing
                            End If
                            objfrm_FinancialTaggingAOC4 = New frm_FinancialTaggingAOC4
                            objfrm_FinancialTaggingAOC4.MdiParent = objfrm_Main
                            objfrm_FinancialTaggingAOC4.SendOption()
                            objfrm_FinancialTaggingAOC4.Show()
                        Else
                            objfrm_FinancialTaggingAOC4.Focus()
                        End If
                End Select
            Else

                ' Every other type, including the one captioned Changes in Equity in Sendoption,
                ' handles three names. Here "Select Financial Period" opens a non-modal parameters
                ' screen instead of the modal format dialog used by the balance sheet and cash
                ' flow branches.
                Select Case itm.Trim
                    ' Shares its window variable with the balance sheet branch, so a tagging
                    ' window opened from either branch is reused here rather than created twice.
                    Case "Autofill Detail"
                        Me.Close()
                        Application.DoEvents()
                        If objfrm_FinancialTagging Is Nothing Then
                            Dim objAutofillDetail_BLL As New AutofillDetail_BLL
                            Dim recExists As Boolean = objAutofillDetail_BLL.IsRecordSaved(usr_Registration.RegID)
                            objAutofillDetail_BLL = Nothing
                            If recExists = False Then
                                Dim frmAutoFilDetaill As New Frm_AutoFilDetaill
                                frmAutoFilDetaill.SendOption(5)
                                frmAutoFilDetaill.ShowDialog()
                                If frmAutoFilDetaill.IsCloseWithoutSaving = True Then
                                    frmAutoFilDetaill = Nothing
                                    Exit Sub
                                End If
                                frmAutoFilDetaill = Nothing
                            End If
                            objfrm_FinancialTagging = New frm_FinancialTagging
                            objfrm_FinancialTagging.MdiParent = objfrm_Main
                            objfrm_FinancialTagging.SendOption()
                            objfrm_FinancialTagging.Show()
                        ElseIf objfrm_FinancialTagging.IsDisposed Then
                            Dim objAutofillDetail_BLL As New AutofillDetail_BLL
                            Dim recExists As Boolean = objAutofillDetail_BLL.IsRecordSaved(usr_Registration.RegID)
                            objAutofillDetail_BLL = Nothing
                            If recExists = False Then
                                Dim frmAutoFilDetaill As New Frm_AutoFilDetaill
                                frmAutoFilDetaill.SendOption(6)
                                frmAutoFilDetaill.ShowDialog()
                                If frmAutoFilDetaill.IsCloseWithoutSaving = True Then
                                    frmAutoFilDetaill = Nothing
                                    Exit Sub
                                End If
                                frmAutoFilDetaill = Nothing
                            End If
                            objfrm_FinancialTagging = New frm_FinancialTagging
                            objfrm_FinancialTagging.MdiParent = objfrm_Main
                            objfrm_FinancialTagging.SendOption()
                            objfrm_FinancialTagging.Show()
                        Else
                            objfrm_FinancialTagging.Focus()
                        End If
                    Case "Select Financial Period"
                        Me.Close()
                        Application.DoEvents()
                        If objfrm_FinancialParameters_23ACA Is Nothing Then
                            objfrm_FinancialParameters_23ACA = New frm_FinancialParameters_23ACA
                            objfrm_FinancialParameters_23ACA.MdiParent = objfrm_Main
                            objfrm_FinancialParameters_23ACA.sendoption("Company")
                            objfrm_FinancialParameters_23ACA.Show()
                        ElseIf objfrm_FinancialParameters_23ACA.IsDisposed Then
                            objfrm_FinancialParameters_23ACA = New frm_FinancialParameters_23ACA
                            objfrm_FinancialParameters_23ACA.MdiParent = objfrm_Main
                            objfrm_FinancialParameters_23ACA.sendoption("Company")
                            objfrm_FinancialParameters_23ACA.Show()
                        Else
                            objfrm_FinancialParameters_23ACA.Focus()
                        End If
                    ' Opens the profit and loss entry screen in Company mode, reusing any instance
                    ' that is already open.
                    Case "Statement of Profit and Loss"
                        Me.Close()
                        Application.DoEvents()
                        If objfrm_DetailedProfitLoss Is Nothing Then
                            objfrm_DetailedProfitLoss = New frm_DetailedProfitLoss
                            objfrm_DetailedProfitLoss.MdiParent = objfrm_Main
                            objfrm_DetailedProfitLoss.sendoption("Company")
                            objfrm_DetailedProfitLoss.Show()
                        ElseIf objfrm_DetailedProfitLoss.IsDisposed Then
                            objfrm_DetailedProfitLoss = New frm_DetailedProfitLoss
                            objfrm_DetailedProfitLoss.MdiParent = objfrm_Main
                            objfrm_DetailedProfitLoss.sendoption("Company")
                            objfrm_DetailedProfitLoss.Show()
                        Else
                            objfrm_DetailedProfitLoss.Focus()
                        End If

                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing here leaves every other window untouched; only double-click navigation opens
    ''' anything.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' KeyPreview is set in the designer, so this handler sees Escape even while the list view has
    ''' focus, giving a keyboard way out of the borderless window.
    ''' </summary>
    Private Sub frm_Validationsumlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
