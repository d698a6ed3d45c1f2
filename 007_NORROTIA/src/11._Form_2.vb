Partial Class frm_Form2_SecuritiesAllottedForOtherThanCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, each SetValues routine first resets its group's three per-security boxes to "0"
    ''' whenever the count box holds something other than blank or "0". The blanking and
    ''' recalculation rules that follow then run on top of those zeros.
    ''' </summary>
    Dim blnLoad As Boolean

    ''' <summary>
    ''' Keeps the first security group's boxes consistent with its count box, but only while the
    ''' first group's checkbox is ticked. A count of exactly "0" forces all six amount boxes to "0",
    ''' and a blank count blanks them. The tests compare the untrimmed text with "0", so " 0"
    ''' matches neither branch.
    ''' </summary>
    Private Sub SetValues_1()
        If chk_Othr_than_cash_Security.Checked = True Then
            ' This runs before the count checks below, so on a "0" or blank count those checks
            ' still overwrite the zeros set here.
            If blnLoad Then
                If txt_No_of_Securities_1.Text.Trim.Length > 0 And txt_No_of_Securities_1.Text <> "0" Then
                    txt_Nominal_Per_Security_1.Text = "0"
                    txt_Premium_Per_Security_1.Text = "0"
                    txt_Discount_Per_Security_1.Text = "0"
                End If
            End If

            ' Example: count "0" sets the nominal per-security box and the nominal total to "0".
            ' Count "  " (trimmed to blank) sets both to "".
            If txt_No_of_Securities_1.Text = "0" Then
                txt_Nominal_Per_Security_1.Text = "0"
                txt_Total_Nominal_1.Text = "0"
            ElseIf txt_No_of_Securities_1.Text.Trim = "" Then
                txt_Nominal_Per_Security_1.Text = ""
                txt_Total_Nominal_1.Text = ""
            End If

            ' The link runs from per-security to total here: a blank per-security nominal wipes
            ' the total, even when the count is valid.
            If txt_Nominal_Per_Security_1.Text.Trim = "" Then
                txt_Total_Nominal_1.Text = ""
            End If

            If txt_No_of_Securities_1.Text = "0" Then
                txt_Premium_Per_Security_1.Text = "0"
                txt_Total_Premium_1.Text = "0"
            ElseIf txt_No_of_Securities_1.Text.Trim = "" Then
                txt_Premium_Per_Security_1.Text = ""
                txt_Total_Premium_1.Text = ""
            End If

            ' For premium the link runs the other way: a blank total premium blanks the
            ' per-security premium.
            If txt_Total_Premium_1.Text.Trim = "" Then
                txt_Premium_Per_Security_1.Text = ""
            End If

            If txt_No_of_Securities_1.Text = "0" Then
                txt_Discount_Per_Security_1.Text = "0"
                txt_Total_Discount_1.Text = "0"
            ElseIf txt_No_of_Securities_1.Text.Trim = "" Then
                txt_Discount_Per_Security_1.Text = ""
                txt_Total_Discount_1.Text = ""
            End If

            ' Discount follows the premium pattern, so clearing the total discount also clears its
            ' per-security figure.
            If txt_Total_Discount_1.Text.Trim = "" Then
                txt_Discount_Per_Security_1.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when the count or any of the three totals in group 2 changes. It enforces the
    ''' premium/discount exclusion, applies SetValues_2, and then derives each per-security amount
    ''' from its total.
    ''' </summary>
    Private Sub txt_No_of_Securities_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_No_of_Securities_2.TextChanged, txt_Total_Premium_2.TextChanged, txt_Total_Discount_2.TextChanged, txt_Total_Nominal_2.TextChanged
        If chk_2_Othr_than_cash_Security.Checked = True Then
            ' A non-blank premium other than "0" blanks and locks the discount total, so one issue
            ' cannot carry both. Setting a total's Text here raises this same handler again before
            ' the current call finishes.
            If txt_Total_Premium_2.Text.Trim.Length > 0 And txt_Total_Premium_2.Text <> "0" Then
                txt_Discount_Per_Security_2.Text = ""
                txt_Total_Discount_2.Text = ""
                txt_Total_Discount_2.Enabled = False
            Else
                ' Only unlocks the discount total; a discount already blanked above stays blank.
                txt_Total_Discount_2.Enabled = True
            End If
        End If

        ' SetValues_2 runs before the divisions below, so a per-security box it blanks or zeroes
        ' is refilled from its total whenever the count is positive.
        SetValues_2()
        ' Val reads only the leading numeric part and returns 0 for text it cannot read, so the
        ' count must read as positive before any division. Example: total nominal "1000" over
        ' count "100" gives "10"; count "2,000" reads as 2.
        If Val(txt_No_of_Securities_2.Text) > 0 And txt_Total_Nominal_2.Text.Trim <> "" Then
            txt_Nominal_Per_Security_2.Text = CStr(Val(txt_Total_Nominal_2.Text) / Val(txt_No_of_Securities_2.Text))
        End If
        If Val(txt_No_of_Securities_2.Text) > 0 And txt_Total_Premium_2.Text.Trim <> "" Then
            txt_Premium_Per_Security_2.Text = CStr(Val(txt_Total_Premium_2.Text) / Val(txt_No_of_Securities_2.Text))
        End If
        If Val(txt_No_of_Securities_2.Text) > 0 And txt_Total_Discount_2.Text.Trim <> "" Then
            txt_Discount_Per_Security_2.Text = CStr(Val(txt_Total_Discount_2.Text) / Val(txt_No_of_Securities_2.Text))
        End If

    End Sub

    ''' <summary>
    ''' Applies the SetValues_1 rules to the second group's boxes, except that a blank nominal total
    ''' clears the per-security nominal. Gated on the second group's checkbox.
    ''' </summary>
    Private Sub SetValues_2()
        If chk_2_Othr_than_cash_Security.Checked = True Then
            If blnLoad Then
                If txt_No_of_Securities_2.Text.Trim.Length > 0 And txt_No_of_Securities_2.Text <> "0" Then
                    txt_Nominal_Per_Security_2.Text = "0"
                    txt_Premium_Per_Security_2.Text = "0"
                    txt_Discount_Per_Security_2.Text = "0"
                End If
            End If

            ' Count "0" zeroes both nominal boxes; a blank count blanks them.
            If txt_No_of_Securities_2.Text = "0" Then
                txt_Nominal_Per_Security_2.Text = "0"
                txt_Total_Nominal_2.Text = "0"
            ElseIf txt_No_of_Securities_2.Text.Trim = "" Then
                txt_Nominal_Per_Security_2.Text = ""
                txt_Total_Nominal_2.Text = ""
            End If

            ' A blank nominal total clears the per-security nominal.
            If txt_Total_Nominal_2.Text.Trim = "" Then
                txt_Nominal_Per_Security_2.Text = ""
            End If

            If txt_No_of_Securities_2.Text = "0" Then
                txt_Premium_Per_Security_2.Text = "0"
                txt_Total_Premium_2.Text = "0"
            ElseIf txt_No_of_Securities_2.Text.Trim = "" Then
                txt_Premium_Per_Security_2.Text = ""
                txt_Total_Premium_2.Text = ""
            End If

            ' A blank total premium clears the per-security premium.
            If txt_Total_Premium_2.Text.Trim = "" Then
                txt_Premium_Per_Security_2.Text = ""
            End If

            If txt_No_of_Securities_2.Text = "0" Then
                txt_Discount_Per_Security_2.Text = "0"
                txt_Total_Discount_2.Text = "0"
            ElseIf txt_No_of_Securities_2.Text.Trim = "" Then
                txt_Discount_Per_Security_2.Text = ""
                txt_Total_Discount_2.Text = ""
            End If

            If txt_Total_Discount_2.Text.Trim = "" Then
                txt_Discount_Per_Security_2.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Group 3 counterpart of the group 2 handler. It applies the premium/discount exclusion first,
    ''' then SetValues_3, then the divisions.
    ''' </summary>
    Private Sub txt_No_of_Securities_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_No_of_Securities_3.TextChanged, txt_Total_Premium_3.TextChanged, txt_Total_Discount_3.TextChanged, txt_Total_Nominal_3.TextChanged
        If chk_3_Othr_than_cash_Security.Checked = True Then
            If txt_Total_Premium_3.Text.Trim.Length > 0 And txt_Total_Premium_3.Text <> "0" Then
                txt_Discount_Per_Security_3.Text = ""
                txt_Total_Discount_3.Text = ""
                txt_Total_Discount_3.Enabled = False
            Else
                txt_Total_Discount_3.Enabled = True
            End If
        End If
        ' Must come after the exclusion check, so a discount blanked there also blanks its
        ' per-security figure through SetValues_3.
        SetValues_3()

        ' Example: total nominal "500" over count "4" gives "125". Non-integer results keep their
        ' decimals, so "10" over "3" shows the full fraction produced by CStr.
        If Val(txt_No_of_Securities_3.Text) > 0 And txt_Total_Nominal_3.Text.Trim <> "" Then
            txt_Nominal_Per_Security_3.Text = CStr(Val(txt_Total_Nominal_3.Text) / Val(txt_No_of_Securities_3.Text))
        End If
        If Val(txt_No_of_Securities_3.Text) > 0 And txt_Total_Premium_3.Text.Trim <> "" Then
            txt_Premium_Per_Security_3.Text = CStr(Val(txt_Total_Premium_3.Text) / Val(txt_No_of_Securities_3.Text))
        End If
        If Val(txt_No_of_Securities_3.Text) > 0 And txt_Total_Discount_3.Text.Trim <> "" Then
            txt_Discount_Per_Security_3.Text = CStr(Val(txt_Total_Discount_3.Text) / Val(txt_No_of_Securities_3.Text))
        End If
    End Sub

    ''' <summary>
    ''' Group 3 copy of the SetValues rules, gated on the third group's checkbox.
    ''' </summary>
    Private Sub SetValues_3()
        If chk_3_Othr_than_cash_Security.Checked = True Then
            If blnLoad Then
                If txt_No_of_Securities_3.Text.Trim.Length > 0 And txt_No_of_Securities_3.Text <> "0" Then
                    txt_Nominal_Per_Security_3.Text = "0"
                    txt_Premium_Per_Security_3.Text = "0"
                    txt_Discount_Per_Security_3.Text = "0"
                End If
            End If

            ' Count "0" zeroes the nominal pair; a blank count blanks it.
            If txt_No_of_Securities_3.Text = "0" Then
                txt_Nominal_Per_Security_3.Text = "0"
                txt_Total_Nominal_3.Text = "0"
            ElseIf txt_No_of_Securities_3.Text.Trim = "" Then
                txt_Nominal_Per_Security_3.Text = ""
                txt_Total_Nominal_3.Text = ""
            End If

            If txt_Total_Nominal_3.Text.Trim = "" Then
                txt_Nominal_Per_Security_3.Text = ""
            End If

            If txt_No_of_Securities_3.Text = "0" Then
                txt_Premium_Per_Security_3.Text = "0"
                txt_Total_Premium_3.Text = "0"
            ElseIf txt_No_of_Securities_3.Text.Trim = "" Then
                txt_Premium_Per_Security_3.Text = ""
                txt_Total_Premium_3.Text = ""
            End If

            If txt_Total_Premium_3.Text.Trim = "" Then
                txt_Premium_Per_Security_3.Text = ""
            End If

            If txt_No_of_Securities_3.Text = "0" Then
                txt_Discount_Per_Security_3.Text = "0"
                txt_Total_Discount_3.Text = "0"
            ElseIf txt_No_of_Securities_3.Text.Trim = "" Then
                txt_Discount_Per_Security_3.Text = ""
                txt_Total_Discount_3.Text = ""
            End If

            If txt_Total_Discount_3.Text.Trim = "" Then
                txt_Discount_Per_Security_3.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-evaluates whether the first particulars value may be entered each time its description
    ''' changes.
    ''' </summary>
    Private Sub txt_Particulars_1_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_Particulars_1.TextChanged
        Set_Panel()
    End Sub

    ''' <summary>
    ''' A value box is usable only while its description is non-blank. Blanking the description also
    ''' erases the value, so no value survives without a description.
    ''' </summary>
    Private Sub Set_Panel()

        If txt_Particulars_1.Text.Trim.Length > 0 Then
            txt_Particulars_Value_1.Enabled = True
        Else
            txt_Particulars_Value_1.Text = ""
            txt_Particulars_Value_1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same gating for the second particulars row.
    ''' </summary>
    Private Sub txt_Particulars_2_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_Particulars_2.TextChanged
        Set_Panel1()
    End Sub

    ''' <summary>
    ''' Enables value 2 only while description 2 is non-blank.
    ''' </summary>
    Private Sub Set_Panel1()

        If txt_Particulars_2.Text.Trim.Length > 0 Then
            txt_Particulars_Value_2.Enabled = True
        Else
            txt_Particulars_Value_2.Text = ""
            txt_Particulars_Value_2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same gating for the third particulars row.
    ''' </summary>
    Private Sub txt_Particulars_3_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_Particulars_3.TextChanged
        Set_Panel2()
    End Sub

    ''' <summary>
    ''' Enables value 3 only while description 3 is non-blank.
    ''' </summary>
    Private Sub Set_Panel2()

        If txt_Particulars_3.Text.Trim.Length > 0 Then
            txt_Particulars_Value_3.Enabled = True
        Else
            txt_Particulars_Value_3.Text = ""
            txt_Particulars_Value_3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same gating for the fourth particulars row.
    ''' </summary>
    Private Sub txt_Particulars_4_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_Particulars_4.TextChanged
        Set_Panel3()
    End Sub

    ''' <summary>
    ''' Enables value 4 only while description 4 is non-blank.
    ''' </summary>
    Private Sub Set_Panel3()

        If txt_Particulars_4.Text.Trim.Length > 0 Then
            txt_Particulars_Value_4.Enabled = True
        Else
            txt_Particulars_Value_4.Text = ""
            txt_Particulars_Value_4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same gating for the fifth particulars row.
    ''' </summary>
    Private Sub txt_Particulars_5_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_Particulars_5.TextChanged
        Set_Panel4()
    End Sub

    ''' <summary>
    ''' Enables value 5 only while description 5 is non-blank.
    ''' </summary>
    Private Sub Set_Panel4()

        If txt_Particulars_5.Text.Trim.Length > 0 Then
            txt_Particulars_Value_5.Enabled = True
        Else
            txt_Particulars_Value_5.Text = ""
            txt_Particulars_Value_5.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same gating for the sixth particulars row.
    ''' </summary>
    Private Sub txt_Particulars_6_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_Particulars_6.TextChanged
        Set_Panel5()
    End Sub

    ''' <summary>
    ''' Enables value 6 only while description 6 is non-blank.
    ''' </summary>
    Private Sub Set_Panel5()

        If txt_Particulars_6.Text.Trim.Length > 0 Then
            txt_Particulars_Value_6.Enabled = True
        Else
            txt_Particulars_Value_6.Text = ""
            txt_Particulars_Value_6.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' KeyDown fires before the character is inserted, so this uppercases the text already typed,
    ''' not the key now being pressed.
    ''' </summary>
    Private Sub txt_Name_of_investigation_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_Name_of_investigation.KeyDown
        Dim intCaret As Integer = txt_Name_of_investigation.SelectionStart
        txt_Name_of_investigation.Text = txt_Name_of_investigation.Text.ToUpper()
        txt_Name_of_investigation.SelectionStart = intCaret
    End Sub

    ''' <summary>
    ''' Filters typed characters by character code. Which codes are allowed depends on whether the
    ''' box is still empty, and a final check applies to every key.
    ''' </summary>
    Private Sub txt_Name_of_investigation_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Name_of_investigation.KeyPress


        If txt_Name_of_investigation.Text.Length = 0 Then


            ' For the first character, codes 32 to 64 are rejected (digits and punctuation), while
            ' control keys and codes from 65 up, lowercase letters included, are accepted.
            If Asc(e.KeyChar) > 31 And Asc(e.KeyChar) < 65 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            ' Once text exists, only control keys and codes 32 to 90 pass, which covers space,
            ' digits, punctuation and capitals. Example: lowercase "a" (97) is refused here.
            If Asc(e.KeyChar) < 91 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If

        ' Because this check runs last, it overrides both branches above, so a space is accepted
        ' even as the first character.
        If Asc(e.KeyChar) = 32 Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Each checkbox hands off to its own Set routine, which enables or clears that group's inputs.
    ''' </summary>
    Private Sub chk_4_Othr_than_cash_Security_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk_4_Othr_than_cash_Security.CheckedChanged
        Set_Othr_than_cash_Security_4()
    End Sub

    Private Sub chk_Othr_than_cash_Security_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk_Othr_than_cash_Security.CheckedChanged
        Set_Othr_than_cash_Security_1()
    End Sub

    Private Sub chk_2_Othr_than_cash_Security_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk_2_Othr_than_cash_Security.CheckedChanged
        Set_Othr_than_cash_Security_2()
    End Sub

    Private Sub chk_3_Othr_than_cash_Security_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk_3_Othr_than_cash_Security.CheckedChanged
        Set_Othr_than_cash_Security_3()
    End Sub

    ''' <summary>
    ''' Ticking enables the five asset and valuation inputs. Unticking blanks and disables them, so
    ''' no data stays behind for an unticked section.
    ''' </summary>
    Private Sub Set_Othr_than_cash_Security_4()

        If chk_4_Othr_than_cash_Security.Checked = True Then

            txt_Nature_of_Asset.Enabled = True
            txt_Nominal_Value.Enabled = True
            txt_No_of_Securities_Branch.Enabled = True
            txt_Method_Of_valuation.Enabled = True
            txt_Place_Of_Valuation.Enabled = True
        Else
            ' The three detail boxes are also blanked, but their Enabled state is not changed
            ' here.
            txt_Nature_of_Asset.Text = ""
            txt_Nature_of_Asset.Enabled = False
            txt_Asset_Details.Text = ""
            txt_Nominal_Value.Text = ""
            txt_Nominal_Value.Enabled = False
            txt_No_of_Securities_Branch.Text = ""
            txt_No_of_Securities_Branch.Enabled = False
            txt_Securities_Details.Text = ""
            txt_Method_Of_valuation.Text = ""
            txt_Method_Of_valuation.Enabled = False
            txt_Valuation_Details.Text = ""
            txt_Place_Of_Valuation.Text = ""
            txt_Place_Of_Valuation.Enabled = False
        End If

    End Sub

End Class
