Imports System.IO

Partial Class MdiMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every menu handler below follows the same single-instance rule: a form field that is Nothing
    ''' or already disposed (closed by the user) leads to a new instance, and a live one is brought
    ''' forward, so at most one copy of each child form is open from that field. Here php is the
    ''' path taken in both missing cases, and only a live vsd is focused.
    ''' </summary>
    Private Sub pmCapitalSub_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmCapitalSub.Click
        If vsd Is Nothing Then
            php()
        ElseIf vsd.IsDisposed Then
            php()
        Else
            vsd.Focus()
        End If
    End Sub



    ''' <summary>
    ''' Same single-instance rule as pmCapitalSub_Click, with phq as the path taken when vse is
    ''' missing or disposed and Focus used when it is still open.
    ''' </summary>
    Private Sub pmLedgerFolioSub_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmLedgerFolioSub.Click
        If vse Is Nothing Then
            phq()
        ElseIf vse.IsDisposed Then
            phq()
        Else
            vse.Focus()
        End If
    End Sub

    Private Sub pmXBRLGenerate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmXBRLGenerate.Click
        frm_GenerateXmlNew()

    End Sub

    Private Sub pmmgt7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmmgt7.Click
        OpenFormMGT7()
    End Sub

    ''' <summary>
    ''' WebUtil_23ACCs.IsLoadRec_GL9_And_GL3 picks which tagging form opens:
    ''' frm_FinancialTaggingAOC4 held in vtz when True, frm_FinancialTagging held in vrg otherwise.
    ''' Each of the four create paths first checks whether the autofill record is saved for
    ''' WebUtil_23ACCs.COYID and, if not, requires the autofill dialog to be saved before any form
    ''' opens.
    ''' </summary>
    Private Sub pmfincialTaaging_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmfincialTaaging.Click
        If WebUtil_23ACCs.IsLoadRec_GL9_And_GL3 Then
            If vtz Is Nothing Then
                Dim AutofillDetailBll As New W23ACBLL.AutofillDetail_BLL
                ' Only the saved or not-saved answer is needed, so the BLL object is released at
                ' once.
                Dim RecGL3IsogGL9Saved As Boolean = AutofillDetailBll.IsRecordSaved(WebUtil_23ACCs.COYID)
                AutofillDetailBll = Nothing
                If RecGL3IsogGL9Saved = False Then
                    ' The autofill dialog is modal, so the tagging form below is not created until
                    ' the user closes it.
                    Dim ObjDialogue As New Frm_AutoFilDetaill
                    ' A first-time open passes TaggingPath, while reopening after the form was
                    ' closed passes TaggingLogtoXbrlPath, so the dialog can tell the two cases
                    ' apart.
                    ObjDialogue.SendOption(W23AC_CommonConst.TaggingPath)
                    Dim Result As DialogResult = ObjDialogue.ShowDialog
                    ' Closing the autofill dialog without saving aborts the whole click, so no
                    ' tagging form opens and vtz stays Nothing and can be retried.
                    If ObjDialogue.IsCloseWithoutSaving Then
                        ObjDialogue = Nothing
                        Exit Sub
                    Else
                        ObjDialogue = Nothing
                    End If
                End If

                ' SendOption is called after MdiParent is set and before Show, the same order used
                ' by every child form in this class.
                vtz = New frm_FinancialTaggingAOC4
                vtz.MdiParent = Me
                vtz.SendOption()
                vtz.Show()

            ElseIf vtz.IsDisposed Then
                ' Reached when the previous AOC4 tagging form was closed; the same saved-record
                ' check runs again because the record may still not exist.
                Dim AutofillDetailBll As New W23ACBLL.AutofillDetail_BLL
                Dim RecGL3IsogGL9Saved As Boolean = AutofillDetailBll.IsRecordSaved(WebUtil_23ACCs.COYID)
                AutofillDetailBll = Nothing
                If RecGL3IsogGL9Saved = False Then
                    Dim ObjDialogue As New Frm_AutoFilDetaill
                    ObjDialogue.SendOption(W23AC_CommonConst.TaggingLogtoXbrlPath)
                    Dim Result As DialogResult = ObjDialogue.ShowDialog
                    If ObjDialogue.IsCloseWithoutSaving Then
                        ObjDialogue = Nothing
                        Exit Sub
                    Else
                        ObjDialogue = Nothing
                    End If
                End If
                vtz = New frm_FinancialTaggingAOC4
                vtz.MdiParent = Me
                vtz.SendOption()
                vtz.Show()
            Else
                vtz.Focus()
            End If
        Else

            ' Non-AOC4 branch: it mirrors the vtz logic exactly but builds frm_FinancialTagging in
            ' vrg, with TaggingPath on first open and TaggingLogtoXbrlPath after a disposed form.
            If vrg Is Nothing Then

                Dim AutofillDetailBll As New W23ACBLL.AutofillDetail_BLL
                Dim RecGL3IsogGL9Saved As Boolean = AutofillDetailBll.IsRecordSaved(WebUtil_23ACCs.COYID)
                AutofillDetailBll = Nothing
                If RecGL3IsogGL9Saved = False Then
                    Dim ObjDialogue As New Frm_AutoFilDetaill
                    ObjDialogue.SendOption(W23AC_CommonConst.TaggingPath)
                    Dim Result As DialogResult = ObjDialogue.ShowDialog
                    If ObjDialogue.IsCloseWithoutSaving Then
                        ObjDialogue = Nothing
                        Exit Sub
                    Else
                        ObjDialogue = Nothing
                    End If
                End If

                vrg = New frm_FinancialTagging
                vrg.MdiParent = Me
                vrg.SendOption()
                vrg.Show()

            ElseIf vrg.IsDisposed Then

                Dim AutofillDetailBll As New W23ACBLL.AutofillDetail_BLL
                Dim RecGL3IsogGL9Saved As Boolean = AutofillDetailBll.IsRecordSaved(WebUtil_23ACCs.COYID)
                AutofillDetailBll = Nothing
                If RecGL3IsogGL9Saved = False Then
                    Dim ObjDialogue As New Frm_AutoFilDetaill
                    ObjDialogue.SendOption(W23AC_CommonConst.TaggingLogtoXbrlPath)
                    Dim Result As DialogResult = ObjDialogue.ShowDialog
                    If ObjDialogue.IsCloseWithoutSaving Then
                        ObjDialogue = Nothing
                        Exit Sub
                    Else
                        ObjDialogue = Nothing
                    End If
                End If
                vrg = New frm_FinancialTagging
                vrg.MdiParent = Me
                vrg.SendOption()
                vrg.Show()
            Else
                vrg.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The capital forms here use vqv as MdiParent, not Me. When the form is still open, Show is
    ''' called again instead of Focus, so Sendoption is not re-run on an existing instance.
    ''' </summary>
    Private Sub pmAuthCap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmAuthCap.Click
        If vum Is Nothing Then
            vum = New frm_AuthorisedCapital
            vum.MdiParent = vqv
            vum.Sendoption()
            vum.Show()
        ElseIf vum.IsDisposed Then
            vum = New frm_AuthorisedCapital
            vum.MdiParent = vqv
            vum.Sendoption()
            vum.Show()
        Else
            vum.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same create-or-show rule as pmAuthCap_Click, for the issued capital form in vup.
    ''' </summary>
    Private Sub pmisscap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmisscap.Click
        If vup Is Nothing Then
            vup = New frm_issuedcaptial()
            vup.MdiParent = vqv
            vup.Sendoption()
            vup.Show()
        ElseIf vup.IsDisposed Then
            vup = New frm_issuedcaptial
            vup.MdiParent = vqv
            vup.Sendoption()
            vup.Show()
        Else
            vup.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same create-or-show rule as pmAuthCap_Click, for the paid-up capital form in vuq.
    ''' </summary>
    Private Sub pmppic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmppic.Click
        If vuq Is Nothing Then
            vuq = New frm_PaidUpShareCapital
            vuq.MdiParent = vqv
            vuq.Sendoption()
            vuq.Show()
        ElseIf vuq.IsDisposed Then
            vuq = New frm_PaidUpShareCapital
            vuq.MdiParent = vqv
            vuq.Sendoption()
            vuq.Show()
        Else
            vuq.Show()
        End If
    End Sub

    ''' <summary>
    ''' The existence of share application data for COYID decides the mode: if data exists, the
    ''' update-mode form opens in vus; if not, a new-entry form opens in vur. The two forms are
    ''' tracked separately, so one of each can be open at once.
    ''' </summary>
    Private Sub pmshareAP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmshareAP.Click
        Dim bll2 As New W23ACBLL.ShareAppMas_BLL
        ' A fresh exception object is handed to the BLL call, and its contents are not read
        ' afterwards in this handler.
        Dim wex2 As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        If bll2.IsData(COYID, wex2) Then
            If vus Is Nothing Then
                vus = New frm_ShareApplicationMaster_NewOrUpdate()
                vus.MdiParent = vqv
                vus.Sendoption(CommonConstants.appformUpdate)
                vus.Show()
            ElseIf vus.IsDisposed Then
                vus = New frm_ShareApplicationMaster_NewOrUpdate()
                vus.MdiParent = vqv
                vus.Sendoption(CommonConstants.appformUpdate)
                vus.Show()
            Else
                vus.Show()
            End If
        Else
            If vur Is Nothing Then
                vur = New frm_ShareApplicationMaster()
                vur.MdiParent = vqv
                ' A new entry needs a second option, sharebMasterBmaster, next to appformNew,
                ' while the update path passes only appformUpdate.
                vur.Sendoption(W23AC_CommonConst.appformNew, Common_BoardMeetingConst.sharebMasterBmaster)
                vur.Show()
            ElseIf vur.IsDisposed Then
                vur = New frm_ShareApplicationMaster()
                vur.MdiParent = vqv
                vur.Sendoption(W23AC_CommonConst.appformNew, Common_BoardMeetingConst.sharebMasterBmaster)
                vur.Show()
            Else
                vur.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Allotment mirrors the share application handler: if board meeting allotment data exists, the
    ''' allotment list in vuv opens in update mode; otherwise the new-allotment form vuu opens with
    ''' AllotformNew and sharebmaster.
    ''' </summary>
    Private Sub pmshareAL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmshareAL.Click
        Dim bll3 As New W23ACBLL.ShareBoardMeeting_MBP1_BLL
        Dim wex3 As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        If bll3.IsDataExist(COYID, wex3) Then
            If vuv Is Nothing Then
                vuv = New frm_ShareAllotmentList()
                vuv.MdiParent = vqv
                vuv.Sendoption(CommonConstants.AllotformUpdate)
                vuv.Show()
            ElseIf vuv.IsDisposed Then
                vuv = New frm_ShareAllotmentList
                vuv.MdiParent = vqv
                vuv.Sendoption(CommonConstants.AllotformUpdate)
                vuv.Show()
            Else
                vuv.Show()
            End If
        Else
            If vuu Is Nothing Then
                vuu = New frm_ShareAllotment()
                vuu.MdiParent = vqv
                vuu.Sendoption(CommonConstants.AllotformNew, Common_BoardMeetingConst.sharebmaster)
                vuu.Show()
            ElseIf vuu.IsDisposed Then
                vuu = New frm_ShareAllotment
                vuu.MdiParent = vqv
                vuu.Sendoption(CommonConstants.AllotformNew, Common_BoardMeetingConst.sharebmaster)
                vuu.Show()
            Else
                vuu.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The ledger folio form always opens in folioformupdate mode with sharebmaster, whether it is
    ''' created for the first time or after disposal.
    ''' </summary>
    Private Sub pmledgFolio_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmledgFolio.Click
        If vuw Is Nothing Then
            vuw = New frm_LedgerFolio()
            vuw.MdiParent = vqv
            vuw.Sendoption(CommonConstants.folioformupdate, Common_BoardMeetingConst.sharebmaster)
            vuw.Show()
        ElseIf vuw.IsDisposed Then
            vuw = New frm_LedgerFolio()
            vuw.MdiParent = vqv
            vuw.Sendoption(CommonConstants.folioformupdate, Common_BoardMeetingConst.sharebmaster)
            vuw.Show()
        Else
            vuw.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for share payment details, always in sharepayupdate mode.
    ''' </summary>
    Private Sub pmshrepayemtdetl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmshrepayemtdetl.Click
        If vux Is Nothing Then
            vux = New frm_SharePaymentDetail()
            vux.MdiParent = vqv
            vux.Sendoption(CommonConstants.sharepayupdate, Common_BoardMeetingConst.sharebmaster)
            vux.Show()
        ElseIf vux.IsDisposed Then
            vux = New frm_SharePaymentDetail()
            vux.MdiParent = vqv
            vux.Sendoption(CommonConstants.sharepayupdate, Common_BoardMeetingConst.sharebmaster)
            vux.Show()
        Else
            vux.Show()
        End If
    End Sub

    ''' <summary>
    ''' The fiscal-year selection dialog runs modally and does its own work; nothing after it
    ''' depends on how it was closed.
    ''' </summary>
    Private Sub pmftgdel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmftgdel.Click
        Dim frm As New frm_SelectdelFyear
        frm.SendOption()
        Dim dlg As DialogResult = frm.ShowDialog
        frm = Nothing
    End Sub

    ''' <summary>
    ''' Runs the fiscal-year change as a separate process: CommonConstants.VbExeFile is the
    ''' executable and ExefilepathChangefiscaly is its argument string. Any exception from
    ''' Process.Start is caught and ignored, so a failed launch shows nothing to the user.
    ''' </summary>
    Private Sub pmchngefisyear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmchngefisyear.Click
        Try
            Dim args As String
            args = CommonConstants.ExefilepathChangefiscaly
            Dim p As Process
            p = Process.Start(CommonConstants.VbExeFile, args)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Existing transfer data decides the flow: if the transfer table has at least one row, a modal
    ''' transfer list opens; if it has none, the transfer details child form opens. If the table is
    ''' absent from the DataSet, the click does nothing.
    ''' </summary>
    Private Sub pmtransshar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmtransshar.Click
        Dim wex4 As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        Dim jbll1 As New W23ACBLL.Transfershare_BLL

        Dim res2 As DataSet = jbll1.Getformdata(COYID)
        jbll1 = Nothing
        If IsNothing(res2.Tables(table_transfer)) = False Then
            If res2.Tables(table_transfer).Rows.Count > 0 Then
                Dim Frm_transfermass As New ListTransferdetail()
                Frm_transfermass.sendoption()
                Dim dlgres4 As DialogResult = Frm_transfermass.ShowDialog
                Frm_transfermass.Dispose()
            Else
                If vuy Is Nothing Then
                    vuy = New Frm_Transdetails()
                    vuy.MdiParent = vqv
                    vuy.Sendoption(Zero, One)
                    vuy.Show()
                ElseIf vuy.IsDisposed Then
                    vuy = New Frm_Transdetails()
                    vuy.MdiParent = vqv
                    vuy.Sendoption(Zero, One)
                    vuy.Show()
                Else
                    vuy.Show()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A new address detail dialog is built and shown modally on every click; the local reference
    ''' is cleared afterwards.
    ''' </summary>
    Private Sub pmaddrespdetil_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmaddrespdetil.Click
        Dim frm As New fmAdddetail
        Dim retultss As DialogResult = frm.ShowDialog
        frm = Nothing
    End Sub

    ''' <summary>
    ''' Runs whenever the active MDI child changes. IIf returns an Object that becomes the Boolean
    ''' Visible value. With an active child, pmAuthPM shows only while the pmAuthorised drop-down is
    ''' not pressed. With no active child, the rule flips and it shows only while the drop-down is
    ''' pressed.
    ''' </summary>
    Private Sub MdiMain_MdiChildActivate(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MdiChildActivate
        Dim frm As System.Windows.Forms.Form = Me.ActiveMdiChild
        If frm IsNot Nothing Then
            Me.pmAuthPM.Visible = IIf(pmAuthorised.DropDownButtonPressed, False, True)
            Me.Invalidate()
        Else
            Me.pmAuthPM.Visible = IIf(pmAuthorised.DropDownButtonPressed, True, False)
            Me.Invalidate()
        End If
    End Sub


    ''' <summary>
    ''' Starts the AOC-4 filing utility through the same executable, passing Webf_46fileName as its
    ''' argument. Launch errors are swallowed as in the other launchers.
    ''' </summary>
    Private Sub pmAOC423_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmAOC423.Click
        Try
            Dim argumcpy As String = CommonConstants.Webf_46fileName
            System.Diagnostics.Process.Start(CommonConstants.VbExeFile, argumcpy)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' MGT-7, MGT-8, MGT-11 and MGT-14 below each start VbExeFile with their own argument constant.
    ''' They do not track the started process, so repeated clicks start more instances.
    ''' </summary>
    Private Sub pmMGT73_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmMGT73.Click
        Try
            Dim argumcpy As String = CommonConstants.WebfMGt7_fileName
            Dim p As Process
            p = Process.Start(CommonConstants.VbExeFile, argumcpy)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub pmMGT8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmMGT8.Click
        Try
            Dim argumcpy As String = CommonConstants.WebfMgt8_filename
            Dim p As Process
            p = Process.Start(CommonConstants.VbExeFile, argumcpy)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub pmMGT11sub_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmMGT11sub.Click
        Try
            Dim argumcpy As String = CommonConstants.Webf_mgt11_fileName
            Dim p As Process
            p = Process.Start(CommonConstants.VbExeFile, argumcpy)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub pmMGT14sub_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmMGT14sub.Click
        Try
            Dim argumcpy As String = CommonConstants.Webf_MGT_14FileName
            Dim p As Process
            p = Process.Start(CommonConstants.VbExeFile, argumcpy)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The e-vote file is started only when it exists under Application.StartupPath. Process.Start
    ''' with just a path lets the shell choose the program, and a missing file makes the click do
    ''' nothing.
    ''' </summary>
    Private Sub pmEvote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmEvote.Click
        Try
            If File.Exists(Application.StartupPath + CommonConstants.Ie_eVoteNewFormat_fileName) = True Then
                Dim p As Process
                p = Process.Start(Application.StartupPath + CommonConstants.Ie_eVoteNewFormat_fileName)

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub pmdspap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmdspap.Click
        Open_frm_DetlSpecBnkNotes()
    End Sub

    ''' <summary>
    ''' Public, so other code can open the special bank notes form as well as this menu item. It
    ''' uses Me as MdiParent and focuses an open instance rather than re-showing it.
    ''' </summary>
    Public Sub Open_frm_DetlSpecBnkNotes()
        If vva Is Nothing Then
            vva = New frm_DetlSpecBnkNotes
            vva.MdiParent = Me
            vva.sendoption(CommonConstants.DisplaySpecBank)
            vva.Show()
        ElseIf vva.IsDisposed Then
            vva = New frm_DetlSpecBnkNotes
            vva.MdiParent = Me
            vva.sendoption(CommonConstants.DisplaySpecBank)
            vva.Show()
        Else
            vva.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Opens the company list only when vvb is missing or disposed, and does so through the
    ''' password check so a first-time setup cannot be skipped.
    ''' </summary>
    Private Sub pmrecptvch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmrecptvch.Click
        If vvb Is Nothing Then
            CheckPasswordSettings()
        ElseIf vvb.IsDisposed Then
            CheckPasswordSettings()
        Else
            vvb.Focus()
        End If

    End Sub

#Region "Check Password Settings"
    ''' <summary>
    ''' Also bound directly to pmCompanyMaster.Click through Handles, so this method repeats the vvb
    ''' check done in pmrecptvch_Click. The company list is created only if
    ''' RecIsSave ends up True.
    ''' </summary>
    Private Sub CheckPasswordSettings() Handles pmCompanyMaster.Click
        If vvb IsNot Nothing AndAlso Not vvb.IsDisposed Then
            vvb.Focus()
            Exit Sub
        End If
        Dim RecIsSave As Boolean = OneOption
        Dim BllPSet As New W23ACBLL.LoginPWSetting_BLL

        ' When no password setting is stored yet (count equals ZeroInt), the settings dialog opens
        ' modally in FirstCall mode. Its IsSavedata result then decides whether the company list
        ' opens, so cancelling setup blocks the list.
        If BllPSet.IntCount_PWSetting() = ZeroInt Then
            Dim frmSet As New frm_LoginPWSetting
            frmSet.SendOption(FirstCall)
            Dim ResDlg As DialogResult = frmSet.ShowDialog
            RecIsSave = frmSet.IsSavedata
            frmSet = Nothing
        Else
            ' An existing setting lets the list open without any prompt.
            RecIsSave = OneOption
        End If
        BllPSet = Nothing
        If RecIsSave Then
            vvb = New frm_CompMasterList()
            vvb.MdiParent = Me
            vvb.SendOption()
            vvb.Show()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' A new group master instance is shown modally on each click and is not kept in a field, so no
    ''' single-instance check applies.
    ''' </summary>
    Private Sub pmgroupmast_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pmgroupmast.Click
        Dim Frm As New frm_GroupMaster
        Frm.SendOption()
        Frm.ShowDialog()
        Frm = Nothing
    End Sub
End Class
