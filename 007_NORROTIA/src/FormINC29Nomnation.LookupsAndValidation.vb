Imports WebControl
Partial Public Class FormINC29Nomnation
    Inherits Form

    ''' <summary>
    ''' rti supplies the rows that the three Maintain routines copy into combos, and rto supplies
    ''' the rows LookupDetails reads. While either is Nothing or lacks its table, those routines
    ''' leave the combo untouched and LookupDetails returns Nothing.
    ''' </summary>
    Dim rti, rto As DataSet
    ''' <summary>
    ''' Fills a combo from the first rti row that matches the label's Tag. One column, converted to
    ''' an Integer id, is resolved through LookupDetails into the combo's Text, and another column
    ''' is stored in its Tag; the two sibling routines below differ only in how that first column
    ''' becomes display text.
    ''' </summary>
    Private Sub MaintainPANG2C(ByVal keyLabel As Label, ByVal combo As WebCombo)
        If rti IsNot Nothing Then
            If rti.Tables("0x113389") IsNot Nothing Then
                ' The filter is built by placing keyLabel.Tag between two fixed strings, so the
                ' Tag must hold a value that keeps the expression valid; when several rows match,
                ' only the first is used.
                Dim rows As DataRow() = rti.Tables("0x113389").Select("0x1133B2" & keyLabel.Tag & "0x7BD1")
                ' With no matching row the combo keeps its current Text and Tag.
                If rows.Length > 0 Then
                    ' The column value passes through A.ea.vxv before CInt, so that result must
                    ' convert to Integer; if LookupDetails finds no row, Text is set to Nothing.
                    combo.Text = LookupDetails(CInt(A.ea.vxv(rows(0)("0x3BBCC"), "")))
                    With combo
                        ' Tag is filled after Text, from a different column of the same row.
                        .Tag = A.ea.vxv(rows(0)("0x35BD3"), "")
                    End With
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same lookup as MaintainPANG2C, but the column value is passed as a String to rtt instead of
    ''' being resolved through LookupDetails.
    ''' </summary>
    Private Sub MaintainPANNpo(ByVal keyLabel As Label, ByVal combo As WebCombo)
        If rti IsNot Nothing Then
            If rti.Tables("0x113389") IsNot Nothing Then
                Dim rows As DataRow() = rti.Tables("0x113389").Select("0x1133B2" & keyLabel.Tag & "0x7BD1")
                If rows.Length > 0 Then
                    combo.Text = rtt(CStr(A.ea.vxv(rows(0)("0x3BBCC"), "")))
                    With combo
                        .Tag = A.ea.vxv(rows(0)("0x35BD3"), "")
                    End With
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same lookup again, with the String passed to rts to produce the display text.
    ''' </summary>
    Private Sub MaintainAOOCO(ByVal keyLabel As Label, ByVal combo As WebCombo)
        If rti IsNot Nothing Then
            If rti.Tables("0x113389") IsNot Nothing Then
                Dim rows As DataRow() = rti.Tables("0x113389").Select("0x1133B2" & keyLabel.Tag & "0x7BD1")
                If rows.Length > 0 Then
                    combo.Text = rts(CStr(A.ea.vxv(rows(0)("0x3BBCC"), "")))
                    With combo
                        .Tag = A.ea.vxv(rows(0)("0x35BD3"), "")
                    End With
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resolves an id to display text from the first rto row matching it. With no rto, no table or
    ''' no match, the function falls through and returns Nothing.
    ''' </summary>
    Private Function LookupDetails(ByVal id As Integer) As String
        If rto IsNot Nothing Then
            If rto.Tables("0x3CFCF") IsNot Nothing Then
                ' The id's decimal form is appended directly after a fixed prefix to make the
                ' filter expression.
                Dim rows As DataRow() = rto.Tables("0x3CFCF").Select("0x223B9" & id)
                ' Three columns of the matched row are each passed through A.ea.aazp and then
                ' combined by A.ea.vxz into the returned text.
                If rows.Length > 0 Then Return A.ea.vxz(A.ea.aazp(rows(0)("0x3CFD6")), A.ea.aazp(rows(0)("0x3CFDC")), A.ea.aazp(rows(0)("0x3CFE7")))
            End If
        End If
    End Function

