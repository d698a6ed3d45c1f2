Imports W23ACBLL
Imports BrasatiaException
Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

#Region "Initialization & Variable Declaration"
    ''' <summary>
    ''' Holds the error object passed to izq.Insert. It is replaced through getNewObject just before
    ''' each insert, and its DatabaseError text is shown when Insert returns False.
    ''' </summary>
    Dim izo As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Wait form shown while totals are built and saved. Both branches close and dispose it after
    ''' Insert returns, whether it succeeds or fails.
    ''' </summary>
    Dim izw As frm_wait
    ''' <summary>
    ''' Offset added to the number from Frm_CurrYearColm, and Chr turns the sum into the column
    ''' character. For example, a sum of 67 gives "C".
    ''' </summary>
    Dim jaf As Integer
    ''' <summary>
    ''' Chooses the Bal_Act path. False goes straight to building and saving totals; True first asks
    ''' to overwrite the dates in jba and deletes them before rebuilding.
    ''' </summary>
    Dim jay As Boolean
    ''' <summary>
    ''' Does the same job as jay for the Reversal_Jvnumber path. False only calls jco; True runs the
    ''' delete prompt first.
    ''' </summary>
    Dim jaz As Boolean
    ''' <summary>
    ''' Date values, read with CStr, that are turned into a comma-separated list of SQL Cast
    ''' expressions for DeleteFinanceTagdata.
    ''' </summary>
    Dim jba As ArrayList
    ''' <summary>
    ''' Stores the confirmed column code, jbj + jaf, once the user presses OK.
    ''' </summary>
    Dim jbh As Integer
    ''' <summary>
    ''' Number read from Frm_CurrYearColm.Num after its dialog closes.
    ''' </summary>
    Dim jbj As Integer
    ''' <summary>
    ''' Answer to the insert confirmation; only a value of 1 lets the work go on.
    ''' </summary>
    Dim jbm As DialogResult

#End Region

    'Event to insert column for present Ac year 
    Private Sub jcb(ByVal sender As Object, ByVal e As System.EventArgs) Handles __nb7586d310e5efb1b7d10a917.Click
        ' Index 0 counts as nothing chosen, so only index 1 and above go on. Anything lower falls
        ' to the message and refocus at the end of the method.
        If cmb_tagtype.SelectedIndex >= 1 Then

            ' Frm_CurrYearColm is shown modally, and its Num property is read once the dialog
            ' closes. The reference is then released.
            Dim frmCurrYear As Frm_CurrYearColm
            frmCurrYear = New Frm_CurrYearColm
            Dim dlgResult As System.Windows.Forms.DialogResult = frmCurrYear.ShowDialog
            jbj = frmCurrYear.Num
            frmCurrYear.Dispose()
            frmCurrYear = Nothing
            If Chr(jbj + jaf) = "" Then
                Exit Sub
            End If

            ' The prompt names the column character Chr(jbj + jaf). Pressing OK returns
            ' DialogResult.OK, whose value is 1; Cancel ends the method with nothing changed.
            jbm = MessageBox.Show("Are you sure you want to insert " + Chr(jbj + jaf) + " from now", A.dy.vvc, MessageBoxButtons.OKCancel)
            If jbm = 1 Then
                jbh = jbj + jaf
                ' The branch is chosen by the trimmed ItemData of the selected combo item. Only
                ' "Bal_Act" and "Reversal_Jvnumber" do any work; any other tag type leaves the
                ' method after jbh is set.
                If cmb_tagtype.ItemData(cmb_tagtype.SelectedIndex).ToString.Trim = "Bal_Act" Then

                    If jay = False Then

                        ' The wait form is shown first, and DoEvents lets it paint before the long
                        ' synchronous work blocks the UI thread.
                        izw = New frm_wait
                        izw.Show()
                        Application.DoEvents()
                        ' jcp and then aard run before any totals are built. The overwrite branch
                        ' below keeps the same order.
                        jcp()
                        aard()

                        Dim grandtot As Double = 0.0
                        Dim grandpri As Double = 0.0
                        Dim motot As Double = 0.0
                        Dim modtot As Double = 0.0
                        ' After each four-argument jbo call, the code reads curBal and priBal as
                        ' that item's current-year and prior-year balances. jbn(n) supplies the
                        ' item for position n.
                        Dim curBal, priBal As Double

                        ' A new instance is created here, and the Insert at the end of this block
                        ' is called on it.
                        izq = New FinancialTag_BLL

                        ' Items 1 to 3 are summed into the subtotal passed to jbq at position 4.
                        ' For example, balances 10, 20 and 30 give 60 at position 4, and that
                        ' subtotal starts the first grand total.
                        jbo(jbn(1), 1, curBal, priBal)
                        motot = curBal
                        modtot = priBal
                        jbo(jbn(2), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(3), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbq(4, motot, modtot)
                        grandtot = motot
                        grandpri = modtot

                        motot = 0.0
                        modtot = 0.0
                        ' Item 5 is added straight to the grand total and belongs to no subtotal.
                        ' Items 6 to 9 are then summed for position 10.
                        jbo(jbn(5), 1, curBal, priBal)
                        grandtot += curBal
                        grandpri += priBal
                        jbo(jbn(6), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(7), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(8), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(9), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbq(10, motot, modtot)
                        grandtot += motot
                        grandpri += modtot

                        motot = 0.0
                        modtot = 0.0
                        ' Items 11 to 14 are summed for position 15. Position 16 then receives the
                        ' grand total of positions 4, 5, 10 and 15. With 60 at 4, 5 at item 5, 40
                        ' at 10 and 25 at 15, position 16 gets 130.
                        jbo(jbn(11), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(12), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(13), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(14), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbq(15, motot, modtot)
                        grandtot += motot
                        grandpri += modtot
                        jbq(16, grandtot, grandpri)

                        ' Every accumulator is reset because positions 17 to 34 form a second,
                        ' separate section. Nothing from position 16 carries over.
                        motot = 0.0
                        modtot = 0.0
                        grandtot = 0.0
                        grandpri = 0.0
                        ' Items 17 to 20 are summed for position 21, and that subtotal starts the
                        ' second grand total.
                        jbo(jbn(17), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(18), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(19), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(20), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbq(21, motot, modtot)
                        grandtot = motot
                        grandpri = modtot

                        motot = 0.0
                        modtot = 0.0
                        ' Items 22 to 25 are summed but get no subtotal position of their own.
                        ' Their sum goes straight into the grand total written at position 26. For
                        ' example, 100 at position 21 plus 50 from these items gives 150 at 26.
                        jbo(jbn(22), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(23), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(24), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(25), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        grandtot += motot
                        grandpri += modtot
                        jbq(26, grandtot, grandpri)

                        motot = 0.0
                        modtot = 0.0
                        ' Items 27 to 32 are summed for position 33. Position 34 receives the
                        ' position-26 total plus this subtotal, so 150 plus 70 gives 220.
                        jbo(jbn(27), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(28), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(29), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(30), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(31), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbo(jbn(32), 1, curBal, priBal)
                        motot += curBal
                        modtot += priBal
                        jbq(33, motot, modtot)
                        grandtot += motot
                        grandpri += modtot
                        jbq(34, grandtot, grandpri)

                        izo = BrasatiaException.BrasatiaException.getNewObject()

                        ' The totals are saved only when Insert returns True. After that, the
                        ' refresh calls run in a fixed order, jbw, jbx, jcl, jck, jcm, jcn and
                        ' jcj, while the wait form is still up.
                        If izq.Insert(izo, A.dy.vvs) Then
                            jbw()
                            jbx()
                            jcl()
                            jck()
                            jcm()
                            jcn()
                            jcj()
                            ' The wait form is closed before the result message so it does not
                            ' stay on screen behind the dialog.
                            izw.Close()
                            Application.DoEvents()
                            ' This one-argument jbo call takes the second node of the tree's
                            ' top-level Nodes and runs after the refresh calls.
                            jbo(__n4d7b3ef7300acf70c892d832.Nodes(1))
                            Dim msgdone As DialogResult = MessageBox.Show("Data Successsfully updated....", A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            izw.Close()
                            Application.DoEvents()
                            Dim msgerr As DialogResult = MessageBox.Show(izo.DatabaseError, A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        ' Both outcomes reach this point, so the wait form is disposed whether the
                        ' insert succeeded or failed.
                        izw.Dispose()
                        Application.DoEvents()

                    Else

                        ' turn user given date values and converting to string
                        Dim strDates As String = ""
                        ' Each entry becomes Cast('value' AS Date). Commas go after every entry
                        ' except the last, and single quotes are doubled so a quote stays inside
                        ' the SQL literal. For example, entries d1 and d2 give "Cast('d1' AS
                        ' Date),  Cast('d2' AS Date) ".
                        For idx As Integer = 0 To jba.Count - 1
                            If idx = 0 And jba.Count > 1 Then
                                strDates = "Cast('" & CStr(jba(idx)).Replace("'", "''") & "' AS Date)" & ", "
                            ElseIf idx = jba.Count - 1 Then
                                strDates = strDates & " " & "Cast('" & CStr(jba(idx)).Replace("'", "''") & "' AS Date)" & " "
                            Else
                                strDates = strDates & " " & "Cast('" & CStr(jba(idx)).Replace("'", "''") & "' AS Date)" & ", "
                            End If
                        Next

                        ' check if user want to clear existing data of given period of time and inserting again from now
                        ' otherwise data will not be inserted

                        If MessageBox.Show("Would you like to overwrite already existing data?", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = 1 Then
                            ' The existing tag data for izt and the listed dates is deleted under
                            ' a wait cursor. The instance is then dropped, and a new one is
                            ' created before the totals are rebuilt.
                            Cursor = Cursors.WaitCursor
                            izq = New FinancialTag_BLL
                            izq.DeleteFinanceTagdata(izt, A.dy.vvs, strDates)
                            izq = Nothing
                            ' jbw and jbx run right after the delete, the same pair that begins
                            ' the refresh after a successful insert.
                            jbw()
                            jbx()
                            Cursor = Cursors.Default

                            ' The wait form only appears once the delete has finished and the
                            ' normal cursor is back.
                            izw = New frm_wait
                            izw.Show()
                            Application.DoEvents()

                            ' The rebuild follows the same order as the direct path: jcp, then
                            ' aard, then the totals, then Insert.
                            jcp()

                            Dim msresult As Boolean
                            msresult = aard()

                            ' These accumulators match the direct path's: total/toatl1 act as
                            ' grandtot/grandpri, and noutot/noutpri act as motot/modtot. Any
                            ' change to the item grouping or jbq positions must be made in both
                            ' copies.
                            Dim total As Double = 0.0
                            Dim toatl1 As Double = 0.0
                            Dim noutot As Double = 0.0
                            Dim noutpri As Double = 0.0
                            Dim utotc, utotp As Double

                            izq = New FinancialTag_BLL

                            ' Items 1 to 3 go to position 4, item 5 goes straight into the grand
                            ' total, items 6 to 9 go to 10, items 11 to 14 go to 15, and the grand
                            ' total goes to 16.
                            jbo(jbn(1), 1, utotc, utotp)
                            noutot = utotc
                            noutpri = utotp
                            jbo(jbn(2), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(3), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbq(4, noutot, noutpri)
                            total = noutot
                            toatl1 = noutpri

                            noutot = 0.0
                            noutpri = 0.0
                            jbo(jbn(5), 1, utotc, utotp)
                            total = total + utotc
                            toatl1 = toatl1 + utotp
                            jbo(jbn(6), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(7), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(8), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(9), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbq(10, noutot, noutpri)
                            total = total + noutot
                            toatl1 = toatl1 + noutpri

                            noutot = 0.0
                            noutpri = 0.0
                            jbo(jbn(11), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(12), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(13), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(14), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbq(15, noutot, noutpri)
                            total = total + noutot
                            toatl1 = toatl1 + noutpri
                            jbq(16, total, toatl1)

                            ' The second section is rebuilt the same way: items 17 to 20 give
                            ' position 21, items 22 to 25 are added only into 26, items 27 to 32
                            ' give 33, and the grand total goes to 34.
                            noutot = 0.0
                            noutpri = 0.0
                            total = 0.0
                            toatl1 = 0.0
                            jbo(jbn(17), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(18), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(19), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(20), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbq(21, noutot, noutpri)
                            total = noutot
                            toatl1 = noutpri

                            noutot = 0.0
                            noutpri = 0.0
                            jbo(jbn(22), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(23), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(24), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(25), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            total = total + noutot
                            toatl1 = toatl1 + noutpri
                            jbq(26, total, toatl1)

                            noutot = 0.0
                            noutpri = 0.0
                            jbo(jbn(27), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(28), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(29), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(30), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(31), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbo(jbn(32), 1, utotc, utotp)
                            noutot = noutot + utotc
                            noutpri = noutpri + utotp
                            jbq(33, noutot, noutpri)
                            total = total + noutot
                            toatl1 = toatl1 + noutpri
                            jbq(34, total, toatl1)

                            ' A new error object goes to Insert, so a failure message shows what
                            ' this insert reported.
                            izo = BrasatiaException.BrasatiaException.getNewObject()

                            ' On success, the refresh sequence runs in the same order as in the
                            ' direct path before the wait form closes.
                            If izq.Insert(izo, A.dy.vvs) Then
                                jbw()
                                jbx()
                                jcl()
                                jck()
                                jcm()
                                jcn()
                                jcj()
                                izw.Close()
                                Application.DoEvents()
                                jbo(__n4d7b3ef7300acf70c892d832.Nodes(1))
                                MessageBox.Show("Data Successsfully updated....", A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                izw.Close()
                                Application.DoEvents()
                                MessageBox.Show(izo.DatabaseError, A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                            ' The wait form is disposed on both outcomes, as in the direct path.
                            izw.Dispose()
                            Application.DoEvents()

                        End If   'Over write clicked

                    End If 'block chk for bal act loop


                ElseIf cmb_tagtype.ItemData(cmb_tagtype.SelectedIndex).ToString.Trim = "Reversal_Jvnumber" Then

                    ' When jaz is False, only jco runs; nothing is deleted and no totals are built
                    ' here.
                    If jaz = False Then
                        jco()

                    Else

                        ' turn user given date values and converting to string
                        Dim strDates As String = ""
                        ' The date list is built the same way as in the Bal_Act overwrite branch.
                        For idx As Integer = 0 To jba.Count - 1
                            If idx = 0 And jba.Count > 1 Then
                                strDates = "Cast('" & CStr(jba(idx)).Replace("'", "''") & "' AS Date)" & ", "
                            ElseIf idx = jba.Count - 1 Then
                                strDates = strDates & " " & "Cast('" & CStr(jba(idx)).Replace("'", "''") & "' AS Date)" & " "
                            Else
                                strDates = strDates & " " & "Cast('" & CStr(jba(idx)).Replace("'", "''") & "' AS Date)" & ", "
                            End If
                        Next

                        ' The delete runs only when the user presses OK, and jbw and jbx then
                        ' follow it.
                        If MessageBox.Show("Would you like to overwrite already existing data?", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = 1 Then
                            Cursor = Cursors.WaitCursor
                            izq = New FinancialTag_BLL
                            izq.DeleteFinanceTagdata(izt, A.dy.vvs, strDates)
                            izq = Nothing
                            jbw()
                            jbx()
                            Cursor = Cursors.Default
                        End If
                        ' jco runs whether or not the overwrite was confirmed, so Cancel skips
                        ' only the delete.
                        jco()
                    End If

                End If 'end of main cmbtype selectindex check


            End If

        Else
            ' For choose option AcYear from the combo
            Dim msgs As DialogResult
            ' The message is shown, and focus then returns to the combo so a choice can be made
            ' before clicking again.
            msgs = MessageBox.Show("Please select the financial year.", A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim setfoucs As Boolean
            setfoucs = cmb_tagtype.Focus()
        End If
    End Sub

End Class
