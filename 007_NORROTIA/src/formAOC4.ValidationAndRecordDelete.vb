Imports WebUtilCS23AC.UTIL
Imports W23ACBLL
Imports BrasatiaException
Imports W23ACEntity
Imports NORROTIA.WebUtil23AC
Imports WebUtilCs
Partial Public Class formAOC4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the three worksheet grids and the summary fields of the filing form, and deletes
    ''' selected records through the business layer. validateDeclaration checks wbBukBu first, then
    ''' wbBukBu2 and wbBukBu3, then the summary controls. At the first bad entry it shows a message,
    ''' switches to that tab, selects the offending cell and returns False. Deletion starts in
    ''' listdelrecx1, which fills lstrecnoAOC4 and selrowlist from the wbBukBu2 selection and hands
    ''' the record numbers to delrowex2, which deletes them and reloads the grids with DisplayData.
    ''' mnDelRec reads selrowlist, so it depends on listdelrecx1 having built that list;
    ''' validateDeclaration reads lastrow but never sets it.
    ''' </summary>
    Private frm_wait As frm_wait
    ''' <summary>
    ''' Running counts of filled rows in wbBukBu, wbBukBu2 and wbBukBu3, used to number the row
    ''' named in each message; validateDeclaration resets all three from Globals on every call, so
    ''' repeated validations do not accumulate.
    ''' </summary>
    Private Idx As Integer
    Private idxNote As Integer
    Private IdxNotOK As Integer
    Private lastrow As Integer
    Private AOC4_Bll As AOC4_BLL
    ''' <summary>
    ''' Record numbers from column F of the selected wbBukBu2 rows, passed to the business layer for
    ''' deletion.
    ''' </summary>
    Private lstrecnoAOC4 As ArrayList
    ''' <summary>
    ''' Sheet row numbers of every selected wbBukBu2 row, including rows with no stored record
    ''' number.
    ''' </summary>
    Private selrowlist As ArrayList
    ''' <summary>
    ''' Error object handed to DeleteRecEx1; a fresh one is obtained before each delete.
    ''' </summary>
    Private We As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Returns True only when every grid check and summary check passes; every failing path returns
    ''' False, including the branch that leaves IsOk unset.
    ''' </summary>
    Private Function validateDeclaration() As Boolean

        Dim SMK_PendEfet As Double
        Dim CekMtUang As Integer
        Dim IsOk As Boolean = False
        Idx = Globals.wbIdxStart
        idxNote = Globals.wbNoteStart
        IdxNotOK = Globals.wbNoteEnd
        CekMtUang = Globals.wbDefect
        ' A row counts only when its column E is non-blank; blank rows are skipped without
        ' advancing Idx.
        For i As Integer = Globals.wbyear To lastrow

            If (NullToString(wbBukBu.ActiveSheet("E" & i).Value).Trim.Length > Globals.wbString) Then
                Idx += Globals.wbIdx
                Try
                    ' When the difference between tbSMBB and tbSMBJ equals wbdef, a filled column
                    ' H must hold wbSMKDefault. Val reads leading digits, so "12abc" gives 12 and
                    ' blank text gives 0.
                    If (NullToString(wbBukBu.ActiveSheet("H" & i).Value).Trim.Length > Globals.wbString) Then
                        If (Val(tbSMBB.Text()) - Val(tbSMBJ.Text()) = Globals.wbdef And wbBukBu.ActiveSheet("H" & i).Value <> wbSMKDefault) Then
                            Dim ans As DialogResult = MessageBox.Show(wbPlsChkSMKAkhirTab_1_1, wbInfo, System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                            wbBukBu.ActiveSheet("H" & i).Select()
                            Return False
                        End If
                    End If
                Catch ex As Exception
                End Try
                ' Columns AA, AB and AC are each checked by isValidString. Any exception thrown
                ' while reading or checking a cell is caught and ignored, so that check passes and
                ' the next one runs.
                Try
                    If (isValidString(CStr(wbBukBu.ActiveSheet("AA" & i).Value)) = False) Then
                        MessageBox.Show(wbDPNMitraTak & (Idx - wbIdxOne), wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        tabCtrlWorkBK.SelectedTab = tpBukBu
                        wbBukBu.Focus()
                        wbBukBu.ActiveSheet("AA" & i).Select()
                        Return False
                    End If
                Catch ex As Exception
                End Try
                Try
                    If (isValidString(CStr(wbBukBu.ActiveSheet("AB" & i).Value)) = False) Then
                        Dim ans As DialogResult = MessageBox.Show(wbJmlPinjDgBnkTak & (Idx - wbIdxOne), wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        tabCtrlWorkBK.SelectedTab = tpBukBu
                        wbBukBu.Focus()
                        wbBukBu.ActiveSheet("AB" & i).Select()
                        Return False
                    End If
                    ' Sums column AB over the filled rows. The summary step later compares this
                    ' total with tbSMBB.
                    SMK_PendEfet += Val(wbBukBu.ActiveSheet("AB" & i).Value)

                Catch ex As Exception
                End Try
                Try
                    If (isValidString(CStr(wbBukBu.ActiveSheet("AC" & i).Value)) = False) Then
                        MessageBox.Show(wbNmBnkTak & (Idx - wbIdxOne), wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        tabCtrlWorkBK.SelectedTab = tpBukBu
                        wbBukBu.Focus()
                        wbBukBu.ActiveSheet("AC" & i).Select()
                        Return False
                    End If
                Catch ex As Exception
                End Try
                Try
                    ' Counts rows whose currency code in AE is wbNon, wbIDR or wbUSD; the total
                    ' feeds the threshold test after the loop.
                    If (IfNull(wbBukBu.ActiveSheet("AE" & i).Value, "") = wbNon Or _
                         IfNull(wbBukBu.ActiveSheet("AE" & i).Value, "") = wbIDR Or _
                         IfNull(wbBukBu.ActiveSheet("AE" & i).Value, "") = wbUSD) Then
                        CekMtUang += Globals.wbIdx
                    End If
                Catch ex As Exception
                End Try
            End If

        Next
        ' With enough counted rows and currency codes, a tbTotSMKAwal of length wbDefS blocks
        ' validation: the field is enabled and focused, and IsOk stays False, so the function
        ' returns False without checking the other grids.
        If ((Idx > wbdef) And (CekMtUang > wbDefSix And (Len(Trim(tbTotSMKAwal.Text)) = wbDefS))) Then
            tbTotSMKAwal.Enabled = wbFlag
            MessageBox.Show(wbplschkDtlAgustB1 & (Idx - wbVal), wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim isi As Boolean = tbTotSMKAwal.Focus()
        Else
            ' In wbBukBu2, G and AF are checked as numbers only when they hold a value, while AD
            ' must always pass isValidString.
            For j As Integer = Globals.wbNoteStart To lastrow

                If (NullToString(wbBukBu2.ActiveSheet("E" & j).Value).Trim.Length > Globals.wbString) Then
                    idxNote += Globals.wbIdx
                    Try
                        If (wbBukBu2.ActiveSheet("G" & j).Value IsNot Nothing) Then
                            If (isValidNumber(CStr(IfNull(wbBukBu2.ActiveSheet("G" & j).Value, ""))) = False) Then
                                MessageBox.Show(wbKodePBKTakSsI & (idxNote - wbOne), wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                tabCtrlWorkBK.SelectedTab = tpBukBu2
                                Dim isi As Boolean = wbBukBu2.Focus()
                                wbBukBu2.ActiveSheet("G" & j).Select()
                                Return False
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        If (isValidString(CStr(wbBukBu2.ActiveSheet("AD" & j).Value)) = False) Then
                            Dim ans As DialogResult = MessageBox.Show(wbKodePBKTakSsI & (idxNote - wbOne), wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            tabCtrlWorkBK.SelectedTab = tpBukBu2
                            Dim isi As Boolean = wbBukBu2.Focus()
                            wbBukBu2.ActiveSheet("AD" & j).Select()
                            Return False
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        If (wbBukBu2.ActiveSheet("AF" & j).Value IsNot Nothing) Then
                            If (isValidNumber(CStr(IfNull(wbBukBu2.ActiveSheet("AF" & j).Value, ""))) = False) Then
                                MessageBox.Show(wbSaldoAwKTakSsI & (idxNote - wbOne), wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                tabCtrlWorkBK.SelectedTab = tpBukBu2
                                Dim isi As Boolean = wbBukBu2.Focus()
                                wbBukBu2.ActiveSheet("AF" & j).Select()
                                Return False
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                End If
            Next
            ' wbBukBu3 repeats the G and AD checks of wbBukBu2 and keeps its own row count in
            ' IdxNotOK.
            For k As Integer = Globals.wbNoteStart To lastrow

                If (NullToString(wbBukBu3.ActiveSheet("E" & k).Value).Trim.Length > Globals.wbString) Then
                    IdxNotOK += Globals.wbIdx
                    Try
                        If (wbBukBu3.ActiveSheet("G" & k).Value IsNot Nothing) Then
                            If (isValidNumber(CStr(IfNull(wbBukBu3.ActiveSheet("G" & k).Value, ""))) = False) Then
                                Dim ans As DialogResult = MessageBox.Show(wbKodePBKTakSsI & (IdxNotOK - wbOne), wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                tabCtrlWorkBK.SelectedTab = tpBukBu3
                                Dim isi As Boolean = wbBukBu3.Focus()
                                wbBukBu3.ActiveSheet("G" & k).Select()
                                Return False
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        If (isValidString(CStr(wbBukBu3.ActiveSheet("AD" & k).Value)) = False) Then
                            MessageBox.Show(wbKodePBKTakSsI & (IdxNotOK - wbOne), wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            tabCtrlWorkBK.SelectedTab = tpBukBu3
                            Dim isi As Boolean = wbBukBu3.Focus()
                            wbBukBu3.ActiveSheet("AD" & k).Select()
                            Return False
                        End If
                    Catch ex As Exception
                    End Try
                End If
            Next
            ' When checkSMKType returns True, a type must be picked in cbSMKType. If the combo
            ' text is empty, tbKeterangan must hold text instead; either failure focuses that
            ' field on the summary tab.
            If (checkSMKType() And cbSMKType.SelectedIndex = -1) Then
                tabCtrlWorkBK.SelectedTab = tpSummary
                Dim ans As DialogResult = MessageBox.Show("", wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsOk = False
                cbSMKType.Focus()
            ElseIf (checkSMKType() And cbSMKType.Text = "" And Len(Trim(tbKeterangan.Text)) = 0) Then
                tabCtrlWorkBK.SelectedTab = tpSummary
                Dim ans As DialogResult = MessageBox.Show("", wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsOk = False
                Dim isi As Boolean = tbKeterangan.Focus()
            Else
                ' Runs only when tbSMBB is filled and the AB total is positive. Any inequality
                ' fails: tbSMBB "1500" against an AB total of 1200 gives 1500 > 1200, so the user
                ' is sent to tbSMBB.
                If (Len(Trim(tbSMBB.Text)) > 0 And SMK_PendEfet > 0) Then
                    If (Val(Trim(tbSMBB.Text)) < Val(SMK_PendEfet) Or Val(Trim(tbSMBB.Text)) > Val(SMK_PendEfet)) Then
                        Dim msg As String = ""
                        msg = "" & Environment.NewLine & _
                              "" & Environment.NewLine & _
                              "" & Environment.NewLine & _
                              "" & Environment.NewLine & _
                              ""
                        Dim ans As DialogResult = MessageBox.Show(msg, wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        IsOk = False
                        tabCtrlWorkBK.SelectedTab = tpSummary
                        tbSMBB.Focus()
                        Return False
                    End If
                End If
                ' A True result from checkSMKBalance counts as a failure and moves focus to
                ' tbSMBJ; only when it returns False does IsOk become True.
                If checkSMKBalance() Then
                    tabCtrlWorkBK.SelectedTab = tpSummary
                    Dim ans As DialogResult = MessageBox.Show("", wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    IsOk = False
                    tbSMBJ.Focus()
                Else
                    IsOk = True
                End If
            End If
        End If

        Return IsOk
    End Function
    ''' <summary>
    ''' Receives the record numbers from listdelrecx1, and uses selrowlist to tell apart a selection
    ''' with no stored records from an empty selection.
    ''' </summary>
    Private Sub delrowex2(ByVal al As ArrayList)
        If (al.Count > wbDefSem) Then
            AOC4_Bll = New W23ACBLL.AOC4_BLL
            ' DoEvents after Show lets the wait form paint before the blocking delete call.
            frm_wait = New frm_wait()
            frm_wait.Show()
            Application.DoEvents()
            Me.We = BrasatiaException.BrasatiaException.getNewObject()


            ' After a successful delete, DisplayData reloads the grids before the wait form closes
            ' and the confirmation appears.
            Try
                If AOC4_Bll.DeleteRecEx1(al, wbstk_country, We) Then
                    Me.DisplayData()
                    frm_wait.Close()
                    Application.DoEvents()
                    Dim A_ = MessageBox.Show(wbdatadellmsg, wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    frm_wait.Close()
                    MessageBox.Show("The selected records could not be deleted.", wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                If Not frm_wait.IsDisposed Then frm_wait.Close()
                MessageBox.Show(ex.Message, wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        ElseIf (selrowlist.Count > wbDef) Then
            Me.DisplayData()
            Dim ans As DialogResult = MessageBox.Show(wbdatadellmsg, wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(wbNotChecked, wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub mnDelRec() Handles btnDelRows.Click
        ' Walks selrowlist from its last entry to its first. Because listdelrecx1 stores rows in
        ' ascending order, higher rows are removed first, and each deletion leaves the lower row
        ' numbers still to be deleted pointing at the same rows.
        For i As Integer = selrowlist.Count To wbOneFive Step -wbOneTwo
            Me.wbBukBu2.ActiveSheet.Rows(selrowlist(i - wbOne)).Delete()
        Next
    End Sub
    ''' <summary>
    ''' Both lists are rebuilt on every click, so rows from an earlier selection are never carried
    ''' over.
    ''' </summary>
    Private Sub listdelrecx1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelRec.Click
        lstrecnoAOC4 = New ArrayList
        selrowlist = New ArrayList
        Dim rowIdx As Integer = Me.wbBukBu2.Selection.Row
        Dim cnt As Integer = Me.wbBukBu2.Selection.Rows.Count
        If (rowIdx > wbDefSem) Then
            ' Cancel is the default button, so pressing Enter does not delete.
            Dim Jwb As DialogResult = MessageBox.Show(wbConfirmDeletion, wbInfo, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If (Jwb = vbOK) Then
                Dim recno As Integer
                Dim ln As Integer
                ' Covers the rows of the current selection, starting at its top row.
                For ln = rowIdx To ((cnt + rowIdx) - wbOne) Step wbOneOne
                    ' Column F holds the stored record number; only values above wbDef are sent
                    ' for deletion, but every visited row goes into selrowlist.
                    If (NullToString(Me.wbBukBu2.ActiveSheet("F" & ln).Value).Trim.Length > 0) Then
                        recno = CInt(IfNull(Me.wbBukBu2.ActiveSheet("F" & ln).Value, ""))
                        If (recno > wbDef) Then
                            Dim i = Me.lstrecnoAOC4.Add(recno)
                        End If
                    End If
                    Dim j = Me.selrowlist.Add(ln)
                Next
                delrowex2(lstrecnoAOC4)
            End If
        Else
            Dim Jwb As DialogResult = MessageBox.Show(wbNotChecked, wbInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


End Class