#Region "Validations"

    ''' <summary>
    ''' Checks the form's fields in a fixed order and stops at the first problem: it shows a message
    ''' naming the field, moves focus to that control and returns False. True comes back only when
    ''' every check passes, so the user corrects one field per save attempt.
    ''' </summary>
    Private Function aawp() As Boolean
        If CmbAO03NAMEOFPARTY.Text.Trim = "" Then
            ' The dialog offers OK and Cancel, but the answer is never read; either button leads
            ' to the same False return.
            Dim result As DialogResult = MessageBox.Show("Firm Name should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            CmbAO03NAMEOFPARTY.Focus()
            Return False
        ElseIf Len(Trim(TxtAO03FIRSTALETTER.Text)) = 0 Then
            MessageBox.Show("Alteration Letter Number should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            TxtAO03FIRSTALETTER.Focus()
            Return False
        ElseIf Len(Trim(TxtAO03BFRSTALETTERDATE.Text)) = 0 Then
            Dim result As DialogResult = MessageBox.Show("Alteration Letter date should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            TxtAO03BFRSTALETTERDATE.Focus()

            Return False
        ElseIf Len(Trim(TxtAO02AUTHORISATION.Text)) = 0 Then
            MessageBox.Show("Person Authorisation and Letterhead Date Should not Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            TxtAO02AUTHORISATION.Focus()
            Return False

        ElseIf Len(Trim(txtAO02DATE.Text)) = 0 Then

            Dim result As DialogResult = MessageBox.Show("Account Date should not Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            txtAO02DATE.Focus()

            Return False
        ElseIf txtAO02DATE.Text.Length > 0 AndAlso A.eb.vyt(txtAO02DATE.Text.Trim) = False Then
            Dim result As DialogResult = MessageBox.Show(msg001, A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)

            txtAO02DATE.Focus()
            Return False
        ElseIf CboAO02LOGO.SelectedIndex = 0 Then
            Dim result As DialogResult = MessageBox.Show("Logo Should be selected. ", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)

            CboAO02LOGO.Focus()
            Return False

        ElseIf RadioButton14.Checked = False Then
            Dim result As DialogResult = MessageBox.Show("Alteration letter? Should be selected.", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            RadioButton14.Focus()
            Return False


        ElseIf RadioButton15.Checked = False And RadioButton16.Checked = False And RadioButton17.Checked = False Then
            Dim result As DialogResult = MessageBox.Show("First Shareholders Meeting should be selected.", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            RadioButton15.Focus()
            Return False

        ElseIf CmbAO03POSTNOMINATION.SelectedIndex = 0 Then
            Dim result As DialogResult = MessageBox.Show("Post Nomination should be selected. ", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            CmbAO03POSTNOMINATION.Focus()

            Return False

        ElseIf Len(Trim(TxtAO02SECIONOFAUDITOR.Text)) = 0 Then
            MessageBox.Show("SEC's opinion on Auditor in General Meeting should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            TxtAO02SECIONOFAUDITOR.Focus()
            Return False
        ElseIf Len(Trim(TxtAO03AUDITORAPPOINTING.Text)) = 0 Then
            MessageBox.Show("Has the Company appointed an auditor in General Meeting? should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            TxtAO03AUDITORAPPOINTING.Focus()
            Return False

        ElseIf Len(Trim(TxtAO02ALTERATIONLETTER.Text)) = 0 Then
            MessageBox.Show("Copy of SEC's Reply Letter dated should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            TxtAO02ALTERATIONLETTER.Focus()
            Return False
        ElseIf Len(Trim(TxtAO02CODEOFETHICS.Text)) = 0 Then
            MessageBox.Show("Auditor Resignation? should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            TxtAO02CODEOFETHICS.Focus()
            Return False
        ElseIf CmBAO06FIRSTLETTER.Text.Trim = "" Then
            Dim result As DialogResult = MessageBox.Show("Code of Ethics should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            CmBAO06FIRSTLETTER.Focus()
            Return False

        ElseIf Len(Trim(TxtAO02FIRST.Text)) = 0 Then
            Dim result As DialogResult = MessageBox.Show("Firm’s First Letter of Engagement with Client in Year 2011 (if any) should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            TxtAO02FIRST.Focus()
            Return False
        ElseIf Len(Trim(TxtAO02FIRSTSTATUTOE.Text)) = 0 Then
            MessageBox.Show("Firm’s Letter of Engagement with Client to Engage As Statutory Auditors Reappointment should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            TxtAO02FIRSTSTATUTOE.Focus()
            Return False

        ElseIf Len(Trim(TxtAO02FIFTIN5.Text)) = 0 Then
            Dim result As DialogResult = MessageBox.Show("NAD 2010/268 or Fulfil ISQC should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            TxtAO02FIFTIN5.Focus()
            Return False

        ElseIf Len(Trim(txtAO02FIFTIN4.Text)) = 0 Then
            Dim result As DialogResult = MessageBox.Show("First Audit Engagement in respect of FY 2009/10 Must be Fulfiled. The letter of Engagement must be between the Date of First Shareholders Meeting and the Date of Acceptance of Appointment as Auditor of the Company. should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            txtAO02FIFTIN4.Focus()
            Return False

        ElseIf CmbAO04INCOTPORATION.SelectedIndex = 0 Then
            Dim result As DialogResult = MessageBox.Show("Name of Auditor should be selected. ", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            CmbAO04INCOTPORATION.Focus()
            Return False

        ElseIf CmbEngagementLetterAppoitmentAuditore.Text <> "Norm" And CmbEngagementLetterAppoitmentAuditore.Text <> "New" Then
            If Len(Trim(TxtAO02CODEOFMCS0.Text)) = 0 Then
                Dim result As DialogResult = MessageBox.Show("COMCO's Date of Minutes of Director Meeting  should not be Empty", A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                TxtAO02CODEOFMCS0.Focus()
                Return False
            Else
                ' Always true in this branch, since the empty case returned above. The date is
                ' then rejected only when A.eb.vyd returns False, which is a different routine
                ' from the vyt used for the account date.
                If Len(Trim(TxtAO02CODEOFMCS0.Text)) > 0 Then
                    If A.eb.vyd(Trim(TxtAO02CODEOFMCS0.Text)) = False Then
                        Dim result As DialogResult = MessageBox.Show(msg001, A.dy.vvc, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                        TxtAO02CODEOFMCS0.Focus()
                        Return False
                    End If
                End If
            End If
        Else
            Return True
        End If
        ' Reached when the minutes date is present and accepted.
        Return True
    End Function

#End Region

End Class
