Imports WebUtilCS
Imports W23ACEntity
Imports W23ACBLL
Imports System.Drawing.Printing
Partial Public Class frm_Form2
    Inherits Form

    ''' <summary>
    ''' Returns True as soon as one check fails and False only when every check passes, so a True
    ''' result means "do not save". The checks run in a fixed order and stop at the first failure.
    ''' Each failure selects the tab page holding the field, shows a message, moves focus there and,
    ''' for some value fields, clears the field. The tab is selected before Focus is called because
    ''' a control on a hidden tab page cannot take focus.
    ''' </summary>
    Private Function aarv() As Boolean
        Dim m_Total As Double
        Dim m_Value As Double
        '------------------------------------------------
        If Me.chk_MFSONLN.Checked Then
            ' The order here decides which missing field is reported first. text7 on tab 0 is
            ' checked before text3 on tab 1, so if both are empty only the text7 message appears.
            If Me.text7.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(0)
                MessageBox.Show("العنـــوان التفصيلي مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.text7.Focus()
                Return True
            End If
            If Me.text3.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(1)
                MessageBox.Show("فئة النشاط مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.text3.Focus()
                Return True
            End If
            ' Tab 1 is selected before this message, so txt_mas211 is focused on its own page.
            If Me.txt_mas211.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(1)
                MessageBox.Show("العملة  مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_mas211.Focus()
                Return True
            End If
            ' The text is trimmed before it is compared, so " 0 " is caught here but "00" or "0.0"
            ' is not. The field is then cleared, so if the online box is still ticked on the next
            ' run, the empty check above reports it instead.
            If Me.txt_mas211.Text.Trim = "0" Then
                MessageBox.Show("العملة  غير صحيحة", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_mas211.Text = ""
                Me.txt_mas211.Focus()
                Return True
            End If
            ' In the online path, the save is blocked while chk_0073 is unticked, so this option
            ' must be ticked for online filing.
            If Me.chk_0073.Checked = False Then
                Me.TabCtrl.SelectTab(5)
                MessageBox.Show("فرع شركة اجنبية  مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.chk_0073.Focus()
                Return True
            End If
            If Me.txt_mas011.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(5)
                MessageBox.Show("عنوان الشركة الاجنبية الام  مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_mas011.Focus()
                Return True
            End If
        End If
        '------------------------------------------------------------
        If Me.txt_mas011.Text.Trim.Length < 3 And Me.txt_mas011.Text.Trim.Length > 0 Then
            Me.TabCtrl.SelectTab(5)
            MessageBox.Show("القيمة غير صحيحة", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_mas011.Focus()
            Return True
        End If
        ' The chk_0091 to chk_0097 boxes are looked at only while chk_0077 is ticked. When it is
        ' unticked, this whole group is skipped.
        If Me.chk_0077.Checked Then
            If Not (Me.chk_0091.Checked = True Or Me.chk_0092.Checked = True Or Me.chk_0093.Checked = True Or Me.chk_0094.Checked = True Or Me.chk_0095.Checked = True Or Me.chk_0096.Checked = True Or Me.chk_0097.Checked = True) Then
                Me.TabCtrl.SelectTab(2)
                MessageBox.Show("يجب تسجيل على الاقل شخص واحد", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.chk_0091.Focus()
                Return True
            End If
        End If
        '---------------------------------
        If Me.txt_ValueA1.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueA1.Focus()
            Return True
        End If
        If Me.txt_ValueA1.Text.Trim.Length > 0 Or Me.txt_ValueA1.Text <> "0" Then
            ' Detail is tested before SubValue, so when both are empty the focus lands on the
            ' Detail field, and the user fixes them one save attempt at a time.
            If Me.txt_DetailA1.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_DetailA1.Focus()
                Return True
            End If
            If Me.txt_SubValueA1.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_SubValueA1.Focus()
                Return True
            End If
        End If
        If Me.txt_ValueB1.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueB1.Focus()
            Return True
        End If
        If Me.txt_ValueB1.Text.Trim.Length > 0 Or Me.txt_ValueB1.Text <> "0" Then
            If Me.txt_DetailB1.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_DetailB1.Focus()
                Return True
            End If
            If Me.txt_SubValueB1.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_SubValueB1.Focus()
                Return True
            End If
        End If
        ' A Code1 of "0" is rejected and cleared. An empty Code1 passes, because the check below
        ' only requires CodeDetail1 when Code1 has text. For example, Code1 "5" with an empty
        ' CodeDetail1 fails, while Code1 "" with an empty CodeDetail1 passes.
        If Me.txt_Code1.Text.Trim = "0" Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة غير صحيحة", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Code1.Text = ""
            Me.txt_Code1.Focus()
            Return True
        End If
        If Me.txt_Code1.Text.Trim.Length > 0 Then
            If Me.txt_CodeDetail1.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_CodeDetail1.Focus()
                Return True
            End If
        End If
        ' Required1 is mandatory whatever the values of row 1 are.
        If Me.txt_Required1.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Required1.Focus()
            Return True
        End If
        ' Row 2 repeats the row 1 pattern: ValueA2 and ValueB2 must be filled, each followed by
        ' its Detail and SubValue. Unlike row 1, row 2 has no Code field.
        If Me.txt_ValueA2.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueA2.Focus()
            Return True
        End If
        If Me.txt_ValueA2.Text.Trim.Length > 0 Or Me.txt_ValueA2.Text <> "0" Then
            If Me.txt_DetailA2.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_DetailA2.Focus()
                Return True
            End If
            If Me.txt_SubValueA2.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_SubValueA2.Focus()
                Return True
            End If
        End If
        If Me.txt_ValueB2.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueB2.Focus()
            Return True
        End If
        If Me.txt_ValueB2.Text.Trim.Length > 0 Or Me.txt_ValueB2.Text <> "0" Then
            If Me.txt_DetailB2.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_DetailB2.Focus()
                Return True
            End If
            If Me.txt_SubValueB2.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_SubValueB2.Focus()
                Return True
            End If
        End If
        If Me.txt_Required2.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Required2.Focus()
            Return True
        End If
        If Me.txt_ValueA3.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueA3.Focus()
            Return True
        End If
        If Me.txt_ValueA3.Text.Trim.Length > 0 Or Me.txt_ValueA3.Text <> "0" Then
            If Me.txt_DetailA3.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_DetailA3.Focus()
                Return True
            End If
            If Me.txt_SubValueA3.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_SubValueA3.Focus()
                Return True
            End If
        End If
        If Me.txt_ValueB3.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueB3.Focus()
            Return True
        End If
        If Me.txt_ValueB3.Text.Trim.Length > 0 Or Me.txt_ValueB3.Text <> "0" Then
            If Me.txt_DetailB3.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_DetailB3.Focus()
                Return True
            End If
            If Me.txt_SubValueB3.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_SubValueB3.Focus()
                Return True
            End If
        End If
        If Me.txt_Required3.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Required3.Focus()
            Return True
        End If
        If Me.txt_ValueA4.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueA4.Focus()
            Return True
        End If
        If Me.txt_ValueA4.Text.Trim.Length > 0 Or Me.txt_ValueA4.Text <> "0" Then
            If Me.txt_DetailA4.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_DetailA4.Focus()
                Return True
            End If
            If Me.txt_SubValueA4.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_SubValueA4.Focus()
                Return True
            End If
        End If
        If Me.txt_ValueB4.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueB4.Focus()
            Return True
        End If
        If Me.txt_ValueB4.Text.Trim.Length > 0 Or Me.txt_ValueB4.Text <> "0" Then
            If Me.txt_DetailB4.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_DetailB4.Focus()
                Return True
            End If
            If Me.txt_SubValueB4.Text.Trim.Length = 0 Then
                Me.TabCtrl.SelectTab(3)
                MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txt_SubValueB4.Focus()
                Return True
            End If
        End If
        ' On tab 4 the declared total and Required4 to Required10 form one ElseIf chain. Only the
        ' first empty field in that order is reported, and the later ones are not looked at until
        ' it is filled.
        If Me.txt_TotalValue.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(4)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_TotalValue.Focus()
            Return True
        ElseIf Me.txt_Required4.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(4)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Required4.Focus()
            Return True
        ElseIf Me.txt_Required5.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(4)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Required5.Focus()
            Return True
        ElseIf Me.txt_Required6.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(4)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Required6.Focus()
            Return True
        ElseIf Me.txt_Required7.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(4)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Required7.Focus()
            Return True
        ElseIf Me.txt_Required8.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(4)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Required8.Focus()
            Return True
        ElseIf Me.txt_Required9.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(4)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Required9.Focus()
            Return True
        ElseIf Me.txt_Required10.Text.Trim.Length = 0 Then
            Me.TabCtrl.SelectTab(4)
            MessageBox.Show("البيان مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Required10.Focus()
            Return True
        End If
        '---------------------------------
        m_Value = CDbl(Cmn.NZ(Me.txt_mas211.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.text3.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(1)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_mas211.Text = ""
            Me.txt_mas211.Focus()
            Return True
        End If
        ' From here each row-2 value on tab 3 must not exceed the matching row-1 value, row 3 must
        ' not exceed row 2, and row 4 must not exceed row 3. Together this gives A1 ≥ A2 ≥ A3 ≥
        ' A4, and the same holds for the B values and both SubValue columns. The test uses ">", so
        ' equal values pass. m_Value and m_Total are class fields reused as scratch values and
        ' overwritten by every pair.
        m_Value = CDbl(Cmn.NZ(Me.txt_ValueA2.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.txt_ValueA1.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The smaller-side field is cleared, not the total. On the next call the empty check
            ' for txt_ValueA2 earlier in this function fails first, so the comparisons are only
            ' reached again once a new value is typed.
            Me.txt_ValueA2.Text = ""
            Me.txt_ValueA2.Focus()
            Return True
        End If
        m_Value = CDbl(Cmn.NZ(Me.txt_SubValueA2.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.txt_SubValueA1.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_SubValueA2.Text = ""
            Me.txt_SubValueA2.Focus()
            Return True
        End If
        m_Value = CDbl(Cmn.NZ(Me.txt_ValueB2.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.txt_ValueB1.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueB2.Text = ""
            Me.txt_ValueB2.Focus()
            Return True
        End If
        m_Value = CDbl(Cmn.NZ(Me.txt_SubValueB2.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.txt_SubValueB1.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_SubValueB2.Text = ""
            Me.txt_SubValueB2.Focus()
            Return True
        End If
        ' Row 3 is compared with row 2, not with row 1, so the chain is checked link by link. For
        ' example, with A1=100, A2=60 and A3=70, the row-2 check passes (60 ≤ 100), and then this
        ' check fails (70 > 60), so txt_ValueA3 is cleared.
        m_Value = CDbl(Cmn.NZ(Me.txt_ValueA3.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.txt_ValueA2.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueA3.Text = ""
            Me.txt_ValueA3.Focus()
            Return True
        End If
        m_Value = CDbl(Cmn.NZ(Me.txt_SubValueA3.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.txt_SubValueA2.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_SubValueA3.Text = ""
            Me.txt_SubValueA3.Focus()
            Return True
        End If
        m_Value = CDbl(Cmn.NZ(Me.txt_ValueB3.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.txt_ValueB2.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueB3.Text = ""
            Me.txt_ValueB3.Focus()
            Return True
        End If
        m_Value = CDbl(Cmn.NZ(Me.txt_SubValueB3.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.txt_SubValueB2.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_SubValueB3.Text = ""
            Me.txt_SubValueB3.Focus()
            Return True
        End If
        ' Row 4 closes the chain against row 3, in the same order as above: ValueA, SubValueA,
        ' ValueB, then SubValueB.
        m_Value = CDbl(Cmn.NZ(Me.txt_ValueA4.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.txt_ValueA3.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueA4.Text = ""
            Me.txt_ValueA4.Focus()
            Return True
        End If
        m_Value = CDbl(Cmn.NZ(Me.txt_SubValueA4.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.txt_SubValueA3.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_SubValueA4.Text = ""
            Me.txt_SubValueA4.Focus()
            Return True
        End If
        m_Value = CDbl(Cmn.NZ(Me.txt_ValueB4.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.txt_ValueB3.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_ValueB4.Text = ""
            Me.txt_ValueB4.Focus()
            Return True
        End If
        m_Value = CDbl(Cmn.NZ(Me.txt_SubValueB4.Text.Trim, "0"))
        m_Total = CDbl(Cmn.NZ(Me.txt_SubValueB3.Text.Trim, "0"))
        If m_Value > m_Total Then
            Me.TabCtrl.SelectTab(3)
            MessageBox.Show("القيمة اكبر من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_SubValueB4.Text = ""
            Me.txt_SubValueB4.Focus()
            Return True
        End If
        '---------------------------------
        m_Value = CDbl(Cmn.NZ(Me.txt_TotalValue.Text.Trim, "0"))
        Dim dblTotal1 As Double = 0
        Dim dblTotal2, dblTotal3 As Double
        Dim v, x As Integer
        ' Column 0 of each row is never read. Only subitems 1 to 4 are used. An empty list leaves
        ' the loop body unrun, so dblTotal1 stays 0.
        For v = 0 To Me.lvw_Items1.Items.Count - 1
            dblTotal1 = dblTotal1 + (CDbl(Cmn.NZ(Me.lvw_Items1.Items(v).SubItems(1).Text.Trim, "0")) + CDbl(Cmn.NZ(Me.lvw_Items1.Items(v).SubItems(2).Text.Trim, "0")) + CDbl(Cmn.NZ(Me.lvw_Items1.Items(v).SubItems(3).Text.Trim, "0")) + CDbl(Cmn.NZ(Me.lvw_Items1.Items(v).SubItems(4).Text.Trim, "0")))
        Next
        dblTotal2 = 0
        For x = 0 To Me.lvw_Items2.Items.Count - 1
            ' Each lvw_Items2 row adds the products of four column pairs: 1×2, 3×4, 5×6 and 7×8.
            ' For example, a row reading 2, 10, 3, 5, 0, 0, 0, 0 in columns 1 to 8 adds 2×10 + 3×5
            ' = 35. A blank cell becomes "0" through NZ, so it zeroes only its own pair.
            dblTotal2 = dblTotal2 + (Cmn.NZ(Me.lvw_Items2.Items(x).SubItems(1).Text.Trim, "0") * Cmn.NZ(Me.lvw_Items2.Items(x).SubItems(2).Text.Trim, "0") + Cmn.NZ(Me.lvw_Items2.Items(x).SubItems(3).Text.Trim, "0") * Cmn.NZ(Me.lvw_Items2.Items(x).SubItems(4).Text.Trim, "0") + Cmn.NZ(Me.lvw_Items2.Items(x).SubItems(5).Text.Trim, "0") * Cmn.NZ(Me.lvw_Items2.Items(x).SubItems(6).Text.Trim, "0") + Cmn.NZ(Me.lvw_Items2.Items(x).SubItems(7).Text.Trim, "0") * Cmn.NZ(Me.lvw_Items2.Items(x).SubItems(8).Text.Trim, "0"))
        Next
        dblTotal3 = 0
        dblTotal3 = CDbl(Cmn.NZ(Me.text7.Text.Trim, "0") * Cmn.NZ(Me.txt_mas211.Text.Trim, "0"))
        m_Total = dblTotal1 + dblTotal2 + dblTotal3
        ' Written as Not (>=), so a declared total equal to the computed figure passes. For
        ' example, with a computed 35 and a declared 30 the save is blocked and txt_TotalValue is
        ' cleared, while a declared 35 or 40 passes.
        If Not (m_Value >= m_Total) Then
            Me.TabCtrl.SelectTab(4)
            MessageBox.Show("القيمة اقل من الاجمالي ", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_TotalValue.Text = ""
            Me.txt_TotalValue.Focus()
            Return True
        End If
        '---------------------------------
        If Me.rdo_Type1.Checked = False And Me.rdo_Type2.Checked = False Then
            Me.TabCtrl.SelectTab(8)
            MessageBox.Show("حدد مجال الإلغاء  ( نوع الشركة )", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.rdo_Type1.Focus()
            Return True

        ElseIf Me.txt_DecisionNo.Text.Trim.Length() = 0 Then
            Me.TabCtrl.SelectTab(8)
            MessageBox.Show("  رقم القرار مطلوب", glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txt_DecisionNo.Focus()
            Return True
        ElseIf Me.chk_Confirm.Checked = False Then
            Me.TabCtrl.SelectTab(8)
            Dim s As String
            s = "يجب التأكد من دقة البيانات وأنها تتضمن"
            s = s + vbCrLf & "تغيير في النظام الأساسي"
            MessageBox.Show(s, glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.chk_Confirm.Focus()
            Return True
        ElseIf Me.cbo_Manager.Text.Trim() = "" Then
            Me.TabCtrl.SelectTab(8)
            Dim s As String
            s = "يجب تحديد المدير ومن يخوله بالتوقيع عن الشركة"
            MessageBox.Show(s, glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.cbo_Manager.Focus()
            Return True
        ElseIf Me.cbo_IssuingAuthority.Text.Trim() = "" Then
            Me.TabCtrl.SelectTab(8)
            Dim s As String
            s = "  يجب تحديد  جهة اصدار الاقرار"
            MessageBox.Show(s, glb.MSG, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            Me.cbo_IssuingAuthority.Focus()
            Return True
        ElseIf Me.cbo_TechnicalOffice.Text.Trim() = "" Then
            Me.TabCtrl.SelectTab(8)
            Dim s As String
            s = "يجب تحديد المكتب الفني لحضور جلسات الاعتماد"
            MessageBox.Show(s, glb.MSG, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.cbo_TechnicalOffice.Focus()
            Return True
        End If
        ' This line is reached only when every check above has passed, which is the one path that
        ' allows the save.
        Return False
        '---------------------------------------------------
    End Function
End Class
