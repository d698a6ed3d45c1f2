Imports WebControlCS
Partial Public Class frm_Form2_SecuritiesAllottedForCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the whole schedule before it is accepted and returns True only when every check
    ''' passes. The checks run in a fixed order: period dates, then category selection, then each
    ''' chosen category's rules in the order A, B, C, D. The first failing check stops the run. It
    ''' shows its error, moves focus to the control to correct, and exits with the result still
    ''' False. The caller therefore sees at most one problem per call.
    ''' </summary>
    Private Function aary() As Boolean
        Dim lbm As Object, lbn As Object
        ' Set the result to False first, so every Exit Function below returns failure without
        ' setting the result again.
        aary = False

        ' The From date is mandatory. An unchecked picker counts as no date entered, so validation
        ' stops here and nothing later is examined.
        If Not CalBSR41_From.Checked Then
            MessageBox.Show(Message.GetMessage(603974), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CalBSR41_From.Focus()
            Exit Function
        End If

        ' The date is converted to a whole number and kept in the class field lbp so the two
        ' period ends can be compared as plain integers.
        If CalBSR41_From.Checked Then lbp = Convert.ToInt32(UtilHelper.DateToNumber(CalBSR41_From.Value))

        ' lbq is refreshed only when the To picker is checked, and the comparison below runs only
        ' in that same case, so an unchecked To date skips the period-order check entirely.
        If CalBSR42_To.Checked Then lbq = Convert.ToInt32(UtilHelper.DateToNumber(CalBSR42_To.Value))
        ' When this check fails, the To picker is unchecked as well as focused, so its rejected
        ' value no longer counts as entered and the user has to pick the end date again.
        If CalBSR42_To.Checked And lbp > lbq Then
            MessageBox.Show(Message.GetMessage(604047), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CalBSR42_To.Checked = False
            CalBSR42_To.Focus()
            Exit Function
        End If

        ' Each Boolean takes part in the addition as a number, with True as -1 and False as 0, and
        ' the sum is compared with False, which is 0. For example, A and C checked gives -1 + 0 +
        ' -1 + 0 = -2, which passes. Only when none of the four Yes buttons is checked is the sum
        ' 0, and then the error is raised. Any number of categories may be chosen at once.
        If rbutBSR43A_Yes.Checked + rbutBSR43B_Yes.Checked + rbutBSR43C_Yes.Checked + rbutBSR43D_Yes.Checked = False Then
            MessageBox.Show(Message.GetMessage(604187), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            rbutBSR43A_Yes.Focus()
            Exit Function
        End If

        '2
        If rbutBSR43A_Yes.Checked Then
            ' For category A, boxes 1, 12 and 13 must be non-blank after trimming. The limit
            ' checks that follow use 12 and 13 as totals or multipliers.
            If txtBSR43A_1.Text.Trim().Length = 0 Then
                MessageBox.Show(Message.GetMessage(604290), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim bTES As Boolean = txtBSR43A_1.Focus()
                Exit Function
            End If
            If txtBSR43A_12.Text.Trim().Length = 0 Then
                MessageBox.Show(Message.GetMessage(604413), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43A_12.Focus()
                Exit Function
            End If
            If txtBSR43A_13.Text.Trim().Length = 0 Then
                MessageBox.Show(Message.GetMessage(604557), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim bTES As Boolean = txtBSR43A_13.Focus()
                Exit Function
            End If

            ' lbm and lbn are class fields reused as scratch by every limit check. lbm holds the
            ' amount being tested and lbn its allowed maximum, and both are overwritten each time.
            ' Each box's text goes through CalculateChanges.Return_Lib_Math before the comparison.
            lbm = CalculateChanges.Return_Lib_Math(txtBSR43A_4.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43A_13.Text.Trim())
            ' Box 4 may not exceed box 13. For example, box 13 = 1000 and box 4 = 1200 fails. The
            ' offending box is cleared rather than the total, so the user re-enters the part and
            ' not the total it is measured against.
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(604682), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43A_4.Text = ""
                txtBSR43A_4.Focus()
                Exit Function
            End If

            lbm = CalculateChanges.Return_Lib_Math(txtBSR43A_7.Text.Trim())
            ' The cap for box 7 is box 8 minus box 9. For example, 500 − 100 gives a limit of 400,
            ' so a 7 of 450 is rejected and cleared.
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43A_8.Text.Trim()) - CalculateChanges.Return_Lib_Math(txtBSR43A_9.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(604904), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43A_7.Text = ""
                Dim bTES As Boolean = txtBSR43A_7.Focus()
                Exit Function
            End If

            lbm = CalculateChanges.Return_Lib_Math(txtBSR43A_10.Text.Trim())
            ' The cap for box 10 is box 12 times box 7. This check comes after the box 7 check, so
            ' the multiplier has already passed its own limit. For example, 2 × 300 allows a 10 of
            ' up to 600.
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43A_12.Text.Trim()) * CalculateChanges.Return_Lib_Math(txtBSR43A_7.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(605280), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43A_10.Text = ""
                txtBSR43A_10.Focus()
                Exit Function
            End If

            ' Box 11 is capped by box 2. Box 2 is not among the required fields above.
            lbm = CalculateChanges.Return_Lib_Math(txtBSR43A_11.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43A_2.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(605650), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43A_11.Text = ""
                txtBSR43A_11.Focus()
                Exit Function
            End If

            ' Box 14 may not exceed the box 13 total.
            lbm = CalculateChanges.Return_Lib_Math(txtBSR43A_14.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43A_13.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(605890), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43A_14.Text = ""
                txtBSR43A_14.Focus()
                Exit Function
            End If

            lbm = CalculateChanges.Return_Lib_Math(txtBSR43A_15.Text.Trim())
            ' Box 15 is capped by what remains of box 13 after boxes 4 and 10 are taken out. For
            ' example, 1000 − (200 + 300) = 500. This check runs last, after 4 and 10 have each
            ' passed their own caps.
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43A_13.Text.Trim()) - (CalculateChanges.Return_Lib_Math(txtBSR43A_4.Text.Trim()) + CalculateChanges.Return_Lib_Math(txtBSR43A_10.Text.Trim()))
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(606090), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43A_15.Text = ""
                Dim bTES As Boolean = txtBSR43A_15.Focus()
                Exit Function
            End If

        End If

        '3
        If rbutBSR43B_Yes.Checked Then


            ' For category B, boxes 1, 7 and 8 are required. Box 8 then serves as the total for
            ' several caps below and box 7 as a multiplier.
            If txtBSR43B_1.Text.Trim().Length = 0 Then
                MessageBox.Show(Message.GetMessage(606508), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim bTES As Boolean = txtBSR43B_1.Focus()
                Exit Function
            End If
            If txtBSR43B_7.Text.Trim().Length = 0 Then
                MessageBox.Show(Message.GetMessage(606680), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim bTES As Boolean = txtBSR43B_7.Focus()
                Exit Function
            End If
            If txtBSR43B_8.Text.Trim().Length = 0 Then
                MessageBox.Show(Message.GetMessage(606872), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim bTES As Boolean = txtBSR43B_8.Focus()
                Exit Function
            End If

            ' Box 2 may not exceed the box 8 total. A failure clears box 2 and focuses it.
            lbm = CalculateChanges.Return_Lib_Math(txtBSR43B_2.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43B_8.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(607046), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43B_2.Text = ""
                Dim bTES As Boolean = txtBSR43B_2.Focus()
                Exit Function
            End If

            ' The cap for box 3 is box 5 minus box 6. For example, 800 − 300 allows at most 500.
            lbm = CalculateChanges.Return_Lib_Math(txtBSR43B_3.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43B_5.Text.Trim()) - CalculateChanges.Return_Lib_Math(txtBSR43B_6.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(607316), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43B_3.Text = ""
                txtBSR43B_3.Focus()
                Exit Function
            End If

            lbm = CalculateChanges.Return_Lib_Math(txtBSR43B_4.Text.Trim())
            ' The cap for box 4 is box 7 times box 3. Box 3 has just been checked, so the product
            ' uses a value already within its own limit.
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43B_7.Text.Trim()) * CalculateChanges.Return_Lib_Math(txtBSR43B_3.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(607740), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43B_4.Text = ""
                Dim bTES As Boolean = txtBSR43B_4.Focus()
                Exit Function
            End If

            ' Box 9 may not exceed box 10. Neither box is among the required fields of this
            ' category.
            lbm = CalculateChanges.Return_Lib_Math(txtBSR43B_9.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43B_10.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(608158), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43B_9.Text = ""
                Dim bTES As Boolean = txtBSR43B_9.Focus()
                Exit Function
            End If

            ' Box 11 is capped by the box 8 total, the same total that caps box 2.
            lbm = CalculateChanges.Return_Lib_Math(txtBSR43B_11.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43B_8.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(608446), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43B_11.Text = ""
                Dim bTES As Boolean = txtBSR43B_11.Focus()
                Exit Function
            End If

            lbm = CalculateChanges.Return_Lib_Math(txtBSR43B_12.Text.Trim())
            ' Box 12 is capped by the remainder of box 8 after boxes 2 and 4. For example, 1000 −
            ' (100 + 400) = 600. Boxes 2 and 4 have each passed their own caps earlier in this
            ' block.
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43B_8.Text.Trim()) - (CalculateChanges.Return_Lib_Math(txtBSR43B_2.Text.Trim()) + CalculateChanges.Return_Lib_Math(txtBSR43B_4.Text.Trim()))
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(608694), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43B_12.Text = ""
                Dim bTES As Boolean = txtBSR43B_12.Focus()
                Exit Function

            End If


        End If

        '4
        If rbutBSR43C_Yes.Checked Then

            ' The third Yes button is the one that drives the txtBSR43D boxes. Boxes 4, 10 and 11
            ' are required here, and box 11 acts as the total for several of the caps that follow.
            If txtBSR43D_4.Text.Trim().Length = 0 Then
                MessageBox.Show(Message.GetMessage(609160), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43D_4.Focus()
                Exit Function
            End If
            If txtBSR43D_10.Text.Trim().Length = 0 Then
                MessageBox.Show(Message.GetMessage(609326), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim bTES As Boolean = txtBSR43D_10.Focus()
                Exit Function
            End If
            If txtBSR43D_11.Text.Trim().Length = 0 Then
                MessageBox.Show(Message.GetMessage(609512), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim bTES As Boolean = txtBSR43D_11.Focus()
                Exit Function
            End If
            ' Box 6 may not exceed the box 11 total.
            lbm = CalculateChanges.Return_Lib_Math(txtBSR43D_6.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43D_11.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(609680), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43D_6.Text = ""
                Dim bTES As Boolean = txtBSR43D_6.Focus()
                Exit Function
            End If

            lbm = CalculateChanges.Return_Lib_Math(txtBSR43D_8.Text.Trim())
            ' The cap for box 8 is box 9 minus box 5. This is the same difference-style limit as
            ' in the other categories, though with its own pair of boxes.
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43D_9.Text.Trim()) - CalculateChanges.Return_Lib_Math(txtBSR43D_5.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(609944), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43D_8.Text = ""
                Dim bTES As Boolean = txtBSR43D_8.Focus()
                Exit Function
            End If

            lbm = CalculateChanges.Return_Lib_Math(txtBSR43D_7.Text.Trim())
            ' The cap for box 7 is box 10 times box 8. It runs after the box 8 check, so the
            ' multiplier is already within its limit. For example, 3 × 200 allows up to 600.
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43D_10.Text.Trim()) * CalculateChanges.Return_Lib_Math(txtBSR43D_8.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(610362), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43D_7.Text = ""
                txtBSR43D_7.Focus()
                Exit Function
            End If

            ' Box 1 may not exceed box 2.
            lbm = CalculateChanges.Return_Lib_Math(txtBSR43D_1.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43D_2.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(610774), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43D_1.Text = ""
                Dim bTES As Boolean = txtBSR43D_1.Focus()
                Exit Function
            End If

            ' Box 3 is also capped by the box 11 total.
            lbm = CalculateChanges.Return_Lib_Math(txtBSR43D_3.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43D_11.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(611056), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43D_3.Text = ""
                txtBSR43D_3.Focus()
                Exit Function
            End If

            lbm = CalculateChanges.Return_Lib_Math(txtBSR43D_12.Text.Trim())
            ' Box 12 is capped by box 11 less boxes 6 and 7. Both have passed their own caps
            ' above, so this remainder is checked last.
            lbn = CalculateChanges.Return_Lib_Math(txtBSR43D_11.Text.Trim()) - (CalculateChanges.Return_Lib_Math(txtBSR43D_6.Text.Trim()) + CalculateChanges.Return_Lib_Math(txtBSR43D_7.Text.Trim()))
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(611298), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBSR43D_12.Text = ""
                Dim bTES As Boolean = txtBSR43D_12.Focus()
                Exit Function
            End If

        End If

        '5
        If rbutBSR43D_Yes.Checked Then


            ' The fourth Yes button drives the txtSRS64 boxes. Boxes 8, 10 and 11 are required,
            ' with box 11 the total and box 10 a multiplier below.
            If txtSRS64_8.Text.Trim().Length = 0 Then
                MessageBox.Show(Message.GetMessage(611758), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim bTES As Boolean = txtSRS64_8.Focus()
                Exit Function
            End If
            If txtSRS64_10.Text.Trim().Length = 0 Then
                MessageBox.Show(Message.GetMessage(611867), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim bTES As Boolean = txtSRS64_10.Focus()
                Exit Function
            End If
            If txtSRS64_11.Text.Trim().Length = 0 Then
                MessageBox.Show(Message.GetMessage(611997), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSRS64_11.Focus()
                Exit Function
            End If

            ' Box 2 may not exceed the box 11 total.
            lbm = CalculateChanges.Return_Lib_Math(txtSRS64_2.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtSRS64_11.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(612108), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSRS64_2.Text = ""
                txtSRS64_2.Focus()
                Exit Function
            End If

            ' The cap for box 3 is box 5 minus box 6.
            lbm = CalculateChanges.Return_Lib_Math(txtSRS64_3.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtSRS64_5.Text.Trim()) - CalculateChanges.Return_Lib_Math(txtSRS64_6.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(612316), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSRS64_3.Text = ""
                Dim bTES As Boolean = txtSRS64_3.Focus()
                Exit Function
            End If

            lbm = CalculateChanges.Return_Lib_Math(txtSRS64_1.Text.Trim())
            ' The cap for box 1 is box 10 times box 3, and box 3 has already passed its own cap.
            ' For example, 4 × 50 allows a box 1 of up to 200.
            lbn = CalculateChanges.Return_Lib_Math(txtSRS64_10.Text.Trim()) * CalculateChanges.Return_Lib_Math(txtSRS64_3.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(612678), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSRS64_1.Text = ""
                txtSRS64_1.Focus()
                Exit Function
            End If

            ' Box 4 may not exceed box 9.
            lbm = CalculateChanges.Return_Lib_Math(txtSRS64_4.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtSRS64_9.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(613034), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSRS64_4.Text = ""
                Dim bTES As Boolean = txtSRS64_4.Focus()
                Exit Function
            End If

            ' Box 7 is capped by the box 11 total.
            lbm = CalculateChanges.Return_Lib_Math(txtSRS64_7.Text.Trim())
            lbn = CalculateChanges.Return_Lib_Math(txtSRS64_11.Text.Trim())
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(613260), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSRS64_7.Text = ""
                Dim bTES As Boolean = txtSRS64_7.Focus()
                Exit Function
            End If

            lbm = CalculateChanges.Return_Lib_Math(txtSRS64_12.Text.Trim())
            ' Box 12 is capped by box 11 less boxes 2 and 1. For example, 900 − (300 + 200) = 400.
            lbn = CalculateChanges.Return_Lib_Math(txtSRS64_11.Text.Trim()) - (CalculateChanges.Return_Lib_Math(txtSRS64_2.Text.Trim()) + CalculateChanges.Return_Lib_Math(txtSRS64_1.Text.Trim()))
            If lbm > lbn Then
                MessageBox.Show(Message.GetMessage(611298), "W23-ACE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSRS64_12.Text = ""
                Dim bTES As Boolean = txtSRS64_12.Focus()
                Exit Function
            End If

        End If

        ' This is reached only when every check above has passed. The boxes of a category whose
        ' Yes button is not checked are never examined, so whatever they hold does not block
        ' success.
        aary = True
    End Function

End Class
