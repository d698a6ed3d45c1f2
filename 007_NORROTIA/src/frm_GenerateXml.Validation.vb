Partial Class frm_GenerateXml
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checks the filing form's inputs in a fixed order before the document is generated, and
    ''' returns True only when every check passes. The checks run from the taxonomy tab, through the
    ''' corporate governance tab and the standalone tab, to the signatory tab. At the first failure,
    ''' each check shows its message from opcn under the caption frmMain.vvc, switches
    ''' tbGenerateXBRL to the tab that holds the faulty entry, and then either focuses the control
    ''' or selects the grid row. Later date checks assume that earlier ones passed: for example, the
    ''' To date is compared with the listing date only after the period itself was found valid.
    ''' </summary>
    Private Function Validateform() As Boolean
        ' Setting the return value to False first means every Exit Function below returns False.
        ' Only reaching the last line turns the result into True.
        Validateform = False
        If chkFromDate.Checked = False Then
            Dim answer As DialogResult

            ' The message is shown before the tab switch. The tab switch must happen before Focus,
            ' because a control on a hidden tab page cannot take focus.
            answer = MessageBox.Show(opcn.ChkFrDt20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails
            chkFromDate.Focus()

            Exit Function
        End If
        If chkToDate.Checked = False Then
            Dim answer As DialogResult

            answer = MessageBox.Show(opcn.ChkToDt20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails
            chkToDate.Focus()

            Exit Function
        End If

        ' The board and audit committee dates are required only when chkGrp2 is checked. Otherwise
        ' their pickers are ignored here and in the ordering checks further down.
        If chkGrp2.Checked = True Then
            If chkBoardOfDirectors.Checked = False Then
                Dim answer As DialogResult
                answer = MessageBox.Show(opcn.CheckBod20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails
                chkBoardOfDirectors.Focus()

                Exit Function
            End If
            If chkAuditCommitee.Checked = False Then
                Dim answer As DialogResult
                answer = MessageBox.Show(opcn.Chklastauditdate20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails
                chkAuditCommitee.Focus()

                Exit Function
            End If
        End If
        If chkListingDate.Checked = False Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.ChklastListingdate20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails
            chkListingDate.Focus()

            Exit Function
        End If
        ' The From value must be strictly earlier than the To value, so equal values fail. These
        ' whole Value comparisons include the time of day, unlike the later checks that use .Date.
        If chkFromDate.Value >= chkToDate.Value Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.CheckTdate320, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails

            chkToDate.Focus()
            Exit Function
        End If
        ' The period may span at most twelve months. If From falls on the 1st of a month, a To
        ' value on the same day one year later is not greater than From.AddMonths(12), so it
        ' passes. A To value one day later fails.
        If chkToDate.Value > chkFromDate.Value.AddMonths(12) Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.CheckTdateAY20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails

            chkToDate.Focus()
            Exit Function
        End If
        If chkGrp2.Checked = True Then
            ' Under group two, the board date must come strictly before the period's From value.
            If chkBoardOfDirectors.Value >= chkFromDate.Value Then
                Dim answer As DialogResult
                answer = MessageBox.Show(opcn.Checklastauditdate20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails

                chkBoardOfDirectors.Focus()
                Exit Function
            End If

            ' The board date must also come strictly before the audit committee date.
            If chkBoardOfDirectors.Value >= chkAuditCommitee.Value Then
                Dim answer As DialogResult
                answer = MessageBox.Show(opcn.Chklastauditdateedit20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails

                chkAuditCommitee.Focus()
                Exit Function
            End If
            ' The audit committee date may be at most twelve months after the board date. For
            ' example, a board date on the 10th accepts an audit date up to the 10th of the same
            ' month one year later.
            If chkAuditCommitee.Value > chkBoardOfDirectors.Value.AddMonths(12) Then
                MessageBox.Show(opcn.Chklastauditdate2Msg20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails

                chkAuditCommitee.Focus()
                Exit Function
            End If
        End If
        ' The listing date must fall strictly after the period's To value, so the same day is
        ' rejected.
        If chkListingDate.Value <= chkToDate.Value Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.ChkListDt20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails

            chkListingDate.Focus()
            Exit Function
        End If
        ' An empty grid leaves no row to select, so this check only switches the tab.
        If DGFloat.Rows.Count = 0 Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.ChkAtleastOne20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails
            Exit Function

        End If
        ' The flag is reset and reused for the governance grid further down.
        Dim CheckSelectedItem As Boolean = False
        For i2 As Integer = 0 To DGFloat.Rows.Count - 1

            ' The check cell is compared late-bound with True. The loop stops at the first row
            ' that matches, because one checked row is enough.
            If DGFloat.Rows(i2).Cells(colChk.Index).Value = True Then
                CheckSelectedItem = True
                Exit For
            End If
        Next
        If CheckSelectedItem = False Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.ChkAtleastonecheck20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails
            Exit Function
        End If
        ' Only checked rows are tested, and a row with no date in colFrQrt1 is skipped.
        For i3 As Integer = 0 To DGFloat.Rows.Count - 1
            If DGFloat.Rows(i3).Cells(colChk.Index).Value = True Then
                If DGFloat.Rows(i3).Cells(colFrQrt1.Index).Value Is Nothing Then

                Else
                    ' A checked row's date may not come before the listing date, which is compared
                    ' by date only. The row is selected rather than focused, so the user can see
                    ' which row failed.
                    If chkListingDate.Value.Date > DGFloat.Rows(i3).Cells(colFrQrt1.Index).Value Then
                        DGFloat.Rows(i3).Selected = True
                        tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails
                        Dim answer As DialogResult
                        answer = MessageBox.Show(opcn.checkFloatQ1odateA20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Function
                    Else

                    End If
                End If

            End If
        Next
        ' The chkStandalone date is mandatory. The checks after this one treat it as set.
        If chkStandalone.Checked = False Then
            Dim answer As DialogResult

            answer = MessageBox.Show(opcn.chkstandalone20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails
            chkStandalone.Focus()
            Exit Function
        End If
        If chkStandalone.Checked = True Then
            ' The listing date may not be later than the chkStandalone date. Equal values pass.
            If chkListingDate.Value > chkStandalone.Value Then
                Dim answer As DialogResult

                answer = MessageBox.Show(opcn.checkStandaloneTdate20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbGenerateXBRL.SelectedTab = tbpgTaxonomyDetails
                chkStandalone.Focus()
                Exit Function
            End If
        End If
        ' For the governance grid, at least one row of DGCGPrin must be checked, by the same
        ' first-match scan used for DGFloat.
        CheckSelectedItem = False
        For i5 As Integer = 0 To DGCGPrin.Rows.Count - 1
            If DGCGPrin.Rows(i5).Cells(colChkCG.Index).Value = True Then
                CheckSelectedItem = True
                Exit For
            End If
        Next
        If CheckSelectedItem = False Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.ChkAtleastonecheckCG20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgCGPrinciple
            Exit Function
        End If
        For i4 As Integer = 0 To DGCGPrin.Rows.Count - 1
            If DGCGPrin.Rows(i4).Cells(colChkCG.Index).Value = True Then
                ' Checked governance rows that have a date must not be dated before the
                ' chkStandalone date. Rows with no date are skipped.
                If DGCGPrin.Rows(i4).Cells(colCGDate.Index).Value IsNot Nothing Then
                    If chkStandalone.Value.Date > DGCGPrin.Rows(i4).Cells(colCGDate.Index).Value Then
                        DGCGPrin.Rows(i4).Selected = True
                        tbGenerateXBRL.SelectedTab = tbpgCGPrinciple
                        Dim answer As DialogResult
                        answer = MessageBox.Show(opcn.checkTdateCGDate20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Function
                    End If
                End If

            End If
        Next
        If chkCGReportDate.Checked = False Then
            MessageBox.Show(opcn.chkCGReportDate20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgCGPrinciple
            chkCGReportDate.Focus()
            Exit Function
        End If
        ' The meeting date is required only when chkCGMeetingHeld is checked.
        If chkCGMeetingHeld.Checked And chkCGMeetingDate.Checked = False Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.chkCGMeetingDate20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgCGPrinciple
            chkCGMeetingDate.Focus()
            Exit Function
        End If
        ' When a meeting was held, the report date may not be later than the meeting date,
        ' compared by date only. Equal dates pass.
        If chkCGMeetingHeld.Checked And chkCGReportDate.Value.Date > chkCGMeetingDate.Value.Date Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.checkCGMeetingDate20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgCGPrinciple
            chkCGMeetingDate.Focus()
            Exit Function
        End If
        ' The meeting To date is also required only when a meeting was held.
        If chkCGMeetingToDate.Checked = False And chkCGMeetingHeld.Checked Then
            MessageBox.Show(opcn.chkCGMeetingToDate20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgCGPrinciple
            chkCGMeetingToDate.Focus()
            Exit Function
        End If
        If chkCGAuditHeld.Checked And chkCGAuditDate.Checked = False Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.chkCGAuditDate20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgCGPrinciple
            chkCGAuditDate.Focus()
            Exit Function
        End If
        If chkCGAuditHeld.Checked Then
            ' When an audit was held, the audit From date must fall strictly before the audit
            ' date, compared by date only. This check does not look at whether the From picker
            ' itself is checked.
            If chkCGAuditFromDate.Value.Date >= chkCGAuditDate.Value.Date Then
                Dim answer As DialogResult
                answer = MessageBox.Show(opcn.checkCGAuditDate20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbGenerateXBRL.SelectedTab = tbpgCGPrinciple
                chkCGAuditDate.Focus()
                Exit Function
            End If
        End If
        ' The certificate number is optional, but a non-empty value must have at least 10
        ' characters after trimming. A blank value passes, a 6-character value fails, and a
        ' 10-character value passes.
        If txtCGCertificateNo.Text.Trim.Length < 10 And txtCGCertificateNo.Text.Trim.Length > 0 Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.chkCGCertificateNo20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgCGPrinciple
            txtCGCertificateNo.Focus()
            Exit Function
        End If
        ' The standalone number follows the same optional rule of at least 10 characters. A
        ' failure here opens tbpgStandaloneCG instead of the governance tab.
        If txtStandaloneNo.Text.Trim.Length > 0 And txtStandaloneNo.Text.Trim.Length < 10 Then
            MessageBox.Show(opcn.chkStandaloneNo20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgStandaloneCG
            txtStandaloneNo.Focus()
            Exit Function
        End If
        If DGStandaloneCG.Rows.Count = 0 Then
            MessageBox.Show(opcn.ChkAtleastOneStandalone20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgStandaloneCG
            Exit Function
        End If
        For i6 As Integer = 0 To DGStandaloneCG.Rows.Count - 1
            ' Each standalone row's value is passed through NullToBlank and converted to text, so
            ' an empty cell reaches IsValidEntry as text rather than Nothing. The first row that
            ' fails is selected.
            If Not IsValidEntry(NullToBlank(DGStandaloneCG.Rows(i6).Cells(colStandaloneValue.Index).Value).ToString()) Then
                DGStandaloneCG.Rows(i6).Selected = True
                tbGenerateXBRL.SelectedTab = tbpgStandaloneCG
                Dim answer As DialogResult
                answer = MessageBox.Show(opcn.checkStandaloneValue20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
        Next
        ' The auditor name and firm registration number are required only when
        ' chkStandaloneAuditor is checked. Whitespace alone counts as empty.
        If chkStandaloneAuditor.Checked And txtAuditorName.Text.Trim.Length = 0 Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.chkAuditorName20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgStandaloneCG
            txtAuditorName.Focus()
            Exit Function
        End If
        If chkStandaloneAuditor.Checked And txtAuditorFirmRegNo.Text.Trim.Length = 0 Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.chkAuditorFirmRegNo20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgStandaloneCG
            txtAuditorFirmRegNo.Focus()
            Exit Function
        End If
        ' The signatory name is required only when chkSignatory is checked, while the place below
        ' is always required.
        If chkSignatory.Checked And txtSignatoryName.Text.Trim.Length = 0 Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.chkSignatoryName20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgSignatoryDetails
            txtSignatoryName.Focus()
            Exit Function
        End If
        If txtPlace.Text.Trim.Length = 0 Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.chkPlace20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgSignatoryDetails
            txtPlace.Focus()
            Exit Function
        End If
        If chkSignDate.Checked = False Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.chkSignDate20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgSignatoryDetails
            chkSignDate.Focus()
            Exit Function
        End If
        ' Both combo boxes are tested on their trimmed text, not on their selected index, so typed
        ' text also satisfies these checks.
        If cmbDesignation.Text.Trim = "" Then
            MessageBox.Show(opcn.chkDesignation20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgSignatoryDetails
            cmbDesignation.Focus()
            Exit Function
        End If
        If cmbSignatory.Text.Trim = "" Then
            Dim answer As DialogResult
            answer = MessageBox.Show(opcn.chkSignatory20, frmMain.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbGenerateXBRL.SelectedTab = tbpgSignatoryDetails
            cmbSignatory.Focus()
            Exit Function
        End If
        ' This line is reached only after every check above has passed.
        Validateform = True
    End Function
End Class
