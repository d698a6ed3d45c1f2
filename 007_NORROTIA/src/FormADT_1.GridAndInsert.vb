Option Strict Off
Imports System.Data.SqlClient
Imports WebControlCs
Imports WebControlCS.UtilHelper
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports BrasatiaException
Imports WebControl.WebCombo
Imports W23ACBLL
Imports W23ACBLL.FormADT1_BLL
Imports WebUtilCs.WebUtil
Partial Public Class FormADT_1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the year's report rows and saved answers when the form opens, checks the user's
    ''' entries and saves the record. On load, a background worker hands adt1_IncLoaderData back to
    ''' the UI thread. The insert button runs adt1_VerificDate, which stops at the first failed
    ''' check with a warning. Only if it returns True does adt1_do_insert call the BLL Insert and
    ''' then reload the grid and controls. The IncLoader helpers share two data sets: they take
    ''' saved answers from table "TabelBL" in _dsOrderComboA_, matched by a label's Tag, and turn
    ''' ids into display text through table "MASPARS" in _dsData_.
    ''' </summary>
    Private _FrmWait As frm_wait
    ''' <summary>
    ''' Source for the grid's default rows (table "adt1") and for the id-to-text lookup (table
    ''' "MASPARS").
    ''' </summary>
    Private _dsData_ As DataSet
    ''' <summary>
    ''' Holds table "TabelBL", where each saved answer is a row keyed by a Tag string that matches
    ''' the Tag of a label on the form.
    ''' </summary>
    Private _dsOrderComboA_ As DataSet
    ''' <summary>
    ''' Set to the positive id returned by a successful Insert, before the grid and controls are
    ''' reloaded.
    ''' </summary>
    Private _IdAdt_ As Integer
    Private _BrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Finds the first "TabelBL" row whose Tag equals the label's Tag. It reads AD_TextSQL as an
    ''' id, converts it with CInt and shows the matching text through getText. If no row matches,
    ''' the combo is left unchanged; a non-numeric AD_TextSQL makes CInt throw.
    ''' </summary>
    Private Sub IncLoaderComponents(ByVal e As System.Windows.Forms.Label, ByVal i As WebControl.WebCombo)
        If Not _dsOrderComboA_ Is Nothing Then
            If Not _dsOrderComboA_.Tables("TabelBL") Is Nothing Then
                ' The label's Tag is put inside single quotes in the filter; only the first
                ' matching row is used.
                Dim adtRegRw() As DataRow = _dsOrderComboA_.Tables("TabelBL").Select("Tag=" & "'" & e.Tag & "'")
                If adtRegRw.Length > 0 Then
                    i.Text = getText(CInt(tb_getTextSql(adtRegRw(0).Item("AD_TextSQL"))))
                    i.Tag = tb_getTextSql(adtRegRw(0).Item("Tag"))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Looks up the "MASPARS" row whose id equals lon and joins its WRC_NAME, MAS_TITLU and
    ''' CODE_MAS through IncLoaderServiciu. If there is no table or no row, nothing is assigned and
    ''' the function returns Nothing, VB's default for a String.
    ''' </summary>
    Private Function getText(ByVal lon As Integer) As String
        If Not _dsData_ Is Nothing Then
            If Not _dsData_.Tables("MASPARS") Is Nothing Then
                Dim adtRegRw() As DataRow = _dsData_.Tables("MASPARS").Select("id=" & lon)
                If adtRegRw.Length > 0 Then
                    getText = IncLoaderServiciu(tb_getTextSql(adtRegRw(0).Item("WRC_NAME")), tb_getTextSql(adtRegRw(0).Item("MAS_TITLU")), tb_getTextSql(adtRegRw(0).Item("CODE_MAS")))
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Rebuilds the grid from scratch, one grid row per "adt1" row. Cell 0 starts unticked; cells 2
    ''' and 3 span 1 January to 31 December of sys_GetLongYear; cell 5's Tag keeps the source Id for
    ''' saving.
    ''' </summary>
    Private Sub adt1_IncLoaderGrid()
        adt1_dg1_DataGridView.Rows.Clear()
        Dim indx As Integer = 0
        If Not _dsData_ Is Nothing Then
            If Not _dsData_.Tables("adt1") Is Nothing Then
                If _dsData_.Tables("adt1").Rows.Count > 0 Then
                    Dim adtRegRw As DataRow
                    For Each adtRegRw In _dsData_.Tables("adt1").Rows
                        ' The grid is cleared first, so indx always equals the index that Rows.Add
                        ' returns.
                        Dim nrRows As Integer = adt1_dg1_DataGridView.Rows.Add
                        adt1_dg1_DataGridView.Rows(indx).Cells(0).Value = CBool(0)
                        adt1_dg1_DataGridView.Rows(indx).Cells(1).Value = tb_getTextSql(adtRegRw("Cod"))
                        adt1_dg1_DataGridView.Rows(indx).Cells(2).Value = New Date(sys_GetLongYear, 1, 1)
                        adt1_dg1_DataGridView.Rows(indx).Cells(3).Value = New Date(sys_GetLongYear, 12, 31)
                        ' Clearing cell 4's Tag matters: adt1_VerificDate reads that Tag as an
                        ' ArrayList, and Nothing makes it skip the per-row person limit.
                        adt1_dg1_DataGridView.Rows(indx).Cells(4).Tag = Nothing
                        adt1_dg1_DataGridView.Rows(indx).Cells(4).Value = tb_getTextSql(adtRegRw("valoare"))
                        adt1_dg1_DataGridView.Rows(indx).Cells(5).Tag = tb_getTextSql(adtRegRw("Id"))
                        adt1_dg1_DataGridView.Rows(indx).Cells(6).Value = W23ACBLL.CondConstan.ResBY.TVABD.Id
                        indx = indx + 1
                    Next
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Joins the non-empty parts, trimming each one and adding a space after it. So ("A", "", " C")
    ''' gives "A C " with a trailing space, and three empty parts give "". In VB string comparison
    ''' Nothing equals "", so Nothing parts are skipped too.
    ''' </summary>
    Private Function IncLoaderServiciu(ByVal e As String, ByVal i As String, ByVal o As String) As String
        IncLoaderServiciu = ""
        If e <> "" Then IncLoaderServiciu = e.Trim & " "
        If i <> "" Then IncLoaderServiciu = IncLoaderServiciu & i.Trim & " "
        If o <> "" Then IncLoaderServiciu = IncLoaderServiciu & o.Trim & " "
    End Function
    ''' <summary>
    ''' The wait window is shown and the form repainted before the blocking work, so the user sees
    ''' it while the database call runs. Clearing, combo loading and field loading all run before
    ''' Insert.
    ''' </summary>
    Private Sub adt1_do_insert()
        _FrmWait = New frm_wait()
        _FrmWait.Show()
        Me.Refresh()

        _BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        _FormADT1_BLL = New FormADT1_BLL

        adt1_ClControls() 'clear controls
        Call adt1_IncLoaderCombo()   'load control combos
        adt1_InMemori() 'load control fields

        ' A result greater than zero is treated as the new record's id. Zero or less means
        ' failure, and the message to show is then in _BrasatiaException.DatabaseError.
        Dim valoare As Integer = _FormADT1_BLL.Insert(sys_GetId, _BrasatiaException)

        If valoare > 0 Then
            ' The grid and controls are reloaded only after a successful save; the failure branch
            ' leaves them as they were.
            adt1_Incaltec()
            'grid incarcam date
            _IdAdt_ = valoare
            Call adt1_IncLoaderGrid()   'load control grid

            'load existing controls
            Call adt1_IncLoader()

            _FrmWait.Close()
            Me.Refresh()
            Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.AdaugatCuSucc, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.None)
        Else
            _FrmWait.Close()

            ' Processes pending messages so the wait window is gone before the warning box
            ' appears.
            System.Windows.Forms.Application.DoEvents()
            Dim dlgResult As DialogResult = MessageBox.Show(_BrasatiaException.DatabaseError, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ' Runs on both paths: the BLL reference is dropped and the wait window disposed after it
        ' has been closed.
        _FormADT1_BLL = Nothing
        _FrmWait.Dispose()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' RunWorkerAsync throws if the worker is already busy, so the load is only started from this
    ''' handler.
    ''' </summary>
    Private Sub adt1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        IncarcareDate.RunWorkerAsync()

    End Sub
    ''' <summary>
    ''' DoWork runs on a worker thread, so InvokeRequired is normally True. Invoke then runs
    ''' adt1_IncLoaderData on the UI thread and blocks the worker until it returns. Exceptions are
    ''' caught here and their message is shown to the user in a warning box.
    ''' </summary>
    Private Sub adt1_IncarcareDate(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles IncarcareDate.DoWork
        Try
            If Me.InvokeRequired Then
                Dim result As Object = Invoke(New adtDelegate(AddressOf adt1_IncLoaderData))
            Else
                Dim vas As IAsyncResult = BeginInvoke(New adtDelegate(AddressOf adt1_IncLoaderData))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub
    ''' <summary>
    ''' Nothing is saved unless every check in adt1_VerificDate passes.
    ''' </summary>
    Private Sub adt1_Insert(ByVal sender As Object, ByVal e As System.EventArgs) Handles adt1_cmdInsert.Click
        If adt1_VerificDate() = False Then Exit Sub

        Call adt1_do_insert()
    End Sub
    ''' <summary>
    ''' Cancelling stops the grid from showing its default error dialog when a cell value can't be
    ''' converted.
    ''' </summary>
    Private Sub adt1_dg1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles adt1_dg1_DataGridView.DataError
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Commits a checkbox edit at once, so cell 0's Value already shows the tick when validation
    ''' reads it, even if the user hasn't left the cell.
    ''' </summary>
    Private Sub adt1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles adt1_dg1_DataGridView.CurrentCellDirtyStateChanged
        If adt1_dg1_DataGridView.IsCurrentCellDirty = True Then
            Dim bocv As Boolean = adt1_dg1_DataGridView.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If

    End Sub
    ''' <summary>
    ''' Turns a saved 0 into the first button checked and a 1 into the second. Any other value
    ''' checks neither, so both keep their current state. Only the first button gets the Tag.
    ''' </summary>
    Private Sub adt3_IncLoaderRadio(ByVal e As System.Windows.Forms.Label, ByVal i As System.Windows.Forms.RadioButton, ByVal o As System.Windows.Forms.RadioButton)
        If Not _dsOrderComboA_ Is Nothing Then
            If Not _dsOrderComboA_.Tables("TabelBL") Is Nothing Then
                Dim adtRegRw() As DataRow = _dsOrderComboA_.Tables("TabelBL").Select("Tag=" & "'" & e.Tag & "'")
                If adtRegRw.Length > 0 Then
                    If tb_getTextSql(adtRegRw(0).Item("AD_TextSQL")) = 0 Then
                        i.Checked = True
                    ElseIf tb_getTextSql(adtRegRw(0).Item("AD_TextSQL")) = 1 Then
                        o.Checked = True
                    End If
                    i.Tag = tb_getTextSql(adtRegRw(0).Item("Tag"))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The mapping is the reverse of adt3_IncLoaderRadio: 1 checks i, and 0 or any other value
    ''' checks o, so o is the default answer.
    ''' </summary>
    Private Sub adt3_IncLoaderRadioB(ByVal e As System.Windows.Forms.Label, ByVal i As System.Windows.Forms.RadioButton, ByVal o As System.Windows.Forms.RadioButton)
        If Not _dsOrderComboA_ Is Nothing Then
            If Not _dsOrderComboA_.Tables("TabelBL") Is Nothing Then
                Dim adtRegRw() As DataRow = _dsOrderComboA_.Tables("TabelBL").Select("Tag=" & "'" & e.Tag & "'")
                If adtRegRw.Length > 0 Then
                    If tb_getTextSql(adtRegRw(0).Item("AD_TextSQL")) = 1 Then
                        i.Checked = True
                    ElseIf tb_getTextSql(adtRegRw(0).Item("AD_TextSQL")) = 0 Then
                        o.Checked = True
                    Else
                        o.Checked = True
                    End If
                    i.Tag = tb_getTextSql(adtRegRw(0).Item("Tag"))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the saved text, trimmed, and links the textbox to the answer through its Tag.
    ''' </summary>
    Private Sub adt3_IncLoaderText(ByVal e As System.Windows.Forms.Label, ByVal i As System.Windows.Forms.TextBox)
        If Not _dsOrderComboA_ Is Nothing Then
            If Not _dsOrderComboA_.Tables("TabelBL") Is Nothing Then
                Dim adtRegRw() As DataRow = _dsOrderComboA_.Tables("TabelBL").Select("Tag=" & "'" & e.Tag & "'")
                If adtRegRw.Length > 0 Then
                    i.Text = tb_getTextSql(adtRegRw(0).Item("AD_TextSQL")).Trim
                    i.Tag = tb_getTextSql(adtRegRw(0).Item("Tag"))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A non-blank saved value is converted to Decimal and turned into a date through NumberToDate,
    ''' which also ticks the picker. A blank value only unticks it and leaves Value as it was.
    ''' </summary>
    Private Sub adt3_IncLoaderDateTime(ByVal e As System.Windows.Forms.Label, ByVal i As System.Windows.Forms.DateTimePicker)
        If Not _dsOrderComboA_ Is Nothing Then
            If Not _dsOrderComboA_.Tables("TabelBL") Is Nothing Then
                Dim adtRegRw() As DataRow = _dsOrderComboA_.Tables("TabelBL").Select("Tag=" & "'" & e.Tag & "'")
                If adtRegRw.Length > 0 Then
                    If tb_getTextSql(adtRegRw(0).Item("AD_TextSQL")).Trim.Length <> 0 Then
                        Dim valnumeric As Decimal = tb_getTextSql(adtRegRw(0).Item("AD_TextSQL"))
                        i.Value = NumberToDate(valnumeric)
                        i.Checked = True
                    Else
                        i.Checked = False
                    End If
                    i.Tag = tb_getTextSql(adtRegRw(0).Item("Tag"))

                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Same handling as adt1_dg1_DataError, but it has no Handles clause, so nothing in this class
    ''' wires it up.
    ''' </summary>
    Private Sub adt1_dg1_DataErrorB(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        e.Cancel = True
    End Sub
    Private Sub adt1_Cancel(ByVal sender As Object, ByVal e As System.EventArgs) Handles adt1_cmdCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Starts at False and becomes True only in the final Else. Every failed check shows a warning
    ''' and returns False, and checks run in order, so only the first problem is reported.
    ''' </summary>
    Private Function adt1_VerificDate() As Boolean
        adt1_VerificDate = False
        Dim rowAdaugate As Integer = 0

        ' Rejects a grid with fewer than two rows; with one row, 1 - 1 = 0 < 1, which triggers the
        ' warning.
        If ((adt1_dg1_DataGridView.Rows.Count - 1) < 1) Then
            Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.TrebuieBifatBifa, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            adt1_dg1_DataGridView.Focus()
            Exit Function
        End If

        For i As Integer = 0 To adt1_dg1_DataGridView.Rows.Count - 1
            ' Only ticked rows are checked and counted; unticked rows are ignored even if their
            ' cells are invalid.
            If adt1_dg1_DataGridView.Rows(i).Cells(0).Value = CBool(1) Then
                ' The start date must be strictly earlier than the end date; equal dates are
                ' rejected too.
                If adt1_dg1_DataGridView.Rows(i).Cells(2).Value >= adt1_dg1_DataGridView.Rows(i).Cells(3).Value Then
                    adt1_dg1_DataGridView.Rows(i).Selected = True
                    Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.TrebuieSaFieDoiAnLuniDate, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Function
                Else
                    If tb_getTextSql(adt1_dg1_DataGridView.Rows(i).Cells(4).Value).ToString.Trim.Length = 0 Then
                        adt1_dg1_DataGridView.Rows(i).Selected = True
                        Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.AtentioneAiIncludActivitate, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Function
                    End If
                    If chk_trimestrul.Checked = True Then
                        If adt1_dg1_DataGridView.Rows(i).Cells(6).Value = W23ACBLL.CondConstan.ResBY.TVABD.Id Then
                            If adt1_dg1_DataGridView.Rows(i).Cells(0).Tag IsNot Nothing Then
                                Dim llRes As ArrayList = adt1_dg1_DataGridView.Rows(i).Cells(0).Tag
                                ' The limit is the larger of the remaining count and TrimNumeric.
                                ' Suppose Trimestrul is 10 and cell 0's list has 3 entries: n is 7
                                ' and maxValue is 7 if TrimNumeric is 5. With 8 entries, n is 2
                                ' and maxValue falls back to 5.
                                Dim n As Integer = (W23ACBLL.CondConstan.Persoane.Trimestrul - llRes.Count)
                                Dim maxValue As Integer
                                If n < W23ACBLL.CondConstan.NumarulmaxPers.TrimNumeric Then
                                    maxValue = W23ACBLL.CondConstan.NumarulmaxPers.TrimNumeric
                                Else
                                    maxValue = n
                                End If
                                If adt1_dg1_DataGridView.Rows(i).Cells(4).Value > maxValue Then
                                    Dim dlgResult As DialogResult = MessageBox.Show("Ai introdus mai multe persoane pe valoarea " & maxValue & "!", sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    adt1_dg1_DataGridView.Focus()
                                    Exit Function
                                End If
                            End If
                        Else
                            ' Every other row uses the list in cell 4's Tag together with Luni and
                            ' LuniNumeric, following the same larger-of-two rule.
                            If adt1_dg1_DataGridView.Rows(i).Cells(4).Tag IsNot Nothing Then
                                Dim llRes As ArrayList = adt1_dg1_DataGridView.Rows(i).Cells(4).Tag
                                Dim n As Integer = (W23ACBLL.CondConstan.Persoane.Luni - llRes.Count)
                                Dim maxValue As Integer
                                If n < W23ACBLL.CondConstan.NumarulmaxPers.LuniNumeric Then
                                    maxValue = W23ACBLL.CondConstan.NumarulmaxPers.LuniNumeric
                                Else
                                    maxValue = n
                                End If
                                If adt1_dg1_DataGridView.Rows(i).Cells(4).Value > maxValue Then
                                    Dim dlgResult As DialogResult = MessageBox.Show("Ai introdus mai multe persoane pe valoarea " & maxValue & "!", sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    adt1_dg1_DataGridView.Focus()
                                    Exit Function
                                End If
                            End If
                        End If
                    Else
                        ' Without the quarterly option, the value in cell 4 is checked only
                        ' against the fixed LuniNumeric limit.
                        If adt1_dg1_DataGridView.Rows(i).Cells(4).Value > W23ACBLL.CondConstan.NumarulmaxPers.LuniNumeric Then
                            Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.TrebuieSaFieNrIntre, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            adt1_dg1_DataGridView.Focus()
                            Exit Function
                        End If
                    End If

                    If tb_getTextSql(adt1_dg1_DataGridView.Rows(i).Cells(4).Value).ToString.Trim.Length = 0 Then
                        adt1_dg1_DataGridView.Rows(i).Selected = True
                        Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.AtentoneNuAiIndPersPerPerioadaSele, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Function
                    End If

                    ' Counts only the rows that passed every check above, for the limit checked
                    ' after the loop.
                    rowAdaugate = rowAdaugate + 1
                End If
            End If
        Next

        ' With chk_valoareDec ticked, more than RowsPosibile valid rows is rejected. Otherwise the
        ' form-level checks run.
        If chk_valoareDec.Checked = True AndAlso rowAdaugate > W23ACBLL.CondConstan.RowsPosibile Then
            Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.NuSePermiteAdugareaAicMaiMultDeo, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        Else
            'common check bit box 4th
            If chk_UnitateBit.Checked = True Then
                ' Under Option Strict Off, False converts to CheckState.Unchecked, so an
                ' Indeterminate box counts as ticked.
                If chk_Unitate.CheckState = False Then
                    Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.TrebuieCheckatBitulDe4, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    chk_Unitate.Focus()
                    Exit Function
                End If
            End If
            If chk_Asociatia.CheckState = False Then
                Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.TrebuieCheckatBitulDo0, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                chk_Asociatia.Focus()
                Exit Function
            End If

            ' When rbt_DaTrim is selected, the form also needs a yes/no answer, a CNP of exactly
            ' 13 characters after trimming, a phone number, the notification text and chk_ProcTVa.
            If rbt_DaTrim.Checked = True Then
                If rbt_DaInt.Checked = False And rbt_NuInt.Checked = False Then
                    Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.TrebuieBifatBifaSiPaAic, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    rbt_DaInt.Focus()
                    Exit Function
                End If

                'CNP must be 13 characters
                If Len(Trim(adt1_txtCNPAdmin.Text)) = 0 Then
                    Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.CampObligatoriuCNPAdminis, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    adt1_txtCNPAdmin.Focus()
                    Exit Function

                ElseIf Len(Trim(adt1_txtCNPAdmin.Text)) <> 13 Then
                    Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.TrebuieCNPDe13, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    adt1_txtCNPAdmin.Focus()
                    Exit Function
                ElseIf txt_nr_tel.Text.Trim.Length = 0 Then
                    Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.CampObligatoriuNrDerTel, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txt_nr_tel.Focus()
                    Exit Function
                End If
                If rtxt_txt1.Text.Trim.Length = 0 Then
                    Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.TrebuieCompletatCampulNotificarilor, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    rtxt_txt1.Focus()
                    Exit Function
                End If
                If chk_ProcTVa.CheckState = False Then
                    Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.TrebuieCheckatBitulMiesureleP, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    chk_ProcTVa.Focus()
                    Exit Function
                End If
            End If

            'STEPS FOR END 
            If rtxt_TxtBdA.Text.Length = 0 Then
                MessageBox.Show("Trebuie completat campul obligatoriu Introduceti in aceasta zona explicatii suficiente pana la deplina justific.", sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                rtxt_TxtBdA.Focus()
            ElseIf cbo_aie.CheckState = False Then
                Dim dlgResult As DialogResult = MessageBox.Show("Trebuie bifata optiunea AIE din Sectiunea A ", sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cbo_aie.Focus()
            ElseIf cboaieA.Text.Trim = "" Then
                Dim dlgResult As DialogResult = MessageBox.Show(SysMsg.TrebuieCompletataOptiun, sys_GetNameProgram, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cboaieA.Focus()
            Else
                adt1_VerificDate = True
            End If
        End If
    End Function
End Class
