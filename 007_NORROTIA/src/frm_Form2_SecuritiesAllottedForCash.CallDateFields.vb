Imports W23ACEntity

Partial Public Class frm_Form2_SecuritiesAllottedForCash
    Inherits Form

    ''' <summary>
    ''' Each call-date box is looked up by its control name, so every name used here must exist
    ''' on the form, or the cast or the Enabled assignment fails. Each box is enabled only when
    ''' its Data_RealValue entry is not the string "0".
    ''' </summary>
    Private Sub EnableCallDateFields()

        ' Ticked: entries 4 to 13 decide which date boxes are enabled, and the text already
        ' typed is kept.
        If CType(Me.controls("chkPartIV"), CheckBox).Checked Then
            Me.controls("txtDateCall1").enabled = Data_RealValue(cPART, 4) <> "0"
            Me.controls("txtDateCall2").enabled = Data_RealValue(cPART, 5) <> "0"
            Me.controls("txtDateCall4").enabled = Data_RealValue(cPART, 6) <> "0"
            Me.controls("txtDateCall5").enabled = Data_RealValue(cPART, 7) <> "0"
            Me.controls("txtDateCall7").enabled = Data_RealValue(cPART, 8) <> "0"
            Me.controls("txtDateCall10").enabled = Data_RealValue(cPART, 9) <> "0"
            Me.controls("txtDateCall14").enabled = Data_RealValue(cPART, 10) <> "0"
            Me.controls("txtDateCall18").enabled = Data_RealValue(cPART, 11) <> "0"
            Me.controls("txtDateCall25").enabled = Data_RealValue(cPART, 12) <> "0"
            Me.controls("txtDateCall0").enabled = Data_RealValue(cPART, 13) <> "0"


        Else
            ' Unticked: the same boxes take their enabled state from entries 14 to 23 instead,
            ' and each box is blanked first. A box that stays enabled therefore starts empty.
            CType(Me.controls("txtDateCall1"), TextBox).Text = ""
            Me.controls("txtDateCall1").enabled = Data_RealValue(cPART, 14) <> "0"
            CType(Me.controls("txtDateCall2"), TextBox).Text = ""
            Me.controls("txtDateCall2").enabled = Data_RealValue(cPART, 15) <> "0"
            ' The hours boxes (0, 1, 3, 5, 7 and 9) are only cleared here. Their enabled state
            ' is never set in either branch.
            CType(Me.controls("txtHoursCall0"), TextBox).Text = ""
            CType(Me.controls("txtDateCall4"), TextBox).Text = ""
            Me.controls("txtDateCall4").enabled = Data_RealValue(cPART, 16) <> "0"
            CType(Me.controls("txtHoursCall1"), TextBox).Text = ""
            CType(Me.controls("txtDateCall5"), TextBox).Text = ""
            Me.controls("txtDateCall5").enabled = Data_RealValue(cPART, 17) <> "0"
            CType(Me.controls("txtDateCall7"), TextBox).Text = ""
            Me.controls("txtDateCall7").enabled = Data_RealValue(cPART, 18) <> "0"
            CType(Me.controls("txtDateCall10"), TextBox).Text = ""
            Me.controls("txtDateCall10").enabled = Data_RealValue(cPART, 19) <> "0"
            CType(Me.controls("txtHoursCall3"), TextBox).Text = ""
            CType(Me.controls("txtDateCall14"), TextBox).Text = ""
            Me.controls("txtDateCall14").enabled = Data_RealValue(cPART, 20) <> "0"
            CType(Me.controls("txtHoursCall5"), TextBox).Text = ""
            CType(Me.controls("txtDateCall18"), TextBox).Text = ""
            Me.controls("txtDateCall18").enabled = Data_RealValue(cPART, 21) <> "0"
            CType(Me.controls("txtHoursCall7"), TextBox).Text = ""
            CType(Me.controls("txtDateCall25"), TextBox).Text = ""
            Me.controls("txtDateCall25").enabled = Data_RealValue(cPART, 22) <> "0"
            CType(Me.controls("txtHoursCall9"), TextBox).Text = ""
            CType(Me.controls("txtDateCall0"), TextBox).Text = ""
            Me.controls("txtDateCall0").enabled = Data_RealValue(cPART, 23) <> "0"
        End If
    End Sub

    ''' <summary>
    ''' This one handler is wired to KeyUp on the trustee box and to TextChanged on the seven
    ''' allotment-detail boxes. Whichever control raised the event, it always acts on the
    ''' trustee box only.
    ''' </summary>
    Private Sub txtNameOfTrustee2Shares1_KeyUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAllotmentDetail1.TextChanged, txtAllotmentDetail2.TextChanged, txtNameOfTrustee2Shares1.KeyUp, txtAllotmentDetail3.TextChanged, txtAllotmentDetail4.TextChanged, txtAllotmentDetail5.TextChanged, txtAllotmentDetail6.TextChanged, txtAllotmentDetail7.TextChanged
        ' The current text is replaced by its culture-sensitive upper-case form, so typing
        ' "smith" leaves "SMITH". No TextChanged handler is attached to this box, so the
        ' assignment does not re-enter this method.
        Dim caret As Integer = txtNameOfTrustee2Shares1.SelectionStart
        txtNameOfTrustee2Shares1.Text = txtNameOfTrustee2Shares1.Text.ToUpper
        txtNameOfTrustee2Shares1.SelectionStart = caret
    End Sub
End Class
