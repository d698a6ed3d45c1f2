Imports W23ACBLL
Imports Brasatia.Web.WebUtil23AC
Imports WebWinFormsUI.Docking
Imports System.ComponentModel

Partial Public Class frm_FinancialParameters
    Inherits Form

    ''' <summary>
    ''' Holds the wait window so SaveParameters can close it in either branch after the insert and
    ''' dispose it at the end.
    ''' </summary>
    Private frm_w As frm_wait
    ''' <summary>
    ''' A new error holder is created on every save and passed to Insert; on failure its
    ''' DatabaseError text is the message shown to the user.
    ''' </summary>
    Private notDatabaseError As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Created fresh in each SaveParameters call and set to Nothing at the end, so it never
    ''' outlives a single save.
    ''' </summary>
    Private notFinancialParameters As FinancialParameter_BLL

    Private Sub SaveParameters()


        ' The DoEvents call after Show lets the wait window paint before the fields are read and
        ' saved on the UI thread.
        frm_w = New frm_wait()
        frm_w.Show()
        System.Windows.Forms.Application.DoEvents()


        notDatabaseError = BrasatiaException.BrasatiaException.getNewObject()
        notFinancialParameters = New FinancialParameter_BLL()


        ' Each call passes a label's Tag string together with the field beside it, so every label
        ' here needs a Tag: Tag.ToString throws when Tag is Nothing.
        Me.FNZ(Me.lbl_Param01.Tag.ToString, Me.txt_Param01)
        Me.FNZ(Me.lbl_Param02.Tag.ToString, Me.txt_Param02)
        Me.FNZ(Me.lbl_Param03.Tag.ToString, Me.txt_Param03)
        Me.FNZ(Me.lbl_Param04.Tag.ToString, Me.txt_Param04)
        Me.FNZ(Me.lbl_Param05.Tag.ToString, Me.txt_Param05)
        Me.FNZ(Me.lbl_Param06.Tag.ToString, Me.txt_Param06)
        Me.FNZ(Me.lbl_Param07.Tag.ToString, Me.txt_Param07)
        Me.FNZ(Me.lbl_Param08.Tag.ToString, Me.txt_Param08)
        Me.FNZ(Me.lbl_Param09.Tag.ToString, Me.txt_Param09)
        Me.FNZ(Me.lbl_Param10.Tag.ToString, Me.txt_Param10)
        Me.FNZ(Me.lbl_Param11.Tag.ToString, Me.txt_Param11)
        Me.FNZ(Me.lbl_Param12.Tag.ToString, Me.txt_Param12)
        Me.FNZ(Me.lbl_Param13.Tag.ToString, Me.txt_Param13)
        Me.FNZ(Me.lbl_Param14.Tag.ToString, Me.txt_Param14)
        Me.FNZ(Me.lbl_Param15.Tag.ToString, Me.txt_Param15)
        Me.FNZ(Me.lbl_Param16.Tag.ToString, Me.txt_Param16)
        Me.FNZ(Me.lbl_Param17.Tag.ToString, Me.txt_Param17)
        Me.FNZ(Me.lbl_Param18.Tag.ToString, Me.txt_Param18)
        Me.FNZ(Me.lbl_Param19.Tag.ToString, Me.txt_Param19)
        Me.FNZ(Me.lbl_Param20.Tag.ToString, Me.txt_Param20)
        Me.FNZ(Me.lbl_Param21.Tag.ToString, Me.txt_Param21)
        Me.FNZ(Me.lbl_Param22.Tag.ToString, Me.txt_Param22)
        Me.FNZ(Me.lbl_Param23.Tag.ToString, Me.txt_Param23)
        Me.FNZ(Me.lbl_Param24.Tag.ToString, Me.txt_Param24)
        Me.FNZ(Me.lbl_Param25.Tag.ToString, Me.txt_Param25)
        Me.FNZ(Me.lbl_Param26.Tag.ToString, Me.txt_Param26)
        Me.FNZ(Me.lbl_Param27.Tag.ToString, Me.txt_Param27)
        Me.FNZ(Me.lbl_Param28.Tag.ToString, Me.txt_Param28)
        Me.FNZ(Me.lbl_Param29.Tag.ToString, Me.txt_Param29)
        Me.FNZ(Me.lbl_Param30.Tag.ToString, Me.txt_Param30)
        Me.FNZ(Me.lbl_Param31.Tag.ToString, Me.txt_Param31)
        Me.FNZ(Me.lbl_Param32.Tag.ToString, Me.txt_Param32)
        Me.FNZ(Me.lbl_Param33.Tag.ToString, Me.txt_Param33)
        Me.FNZ(Me.lbl_Param34.Tag.ToString, Me.txt_Param34)
        Me.FNZ(Me.lbl_Param35.Tag.ToString, Me.txt_Param35)
        Me.FNZ(Me.lbl_Param36.Tag.ToString, Me.txt_Param36)
        Me.FNZ(Me.lbl_Param37.Tag.ToString, Me.txt_Param37)
        Me.FNZ(Me.lbl_Param38.Tag.ToString, Me.txt_Param38)
        Me.FNZ(Me.lbl_Param39.Tag.ToString, Me.txt_Param39)
        Me.FNZ(Me.lbl_Param40.Tag.ToString, Me.txt_Param40)
        ' The where-condition text goes through FSD instead of FNZ, and it and the checkbox sit in
        ' the sequence between Param40 and Param43.
        Me.FSD(Me.lbl_WhereConditionCE.Tag.ToString, Me.txt_WhereConditionCE)
        Me.FNZ(Me.lbl_TrasforXBRL.Tag.ToString, Me.chk_TrasforXBRL)
        Me.FNZ(Me.lbl_Param43.Tag.ToString, Me.txt_Param43)
        Me.FNZ(Me.lbl_Param44.Tag.ToString, Me.txt_Param44)
        Me.FNZ(Me.lbl_Param45.Tag.ToString, Me.txt_Param45)
        Me.FNZ(Me.lbl_Param46.Tag.ToString, Me.txt_Param46)
        Me.FNZ(Me.lbl_Param47.Tag.ToString, Me.txt_Param47)
        Me.FNZ(Me.lbl_Param48.Tag.ToString, Me.txt_Param48)


        ' Insert receives the error holder and CurrentCompany, and ReloadParameters runs only when
        ' Insert returns True.
        If notFinancialParameters.Insert(notDatabaseError, CurrentCompany) Then
            Call Me.ReloadParameters()
            ' Both branches close the wait window and pump messages before the message box, so the
            ' wait window is gone before the result dialog opens.
            frm_w.Close()
            System.Windows.Forms.Application.DoEvents()
            Dim result As DialogResult = MessageBox.Show(A.k.sj(220915), AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frm_w.Close()
            System.Windows.Forms.Application.DoEvents()
            Dim result As DialogResult = MessageBox.Show(notDatabaseError.DatabaseError, AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


        ' Runs after both branches, so the wait window is always closed first and disposed here,
        ' last.
        notFinancialParameters = Nothing
        frm_w.Dispose()
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' DoWork runs on a worker thread, so Combofillsync is marshalled to the UI thread: Invoke
    ''' blocks the worker until it finishes, while the BeginInvoke branch queues the call and
    ''' returns at once.
    ''' </summary>
    Private Sub backgroungwork_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles backgroungwork.DoWork

        If Me.InvokeRequired Then
            Dim d As New CombofillCallback(AddressOf Combofillsync)
            Me.Invoke(d)
        Else
            Dim d As New CombofillCallback(AddressOf Combofillsync)
            Dim result As IAsyncResult = Me.BeginInvoke(d)

        End If

    End Sub

    Private Sub FinancialParameter_E_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' CancelAsync only sets a cancellation request, and DoWork here never checks it, so a
        ' Combofillsync call already queued still runs.
        If backgroungwork.IsBusy Then backgroungwork.CancelAsync()
    End Sub

    Private Sub frm_FinancialParameters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' The worker starts on every Load, and RunWorkerAsync throws if the worker is still busy.
        backgroungwork.RunWorkerAsync()
    End Sub

    Private Sub ricerca(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbutton.Click


        ' A new window is built when the field is Nothing or holds a disposed window; otherwise
        ' the open one only gets focus.
        If frm_FinParameter Is Nothing Then

            frm_FinParameter = New frm_FinParameter
            frm_FinParameter.MdiParent = frm_ACContainer
            frm_FinParameter.sendoption(A.k.sj(410227))
            frm_FinParameter.Show()

        Else
            If frm_FinParameter.IsDisposed Then

                frm_FinParameter = New frm_FinParameter
                ' Both create paths set MdiParent and call sendoption before Show, so the new
                ' window opens inside frm_ACContainer.
                frm_FinParameter.MdiParent = frm_ACContainer
                frm_FinParameter.sendoption(A.k.sj(410227))
                frm_FinParameter.Show()


            Else
                frm_FinParameter.Focus()

            End If

        End If
        ' This form closes whether a new window was created or an existing one was focused.
        Close()

    End Sub

    Private Sub chk_TrasforXBRL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_TrasforXBRL.CheckedChanged

        ' Checking the box enables the where-condition field and clears it, while unchecking only
        ' disables it, so any text left in it is still passed to FSD on save.
        If chk_TrasforXBRL.Checked Then
            Me.txt_WhereConditionCE.Enabled = 1
            Me.txt_WhereConditionCE.Text = ""

        Else
            Me.txt_WhereConditionCE.Enabled = 0
        End If

    End Sub

    Private Sub txt_Param03_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Param03.TextChanged

    End Sub

    ''' <summary>
    ''' Takes no arguments, matching Combofillsync, and is used by both the Invoke path and the
    ''' BeginInvoke path.
    ''' </summary>
    Private Delegate Sub CombofillCallback()
End Class
