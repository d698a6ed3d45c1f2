Imports WinHTMLEditorControl
Imports WebControl
Imports WebWinFormsUI
Imports WebWinFormsUI.Docking
Imports W23ACBLL
Imports helper_out
Imports W23AC.BLL.Report
Imports W23ACEntity
Imports W23ACEntity.Master
Imports W23ACEntity.Report
Imports W23AC.BLL
Imports W23ACEntity.Register
Imports W23ACEntity.Ledger
Imports System.Windows.Forms

Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs three steps in order. A modal SelectFormat dialog sets FormOpenType, which picks the
    ''' target window. Form_SH2_BLL.RecordExist for ComID decides whether a date range is needed.
    ''' Then one of two MDI child windows is opened or focused. The fields frmRegister_SH_2 and
    ''' frmFrmSHExealReport live on MdiMain between clicks, so a later click reuses a live window
    ''' instead of opening a second copy.
    ''' </summary>
    Private Sub RegisterSH_2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SH_2ToolStripMenuItem.Click
        Dim frm As System.Windows.Forms.DialogResult
        ' A new SelectFormat is built on every click and stored in the shared frmSelectFormat
        ' field. Frm_type is assigned before ShowDialog so the dialog has it before it is
        ' displayed.
        frmSelectFormat = New SelectFormat
        frmSelectFormat.Frm_type = WorkDirectChangeFormatF
        ' ShowDialog blocks until the user closes the dialog. A form closed after ShowDialog is
        ' hidden rather than disposed, which is why FormOpenType can still be read from it below.
        frm = frmSelectFormat.ShowDialog()

        ' A WorkDirectChangeFormatT5 result ends the handler before any record lookup. A value
        ' other than T1, T2 or T5 passes this test but matches neither branch below, so it opens
        ' nothing either.
        If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT5) Then
            frmSelectFormat = Nothing
            Exit Sub
        End If

        Dim BLL_sh_2 As New Form_SH2_BLL
        ' ComID is the company identifier held by MdiMain. Only the result's equality with
        ' WorkDirectChangeChk101 is used, so every other returned value takes the date-dialog
        ' path.
        Dim ch_sh2 As Integer = BLL_sh_2.RecordExist(ComID)
        If (ch_sh2 = WorkDirectChangeChk101) Then
            ' WorkDirectChangeFormatT1 leads to Register_SH_2 and WorkDirectChangeFormatT2 to
            ' FrmSHExealReport. Each branch repeats the same Nothing, IsDisposed, Focus sequence.
            If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then
                ' On first use the field has never been assigned. A new child is created, parented
                ' to the container and given WorkDirectChangeNon for both range arguments, which
                ' is what sets this path apart from the date path below.
                If frmRegister_SH_2 Is Nothing Then
                    frmRegister_SH_2 = New Register_SH_2
                    ' DirectCast needs MIDI to be a Form at run time and throws
                    ' InvalidCastException otherwise. Setting MdiParent before Show makes the
                    ' window open inside the container and not as a separate top-level window.
                    frmRegister_SH_2.MdiParent = DirectCast(MIDI, Form)
                    frmRegister_SH_2.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    ' sendoption runs before Show, so whatever it sets is already in place when
                    ' the form's Load event fires during the first Show.
                    frmRegister_SH_2.Show()
                ElseIf frmRegister_SH_2.IsDisposed Then
                    ' A child the user has closed is disposed by Windows Forms, but the field
                    ' still holds the old reference, so it is not Nothing. IsDisposed catches that
                    ' case and a fresh instance replaces it, because a disposed form cannot be
                    ' shown again.
                    frmRegister_SH_2 = New Register_SH_2
                    frmRegister_SH_2.MdiParent = DirectCast(MIDI, Form)
                    frmRegister_SH_2.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmRegister_SH_2.Show()
                Else
                    ' The window is already open, so it only gets focus. sendoption is not called
                    ' again, and the window keeps the arguments it was opened with.
                    frmRegister_SH_2.Focus()
                End If
            ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                ' The Excel-layout window has its own field. The on-screen and Excel windows of
                ' this register can therefore be open together and are tracked independently.
                If frmFrmSHExealReport Is Nothing Then
                    frmFrmSHExealReport = New FrmSHExealReport
                    frmFrmSHExealReport.MdiParent = DirectCast(MIDI, Form)
                    frmFrmSHExealReport.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFrmSHExealReport.Show()
                ElseIf frmFrmSHExealReport.IsDisposed Then
                    frmFrmSHExealReport = New FrmSHExealReport
                    frmFrmSHExealReport.MdiParent = DirectCast(MIDI, Form)
                    frmFrmSHExealReport.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFrmSHExealReport.Show()
                Else
                    frmFrmSHExealReport.Focus()
                End If

            End If
        Else
            ' A new selectdate dialog is built for each click that reaches this path, and it is
            ' only created when the lookup did not match.
            Dim f_date As New selectdate

            ' Modal call: dt_from and dt_to are read only after the user closes the date dialog.
            f_date.ShowDialog()

            ' Both ends must be greater than WorkDirectChangeNewEmtry. For example, if dt_from is
            ' set but dt_to is left equal to WorkDirectChangeNewEmtry, the test fails and no
            ' window opens. VB's And evaluates both comparisons.
            If (f_date.dt_from > WorkDirectChangeNewEmtry) And (f_date.dt_to > WorkDirectChangeNewEmtry) Then
                If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then
                    If frmRegister_SH_2 Is Nothing Then
                        frmRegister_SH_2 = New Register_SH_2
                        frmRegister_SH_2.MdiParent = DirectCast(MIDI, Form)

                        ' The chosen range replaces the WorkDirectChangeNon pair and is passed
                        ' before Show, so the new window starts with it.
                        frmRegister_SH_2.sendoption(f_date.dt_from, f_date.dt_to)

                        frmRegister_SH_2.Show()
                    ElseIf frmRegister_SH_2.IsDisposed Then
                        frmRegister_SH_2 = New Register_SH_2
                        frmRegister_SH_2.MdiParent = DirectCast(MIDI, Form)
                        frmRegister_SH_2.sendoption(f_date.dt_from, f_date.dt_to)

                        frmRegister_SH_2.Show()
                    Else
                        ' As in the first branch, an open window is only focused and is not handed
                        ' the dates just chosen.
                        frmRegister_SH_2.Focus()
                    End If
                ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                    If frmFrmSHExealReport Is Nothing Then
                        frmFrmSHExealReport = New FrmSHExealReport
                        frmFrmSHExealReport.MdiParent = DirectCast(MIDI, Form)

                        frmFrmSHExealReport.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFrmSHExealReport.Show()
                    ElseIf frmFrmSHExealReport.IsDisposed Then
                        frmFrmSHExealReport = New FrmSHExealReport
                        frmFrmSHExealReport.MdiParent = DirectCast(MIDI, Form)

                        frmFrmSHExealReport.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFrmSHExealReport.Show()
                    Else
                        frmFrmSHExealReport.Focus()
                    End If
                End If
            End If

            ' Both dialog references are released once the window decision is made. The next
            ' handler to run assigns a new SelectFormat before reading it.
            frmSelectFormat = Nothing
            f_date = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Follows the SH_2 sequence for the CHG_75 menu item. It passes WorkDirectChangeFormatF1 to
    ''' SelectFormat, looks up records with CHG_7_BLL.RecordExit and opens FormCHG7 or FrmCHGExcel.
    ''' </summary>
    Private Sub RegistereSH_3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHG_75ToolStripMenuItem.Click
        Dim frm As System.Windows.Forms.DialogResult
        frmSelectFormat = New SelectFormat
        ' Each handler in this class passes its own Frm_type value, from WorkDirectChangeFormatF
        ' through WorkDirectChangeFormatF7, so SelectFormat receives which register started it.
        frmSelectFormat.Frm_type = WorkDirectChangeFormatF1
        frm = frmSelectFormat.ShowDialog()

        ' The T5 result releases the dialog and returns before CHG_7_BLL is created.
        If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT5) Then
            frmSelectFormat = Nothing
            Exit Sub
        End If

        Dim BLL_sh_2 As New CHG_7_BLL
        ' The lookup method here is RecordExit, called with ComID. Its result is compared with
        ' WorkDirectChangeChk101, the same value the SH_2 handler uses.
        Dim ch_sh_e3 As Integer = BLL_sh_2.RecordExit(ComID)
        If (ch_sh_e3 = WorkDirectChangeChk101) Then
            If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then
                If frmFormCHG7 Is Nothing Then
                    frmFormCHG7 = New FormCHG7
                    frmFormCHG7.MdiParent = DirectCast(MIDI, Form)
                    ' When the lookup matches, no range is chosen and both arguments are
                    ' WorkDirectChangeNon.
                    frmFormCHG7.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormCHG7.Show()
                ElseIf frmFormCHG7.IsDisposed Then
                    ' Recreated because a closed MDI child is disposed and cannot be reopened
                    ' through Show.
                    frmFormCHG7 = New FormCHG7
                    frmFormCHG7.MdiParent = DirectCast(MIDI, Form)
                    frmFormCHG7.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormCHG7.Show()
                Else
                    frmFormCHG7.Focus()
                End If
            ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                If frmFrmCHGExcel Is Nothing Then
                    frmFrmCHGExcel = New FrmCHGExcel
                    frmFrmCHGExcel.MdiParent = DirectCast(MIDI, Form)
                    frmFrmCHGExcel.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFrmCHGExcel.Show()
                ElseIf frmFrmCHGExcel.IsDisposed Then
                    frmFrmCHGExcel = New FrmCHGExcel
                    frmFrmCHGExcel.MdiParent = DirectCast(MIDI, Form)
                    frmFrmCHGExcel.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFrmCHGExcel.Show()
                Else
                    frmFrmCHGExcel.Focus()
                End If

            End If
        Else
            ' The range is asked for before either CHG window is created or focused.
            Dim f_date As New selectdate

            Dim dglresult As DialogResult = f_date.ShowDialog()

            ' Same two-sided test. If either date fails, the handler skips straight to releasing
            ' both dialogs.
            If (f_date.dt_from > WorkDirectChangeNewEmtry) And (f_date.dt_to > WorkDirectChangeNewEmtry) Then

                If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then
                    If frmFormCHG7 Is Nothing Then
                        frmFormCHG7 = New FormCHG7
                        frmFormCHG7.MdiParent = DirectCast(MIDI, Form)

                        ' dt_from goes first and dt_to second, matching the argument order used by
                        ' every sendoption call with dates.
                        frmFormCHG7.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFormCHG7.Show()
                    ElseIf frmFormCHG7.IsDisposed Then
                        frmFormCHG7 = New FormCHG7
                        frmFormCHG7.MdiParent = DirectCast(MIDI, Form)
                        frmFormCHG7.sendoption(f_date.dt_from, f_date.dt_to)

                        frmFormCHG7.Show()
                    Else
                        ' Focus returns whether the window received focus. The existing window is
                        ' not given the newly chosen range.
                        Dim wt As Boolean = frmFormCHG7.Focus()
                    End If
                ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                    If frmFrmCHGExcel Is Nothing Then
                        frmFrmCHGExcel = New FrmCHGExcel
                        frmFrmCHGExcel.MdiParent = DirectCast(MIDI, Form)
                        ' The Excel-layout window receives the same two dates that FormCHG7 would
                        ' have received.
                        frmFrmCHGExcel.sendoption(f_date.dt_from, f_date.dt_to)

                        frmFrmCHGExcel.Show()
                    ElseIf frmFrmCHGExcel.IsDisposed Then
                        frmFrmCHGExcel = New FrmCHGExcel
                        frmFrmCHGExcel.MdiParent = DirectCast(MIDI, Form)
                        frmFrmCHGExcel.sendoption(f_date.dt_from, f_date.dt_to)

                        frmFrmCHGExcel.Show()
                    Else
                        Dim t As Boolean = frmFrmCHGExcel.Focus()
                    End If
                End If
            End If

            ' The release order differs from the SH_2 handler, but neither reference is used again
            ' in this method, so the order has no effect.
            f_date = Nothing
            frmSelectFormat = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Handles the MBP menu item. It shows SelectFormat with WorkDirectChangeFormatF2, looks up
    ''' records with Reg_MBP_BLL.RecordExit, then opens Form_MBP for T1 or Frm_MBPExcel1 for T2.
    ''' </summary>
    Private Sub RegisterMBPToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MBPToolStripMenuItem.Click
        frmSelectFormat = New SelectFormat
        frmSelectFormat.Frm_type = WorkDirectChangeFormatF2
        frmSelectFormat.ShowDialog()
        ' On the T5 result the handler returns at once, and frmSelectFormat keeps referring to the
        ' closed dialog until another handler reassigns it.
        If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT5) Then
            Exit Sub
        End If
        Dim ch_reg_e As Integer
        Dim bll_reg_e As New Reg_MBP_BLL
        ' This handler compares the result with WorkDirectChangeChk103, not
        ' WorkDirectChangeChk101, to choose the path without a date dialog.
        ch_reg_e = bll_reg_e.RecordExit(ComID)
        If (ch_reg_e = WorkDirectChangeChk103) Then
            If frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1 Then
                If frmForm_MBP Is Nothing Then
                    frmForm_MBP = New Form_MBP

                    frmForm_MBP.MdiParent = DirectCast(MIDI, Form)
                    ' On the matching path, WorkDirectChangeNon is passed for both range
                    ' arguments.
                    frmForm_MBP.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmForm_MBP.Show()
                ElseIf frmForm_MBP.IsDisposed Then
                    ' A disposed Form_MBP is replaced by a new instance, set up exactly as on
                    ' first use.
                    frmForm_MBP = New Form_MBP
                    frmForm_MBP.MdiParent = DirectCast(MIDI, Form)
                    frmForm_MBP.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmForm_MBP.Show()
                Else
                    frmForm_MBP.Focus()
                End If
            ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                ' The Excel-layout field is checked independently of frmForm_MBP.
                If frmFrm_MBPExcel1 Is Nothing Then
                    frmFrm_MBPExcel1 = New Frm_MBPExcel1
                    frmFrm_MBPExcel1.MdiParent = DirectCast(MIDI, Form)
                    frmFrm_MBPExcel1.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFrm_MBPExcel1.Show()
                ElseIf frmFrm_MBPExcel1.IsDisposed Then
                    frmFrm_MBPExcel1 = New Frm_MBPExcel1
                    frmFrm_MBPExcel1.MdiParent = DirectCast(MIDI, Form)
                    frmFrm_MBPExcel1.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFrm_MBPExcel1.Show()
                Else
                    frmFrm_MBPExcel1.Focus()
                End If
            End If
        Else
            Dim f_date As New selectdate
            ' The DialogResult is kept in frmresult. The branch below depends only on the two
            ' dates the dialog exposes.
            Dim frmresult As DialogResult = f_date.ShowDialog()
            ' As elsewhere, a window opens only when both dt_from and dt_to exceed
            ' WorkDirectChangeNewEmtry.
            If (f_date.dt_from > WorkDirectChangeNewEmtry) And (f_date.dt_to > WorkDirectChangeNewEmtry) Then

                If frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1 Then
                    If frmForm_MBP Is Nothing Then
                        frmForm_MBP = New Form_MBP
                        frmForm_MBP.MdiParent = DirectCast(MIDI, Form)
                        ' The range is passed before Show, so Form_MBP has it when its Load event
                        ' runs.
                        frmForm_MBP.sendoption(f_date.dt_from, f_date.dt_to)
                        frmForm_MBP.Show()
                    ElseIf frmForm_MBP.IsDisposed Then
                        frmForm_MBP = New Form_MBP
                        frmForm_MBP.MdiParent = DirectCast(MIDI, Form)
                        frmForm_MBP.sendoption(f_date.dt_from, f_date.dt_to)
                        frmForm_MBP.Show()
                    Else
                        ' An existing Form_MBP is brought forward without the newly picked range.
                        Dim b As Boolean = frmForm_MBP.Focus()
                    End If
                ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                    If frmFrm_MBPExcel1 Is Nothing Then
                        frmFrm_MBPExcel1 = New Frm_MBPExcel1
                        frmFrm_MBPExcel1.MdiParent = DirectCast(MIDI, Form)
                        frmFrm_MBPExcel1.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFrm_MBPExcel1.Show()
                    ElseIf frmFrm_MBPExcel1.IsDisposed Then
                        frmFrm_MBPExcel1 = New Frm_MBPExcel1
                        frmFrm_MBPExcel1.MdiParent = DirectCast(MIDI, Form)
                        frmFrm_MBPExcel1.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFrm_MBPExcel1.Show()
                    Else
                        Dim wt As Boolean = frmFrm_MBPExcel1.Focus()
                    End If
                End If
            End If
            ' The dialogs are released here, on the date path. On the matching path above,
            ' frmSelectFormat stays assigned until the next handler reassigns it.
            f_date = Nothing
            frmSelectFormat = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Handles MBP_3. It shows SelectFormat with WorkDirectChangeFormatF3, compares
    ''' MBP_3_BLL.RecordExit with WorkDirectChangeChk103, then opens RegisterMBP_3 or FrmMBP_3Excel.
    ''' </summary>
    Private Sub RegisterMBP_3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MBP_3ToolStripMenuItem.Click
        Dim frm As System.Windows.Forms.DialogResult
        frmSelectFormat = New SelectFormat
        frmSelectFormat.Frm_type = WorkDirectChangeFormatF3
        frm = frmSelectFormat.ShowDialog()

        ' A T5 result exits before MBP_3_BLL is built, so no record lookup happens.
        If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT5) Then

            Exit Sub
        End If

        Dim ch_MBP3 As Integer

        Dim BLL_MBP_3 As New MBP_3_BLL
        ' ch_MBP3 is declared above and filled here from the lookup for ComID.
        ch_MBP3 = BLL_MBP_3.RecordExit(ComID)
        If (ch_MBP3 = WorkDirectChangeChk103) Then
            If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then
                ' The same create, recreate or focus check that every handler in this class uses.
                If frmRegisterMBP_3 Is Nothing Then
                    frmRegisterMBP_3 = New RegisterMBP_3
                    frmRegisterMBP_3.MdiParent = DirectCast(MIDI, Form)
                    frmRegisterMBP_3.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmRegisterMBP_3.Show()
                ElseIf frmRegisterMBP_3.IsDisposed Then
                    frmRegisterMBP_3 = New RegisterMBP_3
                    frmRegisterMBP_3.MdiParent = DirectCast(MIDI, Form)
                    frmRegisterMBP_3.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmRegisterMBP_3.Show()
                Else
                    ' Already open: the window is only focused and its range is unchanged.
                    Dim wm As Boolean = frmRegisterMBP_3.Focus()
                End If
            ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                If frmFrmMBP_3Excel Is Nothing Then
                    frmFrmMBP_3Excel = New FrmMBP_3Excel
                    frmFrmMBP_3Excel.MdiParent = DirectCast(MIDI, Form)
                    frmFrmMBP_3Excel.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFrmMBP_3Excel.Show()
                ElseIf frmFrmMBP_3Excel.IsDisposed Then
                    frmFrmMBP_3Excel = New FrmMBP_3Excel
                    frmFrmMBP_3Excel.MdiParent = DirectCast(MIDI, Form)
                    frmFrmMBP_3Excel.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFrmMBP_3Excel.Show()
                Else
                    frmFrmMBP_3Excel.Focus()
                End If

            End If
        Else
            ' Date path for MBP_3, taken whenever the lookup does not return
            ' WorkDirectChangeChk103.
            Dim f_date As New selectdate
            Dim dglresult As DialogResult = f_date.ShowDialog()
            ' For example, when both dates are later than WorkDirectChangeNewEmtry, the window
            ' chosen in SelectFormat opens with them. When either is not, nothing opens, and both
            ' dialogs are still released below.
            If (f_date.dt_from > WorkDirectChangeNewEmtry) And (f_date.dt_to > WorkDirectChangeNewEmtry) Then
                If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then
                    If frmRegisterMBP_3 Is Nothing Then
                        frmRegisterMBP_3 = New RegisterMBP_3
                        frmRegisterMBP_3.MdiParent = DirectCast(MIDI, Form)
                        ' The RegisterMBP_3 window gets the chosen range before its first Show.
                        frmRegisterMBP_3.sendoption(f_date.dt_from, f_date.dt_to)
                        frmRegisterMBP_3.Show()
                    ElseIf frmRegisterMBP_3.IsDisposed Then
                        frmRegisterMBP_3 = New RegisterMBP_3
                        frmRegisterMBP_3.MdiParent = DirectCast(MIDI, Form)
                        frmRegisterMBP_3.sendoption(f_date.dt_from, f_date.dt_to)
                        frmRegisterMBP_3.Show()
                    Else
                        Dim b As Boolean = frmRegisterMBP_3.Focus()
                    End If
                ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                    If frmFrmMBP_3Excel Is Nothing Then
                        frmFrmMBP_3Excel = New FrmMBP_3Excel
                        frmFrmMBP_3Excel.MdiParent = DirectCast(MIDI, Form)
                        frmFrmMBP_3Excel.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFrmMBP_3Excel.Show()
                    ElseIf frmFrmMBP_3Excel.IsDisposed Then
                        frmFrmMBP_3Excel = New FrmMBP_3Excel
                        frmFrmMBP_3Excel.MdiParent = DirectCast(MIDI, Form)
                        frmFrmMBP_3Excel.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFrmMBP_3Excel.Show()
                    Else
                        Dim wt As Boolean = frmFrmMBP_3Excel.Focus()
                    End If
                End If
            End If
            ' Both dialog references are cleared after the window decision, whatever its outcome.
            f_date = Nothing
            frmSelectFormat = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Opens RegisterMBP_4 directly, with no SelectFormat dialog, record lookup or date dialog. The
    ''' window always receives WorkDirectChangeNon for both range arguments.
    ''' </summary>
    Private Sub RegisterMBP_4ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MBP_4ToolStripMenuItem.Click
        If frmRegisterMBP_4 Is Nothing Then
            frmRegisterMBP_4 = New RegisterMBP_4
            frmRegisterMBP_4.MdiParent = DirectCast(MIDI, Form)
            frmRegisterMBP_4.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
            frmRegisterMBP_4.Show()
        ElseIf frmRegisterMBP_4.IsDisposed Then
            ' Recreated after the user closed it, since a disposed form cannot be shown again.
            frmRegisterMBP_4 = New RegisterMBP_4
            frmRegisterMBP_4.MdiParent = DirectCast(MIDI, Form)
            frmRegisterMBP_4.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
            frmRegisterMBP_4.Show()
        Else
            ' Brought forward if it is still open; no arguments are passed again.
            Dim ws As Boolean = frmRegisterMBP_4.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Handles SH_6. It shows SelectFormat with WorkDirectChangeFormatF4, compares
    ''' Form_SH6_BLL.RecordExist with WorkDirectChangeChk101, then opens FormSH_6 or FormSH_6_Excel.
    ''' </summary>
    Private Sub SH_6ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SH_6ToolStripMenuItem.Click
        frmSelectFormat = New SelectFormat
        frmSelectFormat.Frm_type = WorkDirectChangeFormatF4
        ' The DialogResult is not kept; FormOpenType alone drives the choice that follows.
        frmSelectFormat.ShowDialog()

        If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT5) Then

            Exit Sub
        End If


        Dim BLL_sh_6 As New Form_SH6_BLL
        ' Record lookup for the current ComID.
        Dim ch_sh6 As Integer = BLL_sh_6.RecordExist(ComID)
        ' A WorkDirectChangeChk101 result skips the date dialog, and both windows then open with
        ' WorkDirectChangeNon.
        If (ch_sh6 = WorkDirectChangeChk101) Then

            If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then
                If frmFormSH_6 Is Nothing Then
                    frmFormSH_6 = New FormSH_6
                    frmFormSH_6.MdiParent = DirectCast(MIDI, Form)
                    frmFormSH_6.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormSH_6.Show()
                ElseIf frmFormSH_6.IsDisposed Then
                    frmFormSH_6 = New FormSH_6
                    frmFormSH_6.MdiParent = DirectCast(MIDI, Form)
                    frmFormSH_6.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormSH_6.Show()
                Else

                    frmFormSH_6.Focus()
                End If
            ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                ' FormSH_6_Excel is tracked in its own field, apart from FormSH_6.
                If frmFormSH_6_Excel Is Nothing Then
                    frmFormSH_6_Excel = New FormSH_6_Excel
                    frmFormSH_6_Excel.MdiParent = DirectCast(MIDI, Form)
                    frmFormSH_6_Excel.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormSH_6_Excel.Show()
                ElseIf frmFormSH_6_Excel.IsDisposed Then
                    frmFormSH_6_Excel = New FormSH_6_Excel
                    frmFormSH_6_Excel.MdiParent = DirectCast(MIDI, Form)
                    frmFormSH_6_Excel.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormSH_6_Excel.Show()
                Else
                    frmFormSH_6_Excel.Focus()
                End If

            End If

        Else
            Dim f_date As New selectdate
            ' Modal date dialog; its dates are read only after it closes.
            Dim dglresult As DialogResult = f_date.ShowDialog()
            ' Both ends of the range must exceed WorkDirectChangeNewEmtry before any SH_6 window
            ' is touched.
            If (f_date.dt_from > WorkDirectChangeNewEmtry) And (f_date.dt_to > WorkDirectChangeNewEmtry) Then

                If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then
                    If frmFormSH_6 Is Nothing Then
                        frmFormSH_6 = New FormSH_6
                        frmFormSH_6.MdiParent = DirectCast(MIDI, Form)

                        frmFormSH_6.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFormSH_6.Show()
                    ElseIf frmFormSH_6.IsDisposed Then
                        frmFormSH_6 = New FormSH_6
                        frmFormSH_6.MdiParent = DirectCast(MIDI, Form)
                        frmFormSH_6.sendoption(f_date.dt_from, f_date.dt_to)

                        frmFormSH_6.Show()
                    Else
                        ' An open FormSH_6 is focused and keeps the range it was opened with.
                        frmFormSH_6.Focus()
                    End If
                ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                    If frmFormSH_6_Excel Is Nothing Then
                        frmFormSH_6_Excel = New FormSH_6_Excel
                        frmFormSH_6_Excel.MdiParent = DirectCast(MIDI, Form)

                        frmFormSH_6_Excel.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFormSH_6_Excel.Show()
                    ElseIf frmFormSH_6_Excel.IsDisposed Then
                        frmFormSH_6_Excel = New FormSH_6_Excel
                        frmFormSH_6_Excel.MdiParent = DirectCast(MIDI, Form)
                        frmFormSH_6_Excel.sendoption(f_date.dt_from, f_date.dt_to)

                        frmFormSH_6_Excel.Show()
                    Else
                        frmFormSH_6_Excel.Focus()
                    End If
                End If
            End If
            f_date = Nothing
            frmSelectFormat = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Handles SH_10. It shows SelectFormat with WorkDirectChangeFormatF5, compares
    ''' RegisterSH_10_BLL.RecordExist with WorkDirectChangeChk101, then opens FormSH_10 or
    ''' FormSHEX_10.
    ''' </summary>
    Private Sub SH_10ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SH_10ToolStripMenuItem.Click
        frmSelectFormat = New SelectFormat
        frmSelectFormat.Frm_type = WorkDirectChangeFormatF5
        frmSelectFormat.ShowDialog()

        If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT5) Then

            Exit Sub
        End If

        Dim BLL_sh10 As New RegisterSH_10_BLL
        Dim ch_sh10 As Integer = BLL_sh10.RecordExist(ComID)
        ' A match opens the chosen window without dates. Any other value asks for a range first.
        If (ch_sh10 = WorkDirectChangeChk101) Then

            If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then
                If frmFormSH_10 Is Nothing Then
                    frmFormSH_10 = New FormSH_10
                    frmFormSH_10.MdiParent = DirectCast(MIDI, Form)
                    frmFormSH_10.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormSH_10.Show()
                ElseIf frmFormSH_10.IsDisposed Then
                    ' Replaces a FormSH_10 that was closed and disposed.
                    frmFormSH_10 = New FormSH_10
                    frmFormSH_10.MdiParent = DirectCast(MIDI, Form)
                    frmFormSH_10.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormSH_10.Show()
                Else

                    frmFormSH_10.Focus()
                End If

            ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                If frmFormSHEX_10 Is Nothing Then
                    frmFormSHEX_10 = New FormSHEX_10
                    frmFormSHEX_10.MdiParent = DirectCast(MIDI, Form)
                    frmFormSHEX_10.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormSHEX_10.Show()
                ElseIf frmFormSHEX_10.IsDisposed Then
                    frmFormSHEX_10 = New FormSHEX_10
                    frmFormSHEX_10.MdiParent = DirectCast(MIDI, Form)
                    frmFormSHEX_10.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormSHEX_10.Show()
                Else
                    ' An already open FormSHEX_10 is only brought to the front.
                    Dim t As Boolean = frmFormSHEX_10.Focus()
                End If

            End If
        Else

            Dim f_date As New selectdate

            ' The date dialog is shown modally; only dt_from and dt_to are used afterwards.
            Dim dglresult As DialogResult = f_date.ShowDialog()

            ' The same two-sided test against WorkDirectChangeNewEmtry as the other handlers.
            If (f_date.dt_from > WorkDirectChangeNewEmtry) And (f_date.dt_to > WorkDirectChangeNewEmtry) Then

                If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then
                    If frmFormSH_10 Is Nothing Then
                        frmFormSH_10 = New FormSH_10
                        frmFormSH_10.MdiParent = DirectCast(MIDI, Form)
                        frmFormSH_10.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFormSH_10.Show()
                    ElseIf frmFormSH_10.IsDisposed Then
                        frmFormSH_10 = New FormSH_10
                        frmFormSH_10.MdiParent = DirectCast(MIDI, Form)
                        frmFormSH_10.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFormSH_10.Show()

                    Else
                        ' Focusing an open FormSH_10 does not pass it the new range.
                        Dim wt As Boolean = frmFormSH_10.Focus()
                    End If
                ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                    If frmFormSHEX_10 Is Nothing Then
                        frmFormSHEX_10 = New FormSHEX_10
                        frmFormSHEX_10.MdiParent = DirectCast(MIDI, Form)
                        frmFormSHEX_10.sendoption(f_date.dt_from, f_date.dt_to)

                        frmFormSHEX_10.Show()
                    ElseIf frmFormSHEX_10.IsDisposed Then
                        frmFormSHEX_10 = New FormSHEX_10
                        frmFormSHEX_10.MdiParent = DirectCast(MIDI, Form)
                        frmFormSHEX_10.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFormSHEX_10.Show()
                    Else
                        Dim t As Boolean = frmFormSHEX_10.Focus()
                    End If
                End If
            End If

            f_date = Nothing
            frmSelectFormat = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Handles SH_3. It shows SelectFormat with WorkDirectChangeFormatF6, compares
    ''' Form_SH3_BLL.RecordExist with WorkDirectChangeChk101, then opens FormSH_3 or FormSH_3Excel.
    ''' </summary>
    Private Sub SH_3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SH_3ToolStripMenuItem.Click
        Dim frm As System.Windows.Forms.DialogResult
        frmSelectFormat = New SelectFormat
        frmSelectFormat.Frm_type = WorkDirectChangeFormatF6
        frm = frmSelectFormat.ShowDialog()

        If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT5) Then

            Exit Sub
        End If

        Dim BLL_sh_3 As New Form_SH3_BLL
        Dim ch_sh_3 As Integer = BLL_sh_3.RecordExist(ComID)
        ' On a match no dates are asked for and WorkDirectChangeNon is passed twice.
        If (ch_sh_3 = WorkDirectChangeChk101) Then
            If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then
                If frmFormSH_3 Is Nothing Then
                    frmFormSH_3 = New FormSH_3
                    frmFormSH_3.MdiParent = DirectCast(MIDI, Form)

                    frmFormSH_3.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormSH_3.Show()
                ElseIf frmFormSH_3.IsDisposed Then
                    frmFormSH_3 = New FormSH_3
                    frmFormSH_3.MdiParent = DirectCast(MIDI, Form)
                    frmFormSH_3.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormSH_3.Show()
                Else
                    Dim wm As Boolean = frmFormSH_3.Focus()
                End If
            ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                If frmFormSH_3Excel Is Nothing Then
                    frmFormSH_3Excel = New FormSH_3Excel
                    frmFormSH_3Excel.MdiParent = DirectCast(MIDI, Form)


                    ' sendoption is called before Show, so FormSH_3Excel has its arguments when it
                    ' loads.
                    frmFormSH_3Excel.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormSH_3Excel.Show()
                ElseIf frmFormSH_3Excel.IsDisposed Then
                    frmFormSH_3Excel = New FormSH_3Excel
                    frmFormSH_3Excel.MdiParent = DirectCast(MIDI, Form)
                    frmFormSH_3Excel.sendoption(WorkDirectChangeNon, WorkDirectChangeNon)
                    frmFormSH_3Excel.Show()
                Else
                    Dim wt As Boolean = frmFormSH_3Excel.Focus()
                End If

            End If
        Else
            Dim f_date As New selectdate


            ' The range dialog for SH_3 is reached only when the lookup does not return
            ' WorkDirectChangeChk101.
            Dim dglresult As DialogResult = f_date.ShowDialog()

            ' If either date fails the test, no window opens and the handler goes on to release
            ' the dialogs.
            If (f_date.dt_from > WorkDirectChangeNewEmtry) And (f_date.dt_to > WorkDirectChangeNewEmtry) Then
                If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then
                    If frmFormSH_3 Is Nothing Then
                        frmFormSH_3 = New FormSH_3
                        frmFormSH_3.MdiParent = DirectCast(MIDI, Form)


                        frmFormSH_3.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFormSH_3.Show()
                    ElseIf frmFormSH_3.IsDisposed Then
                        frmFormSH_3 = New FormSH_3
                        frmFormSH_3.MdiParent = DirectCast(MIDI, Form)
                        frmFormSH_3.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFormSH_3.Show()
                    Else
                        Dim b As Boolean = frmFormSH_3.Focus()
                    End If
                ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
                    If frmFormSH_3Excel Is Nothing Then
                        frmFormSH_3Excel = New FormSH_3Excel
                        frmFormSH_3Excel.MdiParent = DirectCast(MIDI, Form)


                        frmFormSH_3Excel.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFormSH_3Excel.Show()
                    ElseIf frmFormSH_3Excel.IsDisposed Then
                        frmFormSH_3Excel = New FormSH_3Excel
                        frmFormSH_3Excel.MdiParent = DirectCast(MIDI, Form)
                        frmFormSH_3Excel.sendoption(f_date.dt_from, f_date.dt_to)
                        frmFormSH_3Excel.Show()
                    Else
                        ' An open FormSH_3Excel is focused, not reinitialised.
                        Dim in1 As Boolean = frmFormSH_3Excel.Focus()
                    End If
                End If
            End If

            f_date = Nothing
            frmSelectFormat = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Shows SelectFormat with WorkDirectChangeFormatF7, then opens FormRegister for T1 or
    ''' RegisterKmp_Ex for T2. There is no record lookup or date dialog, and sendoption here takes a
    ''' single string argument instead of a range pair.
    ''' </summary>
    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        Dim frm As System.Windows.Forms.DialogResult
        frmSelectFormat = New SelectFormat
        frmSelectFormat.Frm_type = WorkDirectChangeFormatF7
        frm = frmSelectFormat.ShowDialog()
        ' The T5 result returns before any window is touched.
        If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT5) Then
            Exit Sub
        End If
        Dim bll_reg As New Rgister_BLL
        ' The format choice alone decides the window, because no record lookup gates this handler.
        If (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT1) Then

            If frmFormRegister Is Nothing Then
                frmFormRegister = New FormRegister
                frmFormRegister.MdiParent = DirectCast(MIDI, Form)
                ' The argument is passed before Show, so it is in place when FormRegister loads.
                frmFormRegister.sendoption("")
                frmFormRegister.Show()
            ElseIf frmFormRegister.IsDisposed Then
                ' A closed and disposed FormRegister is replaced by a new instance.
                frmFormRegister = New FormRegister
                frmFormRegister.MdiParent = DirectCast(MIDI, Form)
                frmFormRegister.sendoption("")
                frmFormRegister.Show()
            Else
                frmFormRegister.Focus()
            End If

        ElseIf (frmSelectFormat.FormOpenType = WorkDirectChangeFormatT2) Then
            ' The Excel-layout window RegisterKmp_Ex is tracked in its own field, independently of
            ' FormRegister.
            If frmRegisterKmp_Ex Is Nothing Then
                frmRegisterKmp_Ex = New RegisterKmp_Ex
                frmRegisterKmp_Ex.MdiParent = DirectCast(MIDI, Form)
                frmRegisterKmp_Ex.sendoption("")
                frmRegisterKmp_Ex.Show()
            ElseIf frmRegisterKmp_Ex.IsDisposed Then
                frmRegisterKmp_Ex = New RegisterKmp_Ex
                frmRegisterKmp_Ex.MdiParent = DirectCast(MIDI, Form)
                frmRegisterKmp_Ex.sendoption("")
                frmRegisterKmp_Ex.Show()
            Else
                ' If RegisterKmp_Ex is still open it is only focused, and sendoption is not called
                ' again.
                Dim wt As Boolean = frmRegisterKmp_Ex.Focus()
            End If
        End If
    End Sub

End Class
