Imports BrasatiaException.BrasatiaException
Imports W23ACBLL.ServiceRequestDetail_BLL
Imports WebControlCS.UtilHelper
Imports W23ACEntity.DBConstants
Imports W23ACBLL.Role_BLL
Imports W23ACBLL
Imports W23ACEntity
Imports W23ACEntity.ReportInfo
Imports W23ACBLL.User_BLL
Imports W23ACBLL.CompanyMaster_BLL
Imports Brasatia.Web.WebUtil23AC
Imports WebControl
Imports WebControlCS
Partial Public Class frm_ShareApplicationMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mode passed to SaveApplication: the Save button sets 1, and Save and Close sets 2. It is
    ''' assigned just before each call.
    ''' </summary>
    Private mintSaveMode As Integer
    ''' <summary>
    ''' Selector read by ShowLookup. 1 hides the company panel, 2 collapses the company lookup, 3
    ''' expands it, 4 collapses the member lookup and 5 expands it; any other value does nothing.
    ''' Callers set it first and then call ShowLookup.
    ''' </summary>
    Private mintLookupMode As Integer
    ''' <summary>
    ''' Only CollapseCompanyLookup and ExpandCompanyLookup set this flag. CloseLookups reads it to
    ''' decide whether the company panel needs collapsing.
    ''' </summary>
    Private mblnCompanyLookupOpen As Boolean
    ''' <summary>
    ''' Only CollapseMemberLookup and ExpandMemberLookup set this flag. The member radio-button
    ''' handlers and CloseLookups read it to choose between opening and collapsing, which avoids
    ''' reloading a list that is already open.
    ''' </summary>
    Private mblnMemberLookupOpen As Boolean

