Partial Class frm_Form2_SecuritiesAllottedForCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears and refills the allotment return's entry controls from one row of the undo list
    ''' dx.vrw.uc_txt_Form2_SAC_undo, whose row index is held in lbk. UndoFieldValuesAuto is not
    ''' run by typing into any box. It puts both date pickers on today, sets their ticks and four
    ''' choice flags from the row, and empties every text box. UndoFieldValuesReDo copies the same
    ''' row's date, flag and text columns back into those controls. Neither method changes lbk, so
    ''' the caller must set it first; if it is never assigned it stays 0, the first row.
    ''' </summary>
    Dim lbk As Integer


#Region "undo redo functions"

    ''' <summary>
    ''' Resets the whole screen from row lbk; typing into a box does not run it. Row lbk must exist
    ''' and must hold dates that CDate can parse in columns 3 and 4, or the reads below throw.
    ''' </summary>
    Private Sub UndoFieldValuesAuto()
        ' The value is set to today before the tick is decided, so a picker that stays ticked
        ' shows today's date, not the stored one.
        uc_dt_DealingDate.Value = Date.Now.Date
        ' The tick stays on unless the stored date is 1 January 1980, which serves as the unset
        ' value. For example, column 3 holding 15/03/2021 gives Checked = True, and 01/01/1980
        ' gives False. Both sides go through CDate, so they are compared as dates, not as text.
        uc_dt_DealingDate.Checked = CDate("01/01/1980") <> CDate(dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(3).Text)
        uc_dt_DateOfMeeting.Value = Date.Now.Date
        ' Same rule for the meeting date, read from column 4.
        uc_dt_DateOfMeeting.Checked = CDate("01/01/1980") <> CDate(dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(4).Text)
        uc_txt_Particaulars_of_the_Statutory.Text = ""
        ' Each flag is on only when its column's text equals Yes; anything else, including an
        ' empty cell, leaves it off. Columns 7 to 10 feed total, partly, yes and no, in that
        ' order.
        uc_rb_total.Checked = "Yes" = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(7).Text
        uc_rb_Partly.Checked = "Yes" = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(8).Text
        uc_rb_yes.Checked = "Yes" = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(9).Text
        uc_rb_No.Checked = "Yes" = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(10).Text
        uc_txt_Amount_On_Which_Stamp_Duty.Text = ""
        uc_txt_Stamp_Duty_Paid.Text = ""
        uc_txt_Assences1.Text = ""
        uc_txt_Of_allottees_who_have_signed1.Text = ""
        uc_txt_US.Text = ""
        uc_txt_allottees.Text = ""
        uc_txt_US1.Text = ""
        uc_txt_allottees1.Text = ""
        uc_txt_US2.Text = ""
        uc_txt_allottees2.Text = ""
        uc_txt_Security.Text = ""
        uc_txt_Prescribed.Text = ""
        uc_txt_Prescribed_mode.Text = ""
        uc_txt_Amount_per_Security_of.Text = ""
        uc_txt_Private_placement.Text = ""
        uc_txt_Employee_Share_Purchase.Text = ""
        uc_txt_Employee_Benefit_Scheme.Text = ""
        uc_txt_Employee_Stock_Option_Scheme.Text = ""
        uc_txt_Conversion_of_warrants.Text = ""
        uc_txt_Conversion_of_debentures.Text = ""
        uc_txt_Conversion_of_loans.Text = ""
        uc_txt_others1.Text = ""
        uc_txt_others3.Text = ""
        uc_txt_others2.Text = ""
        uc_txt_Prescribed1.Text = ""
        uc_txt_Prescribed_mode1.Text = ""
        uc_txt_Amount_per_Security_of1.Text = ""
        uc_txt_Private_placement1.Text = ""
        uc_txt_Employee_Share_Purchase1.Text = ""
        uc_txt_Employee_Benefit_Scheme1.Text = ""
        uc_txt_Conversion_of_warrants1.Text = ""
        uc_txt_Conversion_of_debentures1.Text = ""
        uc_txt_Conversion_of_loans1.Text = ""
        uc_txt_others5.Text = ""
        uc_txt_others7.Text = ""
        uc_txt_others6.Text = ""
        uc_txt_Security2.Text = ""
        uc_txt_Prescribed2.Text = ""
        uc_txt_Prescribed_mode2.Text = ""
        uc_txt_Amount_per_Security_of2.Text = ""
        Uc_txt_Prescribed_mode3.Text = ""
        uc_txt_Amount_per_Security_of3.Text = ""
        uc_txt_Private_placement2.Text = ""
        uc_txt_Employee_Share_Purchase2.Text = ""
        uc_txt_Employee_Benefit_Scheme2.Text = ""
        uc_txt_Conversion_of_warrants2.Text = ""
        uc_txt_Conversion_of_debentures2.Text = ""
        uc_txt_Conversion_of_loans2.Text = ""
        uc_txt_others8.Text = ""
        uc_txt_others10.Text = ""
        uc_txt_others9.Text = ""
        uc_txt_Security1.Text = ""
        uc_txt_Prescribed10.Text = ""
        uc_txt_Prescribed_mode10.Text = ""
        uc_txt_Amount_per_Security_of10.Text = ""
        uc_txt_Private_placement10.Text = ""
        uc_txt_Employee_Share_Purchase10.Text = ""
        uc_txt_Employee_Benefit_Scheme10.Text = ""
        uc_txt_Conversion_of_warrants10.Text = ""
        uc_txt_Conversion_of_debentures10.Text = ""
        uc_txt_Conversion_of_loans10.Text = ""
        uc_txt_others29.Text = ""
        uc_txt_others31.Text = ""
        uc_txt_others30.Text = ""
    End Sub

    ''' <summary>
    ''' Reads every column from row lbk. Flag columns compared with 1 or 0 must hold numeric text,
    ''' because comparing a string with an Integer converts the string to a number and throws on
    ''' text such as Yes. Date columns 3 and 17 must parse with CDate.
    ''' </summary>
    Private Sub UndoFieldValuesReDo(e As Integer)
        ' The tick comes from column 29 and the date from column 3. The date is written after the
        ' tick, so the stored date replaces whatever the picker showed.
        uc_dt_DealingDate.Checked = 1 = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(29).Text
        uc_dt_DealingDate.Value = CDate(dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(3).Text)
        ' Column 16 acts as a presence marker. When it is blank or only spaces, the meeting date
        ' and its tick are left as they were.
        If 0 <> dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(16).Text.Trim.Length Then
            uc_dt_DateOfMeeting.Value = CDate(dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(17).Text)
            uc_dt_DateOfMeeting.Checked = 1 = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(18).Text
        End If
        uc_txt_Particaulars_of_the_Statutory.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(22).Text
        ' Each choice uses three columns: a selector and two alternatives. For total, if column 52
        ' says Yes the flag is on when column 53 equals 1; otherwise it is on when column 54
        ' equals 0. For example, 52 = No with 54 = 0 gives Checked = True, and 52 = Yes with 53 =
        ' 0 gives False.
        If "Yes" = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(52).Text Then
            uc_rb_total.Checked = 1 = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(53).Text
        Else
            uc_rb_total.Checked = 0 = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(54).Text
        End If
        ' Partly uses the same three-column pattern with columns 37, 38 and 39.
        If "Yes" = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(37).Text Then
            uc_rb_Partly.Checked = 1 = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(38).Text
        Else
            uc_rb_Partly.Checked = 0 = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(39).Text
        End If
        ' Yes uses columns 40, 41 and 42.
        If "Yes" = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(40).Text Then
            uc_rb_yes.Checked = 1 = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(41).Text
        Else
            uc_rb_yes.Checked = 0 = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(42).Text
        End If
        ' No uses columns 43 to 45, which completes the 37 to 45 block shared by partly, yes and
        ' no.
        If "Yes" = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(43).Text Then
            uc_rb_No.Checked = 1 = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(44).Text
        Else
            uc_rb_No.Checked = 0 = dx.vrw.uc_txt_Form2_SAC_undo.Items.Item(lbk).SubItems(45).Text
        End If
        ' Text columns run from 46 to 51 here, then resume at 55, because 52 to 54 hold the total
        ' choice read above.
        uc_txt_Amount_On_Which_Stamp_Duty.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(46).Text
        uc_txt_Stamp_Duty_Paid.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(47).Text
        uc_txt_Assences1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(48).Text
        uc_txt_Of_allottees_who_have_signed1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(49).Text
        uc_txt_US.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(50).Text
        uc_txt_allottees.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(51).Text
        uc_txt_US1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(55).Text
        uc_txt_allottees1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(56).Text
        uc_txt_US2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(57).Text
        uc_txt_allottees2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(58).Text
        ' The remaining boxes fill four repeated groups in column ranges 59–72, 73–84, 85–99 and
        ' 100–112. The groups hold 14, 12, 15 and 13 columns, so a box's column cannot be worked
        ' out from its position in a group.
        uc_txt_Security.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(59).Text
        uc_txt_Prescribed.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(60).Text
        uc_txt_Prescribed_mode.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(61).Text
        uc_txt_Amount_per_Security_of.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(62).Text
        uc_txt_Private_placement.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(63).Text
        uc_txt_Employee_Share_Purchase.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(64).Text
        uc_txt_Employee_Benefit_Scheme.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(65).Text
        uc_txt_Employee_Stock_Option_Scheme.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(66).Text
        uc_txt_Conversion_of_warrants.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(67).Text
        uc_txt_Conversion_of_debentures.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(68).Text
        uc_txt_Conversion_of_loans.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(69).Text
        uc_txt_others1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(70).Text
        uc_txt_others3.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(71).Text
        uc_txt_others2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(72).Text
        uc_txt_Prescribed1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(73).Text
        uc_txt_Prescribed_mode1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(74).Text
        uc_txt_Amount_per_Security_of1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(75).Text
        uc_txt_Private_placement1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(76).Text
        uc_txt_Employee_Share_Purchase1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(77).Text
        uc_txt_Employee_Benefit_Scheme1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(78).Text
        uc_txt_Conversion_of_warrants1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(79).Text
        uc_txt_Conversion_of_debentures1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(80).Text
        uc_txt_Conversion_of_loans1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(81).Text
        uc_txt_others5.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(82).Text
        uc_txt_others7.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(83).Text
        uc_txt_others6.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(84).Text
        uc_txt_Security2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(85).Text
        uc_txt_Prescribed2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(86).Text
        uc_txt_Prescribed_mode2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(87).Text
        uc_txt_Amount_per_Security_of2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(88).Text
        ' The capital U makes no difference, because Visual Basic names are not case sensitive.
        ' This group has two prescribed-mode and amount pairs, in columns 87 to 90.
        Uc_txt_Prescribed_mode3.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(89).Text
        uc_txt_Amount_per_Security_of3.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(90).Text
        uc_txt_Private_placement2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(91).Text
        uc_txt_Employee_Share_Purchase2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(92).Text
        uc_txt_Employee_Benefit_Scheme2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(93).Text
        uc_txt_Conversion_of_warrants2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(94).Text
        uc_txt_Conversion_of_debentures2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(95).Text
        uc_txt_Conversion_of_loans2.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(96).Text
        uc_txt_others8.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(97).Text
        uc_txt_others10.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(98).Text
        uc_txt_others9.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(99).Text
        uc_txt_Security1.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(100).Text
        uc_txt_Prescribed10.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(101).Text
        uc_txt_Prescribed_mode10.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(102).Text
        uc_txt_Amount_per_Security_of10.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(103).Text
        uc_txt_Private_placement10.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(104).Text
        uc_txt_Employee_Share_Purchase10.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(105).Text
        uc_txt_Employee_Benefit_Scheme10.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(106).Text
        uc_txt_Conversion_of_warrants10.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(107).Text
        uc_txt_Conversion_of_debentures10.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(108).Text
        uc_txt_Conversion_of_loans10.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(109).Text
        ' The last three reads end the row at column 112, so the saved row needs at least 113
        ' cells or this read throws.
        uc_txt_others29.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(110).Text
        uc_txt_others31.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(111).Text
        uc_txt_others30.Text = dx.vrw.uc_txt_Form2_SAC_undo.Items(lbk).SubItems(112).Text
    End Sub

#End Region

End Class
