Imports WebControlCS
Imports W23ACBLL
Imports BrasatiaException
''' <summary>
''' Shows one fiscal year's share class, opening authorised capital and list of increases and
''' decreases, and works out the closing capital from them. Sendoption must run before the form
''' loads, because Load only fetches data when _Year is positive. Load, delete and edit all run the
''' same refresh in the same order: CallPurse fetches both datasets, ShareTypeAmtOfAuthrise fills
''' the opening fields and sets _AuthCapital, then ShareIncreaseDecreaseList starts from
''' _AuthCapital and applies each change. Calling the list step before the opening step would sum
''' from a stale or zero opening value.
''' </summary>
Public Class frm_ChangeinAuthorisedCapital

#Region "Declaration"

    Dim _ServerException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Used only by the fetches in CallPurse; delete has its own exception object above.
    ''' </summary>
    Dim _ServerException1 As BrasatiaException.BrasatiaException

    Dim _AuthCapitalBLL As AuthCapital_BLL
    Dim _ShareIncDecDetailBLL As ShareIncDecDetail_BLL

    Dim _DSClientServs As DataSet
    Dim _DSShareIncDec As DataSet

    ''' <summary>
    ''' Opening capital for the year, and the starting total for the closing sum. If no row matches
    ''' the year, it keeps its earlier value.
    ''' </summary>
    Dim _AuthCapital As Integer = 0
    ''' <summary>
    ''' Fiscal year from Sendoption; while it is zero, no handler loads or refreshes anything.
    ''' </summary>
    Dim _Year As Integer = 0
    Dim _Day As Integer = 0
    Dim _Month As Integer = 0

    Dim frm_wait As frm_wait
#End Region

    ''' <summary>
    ''' Stores the year passed by reference and applies the shared form properties.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, ByRef prmByRefId As Integer)
        eUtil.SetFormProperties(Me)
        _Year = prmByRefId
    End Sub

    Private Sub lst_SheareHistoryList_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lst_SheareHistoryList.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Shows the menu at the click point, in the list's own coordinates.
            ContextMenuStrip.Show(Me.lst_SheareHistoryList, e.Location)

        End If
    End Sub

    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        ' Nothing happens unless the user answers OK.
        If MessageBox.Show(ApplicationMessages.WEBMES6005, MESG, MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = MsgBoxResult.Ok Then

            Try
                ' If no row is selected, Item(0) throws and the empty Catch ends the handler
                ' without a message. Only a positive parsed value goes on to the delete.
                Dim Id As Integer = CInt(Val(Me.lst_SheareHistoryList.SelectedItems.Item(0).SubItems(0).Text))

                If Id > 0 Then

                    frm_wait = New frm_wait

                    frm_wait.Show()
                    ' Repaints the form so the wait window is visible before the blocking server
                    ' call.
                    Me.Refresh()
                    _ServerException = BrasatiaException.BrasatiaException.getNewObject()
                    _ShareIncDecDetailBLL = New ShareIncDecDetail_BLL()
                    _ShareIncDecDetailBLL.DataShareIncreaseDecrease.Id = Id
                    ' The delete goes through the same Add and Insert path as a save, marked by
                    ' DeleteRow = 1.
                    _ShareIncDecDetailBLL.DataShareIncreaseDecrease.DeleteRow = 1
                    _ShareIncDecDetailBLL.AddShareIncreaseDecrease()
                    _ShareIncDecDetailBLL.AddShareIncDecDetail()

                    ' On success the form refreshes and confirms; on failure it shows the server's
                    ' DatabaseError text.
                    If _ShareIncDecDetailBLL.Insert(_ServerException, CurrentUser._UserName) Then

                        If _Year > 0 Then
                            CallPurse()
                            ShareTypeAmtOfAuthrise(_Year)
                            ShareIncreaseDecreaseList(_Year)
                        End If

                        If Not frm_wait Is Nothing Then
                            frm_wait.Close()
                        End If
                        frm_wait.Close()
                        ' Lets the wait window finish closing before the modal message box
                        ' appears.
                        System.Windows.Forms.Application.DoEvents()
                        MessageBox.Show(ApplicationMessages.WEBMES0005, MESG, MessageBoxButtons.OK, MessageBoxIcon.Information)


                    Else
                        frm_wait.Close()
                        System.Windows.Forms.Application.DoEvents()
                        MessageBox.Show(_ServerException.DatabaseError, MESG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' Runs on both outcomes, so a later delete always creates a fresh wait form.
                    frm_wait.Dispose()
                    frm_wait = Nothing
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub ViewChangeOfAuthriseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewChangeOfAuthriseToolStripMenuItem.Click
        If Me.lst_SheareHistoryList.SelectedItems.Count > 0 Then
            ' Holds the parsed value only while the edit dialog is open; it is reset to 0
            ' afterwards.
            _Day = CInt(Val(Me.lst_SheareHistoryList.SelectedItems.Item(0).SubItems(2).Text))
        End If
        If Me._Year > 0 Then
            frm_ShareIncreaseDecrease = New frm_ShareIncreaseDecrease
            ' Item(0) is read here outside the Count check, so a selected row is a precondition.
            frm_ShareIncreaseDecrease.Sendoption(PARAM_EDIT, _Year, CInt(Val(Me.lst_SheareHistoryList.SelectedItems.Item(0).SubItems(0).Text)))
            frm_ShareIncreaseDecrease.ShowDialog()

            ' The refresh runs whatever the dialog returned, so a cancelled edit still reloads the
            ' data.
            If Me._Year > 0 Then
                CallPurse()
                ShareTypeAmtOfAuthrise(_Year)
                ShareIncreaseDecreaseList(_Year)

            End If
            _Day = 0
        End If

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub frm_ChangeinAuthorisedCapital_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Normal

        If Me._Year > 0 Then

            CallPurse()
            ShareTypeAmtOfAuthrise(_Year)
            ShareIncreaseDecreaseList(_Year)

        End If
    End Sub

    ''' <summary>
    ''' Fetches the current user's full lists from both BLLs, each with a fresh exception object.
    ''' Filtering by year is done later, in memory, with DataTable.Select.
    ''' </summary>
    Private Sub CallPurse()
        _ServerException1 = BrasatiaException.BrasatiaException.getNewObject()
        _AuthCapitalBLL = New AuthCapital_BLL

        If Not Me._DSClientServs Is Nothing Then
            _DSClientServs = Nothing
        End If

        _DSClientServs = New DataSet
        _AuthCapitalBLL = New AuthCapital_BLL
        _DSClientServs = _AuthCapitalBLL.GetDataList(CurrentUser._UserName, _ServerException1)

        If Not _AuthCapitalBLL Is Nothing Then
            _AuthCapitalBLL = Nothing
        End If

        If Not _ServerException1 Is Nothing Then
            _ServerException1 = Nothing
        End If

        _ServerException1 = BrasatiaException.BrasatiaException.getNewObject()


        If Not Me._DSShareIncDec Is Nothing Then
            _DSShareIncDec = Nothing
        End If

        _ShareIncDecDetailBLL = New ShareIncDecDetail_BLL

        _DSShareIncDec = _ShareIncDecDetailBLL.GetDataList(CurrentUser._UserName, _ServerException1)

        If Not _ShareIncDecDetailBLL Is Nothing Then
            _ShareIncDecDetailBLL = Nothing
        End If

        If Not _ServerException1 Is Nothing Then
            _ServerException1 = Nothing
        End If

    End Sub

    Private Sub ShareTypeAmtOfAuthrise(ByVal PmtFiscalYear As Integer)

        If Not _DSClientServs Is Nothing Then

            If Not _DSClientServs.Tables(ICH_DBENTITY.AUTHCAPITAL) Is Nothing Then
                ' Only the first row matching the year is used; with no match, every field keeps
                ' its earlier text.
                Dim rows() As DataRow = _DSClientServs.Tables(ICH_DBENTITY.AUTHCAPITAL).Select(ICH_DBFIELDS.pmtfiscalyear & "=" & PmtFiscalYear)
                If rows.Length > 0 Then
                    '  Load Setting Data
                    'Type 
                    'Authrised
                    Me.txt_CatOfShare.Text() = Authrise(CInt(rows(0).Item(ICH_DBFIELDS.shareclass)))
                    Me.txt_TypeOfShare.Text() = eUtil.ProtectNullStr(rows(0).Item(ICH_DBFIELDS.shareClassType))
                    _AuthCapital = CInt(eUtil.ReplaceNull(rows(0).Item(ICH_DBFIELDS.shareClassNum), PARAM_NUMERIC))

                    ' The opening date is stored as a number and turned into a date by
                    ' NumberToDate; null or zero shows a blank field.
                    Dim AsOnOpeningDate As Decimal = CDec(eUtil.ReplaceNull(rows(0).Item(ICH_DBFIELDS.AsOnOpeningDate), PARAM_NUMERIC))
                    If AsOnOpeningDate > 0 Then
                        Me.txt_MeetingDateOpening.Text = WebControlCS.UtilHelper.NumberToDate(AsOnOpeningDate).ToString(ApplicationContants.DATE_FORMAT)
                    Else
                        Me.txt_MeetingDateOpening.Text() = ""
                    End If

                    Me.txt_ShareOpening.Text() = CStr(_AuthCapital)

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps share class 0, 1 or 2 to its label; any other value gives an empty string.
    ''' </summary>
    Private Function Authrise(ByVal Type As Integer) As String
        Dim type1 As String = ""
        Select Case Type
            Case 0
                type1 = _C_ORDINARY
            Case 1
                type1 = _C_PREFERENCE
            Case 2
                type1 = _C_CUMPREFERENCE
        End Select
        Return type1
    End Function

    Private Sub ShareIncreaseDecreaseList(ByVal PmtFiscalYear As Integer)
        ' Clears the list first, so refreshing never leaves duplicate rows.
        Me.lst_SheareHistoryList.Items.Clear()

        Dim AuthCapital As Integer = ROW_ZERO
        AuthCapital = _AuthCapital

        If Not _DSShareIncDec Is Nothing Then
            If Not _DSShareIncDec.Tables(ICH_DBENTITY.SHAREINCDEC) Is Nothing Then
                Dim rows() As DataRow = _DSShareIncDec.Tables(ICH_DBENTITY.SHAREINCDEC).Select(ICH_DBFIELDS.pmtfiscalyear & "=" & PmtFiscalYear)
                Dim lv As ListViewItem
                For Each row As DataRow In rows

                    ' The item's own text is the record id; the later cells hold the date, change
                    ' label and amount.
                    lv = Me.lst_SheareHistoryList.Items.Add(eUtil.ReplaceNull(row.Item(ICH_DBFIELDS.id), PARAM_NUMERIC))


                    Dim AsOnOpeningDate As Decimal = CDec(eUtil.ReplaceNull(row.Item(ICH_DBFIELDS.AsOnOpeningDate), PARAM_NUMERIC))
                    If AsOnOpeningDate > 0 Then
                        lv.SubItems.Add(WebControlCS.UtilHelper.NumberToDate(AsOnOpeningDate).ToString(ApplicationContants.DATE_FORMAT))
                    Else
                        lv.SubItems.Add("")
                    End If

                    Dim amtStr As String = String.Empty
                    Dim ReferenceId As Integer = ROW_ZERO
                    Dim Change As Integer = ROW_ZERO
                    ReferenceId = CInt(eUtil.ReplaceNull(row.Item(ICH_DBFIELDS.AmountOfAshreTypeId), PARAM_NUMERIC))

                    amtStr = Change_type(ReferenceId)
                    lv.SubItems.Add(amtStr)

                    Change = CInt(eUtil.ReplaceNull(row.Item(ICH_DBFIELDS.AmtOfAuthrise), PARAM_NUMERIC))
                    ' Only type 0 adds and type 1 subtracts; type 2 is listed but leaves the total
                    ' unchanged. Example: opening 100000 with rows (0, 50000), (1, 20000) and (2,
                    ' 10000) gives a closing total of 130000.
                    If ReferenceId = 0 Then
                        AuthCapital += Change
                    End If
                    If ReferenceId = 1 Then
                        AuthCapital -= Change
                    End If
                    lv.SubItems.Add(CStr(Change))
                Next row
            End If
        End If
        ' Always written, so with no dataset or no rows the closing figure equals the opening
        ' _AuthCapital.
        Me.txt_ShareClosing.Text() = AuthCapital.ToString
    End Sub

    ''' <summary>
    ''' Maps change type 0, 1 or 2 to its label for the list; other values show blank.
    ''' </summary>
    Private Function Change_type(ByVal Type As Integer) As String
        Dim type1 As String = ""
        Select Case Type
            Case 0
                type1 = _C_ORDINARY
            Case 1
                type1 = _C_Allotment
            Case 2
                type1 = _C_Redemption
        End Select
        Return type1
    End Function

End Class
