#Region "Imports"
Imports System.Math
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports W23ACBLL
Imports W23ACEntity
Imports BrasatiaException
Imports WebControlCS.FrmBase
Imports FormResizer.FrmResizer
Imports Brasatia.Web.WebUtil23AC
#End Region
Partial Public Class frm_GenerateXmlNew
    Inherits System.Windows.Forms.Form
#Region "GenreateXBEFVerification"

    ''' <summary>
    ''' Validates the form's entries in a fixed order before the XBRL file is generated, and returns
    ''' True only when every check passes. Checks run roughly tab by tab: basic periods and the
    ''' account grid, then request details, storage dates and share grid, company details, signatory
    ''' and options. The first failing check moves tbContainerReport to the tab holding the
    ''' offending entry, focuses the control or selects the grid row, shows a message and returns
    ''' False. Later checks therefore never run, and at most one problem is reported per call. The
    ''' method reads controls only; it changes nothing but the selected tab, focus and row
    ''' selection.
    ''' </summary>
    Private Function Verify() As Boolean

        ' A DateTimePicker's Checked is False when its check box is cleared, so an unticked picker
        ' counts as "not entered" even though Value still holds a date.
        If fromdate.Checked = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpBasicData
            fromdate.Focus()
            MessageBox.Show("€Ï IÈ ¯Hc¦Øk ÆŲÏ Ø¡ Å Å ‡Ü ¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf todate.Checked = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpBasicData
            todate.Focus()
            MessageBox.Show(" €Ï IÈŲÏ Ê¡Ü ÆŲ¡Ü Ø¡ ÆŲÏ Ø¡ Å Å ‡Ü¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        ' Posting dates are required only when posted vouchers are included; otherwise fromPost
        ' and toPost are ignored throughout.
        If chk_PostedVouchers.Checked = True Then
            If fromPost.Checked = False Then
                Me.tbContainerReport.SelectedTab = Me.tbpBasicData
                fromPost.Focus()
                MessageBox.Show("€ÏõÉ ÆŲÏ Ø¡ Å Å‡Ü ¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If toPost.Checked = False Then
                Me.tbContainerReport.SelectedTab = Me.tbpBasicData
                toPost.Focus()
                MessageBox.Show("Please select the posting to date.", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If
        If reportdate.Checked = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpBasicData
            reportdate.Focus()
            MessageBox.Show("IJ ÆŲÏ Ø¡ Å Å ‡Ü¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf fromdate.Value >= todate.Value Then
            Me.tbContainerReport.SelectedTab = Me.tbpBasicData
            todate.Focus()
            MessageBox.Show("€Ï ø¡¡Ë ph® [ëó Àpø], ø¡¡Ë XC® [ëó Àpø]Mail É¥ ŸHc ", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' The period may span at most one calendar month as computed by AddMonths. From the 10th
        ' of one month, the 10th of the next passes but the 11th fails. AddMonths clamps to the
        ' month's last day, so from the 31st of a month followed by a 30-day month the limit is
        ' the 30th.
        If todate.Value > fromdate.Value.AddMonths(1) Then
            Me.tbContainerReport.SelectedTab = Me.tbpBasicData
            todate.Focus()
            MessageBox.Show("¥X ¦xL ÆHh° Ôõh Ø¡Ë Ï¦x Å¢ÍÃ¡Ü ÆŲġ ÆŲÏ Ø¡ Å Å ‡Ü?", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            Return False
        End If

        ' The posting period must start strictly before the reporting period's from-date, end
        ' after it starts, and span no more than one month by the same AddMonths rule as the
        ' reporting period.
        If chk_PostedVouchers.Checked = True Then
            If fromPost.Value >= fromdate.Value Then
                Me.tbContainerReport.SelectedTab = Me.tbpBasicData
                fromPost.Focus()
                MessageBox.Show(" €Ï ø¡¡Ë Ê¡Ü ÆŲ¡Ü [ëó Àpø], ø¡¡Ë ph® [ëó Àpø]Mail É¥ ŸHc", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            ElseIf fromPost.Value >= toPost.Value Then
                Me.tbContainerReport.SelectedTab = Me.tbpBasicData
                toPost.Focus()
                MessageBox.Show(" €Ï ø¡¡Ë Ê¡Ü ÆŲ¡Ü [ëó Àpø], ø¡¡Ë ph® [ëó Àpø]Mail É¥ ŸHc", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            ElseIf toPost.Value > fromPost.Value.AddMonths(1) Then
                Me.tbContainerReport.SelectedTab = Me.tbpBasicData
                toPost.Focus()
                MessageBox.Show("€Ï Ÿx P¡¸ ¦xL ÆHh° Ôõh Ø¡Ë Ï¦x Å¢ÍÃ¡Ü ÆŲġ ÆŲÏ Ø¡ Å Å ‡Ü?", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                Return False
            End If
        End If

        ' The report date must fall strictly after the period's to-date; a report date equal to
        ' todate is refused.
        If reportdate.Value <= todate.Value Then
            Me.tbContainerReport.SelectedTab = Me.tbpBasicData
            reportdate.Focus()
            MessageBox.Show("Mail É¥ Ÿxø¡¡Ë ¦Â É¥ø¡¡Ë ŸHd°Ë È Ê¥ ó XC®[ëó Àpø]Àø ÈÊ¥ó É©[ëó Àpø] óPc", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf DataGridView1.Rows.Count = 0 Then
            Me.tbContainerReport.SelectedTab = Me.tbpBasicData
            MessageBox.Show("Mail Cph  ŸÍ°Ë È ÊÏ ÆŲc °Ï Ê È Ê¥ ó XC®[ëó Àpø]Àø ÈÊ¥ó É©[ëó Àpø] óPc", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' Column 0 of DataGridView1 holds the selection tick; a single ticked row is enough to
        ' pass, and the loop stops at the first one found.
        Dim rowselected As Boolean = False
        For i As Integer = 0 To Me.DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then
                rowselected = True
                Exit For
            End If
        Next
        If rowselected = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpBasicData
            MessageBox.Show(" Mail  Mè¥ó XC®[ëó Àpø]ëÂ Année ëÂ PЩ ÆŲÏ Ø¡ Å Å ‡Ü¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        ' Each ticked row that has a value in column 4 is compared with its column 8 value. If the
        ' report date falls later, that row is highlighted and validation stops.
        For i As Integer = 0 To Me.DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells(0).Value = True Then
                If Not DataGridView1.Rows(i).Cells(4).Value Is Nothing Then
                    If reportdate.Value.Date > DataGridView1.Rows(i).Cells(8).Value Then
                        DataGridView1.Rows(i).Selected = True
                        Me.tbContainerReport.SelectedTab = Me.tbpBasicData
                        MessageBox.Show(" Mail  Mè¥Cp XCcΤ ÆŲÏ Ø¡ Å Å ‡Ü¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                End If
            End If
            ' This test on column 3 is not nested under the column 0 tick, so it applies to every
            ' row whose column 3 is true, ticked or not. Such a row's column 11 value must not be
            ' earlier than the todate_acsh date.
            If DataGridView1.Rows(i).Cells(3).Value = True Then
                If Not DataGridView1.Rows(i).Cells(7).Value Is Nothing Then
                    If todate_acsh.Value.Date > DataGridView1.Rows(i).Cells(11).Value Then
                        todate_acsh.Focus()
                        Me.tbContainerReport.SelectedTab = Me.tbpStoringData
                        MessageBox.Show("Mail Cp Ê¥ó É©[ëó Àpø]ëÂWA Ÿx¡WÈ¥ó XC®[ëó Àpø]ÌOù¡Cç ÆŲÏ Ø¡ Å Å ‡Ü¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                End If
            End If
        Next

        ' todate_rq must be entered and must not fall before the report date; a date equal to the
        ' report date is accepted.
        If todate_rq.Checked = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpBasicData
            todate_rq.Focus()
            MessageBox.Show("Mail Cç­ §Ù Cü ŸxÌủõÏ¡Ü ÆŲ¡¥ó §Ù Cü ŸxÌOù¡Cç ÆŲÏ Ø¡ Å Å ‡Ü¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf reportdate.Value > todate_rq.Value Then
            Me.tbContainerReport.SelectedTab = Me.tbpBasicData
            todate_rq.Focus()
            MessageBox.Show("IJ ¯ph® [ëó Àpø] óPcIJ Ê¥ó É©[ëó Àpø]Àø Ÿx¡WÈ¥ó XC®[ëó Àpø]Marche ¦mûh ŸÌù¥×°C¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf CboType.Text = "" Then
            Me.tbContainerReport.SelectedTab = Me.tbpRequest
            MessageBox.Show("Çִ׻ óPc  Mè¥æè Ìè Årô", M_SysEntity.MsgBoxPromtMessage, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            CboType.Focus()
            Return False
        ElseIf rdb_Auditor.Checked And rdb_Individual.Checked = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpRequest
            MessageBox.Show("æè Ìè Årô ëÂ Íòΰö¶ˆ Ì¾¶ °ʶ AÅè Å¢ÍÃ¡Ü Ø¡ Å Å ‡ Ü Ü ŸHc?", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            rdb_Individual.Focus()
            Return False
        End If

        If rdb_Auditor.Checked = True Then
            If rdb_Individual.Checked = False Then
                Me.tbContainerReport.SelectedTab = Me.tbpRequest
                MessageBox.Show(" æè Ìè Årô ëÂ Íòΰö¶ˆ °ʶ AÅè Å¢ÍÃ¡Ü ÆŲ¡¥ó Årô", M_SysEntity.MsgBoxPromtMessage, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                rdb_Individual.Focus()
                Return False
            End If
        End If
        ' For every request type other than the two listed literals, last_fillingdate is mandatory
        ' and must be numeric. For example, "12" passes, while a blank entry or "12a" fails.
        If Me.CboType.Text <> "¡Õ¡" AndAlso Me.CboType.Text <> "Appoint of Auditor" Then
            If Len(Me.last_fillingdate.Text.Trim) = 0 Then
                Me.tbContainerReport.SelectedTab = Me.tbpRequest
                MessageBox.Show("Ê¥ó XC®[ëó Àpø]Üʶ ", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                last_fillingdate.Focus()
                Return False
            ElseIf IsNumeric(last_fillingdate.Text) = False And last_fillingdate.Text.Trim.Length > 0 Then
                Me.tbContainerReport.SelectedTab = Me.tbpRequest
                MessageBox.Show("Ê¥ó XC®[ëó Àpø]Üʶ", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                last_fillingdate.Focus()
                Return False
            End If
        End If
        ' For the "Appoint of Auditor" type, last_fillingdate is required only while rdb_Appoint
        ' is checked, and here it is tested only for being non-blank, not for being numeric.
        If Me.CboType.Text = "Appoint of Auditor" And rdb_Appoint.Checked Then
            If last_fillingdate.Text.Trim.Length = 0 Then
                Me.tbContainerReport.SelectedTab = Me.tbpRequest
                MessageBox.Show("Ê¥ó XC®[ëó Àpø]Üʶ ", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                last_fillingdate.Focus()
                Return False
            End If
        End If
        ' Capital is optional. A blank entry passes both tests, but any entered text must be
        ' numeric, and rd_Capital must then be checked.
        If IsNumeric(txtCapital.Text) = False And txtCapital.Text.Trim.Length > 0 Then
            Me.tbContainerReport.SelectedTab = Me.tbpRequest
            MessageBox.Show("©ï°Œ ŤHcÆŲõÏ¡Ü  Å Å ‡Ü¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCapital.Focus()
            Return False
        ElseIf txtCapital.Text.Trim.Length > 0 And rd_Capital.Checked = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpRequest
            MessageBox.Show("©ï°Œ °ŤHcÆŲɶ ¥X XC®[ëó Àpø] ©ï°Œ Ì¡CçÆŲɶ ¥X?", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            rd_Capital.Focus()
            Return False
        End If

        ' The flag is reset so the same selection scan can be repeated on DataGridView2, where at
        ' least one row in column 0 must be ticked.
        rowselected = False
        For i As Integer = 0 To Me.DataGridView2.Rows.Count - 1
            If DataGridView2.Rows(i).Cells(0).Value = True Then
                rowselected = True
                Exit For
            End If
        Next
        If rowselected = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpRequest
            MessageBox.Show("Mail  Mè¥Mp æÈŤ󠶴˴™©ëó«ç¶ °Éø¶¶¶ûΡWHd°Ë È Ê Å Å‡Ü¥X", M_SysEntity.MsgBoxPromtMessage, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            DataGridView2.Focus()
            Return False
        End If
        ' Mirrors the DataGridView1 date check, but compares todate_rq against column 8 for ticked
        ' rows with a column 4 value, and reports on the request tab.
        For i As Integer = 0 To Me.DataGridView2.Rows.Count - 1
            If DataGridView2.Rows(i).Cells(0).Value = True Then
                If Not DataGridView2.Rows(i).Cells(4).Value Is Nothing Then
                    If todate_rq.Value.Date > DataGridView2.Rows(i).Cells(8).Value Then
                        DataGridView2.Rows(i).Selected = True
                        Me.tbContainerReport.SelectedTab = Me.tbpRequest
                        MessageBox.Show("Mail  Mè¥Cp æÈŤ󠶴˴™©ëó«ç¶ °Éø¶¶¶ûΡWÈ¥ó XC®[ëó Àpø]Marçݾ ŤHc", M_SysEntity.MsgBoxPromtMessage, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                        Return False
                    End If
                End If
            End If
        Next

        ' The storage-tab checks run in this order: todate_acsh entered; then, for ad hoc mode,
        ' dtp_adhocDate entered and not earlier than todate_acsh by date; then dtp_adhocFrom
        ' entered; then, for investors, dtpEstablish entered.
        If todate_acsh.Checked = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpStoringData
            todate_acsh.Focus()
            MessageBox.Show(" ÷¶WÈ°ö Ö¶°Éø¶¶¶ÌùôW«ç¶ °Éø¶¶¶ûΡWÈ¥ó XC®[ëó Àpø]ëÂMaĀ Å Å ‡Ü¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf rdb_adhoc.Checked And dtp_adhocDate.Checked = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpStoringData
            dtp_adhocDate.Focus()
            MessageBox.Show("÷¶WÈ°ö Ö¶°Éø¶¶¶ÌùôW«ç¶ °Éø¶¶¶ÌùôW°ûΡWÈ¥ó XC®[ëó Àpø]ÛRÈ °ûΡWÈ¥ó XC®[ëó Àpø]Nobiliare ŤHc", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf rdb_adhoc.Checked And todate_acsh.Value.Date > dtp_adhocDate.Value.Date Then
            Me.tbContainerReport.SelectedTab = Me.tbpStoringData
            dtp_adhocDate.Focus()
            MessageBox.Show("÷¶WÈ°ö Ö¶°Éø¶¶¶ÌùôW°ûΡWÈ¥ó XC®[ëó Àpø]Nobiliare Å Å ‡Ü¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf dtp_adhocFrom.Checked = False And rdb_adhoc.Checked Then
            Me.tbContainerReport.SelectedTab = Me.tbpStoringData
            dtp_adhocFrom.Focus()
            MessageBox.Show("NBR Årô ÆŲ¡¥ó Mai°Ï æŌ° Žø¶˶ø¶¶¶òø¶Å¢ÍùÁú¶Å¢Íà° ÙÆ÷¶°Ö¶EÌ©c°EùôWÈ¥ó XC®[ëó Àpø] ðÉthù¥×°C¥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf rdbInvestor.Checked And dtpEstablish.Checked = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpStoringData
            dtpEstablish.Focus()
            MessageBox.Show("©c°E÷¶°Ö¶EùôW¦Ø Mai°Ï Årô ÆŲÏ¡ óPc ÆŲÏ †Ü¡ø¶ÈÊċ㠥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        ' When an establishment date is given for an investor, it must not precede dtp_adhocFrom
        ' by date. The same day is accepted.
        If dtpEstablish.Checked And rdbInvestor.Checked Then
            If dtp_adhocFrom.Value.Date > dtpEstablish.Value.Date Then
                Me.tbContainerReport.SelectedTab = Me.tbpStoringData
                dtpEstablish.Focus()
                MessageBox.Show("©c°E÷¶°Ö¶EùôW¥ó Mai°Ï Årô ÆŲÏ¡ óPc ÆŲÏ †Ü¡ø¶ÈÊċ㠥X", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If

        ' The registration number is optional. If present, it needs at least 10 characters after
        ' trimming, so "12345" is rejected while a blank field passes; no upper length is
        ' enforced.
        If txtRegNo.Text.Trim.Length > 0 And txtRegNo.Text.Trim.Length < 10 Then
            Me.tbContainerReport.SelectedTab = Me.tbpStoringData
            txtRegNo.Focus()
            MessageBox.Show("Please enter a valid registration number.", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf DataGridView4.Rows.Count = 0 Then
            Me.tbContainerReport.SelectedTab = Me.tbpStoringData
            MessageBox.Show("Cious  Mè¥Mp §ï°Œ Àpø¶ËŤ°¦Ù§Ù ÙÆ÷¶°Ö¶EHd°Ë È Ê Å Å‡Ü¥X", M_SysEntity.MsgBoxPromtMessage, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Return False
        End If
        ' Every row, not just ticked ones, must have a numeric column 2. Convert.ToString turns an
        ' empty cell into an empty string, which IsNumeric rejects, so blank cells fail too. The
        ' offending value is appended to the message.
        For i As Integer = 0 To Me.DataGridView4.Rows.Count - 1
            If Not IsNumeric(Convert.ToString(DataGridView4.Rows(i).Cells(2).Value).ToString()) Then
                DataGridView4.Rows(i).Selected = True
                Me.tbContainerReport.SelectedTab = Me.tbpStoringData
                MessageBox.Show("Cious  Mè¥Cp §ï°Œ Àpø¶ËŤ°¦Ù§Ù ÙÆ÷¶°Ö¶EWÈ¥ó XC®[ëó Àpø]Marçݾ ŤHc" & Convert.ToString(DataGridView4.Rows(i).Cells(2).Value).ToString(), M_SysEntity.MsgBoxPromtMessage, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Return False
            End If
        Next

        ' Each company-detail text box is required only while its matching check box is ticked.
        ' Whitespace-only text counts as blank because of Trim.
        If cmpy3.Checked And txtCmpyName.Text.Trim.Length = 0 Then
            Me.tbContainerReport.SelectedTab = Me.tbpCompanyDetails
            txtCmpyName.Focus()
            MessageBox.Show("ù↦¶ÈÊŤ󠶴Å¢ÍùÁú¶Å¢Íà ùËË¥´Sø¶EÌ©c°EùôW«ç¶ Maçݾ ŤHc", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf cmpy3.Checked And txtvat.Text.Trim.Length = 0 Then
            Me.tbContainerReport.SelectedTab = Me.tbpCompanyDetails
            txtvat.Focus()
            MessageBox.Show("«˶ÛúÌ©c°EùôW«ç¶ Maôĩç¾ ŤHc", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf chkpay.Checked And txtPayDetails.Text.Trim.Length = 0 Then
            Me.tbContainerReport.SelectedTab = Me.tbpCompanyDetails
            txtPayDetails.Focus()
            MessageBox.Show("Ìû¥Ë ÄŤ°¦Ù ù¶¶îÌ©c°EùôW«ç¶ Maçݾ ŤHc", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf chkOther.Checked And txtOther.Text.Trim.Length = 0 Then
            Me.tbContainerReport.SelectedTab = Me.tbpCompanyDetails
            txtOther.Focus()
            MessageBox.Show("Please enter the other details.", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf txtSignatoryName.Text.Trim.Length = 0 Then
            Me.tbContainerReport.SelectedTab = Me.tbpSignatory
            txtSignatoryName.Focus()
            MessageBox.Show("Please enter the signatory name.", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf dtpSignDate.Checked = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpSignatory
            dtpSignDate.Focus()
            MessageBox.Show("Please select the signing date.", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf cboDesignation.Text.Trim = "" Then
            Me.tbContainerReport.SelectedTab = Me.tbpSignatory
            cboDesignation.Focus()
            MessageBox.Show("Please select the designation.", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf rdbOption1A.Checked = False And rdbOption1B.Checked = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpOptions
            MessageBox.Show("Please select the report option.", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf rdbOption2A.Checked = False And rdbOption2B.Checked = False Then
            Me.tbContainerReport.SelectedTab = Me.tbpOptions
            MessageBox.Show("Please select the filing option.", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        ' The identification number is demanded only while chkDIN is ticked; its format is not
        ' checked.
        If chkDIN.Checked Then
            If txtDIN.Text.Trim.Length = 0 Then
                Me.tbContainerReport.SelectedTab = Me.tbpSignatory
                txtDIN.Focus()
                MessageBox.Show("Please enter the identification number.", M_SysEntity.MsgBoxPromtMessage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If
        ' Reached only when no earlier check returned, so True means every rule above held at the
        ' time of the call.
        Return True
    End Function
#End Region
End Class
