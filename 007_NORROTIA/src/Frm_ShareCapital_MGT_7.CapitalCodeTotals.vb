Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports WebUtilCs
Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC

Partial Public Class Frm_ShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

#Region "Auto Calculate Capital Code"

    ''' <summary>
    ''' Runs when CMN_65_0 changes. It rewrites both totals from the current text of every
    ''' contributing box rather than adjusting the previous totals, so the result never depends
    ''' on the order in which boxes were edited.
    ''' </summary>
    Private Sub Cal_Total_issued_capital_fully_paid_up_1_iss(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMN_65_0.TextChanged
        ' Val reads the leading number of each box and gives 0 for a blank or non-numeric
        ' entry. For example, CMN_49_0 = "1000" with every other box blank gives
        ' TotalPreference1 = 1000.
        TotalPreference1.Text = Val(CMN_49_0.Text) + Val(CMN_53_0.Text) + Val(CMN_57_0.Text) + Val(CMN_61_0.Text) + Val(CMN_63_0.Text) + Val(CMN_59_0.Text) + Val(CMN_55_0.Text) + Val(CMN_65_0.Text) + Val(CMN_69_0.Text) + Val(CMN_73_0.Text)
        ' The net figure is the same sum of increases less the four reduction boxes. For
        ' example, CMN_49_0 = "1000" and CMN_75_0 = "200", with the rest blank, give 1000 -
        ' 200 = 800.
        TotalOrdinery1.Text = Val(CMN_49_0.Text) + Val(CMN_53_0.Text) + Val(CMN_57_0.Text) + Val(CMN_61_0.Text) + Val(CMN_63_0.Text) + Val(CMN_59_0.Text) + Val(CMN_55_0.Text) + Val(CMN_65_0.Text) + Val(CMN_69_0.Text) + Val(CMN_73_0.Text) - (Val(CMN_51_0.Text) + Val(CMN_75_0.Text) + Val(CMN_71_0.Text) + Val(CMN_67_0.Text))
    End Sub
    ''' <summary>
    ''' Runs when CMN_69_0 changes and performs the same recalculation as the CMN_65_0 handler.
    ''' </summary>
    Private Sub Cal_Total_issued_capital_fully_paid_up_1_paid(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMN_69_0.TextChanged
        TotalPreference1.Text = Val(CMN_49_0.Text) + Val(CMN_53_0.Text) + Val(CMN_57_0.Text) + Val(CMN_61_0.Text) + Val(CMN_63_0.Text) + Val(CMN_59_0.Text) + Val(CMN_55_0.Text) + Val(CMN_65_0.Text) + Val(CMN_69_0.Text) + Val(CMN_73_0.Text)
        TotalOrdinery1.Text = Val(CMN_49_0.Text) + Val(CMN_53_0.Text) + Val(CMN_57_0.Text) + Val(CMN_61_0.Text) + Val(CMN_63_0.Text) + Val(CMN_59_0.Text) + Val(CMN_55_0.Text) + Val(CMN_65_0.Text) + Val(CMN_69_0.Text) + Val(CMN_73_0.Text) - (Val(CMN_51_0.Text) + Val(CMN_75_0.Text) + Val(CMN_71_0.Text) + Val(CMN_67_0.Text))
    End Sub
    ''' <summary>
    ''' Runs when CMN_73_0 changes. The formulas here must stay identical to the other increase
    ''' handlers, or the totals will differ depending on which box was edited last.
    ''' </summary>
    Private Sub Cal_Total_issued_capital_fully_paid_up_1_aud(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMN_73_0.TextChanged
        TotalPreference1.Text = Val(CMN_49_0.Text) + Val(CMN_53_0.Text) + Val(CMN_57_0.Text) + Val(CMN_61_0.Text) + Val(CMN_63_0.Text) + Val(CMN_59_0.Text) + Val(CMN_55_0.Text) + Val(CMN_65_0.Text) + Val(CMN_69_0.Text) + Val(CMN_73_0.Text)
        TotalOrdinery1.Text = Val(CMN_49_0.Text) + Val(CMN_53_0.Text) + Val(CMN_57_0.Text) + Val(CMN_61_0.Text) + Val(CMN_63_0.Text) + Val(CMN_59_0.Text) + Val(CMN_55_0.Text) + Val(CMN_65_0.Text) + Val(CMN_69_0.Text) + Val(CMN_73_0.Text) - (Val(CMN_51_0.Text) + Val(CMN_75_0.Text) + Val(CMN_71_0.Text) + Val(CMN_67_0.Text))
    End Sub
    ''' <summary>
    ''' Runs when CMN_75_0 changes. Because the net total subtracts the reductions, it is
    ''' recalculated here alongside TotalReduction1.
    ''' </summary>
    Private Sub Cal_Total_Reduction_1_a(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMN_75_0.TextChanged
        TotalReduction1.Text = Val(CMN_51_0.Text) + Val(CMN_75_0.Text) + Val(CMN_71_0.Text) + Val(CMN_67_0.Text)
        TotalOrdinery1.Text = Val(CMN_49_0.Text) + Val(CMN_53_0.Text) + Val(CMN_57_0.Text) + Val(CMN_61_0.Text) + Val(CMN_63_0.Text) + Val(CMN_59_0.Text) + Val(CMN_55_0.Text) + Val(CMN_65_0.Text) + Val(CMN_69_0.Text) + Val(CMN_73_0.Text) - (Val(CMN_51_0.Text) + Val(CMN_75_0.Text) + Val(CMN_71_0.Text) + Val(CMN_67_0.Text))
    End Sub
    ''' <summary>
    ''' Runs when CMN_71_0 changes and repeats the reduction and net recalculation.
    ''' </summary>
    Private Sub Cal_Total_Reduction_1_b(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMN_71_0.TextChanged
        TotalReduction1.Text = Val(CMN_51_0.Text) + Val(CMN_75_0.Text) + Val(CMN_71_0.Text) + Val(CMN_67_0.Text)
        TotalOrdinery1.Text = Val(CMN_49_0.Text) + Val(CMN_53_0.Text) + Val(CMN_57_0.Text) + Val(CMN_61_0.Text) + Val(CMN_63_0.Text) + Val(CMN_59_0.Text) + Val(CMN_55_0.Text) + Val(CMN_65_0.Text) + Val(CMN_69_0.Text) + Val(CMN_73_0.Text) - (Val(CMN_51_0.Text) + Val(CMN_75_0.Text) + Val(CMN_71_0.Text) + Val(CMN_67_0.Text))
    End Sub
    ''' <summary>
    ''' Runs when CMN_67_0 changes and repeats the reduction and net recalculation.
    ''' </summary>
    Private Sub Cal_Total_Reduction_1_c(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMN_67_0.TextChanged
        TotalReduction1.Text = Val(CMN_51_0.Text) + Val(CMN_75_0.Text) + Val(CMN_71_0.Text) + Val(CMN_67_0.Text)
        TotalOrdinery1.Text = Val(CMN_49_0.Text) + Val(CMN_53_0.Text) + Val(CMN_57_0.Text) + Val(CMN_61_0.Text) + Val(CMN_63_0.Text) + Val(CMN_59_0.Text) + Val(CMN_55_0.Text) + Val(CMN_65_0.Text) + Val(CMN_69_0.Text) + Val(CMN_73_0.Text) - (Val(CMN_51_0.Text) + Val(CMN_75_0.Text) + Val(CMN_71_0.Text) + Val(CMN_67_0.Text))
    End Sub
#End Region

    ''' <summary>
    ''' Returns True when a length limit is exceeded, after the warning box has been shown. It
    ''' returns False when every checked field passes.
    ''' </summary>
    Private Function Total_Word_Count_Check() As Boolean
        Total_Word_Count_Check = True
        ' The inner checks run whatever the length of TxtName1's trimmed text. Lengths here
        ' are character counts taken after trimming.
        If TxtName1.Text.Trim.Length >= 0 Then
            If TxtParticulars1.Text.Trim.Length > 200 Or TxtParticulars2.Text.Trim.Length > 200 Or TxtParticulars3.Text.Trim.Length > 200 Or CMN_73_0.Text.Trim.Length > 200 Then
                TxtParticulars1.Focus()
                ' Execution waits on the modal box until the user presses OK. The function
                ' then returns, leaving the True set at the start as its result.
                Dim iResult As DialogResult = MessageBox.Show("Total Word Count Exceeded 200 Words", WN, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Function
            End If
        End If
        ' The second group has the same form, keyed on TxtName2. Because the first group exits
        ' early, only one warning appears even when both groups fail.
        If TxtName2.Text.Trim.Length >= 0 Then
            If TxtParticulars4.Text.Trim.Length > 200 Or TxtParticulars5.Text.Trim.Length > 200 Or TxtParticulars6.Text.Trim.Length > 200 Or CMN_67_0.Text.Trim.Length > 200 Then
                TxtName2.Focus()
                Dim iResult As DialogResult = MessageBox.Show("Total Word Count Exceeded 200 Words", WN, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Function
            End If
        End If
        ' False is reached only after both groups have passed without an early exit.
        Total_Word_Count_Check = False
    End Function

    Private Sub ChkSameAsPreviousYear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSameAsPreviousYear.CheckedChanged
        If ChkSameAsPreviousYear.Checked Then
            GrpPreviousYear.Enabled = True
            ' The lookup key joins the form code tag with a share-class tag. TxtPreviousYear1
            ' and TxtPreviousYear3 both receive the equity key, while boxes 2 and 4 receive
            ' the preference key. Calling ToString on a Tag that is Nothing raises a
            ' NullReferenceException.
            Load_MGT7DataInTextBox(LblFormCode.Tag.ToString() & LblEquityCode.Tag.ToString(), TxtPreviousYear1)
            Load_MGT7DataInTextBox(LblFormCode.Tag.ToString() & LblPreferenceCode.Tag.ToString(), TxtPreviousYear2)
            Load_MGT7DataInTextBox(LblFormCode.Tag.ToString() & LblEquityCode.Tag.ToString(), TxtPreviousYear3)
            Load_MGT7DataInTextBox(LblFormCode.Tag.ToString() & LblPreferenceCode.Tag.ToString(), TxtPreviousYear4)
        Else
            ' Unchecking disables the group and resets all four boxes to "0" instead of blank,
            ' so any Val-based reading of them gives zero.
            GrpPreviousYear.Enabled = False
            TxtPreviousYear1.Text = 0
            TxtPreviousYear3.Text = 0
            TxtPreviousYear2.Text = 0
            TxtPreviousYear4.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' A parameterless delegate type. Its signature matches what Control.Invoke or BeginInvoke
    ''' needs to run a method on the UI thread.
    ''' </summary>
    Private Delegate Sub InvokeDelegate()

End Class
