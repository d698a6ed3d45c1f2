Partial Public Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form

    Dim iTempValue As Integer
    Dim TotHoldEd As Integer

    ''' <summary>
    ''' Three handlers keep txtsajprevtot equal to the sum of txtsajpreprefs, txtsajprevModes and
    ''' txtsajprevPref, so editing any one box recomputes from all three. Val reads only a leading
    ''' number and gives 0 for empty or non-numeric text; for example "12abc", "" and "3" give 15.
    ''' </summary>
    Private Sub TotalSharesHeld(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsajpreprefs.TextChanged, __n05565904fe65aa6c49626e54.TextChanged
        txtsajprevtot.Text = Val(txtsajpreprefs.Text) + Val(txtsajprevModes.Text) + Val(txtsajprevPref.Text)

    End Sub

    Private Sub TotalSharesHeld2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsajprevModes.TextChanged, __naa885d1d2fc9879a4af1d726.TextChanged
        txtsajprevtot.Text = Val(txtsajpreprefs.Text) + Val(txtsajprevModes.Text) + Val(txtsajprevPref.Text)
    End Sub


    Private Sub TotalSharesHeld3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsajprevPref.TextChanged
        txtsajprevtot.Text = Val(txtsajpreprefs.Text) + Val(txtsajprevModes.Text) + Val(txtsajprevPref.Text)
    End Sub

    ''' <summary>
    ''' Same pattern as above: any change in the three sub boxes rewrites txtsAJ6S_tot from all
    ''' three values.
    ''' </summary>
    Private Sub TotalSharesHeldSub(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsAJ6presub_entitycontrol.TextChanged, __n330f727f4b59150983aa6292.TextChanged
        txtsAJ6S_tot.Text = Val(txtsAJ6presub_entitycontrol.Text) + Val(txtsAJ6presub_ownedent.Text) + Val(txtsAJ6presub_investassociate.Text)
    End Sub

    Private Sub TotalSharesHeldSub2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsAJ6presub_ownedent.TextChanged, __n91f2c23bfd965fd6fbf8c7b3.TextChanged
        txtsAJ6S_tot.Text = Val(txtsAJ6presub_entitycontrol.Text) + Val(txtsAJ6presub_ownedent.Text) + Val(txtsAJ6presub_investassociate.Text)
    End Sub

    Private Sub TotalSharesHeldSub3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsAJ6presub_investassociate.TextChanged
        txtsAJ6S_tot.Text = Val(txtsAJ6presub_entitycontrol.Text) + Val(txtsAJ6presub_ownedent.Text) + Val(txtsAJ6presub_investassociate.Text)
    End Sub

    ''' <summary>
    ''' Two-box version: txtsAJpresa6_tot is always recomputed from both txtsAJprevsev and
    ''' txtsAJprevmin_int.
    ''' </summary>
    Private Sub TotalSharesHeldAs(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsAJprevsev.TextChanged, __na7c8b8d447cd4c99415c906a.TextChanged
        txtsAJpresa6_tot.Text = Val(txtsAJprevsev.Text) + Val(txtsAJprevmin_int.Text)
    End Sub

    Private Sub TotalSharesHeldAs2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsAJprevmin_int.TextChanged, __n1d862ab0c2c6246bdfa5a7e5.TextChanged
        txtsAJpresa6_tot.Text = Val(txtsAJprevsev.Text) + Val(txtsAJprevmin_int.Text)
    End Sub


    ''' <summary>
    ''' Returns True when it stops at the first failing cell, and False only after every row from
    ''' the first row to TotHoldEd passes. If TotHoldEd is below the first row, the loop does not
    ''' run and the result is False.
    ''' </summary>
    Private Function chkDBSY6AAselcted() As Boolean

        Dim msgString As String
        Dim Msgretyr As DialogResult

        xlSheetCont.ActiveSheet.Range(DBTags.tSY6AA).Select()
        ' The result is set to True up front, so each Exit Function below reports a failure.
        chkDBSY6AAselcted = True
        iTempValue = GenUtil.StrNumValue(DBFigures.FIGURE_FirstRow)
        Dim iStartRow As Integer = GenUtil.StrNumValue(DBFigures.FIGURE_FirstRow)
        For itemp As Integer = iStartRow To TotHoldEd
            ' The row number shown in the message is itemp. iTempValue starts at the first
            ' row and grows by one for each tSY6AACol cell longer than the FIGURE_16 value. For
            ' example, with a first row of 5 and two long cells already seen, iTempValue is 7.
            If ValidationUtil.NullToString(xlSheetCont.ActiveSheet.Range(DBTags.tSY6AACol & itemp).Value).Trim.Length > GenUtil.StrNumValue(DBFigures.FIGURE_16) Then
                iTempValue = iTempValue + 1
            End If

            ' Each column check has its own Try, so an exception, such as CStr failing on a cell
            ' value, skips only that check for this row and scanning goes on.
            Try
                ' This column uses Check_XbrlTextbox, while the two checks below use
                ' Check_XbrlString.
                If Not ValidationUtil.Check_XbrlTextbox(CStr(xlSheetCont.ActiveSheet.Range(DBTags.tSA1459 & itemp).Value)) Then
                    msgString = "More than 16 characters entered at Row " & itemp
                    Msgretyr = MessageBox.Show(msgString, GenConst.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    'impament tab active
                    tabAdditionalItems.SelectedTab = tabAddInfo
                    'impament focus...
                    xlSheetCont.Focus()

                    ' The bad cell is selected after the tab switch and focus, so the user lands
                    ' on it.
                    xlSheetCont.ActiveSheet.Range(DBTags.tSA1459 & itemp).Select()
                    Exit Function
                End If
            Catch ex As Exception
            End Try
            Try
                If Not ValidationUtil.Check_XbrlString(CStr(xlSheetCont.ActiveSheet.Range(DBTags.tSY6B5Y & itemp).Value)) Then
                    msgString = "More than 16 characters entered at Row " & itemp
                    Msgretyr = MessageBox.Show(msgString, GenConst.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    'impament tab active
                    tabAdditionalItems.SelectedTab = tabAddInfo
                    'impament focus...
                    xlSheetCont.Focus()

                    xlSheetCont.ActiveSheet.Range(DBTags.tSY6B5Y & itemp).Select()
                    Exit Function
                End If
            Catch ex As Exception
            End Try
            Try
                If Not ValidationUtil.Check_XbrlString(CStr(xlSheetCont.ActiveSheet.Range(DBTags.tSY6B5Z & itemp).Value)) Then
                    msgString = "More than 16 characters entered at Row " & itemp
                    Msgretyr = MessageBox.Show(msgString, GenConst.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    'impament tab active
                    tabAdditionalItems.SelectedTab = tabAddInfo
                    'impament focus...
                    xlSheetCont.Focus()

                    xlSheetCont.ActiveSheet.Range(DBTags.tSY6B5Z & itemp).Select()
                    Exit Function
                End If
            Catch ex As Exception
            End Try
        Next
        ' Reached only when no check in any row failed.
        chkDBSY6AAselcted = False
    End Function

    Private Sub xlSheetCont_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xlSheetCont.ClickEvent, __nbe6554d953b60391e44550af.ClickEvent
        ' Only clicks below the header row and in the option column open the dialog; other cells
        ' do nothing.
        If xlSheetCont.ActiveCell.Row > GenUtil.StrNumValue(DBFigures.FIGURE_HeaderRow) And xlSheetCont.ActiveCell.Column = GenUtil.StrNumValue(DBFigures.FIGURE_OptionCol) Then
            Dim frmOpt As New frm_ExcelOptions
            ' The option tag is passed before ShowDialog, so the dialog has it when it opens. The
            ' returned result is not used.
            frmOpt.SendOption(DBTags.tSY6Option, "")
            Dim ds As DialogResult = frmOpt.ShowDialog()
            frmOpt.Dispose()
            frmOpt = Nothing
        End If
    End Sub

End Class
