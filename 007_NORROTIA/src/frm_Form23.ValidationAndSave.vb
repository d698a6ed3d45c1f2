Imports WebControl
Imports WebControlCs.GlobalClass
Imports WebControlCs


Partial Public Class frm_Form23
    Inherits Form

    ''' <summary>
    ''' Wait window that aud creates and shows at the start of a save, then closes and disposes once
    ''' the outcome is known.
    ''' </summary>
    Private ask As frm_wait
    ''' <summary>
    ''' Business object that aud creates for each save. atv, aue and auf all write into it, so they
    ''' need aud to have created it first; aud sets it back to Nothing when it finishes.
    ''' </summary>
    Private asl As W23ACBLL.Form23_BLL
    ''' <summary>
    ''' Error holder passed to Insert; when Insert returns zero or less, aud shows its DatabaseError
    ''' text to the user.
    ''' </summary>
    Private asn As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Copied into Data_Form23.FrmType at the end of atv.
    ''' </summary>
    Private aso As String

    ''' <summary>
    ''' Year value written into FYear of the filing and of every row added by aue and auf.
    ''' </summary>
    Private asp As Integer
    ''' <summary>
    ''' Filing ID: atv writes it into Data_Form23.ID and aud passes it to Insert. After a positive
    ''' Insert result it is replaced by that result, so a later save carries the returned ID.
    ''' </summary>
    Private asq As Integer
    ''' <summary>
    ''' Return value of the last Insert call; aud treats only a value above zero as success.
    ''' </summary>
    Private ate As Integer

    ''' <summary>
    ''' Gate for the first date-order check in aapd; while it is False, that comparison is skipped.
    ''' </summary>
    Private atf As Boolean
    ''' <summary>
    ''' Gate for the second date-order check in aapd, which uses the n4e/nbd pickers.
    ''' </summary>
    Private atg As Boolean

    ''' <summary>
    ''' ati, atj and atn are passed to Insert together with the filing.
    ''' </summary>
    Private ati As ArrayList
    Private atj As ArrayList
    Private atk As ArrayList
    Private atn As ArrayList

    ''' <summary>
    ''' Scratch day numbers for the date-order checks in aapd. Both checks reuse the same pair: atq
    ''' holds the picker that must not be earlier, atr the one it is compared against.
    ''' </summary>
    Private atq As Integer
    Private atr As Integer

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure: it selects the tab that
    ''' holds the control, shows an error box and focuses the control. Exit Function then returns
    ''' the Boolean default, False, because nothing was assigned. It returns True only when every
    ''' check passes. It also overwrites atq and atr, and a failed date check unchecks the offending
    ''' picker.
    ''' </summary>
    Private Function aapd() As Boolean
        Dim isValid As Boolean = False


        ' At least one of the four filing-type checkboxes must be ticked; the error points back to
        ' the first of them on tab 0.
        If CBool(CType(n2f0fd1e89b8de1d57292742e, CheckBox).Checked) = False And _
            CBool(CType(n83891d7fe85c33e52c8b4e58, CheckBox).Checked) = False And _
            CBool(CType(n36a9e7f1c95b82ffb99743e0, CheckBox).Checked) = False And _
            CBool(CType(necabcf9456f655b8133caeb0, CheckBox).Checked) = False Then
            n332078622e9d44ebffd2e1df.SelectTab(0)
            MessageBox.Show(j1("Form.Form23.frm_Form23.msgS1"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
            CType(n2f0fd1e89b8de1d57292742e, CheckBox).Focus()
            Exit Function
        End If

        ' The next three checks apply only when necab is ticked, and all point to tab 1.
        If CBool(CType(necabcf9456f655b8133caeb0, CheckBox).Checked) = True Then
            If ne8546cc76760ca144478fd5a.Text.Trim.Length = 0 Then
                n332078622e9d44ebffd2e1df.SelectTab(1)
                MessageBox.Show(j1("Form.Form23.frm_Form23.msgS2"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ne8546cc76760ca144478fd5a.Focus()
                Exit Function
            End If
        End If

        If CBool(CType(necabcf9456f655b8133caeb0, CheckBox).Checked) = True Then
            ' Index 0 counts as no choice here, so the first list entry cannot be submitted.
            If n60f36778672960a29dea1793.SelectedIndex = 0 Then
                n332078622e9d44ebffd2e1df.SelectTab(1)
                MessageBox.Show(j1("Form.Form23.frm_Form23.msgS26"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                n60f36778672960a29dea1793.Focus()
                Exit Function
            End If
        End If

        If CBool(CType(necabcf9456f655b8133caeb0, CheckBox).Checked) = True Then
            ' Choosing the entry whose text is exactly "Lainnya" makes the free text in nabaf
            ' mandatory; the match is case-sensitive and the text is not trimmed.
            If n60f36778672960a29dea1793.Text = "Lainnya" Then
                If nabaf3907d9d8ae0f0abff3e5.Text.Trim.Length = 0 Then
                    n332078622e9d44ebffd2e1df.SelectTab(1)
                    MessageBox.Show(j1("Form.Form23.frm_Form23.msgS27"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    nabaf3907d9d8ae0f0abff3e5.Focus()
                    Exit Function
                End If
            End If
        End If

        ' With n2f0 ticked, both n4a and n730 need a date. The ElseIf means n730 is reported only
        ' after n4a has passed.
        If CBool(CType(n2f0fd1e89b8de1d57292742e, CheckBox).Checked) = True And _
           CBool(n4a095b18e3bbcbddb68389e0.Checked) = False Then
            n332078622e9d44ebffd2e1df.SelectTab(2)
            MessageBox.Show(j1("Form.Form23.frm_Form23.msgS3"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
            n4a095b18e3bbcbddb68389e0.Focus()
            Exit Function
        ElseIf CBool(CType(n2f0fd1e89b8de1d57292742e, CheckBox).Checked) = True And _
           CBool(n730cf5cef8fe9097fe1f450c.Checked) = False Then
            n332078622e9d44ebffd2e1df.SelectTab(2)
            MessageBox.Show(j1("Form.Form23.frm_Form23.msgS4"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
            n730cf5cef8fe9097fe1f450c.Focus()
            Exit Function
        End If

        If CBool(CType(n36a9e7f1c95b82ffb99743e0, CheckBox).Checked) = True And _
           CBool(nbd6e29718aa3b7dd0d1df56c.Checked) = False Then
            n332078622e9d44ebffd2e1df.SelectTab(2)
            MessageBox.Show(j1("Form.Form23.frm_Form23.msgS5"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
            nbd6e29718aa3b7dd0d1df56c.Focus()
            Exit Function
        End If

        If CBool(CType(n36a9e7f1c95b82ffb99743e0, CheckBox).Checked) = True And _
            CBool(n4e354948009000152409650b.Checked) = False Then
            If n4e354948009000152409650b.Checked = False Then
                n332078622e9d44ebffd2e1df.SelectTab(2)
                MessageBox.Show(j1("Form.Form23.frm_Form23.msgS28"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                n4e354948009000152409650b.Focus()
                Exit Function
            End If
        End If

        ' With n2f0 ticked, the n4d7 list on tab 8 must have at least one row.
        If CBool(CType(n2f0fd1e89b8de1d57292742e, CheckBox).Checked) = True Then
            If n4d7b3ef7300acf70c892d832.Items.Count = 0 Then
                n332078622e9d44ebffd2e1df.SelectTab(8)
                MessageBox.Show(j1("Form.Form23.frm_Form23.msgS14"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ndc0e9c3658a1a3ed1ec94274.Focus()
                Exit Function
            End If
        End If

        Dim aBoolToko As Boolean = False
        Dim aBoolSerExa As Boolean = False

        ' Column 3 of each n4d7 row is trimmed and uppercased, then compared with two j1 values. A
        ' match sets the flag that unlocks the extra checks below; for example, a cell " abc " is
        ' compared as "ABC".
        For aCount As Integer = 0 To n4d7b3ef7300acf70c892d832.Items.Count - 1
            If n4d7b3ef7300acf70c892d832.Items(aCount).SubItems(3).Text.Trim.ToUpper = j1("Form.Form23.frm_Form23.msgS18") Then
                aBoolToko = True
            End If
            If n4d7b3ef7300acf70c892d832.Items(aCount).SubItems(3).Text.Trim.ToUpper = j1("Form.Form23.frm_Form23.msgS19") Then
                aBoolSerExa = True
            End If
        Next

        ' When a row matched the first value, the two ne707/nf5ce options may not both be ticked.
        ' Ticking ne707 alone also requires a choice in n8655, checked by its trimmed text.
        If aBoolToko = True Then
            If CBool(ne707bb0255363ce4af4d59c8.Checked) = True _
                And CBool(nf5ced90fd1be73a76a863237.Checked) = True Then
                n332078622e9d44ebffd2e1df.SelectTab(8)
                MessageBox.Show(j1("Form.Form23.frm_Form23.msgS15"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ne707bb0255363ce4af4d59c8.Focus()
                Exit Function
            ElseIf CBool(ne707bb0255363ce4af4d59c8.Checked) = True Then
                If n8655173af1ec080de2dae0c6.Text.Trim = "" Then
                    n332078622e9d44ebffd2e1df.SelectTab(8)
                    MessageBox.Show(j1("Form.Form23.frm_Form23.msgS16"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    n8655173af1ec080de2dae0c6.Focus()
                    Exit Function
                End If
            End If
        End If

        ' When a row matched the second value, the na8d/n421 options may not both be ticked, and
        ' n0c54 must then list at least one entry. Otherwise n0c54 must be empty.
        If aBoolSerExa = True Then
            If CBool(na8d5dd63fba471ebcb1f3e8f.Checked) = True And _
              CBool(n421dd6c30feb9149b349ae67.Checked) = True Then
                n332078622e9d44ebffd2e1df.SelectTab(8)
                MessageBox.Show(j1("Form.Form23.frm_Form23.msgS20"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                na8d5dd63fba471ebcb1f3e8f.Focus()
                Exit Function
            ElseIf n0c5490ca2f6d61c2d410e790.Items.Count = 0 Then
                n332078622e9d44ebffd2e1df.SelectTab(8)
                MessageBox.Show(j1("Form.Form23.frm_Form23.msgS11"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                n0c5490ca2f6d61c2d410e790.Focus()
                Exit Function
            End If
        Else
            If n0c5490ca2f6d61c2d410e790.Items.Count > 0 Then
                n332078622e9d44ebffd2e1df.SelectTab(8)
                MessageBox.Show(j1("Form.Form23.frm_Form23.msgS8"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                n0c5490ca2f6d61c2d410e790.Focus()
                Exit Function
            End If
        End If


        ' Four required fields on tab 9, checked in this order; only the first missing one is
        ' reported.
        If ne7cf46a078fed4fafd0b5e3a.Text.Trim.Length = 0 Then
            n332078622e9d44ebffd2e1df.SelectTab(9)
            MessageBox.Show(j1("Form.Form23.frm_Form23.msgS1"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ne7cf46a078fed4fafd0b5e3a.Focus()
            Exit Function
        ElseIf CBool(n2b4c342f5433ebe591a1da77.Checked) = False Then
            n332078622e9d44ebffd2e1df.SelectTab(9)
            MessageBox.Show(j1("Form.Form23.frm_Form23.msgS2"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
            n2b4c342f5433ebe591a1da77.Focus()
            Exit Function
        ElseIf nca358758f6d27e6cf4527293.Text.Trim = "" Then
            n332078622e9d44ebffd2e1df.SelectTab(9)
            MessageBox.Show(j1("Form.Form23.frm_Form23.msgS3"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
            nca358758f6d27e6cf4527293.Focus()
            Exit Function
        ElseIf n57a811f1ed181bb2fd2786c1.Text.Trim = "" Then
            n332078622e9d44ebffd2e1df.SelectTab(9)
            MessageBox.Show(j1("Form.Form23.frm_Form23.msgS25"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
            n57a811f1ed181bb2fd2786c1.Focus()
            Exit Function
        End If


        ' Each picker's date is turned into an Int32 day number, but only when the picker is
        ' ticked.
        If CBool(n730cf5cef8fe9097fe1f450c.Checked) = True Then
            atq = Convert.ToInt32(WebControlCs.UtilHelper.DateToNumber(n730cf5cef8fe9097fe1f450c.Value))
        End If
        If CBool(n4a095b18e3bbcbddb68389e0.Checked) = True Then
            atr = Convert.ToInt32(WebControlCs.UtilHelper.DateToNumber(n4a095b18e3bbcbddb68389e0.Value))
        End If
        ' Fails when the n730 number is below the n4a number. For example, atq = 100 and atr = 105
        ' gives 100 < 105, so the user gets msgS6.
        If atf = True AndAlso atq < atr Then
            n332078622e9d44ebffd2e1df.SelectTab(2)
            MessageBox.Show(j1("Form.Form23.frm_Form23.msgS6"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Unchecking the picker makes the user pick the date again. It also means atv would
            ' not write DataInput14 from it.
            n730cf5cef8fe9097fe1f450c.Checked = False
            n730cf5cef8fe9097fe1f450c.Focus()
            Exit Function
        End If

        ' Same comparison for the second pair: the n4e number must not be below the nbd number.
        If CBool(n4e354948009000152409650b.Checked) = True Then
            atq = Convert.ToInt32(WebControlCs.UtilHelper.DateToNumber(n4e354948009000152409650b.Value))
        End If
        If CBool(nbd6e29718aa3b7dd0d1df56c.Checked) = True Then
            atr = Convert.ToInt32(WebControlCs.UtilHelper.DateToNumber(nbd6e29718aa3b7dd0d1df56c.Value))
        End If

        If atg = True AndAlso atq < atr Then
            n332078622e9d44ebffd2e1df.SelectTab(2)
            MessageBox.Show(j1("Form.Form23.frm_Form23.msgS7"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
            n4e354948009000152409650b.Checked = False
            n4e354948009000152409650b.Focus()
            Exit Function
        End If

        ' Reached only when no check above exited.
        isValid = True
        Return isValid

    End Function

    ''' <summary>
    ''' Saves the form. It shows the wait window, builds a fresh business object and error holder,
    ''' and fills the filing (atv) and its row lists (aue, auf, aug). It then calls Insert with the
    ''' filing ID and the three ArrayLists, and reports the result. The fill calls must come after
    ''' asl is created and before Insert.
    ''' </summary>
    Private Sub aud()
        ask = New frm_wait
        ask.Show()
        Try
        ' Gives the wait window a chance to paint before the save work blocks the UI thread.
        Application.DoEvents()
        asl = New W23ACBLL.Form23_BLL
        asn = BrasatiaException.BrasatiaException.getNewObject
        Call atv(n2f0fd1e89b8de1d57292742e, n83891d7fe85c33e52c8b4e58, _
                nc555eab45d08845ae9f10d45, ne7cf46a078fed4fafd0b5e3a, _
                n2b4c342f5433ebe591a1da77, nca358758f6d27e6cf4527293, _
                n36a9e7f1c95b82ffb99743e0, necabcf9456f655b8133caeb0, _
                n76041893ded822cad95e7825, ne8546cc76760ca144478fd5a, _
                n57a811f1ed181bb2fd2786c1, n60f36778672960a29dea1793, _
                nabaf3907d9d8ae0f0abff3e5)
        Call aue()
        Call auf()
        Call aug()
        ate = asl.Insert(vvs, asn, asq, ati, atj, atn)

        ' A positive result becomes the filing ID before auh runs.
        If ate > 0 Then
            asq = ate
            Call auh()
            ask.Close()
            Application.DoEvents()
            MessageBox.Show(j1("global.Notification.Save.Success"), vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' On the failing path the wait window is also closed before the message box shows the
            ' database error text.
            ask.Close()
            Application.DoEvents()
            Dim no As DialogResult = MessageBox.Show(asn.DatabaseError, vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        Finally
        ' Drops the business object, so the next save starts from a new one.
        asl = Nothing
        ask.Dispose()
        Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the form's controls into asl.Data_Form23 and then calls AddForm23List. Values come
    ''' partly from the parameters and partly straight from form fields. Ticked checkboxes are
    ''' stored as "1" and unticked ones as "0". Dates are stored as DateToNumber text. Optional
    ''' fields are assigned only when their picker is ticked or their list has a selection;
    ''' otherwise the property is not touched.
    ''' </summary>
    Private Sub atv(ByVal chDataInput1 As CheckBox, ByVal chDataInput2 As CheckBox, _
                    ByVal tbDataInput3 As TextBox, ByVal tbDataInput4 As TextBox, _
                    ByVal dtpDataInput5 As DateTimePicker, ByVal cbDataInput6 As WebCombo, _
                    ByVal chDataInput7 As CheckBox, ByVal chDataInput8 As CheckBox, _
                    ByVal tbDataInput9 As TextBox, ByVal tbDataInput10 As TextBox, _
                    ByVal cbDataInput11 As WebCombo, ByVal cbFlagC1 As WebCombo, _
                    ByVal tbFlagC2 As TextBox)

        asl.Data_Form23.ID = asq
        If CBool(CType(n2f0fd1e89b8de1d57292742e, CheckBox).Checked) Then
            asl.Data_Form23.DataInput1 = CStr(1)
        Else
            asl.Data_Form23.DataInput1 = CStr(0)
        End If

        If CBool(CType(n83891d7fe85c33e52c8b4e58, CheckBox).Checked) Then
            asl.Data_Form23.DataInput2 = CStr(1)
        Else
            asl.Data_Form23.DataInput2 = CStr(0)
        End If

        ' The mapping is crossed: tbDataInput4 fills DataInput3, and tbDataInput3 fills DataInput6
        ' further down.
        asl.Data_Form23.DataInput3 = tbDataInput4.Text

        If CBool(dtpDataInput5.Checked) Then
            asl.Data_Form23.DataInput4 = CStr(WebControlCs.UtilHelper.DateToNumber(dtpDataInput5.Value))
        End If

        ' Stores the ItemData entry at the selected index, not the shown text. With no selection
        ' (index -1), DataInput5 is not set.
        If CInt(cbDataInput6.SelectedIndex) >= 0 Then
            asl.Data_Form23.DataInput5 = CStr(cbDataInput6.ItemData(cbDataInput6.SelectedIndex))
        End If

        ' FlagC1 and FlagC2 are set only when necab is ticked; FlagC2 also needs non-blank text,
        ' but the untrimmed text is what gets stored.
        If CBool(CType(necabcf9456f655b8133caeb0, CheckBox).Checked) = True Then
            If CInt(cbFlagC1.SelectedIndex) >= 0 Then
                asl.Data_Form23.FlagC1 = CStr(cbFlagC1.ItemData(cbFlagC1.SelectedIndex))
            End If
            If CBool(tbFlagC2.Text.Trim.Length > 0) Then
                asl.Data_Form23.FlagC2 = tbFlagC2.Text
            End If
        End If

        asl.Data_Form23.DataInput6 = tbDataInput3.Text

        If CBool(CType(n36a9e7f1c95b82ffb99743e0, CheckBox).Checked) Then
            asl.Data_Form23.DataInput7 = CStr(1)
        Else
            asl.Data_Form23.DataInput7 = CStr(0)
        End If

        If CBool(CType(necabcf9456f655b8133caeb0, CheckBox).Checked) Then
            asl.Data_Form23.DataInput8 = CStr(1)
        Else
            asl.Data_Form23.DataInput8 = CStr(0)
        End If

        asl.Data_Form23.DataInput9 = tbDataInput9.Text
        asl.Data_Form23.DataInput10 = tbDataInput10.Text
        If CInt(cbDataInput11.SelectedIndex) >= 0 Then
            asl.Data_Form23.DataInput11 = CStr(cbDataInput11.ItemData(cbDataInput11.SelectedIndex))
        End If

        If CBool(n4a095b18e3bbcbddb68389e0.Checked) = True Then
            asl.Data_Form23.DataInput12 = CStr(WebControlCs.UtilHelper.DateToNumber(n4a095b18e3bbcbddb68389e0.Value))
        End If

        If CBool(nbd6e29718aa3b7dd0d1df56c.Checked) = True Then
            asl.Data_Form23.DataInput13 = CStr(WebControlCs.UtilHelper.DateToNumber(nbd6e29718aa3b7dd0d1df56c.Value))
        End If
        If CBool(n730cf5cef8fe9097fe1f450c.Checked) = True Then
            asl.Data_Form23.DataInput14 = CStr(WebControlCs.UtilHelper.DateToNumber(n730cf5cef8fe9097fe1f450c.Value))
        End If
        If CBool(n4e354948009000152409650b.Checked) = True Then
            asl.Data_Form23.DataInput15 = CStr(WebControlCs.UtilHelper.DateToNumber(n4e354948009000152409650b.Value))
        End If

        ' Two-option pair stored as "1" for ne707 and "0" for nf5ce. With neither ticked,
        ' DataInput16 is not set.
        If CBool(ne707bb0255363ce4af4d59c8.Checked) = True Then
            asl.Data_Form23.DataInput16 = CStr(1)
        ElseIf CBool(nf5ced90fd1be73a76a863237.Checked) Then
            asl.Data_Form23.DataInput16 = CStr(0)
        End If

        ' The n8655 selection is stored only while n2d88 is enabled, whatever was picked.
        If n2d88972e9536ba54deed37db.Enabled = True Then
            If n8655173af1ec080de2dae0c6.SelectedIndex >= 0 Then
                asl.Data_Form23.DataInput17 = CStr(n8655173af1ec080de2dae0c6.ItemData(n8655173af1ec080de2dae0c6.SelectedIndex))
            End If
        End If

        asl.Data_Form23.DataInput18 = n067dba1d4cb3765f24fcd163.Text

        ' Same pattern for the na8d/n421 pair into DataInput19.
        If CBool(na8d5dd63fba471ebcb1f3e8f.Checked) = True Then
            asl.Data_Form23.DataInput19 = CStr(1)
        ElseIf CBool(n421dd6c30feb9149b349ae67.Checked) = True Then
            asl.Data_Form23.DataInput19 = CStr(0)
        End If

        If CBool(n556fc67dccaa745d4770d698.Checked) = True Then
            asl.Data_Form23.DataInput20 = CStr(WebControlCs.UtilHelper.DateToNumber(n556fc67dccaa745d4770d698.Value))
        End If


        ' These assignments and the add call come last, so the add sees every field set above.
        asl.Data_Form23.FrmType = aso
        asl.Data_Form23.FYear = asp
        asl.AddForm23List()

    End Sub


    ''' <summary>
    ''' Walks every row of the n3d73 list and skips SubItems(0). Columns 1 to 8 go into the shared
    ''' Data_Form23_ResoAgreement object, which is refilled for each row and followed at once by the
    ''' add call. An empty list adds nothing. Column 3 is parsed with CDate, so text that is not a
    ''' date raises InvalidCastException and stops the save.
    ''' </summary>
    Private Sub aue()
        For afCount As Integer = 0 To n3d73c0c831c942c1996ca667.Items.Count - 1
            asl.Data_Form23_ResoAgreement.ID = n3d73c0c831c942c1996ca667.Items(afCount).SubItems(1).Text
            asl.Data_Form23_ResoAgreement.DataInput1 = n3d73c0c831c942c1996ca667.Items(afCount).SubItems(2).Text
            asl.Data_Form23_ResoAgreement.DataInput2 = WebControlCs.UtilHelper.DateToNumber(CDate(n3d73c0c831c942c1996ca667.Items(afCount).SubItems(3).Text))
            asl.Data_Form23_ResoAgreement.DataInput3 = n3d73c0c831c942c1996ca667.Items(afCount).SubItems(4).Text
            asl.Data_Form23_ResoAgreement.DataInput4 = n3d73c0c831c942c1996ca667.Items(afCount).SubItems(5).Text
            asl.Data_Form23_ResoAgreement.DataInput5 = n3d73c0c831c942c1996ca667.Items(afCount).SubItems(6).Text
            asl.Data_Form23_ResoAgreement.DataInput6 = n3d73c0c831c942c1996ca667.Items(afCount).SubItems(7).Text
            asl.Data_Form23_ResoAgreement.DataInput7 = n3d73c0c831c942c1996ca667.Items(afCount).SubItems(8).Text
            ' Type takes the j1("1") value and the year comes from asp, the same for every row of
            ' this list.
            asl.Data_Form23_ResoAgreement.Type = Me.j1("1")
            asl.Data_Form23_ResoAgreement.FYear = asp
            asl.AddForm23_ResoAgreement_List()
        Next
    End Sub


    ''' <summary>
    ''' Same row-by-row fill as aue, but over the n4d7 list and using columns 1 to 9. Column 3 is
    ''' passed as plain text here, with no date parsing, and Type takes the j1("2") value. atk is
    ''' replaced with a new empty ArrayList on each call.
    ''' </summary>
    Private Sub auf()
        atk = New ArrayList

        For afCount As Integer = 0 To n4d7b3ef7300acf70c892d832.Items.Count - 1
            asl.Data_Form23_ResoAgreement.ID = n4d7b3ef7300acf70c892d832.Items(afCount).SubItems(1).Text
            asl.Data_Form23_ResoAgreement.DataInput1 = n4d7b3ef7300acf70c892d832.Items(afCount).SubItems(2).Text
            asl.Data_Form23_ResoAgreement.DataInput2 = n4d7b3ef7300acf70c892d832.Items(afCount).SubItems(3).Text
            asl.Data_Form23_ResoAgreement.DataInput3 = n4d7b3ef7300acf70c892d832.Items(afCount).SubItems(4).Text
            asl.Data_Form23_ResoAgreement.DataInput4 = n4d7b3ef7300acf70c892d832.Items(afCount).SubItems(5).Text
            asl.Data_Form23_ResoAgreement.DataInput5 = n4d7b3ef7300acf70c892d832.Items(afCount).SubItems(6).Text
            asl.Data_Form23_ResoAgreement.DataInput6 = n4d7b3ef7300acf70c892d832.Items(afCount).SubItems(7).Text
            asl.Data_Form23_ResoAgreement.DataInput7 = n4d7b3ef7300acf70c892d832.Items(afCount).SubItems(8).Text
            asl.Data_Form23_ResoAgreement.DataInput8 = n4d7b3ef7300acf70c892d832.Items(afCount).SubItems(9).Text
            asl.Data_Form23_ResoAgreement.Type = Me.j1("2")
            asl.Data_Form23_ResoAgreement.FYear = asp
            asl.AddForm23_ResoAgreement_List()
        Next
    End Sub


End Class
