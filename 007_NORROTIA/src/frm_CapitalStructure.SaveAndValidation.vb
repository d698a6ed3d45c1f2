Imports W23ACBLL


Partial Public Class frm_CapitalStructure
    Inherits Form

    ''' <summary>
    ''' Wait form that DataSave closes and disposes on both the success and failure paths, so it
    ''' must already hold a form before a save reaches those calls.
    ''' </summary>
    Dim ofrm_wait As frm_wait
    ''' <summary>
    ''' Error holder that each save replaces with a new one before calling Insert; after a failed
    ''' insert, its DatabaseError text is what the user sees.
    ''' </summary>
    Dim wex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Business-layer object that exists only for one save: created after validation passes and set
    ''' to Nothing once the result has been shown.
    ''' </summary>
    Dim bllObj As CapitalStructure_BLL


    'Save record in to the database
    Private Sub DataSave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bndSave.Click

        ' When validation fails, ValidationCheck has already shown a message and moved focus, so
        ' nothing is linked, saved or closed here.
        If ValidationCheck() Then
            bllObj = New CapitalStructure_BLL()
            wex = BrasatiaException.BrasatiaException.getNewObject()
            ofrm_wait = New frm_wait
            ofrm_wait.Show()

            ' Each grid row from 2 to 21 links its E-column control to an odd-numbered text member
            ' and its G-column control to the next even one. Row n maps to members 2n-3 and 2n-2,
            ' so row 2 gives 1 and 2, and row 21 gives 39 and 40. Tag.ToString throws if any of
            ' these controls has no Tag.
            ExcelToFormControlLink(E_r_c_a__2.Tag.ToString(), UltraTextMember1)
            ExcelToFormControlLink(G_r_c_a__2.Tag.ToString(), UltraTextMember2)
            ExcelToFormControlLink(E_r_c_a__3.Tag.ToString(), UltraTextMember3)
            ExcelToFormControlLink(G_r_c_a__3.Tag.ToString(), UltraTextMember4)
            ExcelToFormControlLink(E_r_c_a__4.Tag.ToString(), UltraTextMember5)
            ExcelToFormControlLink(G_r_c_a__4.Tag.ToString(), UltraTextMember6)
            ExcelToFormControlLink(E_r_c_a__5.Tag.ToString(), UltraTextMember7)
            ExcelToFormControlLink(G_r_c_a__5.Tag.ToString(), UltraTextMember8)
            ExcelToFormControlLink(E_r_c_a__6.Tag.ToString(), UltraTextMember9)
            ExcelToFormControlLink(G_r_c_a__6.Tag.ToString(), UltraTextMember10)
            ExcelToFormControlLink(E_r_c_a__7.Tag.ToString(), UltraTextMember11)
            ExcelToFormControlLink(G_r_c_a__7.Tag.ToString(), UltraTextMember12)
            ExcelToFormControlLink(E_r_c_a__8.Tag.ToString(), UltraTextMember13)
            ExcelToFormControlLink(G_r_c_a__8.Tag.ToString(), UltraTextMember14)
            ExcelToFormControlLink(E_r_c_a__9.Tag.ToString(), UltraTextMember15)
            ExcelToFormControlLink(G_r_c_a__9.Tag.ToString(), UltraTextMember16)
            ExcelToFormControlLink(E_r_c_a__10.Tag.ToString(), UltraTextMember17)
            ExcelToFormControlLink(G_r_c_a__10.Tag.ToString(), UltraTextMember18)
            ExcelToFormControlLink(E_r_c_a__11.Tag.ToString(), UltraTextMember19)
            ExcelToFormControlLink(G_r_c_a__11.Tag.ToString(), UltraTextMember20)
            ExcelToFormControlLink(E_r_c_a__12.Tag.ToString(), UltraTextMember21)
            ExcelToFormControlLink(G_r_c_a__12.Tag.ToString(), UltraTextMember22)
            ExcelToFormControlLink(E_r_c_a__13.Tag.ToString(), UltraTextMember23)
            ExcelToFormControlLink(G_r_c_a__13.Tag.ToString(), UltraTextMember24)
            ExcelToFormControlLink(E_r_c_a__14.Tag.ToString(), UltraTextMember25)
            ExcelToFormControlLink(G_r_c_a__14.Tag.ToString(), UltraTextMember26)
            ExcelToFormControlLink(E_r_c_a__15.Tag.ToString(), UltraTextMember27)
            ExcelToFormControlLink(G_r_c_a__15.Tag.ToString(), UltraTextMember28)
            ExcelToFormControlLink(E_r_c_a__16.Tag.ToString(), UltraTextMember29)
            ExcelToFormControlLink(G_r_c_a__16.Tag.ToString(), UltraTextMember30)
            ExcelToFormControlLink(E_r_c_a__17.Tag.ToString(), UltraTextMember31)
            ExcelToFormControlLink(G_r_c_a__17.Tag.ToString(), UltraTextMember32)
            ExcelToFormControlLink(E_r_c_a__18.Tag.ToString(), UltraTextMember33)
            ExcelToFormControlLink(G_r_c_a__18.Tag.ToString(), UltraTextMember34)
            ExcelToFormControlLink(E_r_c_a__19.Tag.ToString(), UltraTextMember35)
            ExcelToFormControlLink(G_r_c_a__19.Tag.ToString(), UltraTextMember36)
            ExcelToFormControlLink(E_r_c_a__20.Tag.ToString(), UltraTextMember37)
            ExcelToFormControlLink(G_r_c_a__20.Tag.ToString(), UltraTextMember38)
            ExcelToFormControlLink(E_r_c_a__21.Tag.ToString(), UltraTextMember39)
            ExcelToFormControlLink(G_r_c_a__21.Tag.ToString(), UltraTextMember40)

            ' Insert gets the shared sqlControlsSaveCollection and this save's wex, and its
            ' Boolean result picks the branch.
            If (bllObj.Insert(sqlControlsSaveCollection, wex)) Then
                ' These two recalculations run only after a successful insert, never after a
                ' failed one.
                TotSubscribedAmtCalc()
                AmountCalc()
                ofrm_wait.Close()
                ' Pumping messages here lets the closed wait form leave the screen before the
                ' modal message box blocks the UI thread.
                Application.DoEvents()
                MessageBox.Show("Record Saved Successfully", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                ofrm_wait.Close()
                Application.DoEvents()
                Dim r As DialogResult = MessageBox.Show(wex.DatabaseError, appMssg, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' Cleanup runs after either branch. The wait form is disposed here after being closed
            ' above, so the next save needs a new one.
            bllObj = Nothing
            ofrm_wait.Dispose()
            Application.DoEvents()

        End If

    End Sub

    'Check Validations  
    Private Function ValidationCheck() As Boolean

        ' The result starts True and becomes False only in the one branch that fires. Because the
        ' rules form a single ElseIf chain, only the first broken rule is reported and focused on
        ' each call. Val reads empty or non-numeric text as 0, and <> compares Doubles exactly.
        ValidationCheck = True

        ' Members 4 and 7 are the products kept up to date by the TextChanged handlers below.
        ' Example: 2=10, 3=5 gives 4=50; 5=4, 6=5 gives 7=20; with 9=30, member 1 must equal 100
        ' exactly, and 99 fails.
        If Val(UltraTextMember1.Text) <> (Val(UltraTextMember4.Text) + Val(UltraTextMember7.Text) + Val(UltraTextMember9.Text)) Then

            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("E2 must equal G3 + E5 + E6.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl1
            UltraTextMember1.Focus()

        ElseIf Val(UltraTextMember1.Text) < Val(UltraTextMember10.Text) Then

            ' The first tab's bound checks require member n to be at least member n+9 (1≥10, 2≥11,
            ' 3≥12, 5≥14, 6≥15). Focus goes to the right-hand member, the one that is too large.
            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("G6 cannot be more than E2.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl1
            UltraTextMember10.Focus()

        ElseIf Val(UltraTextMember2.Text) < Val(UltraTextMember11.Text) Then

            ValidationCheck = False
            MessageBox.Show("E7 cannot be more than G2.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl1
            UltraTextMember11.Focus()

        ElseIf Val(UltraTextMember3.Text) < Val(UltraTextMember12.Text) Then

            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("G7 cannot be more than E3.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl1
            UltraTextMember12.Focus()

        ElseIf Val(UltraTextMember5.Text) < Val(UltraTextMember14.Text) Then

            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("G8 cannot be more than E4.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl1
            UltraTextMember14.Focus()

        ElseIf Val(UltraTextMember6.Text) < Val(UltraTextMember15.Text) Then

            ValidationCheck = False
            MessageBox.Show("E9 cannot be more than G4.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl1
            UltraTextMember15.Focus()

        ElseIf Val(UltraTextMember10.Text) <> (Val(UltraTextMember13.Text) + Val(UltraTextMember16.Text)) Then

            ' The total in member 10 must equal 13 plus 16. For example, 13=40 and 16=60 need
            ' 10=100. Because member 1≥10 was checked just before, this total is also capped by
            ' member 1.
            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("G6 must equal E8 + G9.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl1
            UltraTextMember10.Focus()

        ElseIf Val(UltraTextMember10.Text) < Val(UltraTextMember17.Text) Then

            ' From here the rules switch to the second tab, and the offset changes to 7 (10≥17,
            ' 11≥18, 12≥19, 14≥21, 15≥22). This links each first-tab figure to its counterpart
            ' there.
            ValidationCheck = False
            MessageBox.Show("E10 cannot be more than G6.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl2
            UltraTextMember17.Focus()

        ElseIf Val(UltraTextMember11.Text) < Val(UltraTextMember18.Text) Then

            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("G10 cannot be more than E7.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl2
            UltraTextMember18.Focus()

        ElseIf Val(UltraTextMember12.Text) < Val(UltraTextMember19.Text) Then

            ValidationCheck = False
            MessageBox.Show("E11 cannot be more than G7.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl2
            UltraTextMember19.Focus()

        ElseIf Val(UltraTextMember14.Text) < Val(UltraTextMember21.Text) Then

            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("E12 cannot be more than G8.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl2
            UltraTextMember21.Focus()

        ElseIf Val(UltraTextMember15.Text) < Val(UltraTextMember22.Text) Then

            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("G12 cannot be more than E9.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl2
            UltraTextMember22.Focus()

        ElseIf Val(UltraTextMember17.Text) <> (Val(UltraTextMember20.Text) + Val(UltraTextMember23.Text)) Then

            ' This is the same sub-total rule one level down, 17 = 20 + 23. It is checked only
            ' after the bound checks on 17's inputs above have passed.
            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("E10 must equal G11 + E13.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl2
            UltraTextMember17.Focus()

        ElseIf Val(UltraTextMember17.Text) < Val(UltraTextMember24.Text) Then

            ' This is a third level with the offset 7 again (17≥24, 18≥25, 19≥26, 21≥28, 22≥29),
            ' followed by the total 24 = 27 + 30.
            ValidationCheck = False
            MessageBox.Show("G13 cannot be more than E10.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl2
            UltraTextMember24.Focus()

        ElseIf Val(UltraTextMember18.Text) < Val(UltraTextMember25.Text) Then

            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("E14 cannot be more than G10.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl2
            UltraTextMember25.Focus()

        ElseIf Val(UltraTextMember19.Text) < Val(UltraTextMember26.Text) Then

            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("G14 cannot be more than E11.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl2
            UltraTextMember26.Focus()

        ElseIf Val(UltraTextMember21.Text) < Val(UltraTextMember28.Text) Then

            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("G15 cannot be more than E12.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl2
            UltraTextMember28.Focus()

        ElseIf Val(UltraTextMember22.Text) < Val(UltraTextMember29.Text) Then

            ValidationCheck = False
            MessageBox.Show("E16 cannot be more than G12.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl2
            UltraTextMember29.Focus()

        ElseIf Val(UltraTextMember24.Text) <> (Val(UltraTextMember27.Text) + Val(UltraTextMember30.Text)) Then

            ValidationCheck = False
            MessageBox.Show("G13 must equal E15 + G16.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl2
            UltraTextMember24.Focus()

        ElseIf Val(UltraTextMember31.Text) <> (Val(UltraTextMember34.Text) + Val(UltraTextMember37.Text) + Val(UltraTextMember40.Text)) Then

            ' This is the only rule on the fourth tab: member 31 must equal the sum of 34, 37 and
            ' 40, the G-column members of rows 18, 19 and 21.
            ValidationCheck = False
            Dim r As DialogResult = MessageBox.Show("E17 must equal G18 + E20 + G21.", appMssg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UcBorshoItemPressControl1.SelectedTab = UltraTabPageControl4
            UltraTextMember31.Focus()
        Else

            ' The Else branch and the final Return give the same value. ValidationCheck is True
            ' here only because no rule fired.
            Return ValidationCheck
        End If

        Return ValidationCheck
    End Function

    ''' <summary>
    ''' This handler runs on the worker's thread, so InvokeRequired is normally True there. The save
    ''' then runs on the UI thread through Invoke, and the worker stays blocked until it finishes.
    ''' The Else branch only queues the save with BeginInvoke and returns at once.
    ''' </summary>
    Private Sub bg1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg1.DoWork
        If InvokeRequired Then
            Invoke(New DelegateSetControlValue(AddressOf DataSave))
        Else
            BeginInvoke(New DelegateSetControlValue(AddressOf DataSave))
        End If

    End Sub

    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bndClose.Click
        Me.Close()
    End Sub

    Private Sub frmCapitalStructure_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Key code 27 is Escape, which closes the form the same way as the Close button.
        If e.KeyCode = 27 Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' The amount in member 4 is quantity times rate, members 2 and 3, each read with Val. For
    ''' example, "10" and "5" write "50"; a box still empty counts as 0.
    ''' </summary>
    Private Sub UltraTextMember2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTextMember2.TextChanged
        UltraTextMember4.Text = Val(UltraTextMember2.Text) * Val(UltraTextMember3.Text)
    End Sub

    ''' <summary>
    ''' The same formula is repeated here so the amount is rewritten whichever of its two inputs
    ''' changes.
    ''' </summary>
    Private Sub UltraTextMember3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTextMember3.TextChanged
        UltraTextMember4.Text = Val(UltraTextMember2.Text) * Val(UltraTextMember3.Text)
    End Sub

    ''' <summary>
    ''' Member 7 is kept as member 5 times member 6 in the same way. Together with member 4, it
    ''' feeds the first rule in ValidationCheck.
    ''' </summary>
    Private Sub UltraTextMember5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTextMember5.TextChanged
        UltraTextMember7.Text = Val(UltraTextMember5.Text) * Val(UltraTextMember6.Text)
    End Sub

    ''' <summary>
    ''' This mirrors the handler above, so editing either input recomputes member 7.
    ''' </summary>
    Private Sub UltraTextMember6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTextMember6.TextChanged
        UltraTextMember7.Text = Val(UltraTextMember5.Text) * Val(UltraTextMember6.Text)
    End Sub

End Class