#Region "Local Varible"
    ''' <summary>
    ''' Business-layer object that LoadIssuedCapital creates and releases within one call.
    ''' </summary>
    Private objIssuedCapitalBLL As W23ACBLL.IssuedCapitalMaster_BLL
    ''' <summary>
    ''' Result of LoadMemberList. FillMemberList reads only its "REGMLIST" table.
    ''' </summary>
    Private dsMemberList As DataSet
    ''' <summary>
    ''' Read only by GetMasterIndex, which needs more than three tables before it looks at the
    ''' imaster table.
    ''' </summary>
    Private dsMaster As DataSet
    ''' <summary>
    ''' Previous sort column of the application list. It is compared with the clicked column and
    ''' passed to WebLVUtil.SetIcons together with the new column.
    ''' </summary>
    Private mintLastApplicationColumn As Integer
    ''' <summary>
    ''' Member picked from the lookup, parsed from the first column of the selected row and passed
    ''' to ShowMemberDetails.
    ''' </summary>
    Private mintMemberID As Integer
    ''' <summary>
    ''' Previous sort column of the member list, used the same way as mintLastApplicationColumn.
    ''' </summary>
    Private mintLastMemberColumn As Integer
    ''' <summary>
    ''' Issued capital rows for gCompanyID. LoadIssuedCapital replaces them on each run, and
    ''' FillShareClass filters their "IssuedCapital" table by share type.
    ''' </summary>
    Private dsIssuedCapital As DataSet
#End Region

#Region "private method"
    ''' <summary>
    ''' Returns the tcVIndex value of the first row whose tcRunID equals intRunID, with "0" as
    ''' GetValue's fallback. It returns 0 when intRunID is 2 or less, when dsMaster is missing or
    ''' has three or fewer tables, when the table is empty, or when no row matches. For example,
    ''' intRunID 5 builds the filter tcRunID &amp; "=5".
    ''' </summary>
    Private Function GetMasterIndex(ByVal intRunID As Integer) As Integer
        Dim intIndex As Integer = 0
        If intRunID > 2 Then
            If Not dsMaster Is Nothing Then
                If dsMaster.Tables.Count > 3 Then
                    If Not dsMaster.Tables(imaster) Is Nothing Then
                        If dsMaster.Tables(imaster).Rows.Count > 0 Then
                            ' Several rows can share a run ID, but only the first row Select
                            ' returns is used.
                            Dim drRows() As DataRow = dsMaster.Tables(imaster).Select(tcRunID & "=" & intRunID)
                            If drRows.Length > 0 Then
                                intIndex = CInt(GetValue(drRows(0).Item(tcVIndex), "0"))
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return intIndex
    End Function

    ''' <summary>
    ''' The sorter already on the list is reused when present, so its state carries over between
    ''' clicks. A click on a column other than mintLastApplicationColumn first forces Ascending, and
    ''' the toggle below then flips it to Descending. Clicks on the same column alternate the
    ''' direction. Assigning the sorter last applies the sort to the new column.
    ''' </summary>
    Private Sub lvwApplicationList_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwApplicationList.ColumnClick
        Dim lvwColumnSorter As ListViewColumnSorter
        If lvwApplicationList.ListViewItemSorter Is Nothing Then
            lvwColumnSorter = New ListViewColumnSorter
        Else
            lvwColumnSorter = CType(lvwApplicationList.ListViewItemSorter, ListViewColumnSorter)
        End If

        If (e.Column <> mintLastApplicationColumn) Then
            'Set the sort column to the new column.
            lvwApplicationList.Sorting = SortOrder.Ascending
        End If

        If lvwApplicationList.Sorting = SortOrder.Ascending Then
            'Toggle the current sort direction
            lvwApplicationList.Sorting = SortOrder.Descending
        Else
            lvwApplicationList.Sorting = SortOrder.Ascending
        End If
        WebLVUtil.SetIcons(lvwApplicationList, mintLastApplicationColumn, e.Column)
        lvwColumnSorter.SortColumn = e.Column

        lvwApplicationList.ListViewItemSorter = lvwColumnSorter
    End Sub

    ''' <summary>
    ''' Index 0 counts as no applicant type. For type bba, the member search is enabled and Existing
    ''' Member is ticked, which raises rdbExistingMember_CheckedChanged and can open the member
    ''' lookup; folio and certificate are cleared and locked. Any other type ticks New Member and
    ''' raises its handler, unlocks folio and certificate, and clears and locks the other details.
    ''' </summary>
    Private Sub cboApplicantType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboApplicantType.SelectedIndexChanged
        If cboApplicantType.SelectedIndex > 0 Then
            If cboApplicantType.ItemData(cboApplicantType.SelectedIndex) = bba Then
                grpMemberSearch.Enabled = True
                rdbExistingMember.Checked = True
                txtFolioNo.Text = ""
                txtCertificateNo.Text = ""
                txtFolioNo.Enabled = False
                txtFolioNo.BackColor = Color.LightGray
                txtCertificateNo.Enabled = False
                txtCertificateNo.BackColor = Color.LightGray
            Else
                grpMemberSearch.Enabled = False
                rdbExistingMember.Checked = False
                rdbNewMember.Checked = True
                txtFolioNo.Enabled = True
                txtOtherDetails.Text = ""
                txtOtherDetails.Enabled = False
                txtOtherDetails.BackColor = Color.LightGray
                txtFolioNo.Enabled = True
                txtFolioNo.BackColor = Color.White
                txtCertificateNo.Enabled = True
                txtCertificateNo.BackColor = Color.White
            End If
            ' This check runs after the Else branch has disabled the other details field, so for
            ' bbb the field ends up cleared but editable again.
            If cboApplicantType.ItemData(cboApplicantType.SelectedIndex) = bbb Then
                txtOtherDetails.Enabled = True
                txtOtherDetails.BackColor = Color.White
            End If

        End If
        ' Only the radio buttons are reset here. Folio, certificate and other details keep
        ' whatever state the last real selection gave them.
        If cboApplicantType.SelectedIndex = 0 Then
            rdbExistingMember.Checked = False
            rdbNewMember.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Acts only when this button becomes checked, so the unchecking event raised by rdbNomineeNo
    ''' is ignored.
    ''' </summary>
    Private Sub rdbNomineeYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbNomineeYes.CheckedChanged, __n70e34c863b2cd26829ca7eaf.CheckedChanged
        If rdbNomineeYes.Checked Then
            txtNomineeName.Enabled = True
            txtNomineeName.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Choosing No clears the nominee name as well as locking it, so a stale name does not remain.
    ''' </summary>
    Private Sub rdbNomineeNo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbNomineeNo.CheckedChanged, __nf94d7226f46fe9ddfec9f135.CheckedChanged
        If rdbNomineeNo.Checked Then
            txtNomineeName.Text = ""
            txtNomineeName.Enabled = False
            txtNomineeName.BackColor = Color.LightGray
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the nominee pair: enabling only, on the event where this button becomes checked.
    ''' </summary>
    Private Sub rdbGuardianYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbGuardianYes.CheckedChanged, __n452ba1ddef80246c48be7690.CheckedChanged
        If rdbGuardianYes.Checked Then
            txtGuardianName.Enabled = True
            txtGuardianName.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Choosing No clears and locks the guardian name.
    ''' </summary>
    Private Sub rdbGuardianNo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbGuardianNo.CheckedChanged, __n8f11b05da785e43e713d0377.CheckedChanged
        If rdbGuardianNo.Checked Then
            txtGuardianName.Text = ""
            txtGuardianName.Enabled = False
            txtGuardianName.BackColor = Color.LightGray
        End If
    End Sub

    ''' <summary>
    ''' Member details are cleared in both branches. An expanded member lookup is also collapsed
    ''' through mode 4, because a new member needs no lookup.
    ''' </summary>
    Private Sub rdbNewMember_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbNewMember.CheckedChanged
        If rdbNewMember.Checked Then
            grpApplicantDetails.Enabled = True
            If mblnMemberLookupOpen Then
                ClearMemberDetails()
                mintLookupMode = 4
                ShowLookup()
            Else
                ClearMemberDetails()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the member list from the "REGMLIST" table. Rows with a blank XBRLTagCD are skipped.
    ''' A missing or empty table leaves the list empty, because Clear runs first.
    ''' </summary>
    Private Sub FillMemberList()
        lvwMemberList.Items.Clear()
        Dim lvItem As ListViewItem
        Dim strName As String = String.Empty
        Dim dr As DataRow
        If Not dsMemberList Is Nothing Then
            If Not dsMemberList.Tables("REGMLIST") Is Nothing Then
                If dsMemberList.Tables("REGMLIST").Rows.Count > 0 Then
                    For Each dr In dsMemberList.Tables("REGMLIST").Rows
                        If GetValue(dr.Item("XBRLTagCD"), "").ToString.Trim <> "" Then
                            ' The first column holds the indexss value. The double-click, Enter
                            ' and search-box handlers parse it back into mintMemberID, so it must
                            ' stay in column 0.
                            lvItem = lvwMemberList.Items.Add(GetValue(dr.Item(indexss), "0"))
                            strName = String.Empty
                            ' ConcatName joins the three name columns. Each column is read through
                            ' GetValue with an empty-string fallback.
                            strName = ConcatName(GetValue(dr.Item("XBRLTagCDAssetName"), ""), GetValue(dr.Item("XBRLTagCDEName"), ""), GetValue(dr.Item("XBRLTagCDCName"), ""))
                            lvItem.SubItems.Add(strName)
                            lvItem.SubItems.Add(GetValue(dr.Item("CreateDate"), ""))
                            lvItem.SubItems.Add(GetValue(dr.Item("XBRLTagCD"), ""))
                        End If
                    Next dr
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Val reads the leading numeric part of the text, so text with no leading digits gives 0.
    ''' ShowLookup with mode 4 runs last, so the lookup ends collapsed whatever the details calls do
    ''' to the text boxes.
    ''' </summary>
    Private Sub lvwMemberList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwMemberList.DoubleClick, __nca358758f6d27e6cf4527293.DoubleClick
        If lvwMemberList.SelectedItems.Count > 0 Then
            mintMemberID = CInt(Val(lvwMemberList.SelectedItems(0).SubItems(0).Text))
            ClearMemberDetails()
            ShowMemberDetails(mintMemberID)
            mintLookupMode = 4
            ShowLookup()
        End If
    End Sub

    ''' <summary>
    ''' Enter picks the selected member just as a double-click does. Escape collapses the lookup
    ''' without changing the member details.
    ''' </summary>
    Private Sub lvwMemberList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwMemberList.KeyDown, __nca358758f6d27e6cf4527293.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lvwMemberList.SelectedItems.Count > 0 Then
                mintMemberID = CInt(Val(lvwMemberList.SelectedItems(0).SubItems(0).Text))
                ClearMemberDetails()
                ShowMemberDetails(mintMemberID)
                mintLookupMode = 4
                ShowLookup()
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            mintLookupMode = 4
            ShowLookup()
        End If
    End Sub

    ''' <summary>
    ''' Collapses the member lookup without picking a member.
    ''' </summary>
    Private Sub btnCloseMemberLookup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseMemberLookup.Click, __ne52d9c508c502347344d8c07.Click, __ndc0e9c3658a1a3ed1ec94274.Click
        mintLookupMode = 4
        ShowLookup()
    End Sub

    ''' <summary>
    ''' Same sort toggling as lvwApplicationList_ColumnClick, but tracked with mintLastMemberColumn.
    ''' </summary>
    Private Sub lvwMemberList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwMemberList.ColumnClick, __nca358758f6d27e6cf4527293.ColumnClick
        Dim lvwColumnSorter As ListViewColumnSorter
        If lvwMemberList.ListViewItemSorter Is Nothing Then
            lvwColumnSorter = New ListViewColumnSorter
        Else
            lvwColumnSorter = CType(lvwMemberList.ListViewItemSorter, ListViewColumnSorter)
        End If

        If (e.Column <> mintLastMemberColumn) Then
            'Set the sort column to the new column.
            lvwMemberList.Sorting = SortOrder.Ascending
        End If

        If lvwMemberList.Sorting = SortOrder.Ascending Then
            'Toggle the current sort direction
            lvwMemberList.Sorting = SortOrder.Descending
        Else
            lvwMemberList.Sorting = SortOrder.Ascending
        End If
        WebLVUtil.SetIcons(lvwMemberList, mintLastMemberColumn, e.Column)
        lvwColumnSorter.SortColumn = e.Column

        lvwMemberList.ListViewItemSorter = lvwColumnSorter
    End Sub

    ''' <summary>
    ''' Central dispatcher, so buttons, keys and radio handlers share the same open and close logic.
    ''' </summary>
    Private Sub ShowLookup()
        If mintLookupMode = 1 Then
            pnlCompanyLookup.Visible = False
        ElseIf mintLookupMode = 2 Then
            CollapseCompanyLookup()
        ElseIf mintLookupMode = 3 Then
            ExpandCompanyLookup()
        ElseIf mintLookupMode = 4 Then
            CollapseMemberLookup()
        ElseIf mintLookupMode = 5 Then
            ExpandMemberLookup()
        End If
    End Sub

    ''' <summary>
    ''' Shrinks the company panel to a strip the width of the search box and the height of its
    ''' label, placed at txtCompanyName. The panel stays visible, and the search text is cleared.
    ''' </summary>
    Private Sub CollapseCompanyLookup()
        pnlCompanyLookup.SetBounds(txtCompanyName.Location.X, txtCompanyName.Location.Y, txtCompanySearch.Width, lblCompanyLookup.Height)
        pnlCompanyLookup.Visible = True
        txtCompanySearch.Text = ""
        pnlCompanyLookup.BorderStyle = BorderStyle.FixedSingle
        mblnCompanyLookupOpen = False
    End Sub

    ''' <summary>
    ''' The company list is reloaded and refilled on every expand before the panel is resized to 199
    ''' by 181, two pixels below txtCompanyCode.
    ''' </summary>
    Private Sub ExpandCompanyLookup()
        LoadCompanyList()
        FillCompanyList()
        pnlCompanyLookup.SetBounds(txtCompanyCode.Location.X, txtCompanyCode.Location.Y + 2, 199, 181)
        pnlCompanyLookup.BorderStyle = BorderStyle.FixedSingle
        pnlCompanyLookup.Visible = True
        txtCompanySearch.Focus()
        mblnCompanyLookupOpen = True
    End Sub

    ''' <summary>
    ''' Calls CollapseCompanyLookup directly. It also sets mintLookupMode to 2, so a later
    ''' ShowLookup call repeats the collapse.
    ''' </summary>
    Private Sub btnCloseCompanyLookup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseCompanyLookup.Click, __n34d9ef9208d1b26bc3c7c614.Click
        mintLookupMode = 2
        CollapseCompanyLookup()
    End Sub

    ''' <summary>
    ''' Opens the lookup only when it is closed, so ticking Existing Member again does not reload
    ''' the list.
    ''' </summary>
    Private Sub rdbExistingMember_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbExistingMember.CheckedChanged
        If rdbExistingMember.Checked Then
            If Not mblnMemberLookupOpen Then
                ClearMemberDetails()
                mintLookupMode = 5
                ShowLookup()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Also handles txtApplicationNo.TextChanged, so any change to the application number collapses
    ''' the member lookup. Detaching the ListView stops typing in the search box from driving the
    ''' member list.
    ''' </summary>
    Private Sub CollapseMemberLookup() Handles txtApplicationNo.TextChanged
        btnCloseMemberLookup.Visible = False
        lblMemberLookup.Visible = False
        pnlMemberLookup.SetBounds(pnlMemberLookup.Location.X, pnlMemberLookup.Location.Y, txtMemberSearch.Width + 4, lblMemberSearch.Height)
        txtMemberSearch.ListView = Nothing
        txtMemberSearch.Visible = True
        txtMemberSearch.Enabled = True
        pnlMemberLookup.BorderStyle = BorderStyle.FixedSingle
        mblnMemberLookupOpen = False
    End Sub

    ''' <summary>
    ''' Also handles txtMemberName.TextChanged, so any change to the member name text reloads and
    ''' expands the lookup. The fixed size is 420 by 220, and attaching lvwMemberList lets the
    ''' search box drive that list.
    ''' </summary>
    Private Sub ExpandMemberLookup() Handles txtMemberName.TextChanged
        LoadMemberList()
        FillMemberList()
        pnlMemberLookup.SetBounds(pnlMemberLookup.Location.X, pnlMemberLookup.Location.Y, 420, 220)
        txtMemberSearch.ListView = lvwMemberList
        btnCloseMemberLookup.Visible = True
        lblMemberLookup.Visible = True
        pnlMemberLookup.BorderStyle = BorderStyle.FixedSingle
        pnlMemberLookup.Visible = True
        txtMemberSearch.Visible = True
        txtMemberSearch.Focus()
        mblnMemberLookupOpen = True
    End Sub

    ''' <summary>
    ''' Handles txtApplicantName.TextChanged. Each collapse runs only when its flag shows the lookup
    ''' is open.
    ''' </summary>
    Private Sub CloseLookups() Handles txtApplicantName.TextChanged
        If mblnMemberLookupOpen Then
            mintLookupMode = 4
            ShowLookup()
        End If
        If mblnCompanyLookupOpen Then
            mintLookupMode = 2
            ShowLookup()
        End If
    End Sub

    ''' <summary>
    ''' When focus leaves, the field's state is reapplied from the applicant type. Any type other
    ''' than bbb clears and locks it, and index 0 leaves it as it is.
    ''' </summary>
    Private Sub txtOtherDetails_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOtherDetails.Leave, __n4e354948009000152409650b.Leave
        If cboApplicantType.SelectedIndex > 0 Then
            If cboApplicantType.ItemData(cboApplicantType.SelectedIndex) = bbb Then
                txtOtherDetails.Enabled = True
                txtOtherDetails.BackColor = Color.White
            Else
                txtOtherDetails.Enabled = False
                txtOtherDetails.BackColor = Color.LightGray
                txtOtherDetails.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mode 5 reloads the member list each time the lookup opens.
    ''' </summary>
    Private Sub btnMemberLookup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMemberLookup.Click
        mintLookupMode = 5
        ShowLookup()
    End Sub

    ''' <summary>
    ''' Mode 3 expands the company lookup, which reloads the company list.
    ''' </summary>
    Private Sub btnCompanyLookup_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        mintLookupMode = 3
        ShowLookup()
    End Sub

    ''' <summary>
    ''' Keys act only while Existing Member is ticked. Down expands the lookup and reloads the list,
    ''' Enter takes the selected row the same way a double-click does, and Escape collapses the
    ''' lookup.
    ''' </summary>
    Private Sub txtMemberSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMemberSearch.KeyDown, __n67586e98fad27da0b9968bc0.KeyDown
        If rdbExistingMember.Checked Then
            If e.KeyCode = Keys.Enter Then
                If lvwMemberList.SelectedItems.Count > 0 Then
                    mintMemberID = CInt(Val(lvwMemberList.SelectedItems(0).SubItems(0).Text))
                    ClearMemberDetails()
                    ShowMemberDetails(mintMemberID)
                    mintLookupMode = 4
                    ShowLookup()
                End If
            ElseIf e.KeyCode = Keys.Down Then
                mintLookupMode = 5
                ShowLookup()
            ElseIf e.KeyCode = Keys.Escape Then
                mintLookupMode = 4
                ShowLookup()
            End If
        End If
    End Sub
#End Region

#Region "titlebar button"
    ''' <summary>
    ''' Mode 1 saves and keeps the form open.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        mintSaveMode = 1
        SaveApplication(mintSaveMode)
    End Sub

    ''' <summary>
    ''' ItemData "1" unlocks cheque number and bank name. "2" clears and locks both. Index 0 with
    ''' ItemData "0" also clears and locks them. Any other value leaves the fields unchanged.
    ''' </summary>
    Private Sub cboPaymentMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentMode.SelectedIndexChanged
        If cboPaymentMode.SelectedIndex > 0 Then
            If cboPaymentMode.ItemData(cboPaymentMode.SelectedIndex) = "1" Then
                txtChequeNo.Enabled = True
                txtBankName.Enabled = True
                txtChequeNo.BackColor = Color.White
                txtBankName.BackColor = Color.White
            ElseIf cboPaymentMode.ItemData(cboPaymentMode.SelectedIndex) = "2" Then
                txtChequeNo.Text = ""
                txtBankName.Text = ""
                txtChequeNo.BackColor = Color.LightGray
                txtBankName.BackColor = Color.LightGray
                txtChequeNo.Enabled = False
                txtBankName.Enabled = False
            End If
        ElseIf cboPaymentMode.ItemData(cboPaymentMode.SelectedIndex) = "0" Then
            txtChequeNo.Text = ""
            txtBankName.Text = ""
            txtChequeNo.BackColor = Color.LightGray
            txtBankName.BackColor = Color.LightGray
            txtChequeNo.Enabled = False
            txtBankName.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Close is called as soon as SaveApplication returns.
    ''' </summary>
    Private Sub btnSaveClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        mintSaveMode = 2
        SaveApplication(mintSaveMode)
        Close()
    End Sub

    ''' <summary>
    ''' Handles txtAllotmentNo.TextChanged. If IsDataExist reports board-meeting data for
    ''' gCompanyID, the allotment list opens with "ApplicationList"; otherwise the allotment form
    ''' opens with "Application", 1. A global instance is reused unless it is Nothing or disposed,
    ''' in which case a new one is made an MDI child of gfrmMain. Sendoption always runs before
    ''' Show.
    ''' </summary>
    Private Sub OpenShareAllotment() Handles txtAllotmentNo.TextChanged
        Dim objBoardMeetingBLL As W23ACBLL.ShareBoardMeeting_MBP1_BLL
        Dim objError As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        objBoardMeetingBLL = New W23ACBLL.ShareBoardMeeting_MBP1_BLL
        If objBoardMeetingBLL.IsDataExist(gCompanyID, objError) Then
            If gfrmShareAllotmentList Is Nothing Then
                gfrmShareAllotmentList = New frm_ShareAllotmentList
                gfrmShareAllotmentList.MdiParent = gfrmMain
                gfrmShareAllotmentList.Sendoption("ApplicationList")
                gfrmShareAllotmentList.Show()
            ElseIf gfrmShareAllotmentList.IsDisposed Then
                gfrmShareAllotmentList = New frm_ShareAllotmentList
                gfrmShareAllotmentList.MdiParent = gfrmMain
                gfrmShareAllotmentList.Sendoption("ApplicationList")
                gfrmShareAllotmentList.Show()
            Else
                gfrmShareAllotmentList.Show()
            End If
        ElseIf gfrmShareAllotment Is Nothing Then
            gfrmShareAllotment = New frm_ShareAllotment
            gfrmShareAllotment.MdiParent = gfrmMain
            gfrmShareAllotment.Sendoption("Application", 1)
            gfrmShareAllotment.Show()
        ElseIf gfrmShareAllotment.IsDisposed Then
            gfrmShareAllotment = New frm_ShareAllotment
            gfrmShareAllotment.MdiParent = gfrmMain
            gfrmShareAllotment.Sendoption("Application", 1)
            gfrmShareAllotment.Show()
        Else
            gfrmShareAllotment.Show()
        End If
    End Sub

    ''' <summary>
    ''' Index 0 counts as no share type. The ItemData string is converted to an integer ID, and
    ''' share classes come from whatever dsIssuedCapital holds at that moment.
    ''' </summary>
    Private Sub cboShareType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShareType.SelectedIndexChanged, __n77adfc95029e73b173f60e55.SelectedIndexChanged
        If cboShareType.SelectedIndex > 0 Then
            FillShareClass(CInt(cboShareType.ItemData(cboShareType.SelectedIndex)))
        End If
    End Sub

    ''' <summary>
    ''' Handles txtIssueNo.TextChanged. The new DataSet is immediately replaced by the result of
    ''' GetDatalist for gCompanyID. The business-layer object and exception holder are released once
    ''' the call returns.
    ''' </summary>
    Private Sub LoadIssuedCapital() Handles txtIssueNo.TextChanged
        objException = BrasatiaException.BrasatiaException.getNewObject()
        If Not dsIssuedCapital Is Nothing Then
            dsIssuedCapital = Nothing
        End If
        dsIssuedCapital = New DataSet
        objIssuedCapitalBLL = New W23ACBLL.IssuedCapitalMaster_BLL
        dsIssuedCapital = objIssuedCapitalBLL.GetDatalist(gCompanyID, objException)
        If Not objIssuedCapitalBLL Is Nothing Then
            objIssuedCapitalBLL = Nothing
        End If
        If Not objException Is Nothing Then
            objException = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Both share-class lists are cleared first, so missing data leaves the combo empty. Items and
    ''' ItemData are filled in step, keeping their indexes aligned. For example, three rows with
    ''' ShareTypeID 2 give three title-cased class names, each paired with that row's indexss value.
    ''' </summary>
    Private Sub FillShareClass(ByVal intShareTypeID As Integer)
        cboShareClass.Items.Clear()
        cboShareClass.ItemData.Clear()
        If Not dsIssuedCapital Is Nothing Then
            If Not dsIssuedCapital.Tables("IssuedCapital") Is Nothing Then
                If dsIssuedCapital.Tables("IssuedCapital").Rows.Count > 0 Then
                    Dim dr As DataRow
                    Dim drRows() As DataRow = dsIssuedCapital.Tables("IssuedCapital").Select("ShareTypeID=" & intShareTypeID)
                    For Each dr In drRows
                        cboShareClass.Items.Add(UtilHelper.ToTitleCase(dr("ShareClassName")))
                        cboShareClass.ItemData.Add(GetValue(dr(indexss), "0"))
                    Next
                    ' Selecting index 0 makes the first matching class the default.
                    cboShareClass.SelectedIndex = 0
                End If
            End If
        End If
    End Sub
#End Region

End Class
