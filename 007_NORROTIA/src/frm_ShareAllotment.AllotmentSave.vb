Imports WebControlCS
Partial Public Class frm_ShareAllotment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives the error details of each business-layer call; InsertShareAllotment reads
    ''' InsertedId from it after a successful Insert, or DatabaseError after a failed one.
    ''' </summary>
    Private qid As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Created fresh for every save by InsertShareAllotment and set back to Nothing afterwards, so
    ''' Setboardmeetingdata and Setshareholderdata only have an object to fill while that save is
    ''' running.
    ''' </summary>
    Private qig As W23ACBLL.ShareBoardMeeting_MBP1_BLL
    ''' <summary>
    ''' Wait form shown during a save and closed before the result message appears.
    ''' </summary>
    Private qil As frm_wait
    ''' <summary>
    ''' Set from Auth_SE_ID when an allotment is loaded, and saved as the board meeting's
    ''' AuthcapialMasterId.
    ''' </summary>
    Private qim As Integer
    ''' <summary>
    ''' Board meeting id: loaded from Auth_SE_ID_Share_AuthID, replaced by the inserted id after a
    ''' successful save, and copied into every allotment row as ShareBoardMeetingId.
    ''' </summary>
    Private qin As Integer
    Private qio As Integer
    Private qip As Integer
    ''' <summary>
    ''' True saves the meeting with SBMeet_CIsSingleMultpl = 1 and a per-certificate count of 0;
    ''' False saves 0 and the count typed in the text box.
    ''' </summary>
    Private qiq As Boolean
    Private qir As Double
    ''' <summary>
    ''' Lower bound for the allotted shares: isValidation rejects the save when this value exceeds
    ''' the number typed.
    ''' </summary>
    Private qis As Double
    Private qit As Integer
    Private qiu As Integer
    Private qiv As Integer
    ''' <summary>
    ''' Starting share count read in FaceValueAmount; qix begins from it before the adjustment rows
    ''' are applied.
    ''' </summary>
    Private qiw As Integer
    ''' <summary>
    ''' Share count after FaceValueAmount adds the mode 1 adjustments and subtracts the mode 2
    ''' adjustments.
    ''' </summary>
    Private qix As Integer
    Private qiy As Double
    ''' <summary>
    ''' Value of the adjusted shares, qix times qiy.
    ''' </summary>
    Private qiz As Double
    Private qja As Integer
    ''' <summary>
    ''' Tab id passed to qjr; every caller sets it to TAB_SHARE_BOARD_MEETING first.
    ''' </summary>
    Private qjb As Integer
    ''' <summary>
    ''' Holds the ShareAllotmentSummaryview table that get_Allotmentnumber searches.
    ''' </summary>
    Private qjd As DataSet
    ''' <summary>
    ''' Holds the ShareCapitalByCurrAmountview table, keyed by the column ShrCapAmtCurr$Auth_SE_ID.
    ''' </summary>
    Private qje As DataSet
    Private qjf As DataSet
    ''' <summary>
    ''' Holds the ShareCapitalAmountview table that get_ShareCapitalAmount and
    ''' get_TotalSharesCreated search.
    ''' </summary>
    Private qjg As DataSet
    ''' <summary>
    ''' Holds the SharePanListByShare_AppId table used to load a meeting, total applied quantities
    ''' and look up capital ids.
    ''' </summary>
    Private qji As DataSet
    ''' <summary>
    ''' Highest allotment number returned by GetMaxAllotmentNo, as text.
    ''' </summary>
    Private qjm As String
    ''' <summary>
    ''' Running allotment number. Each saved row gets the next value, and ClearAllMainData does not
    ''' reset it.
    ''' </summary>
    Private qjn As Integer

#Region "GetMasterData"

    ''' <summary>
    ''' Looks up Auth_SE_CIniRefNo on the first summary row for this capital id. It returns Nothing
    ''' when the DataSet or table is missing or nothing matches, and passes an empty string as the
    ''' NullToValue fallback for a null cell.
    ''' </summary>
    Private Function get_Allotmentnumber(ByVal AuthcapialMasterId As Integer) As String

        If Not qjd Is Nothing Then

            If Not qjd.Tables("ShareAllotmentSummaryview") Is Nothing Then

                If qjd.Tables("ShareAllotmentSummaryview").Rows.Count > 0 Then

                    ' The id is an Integer joined into the filter, so the expression needs no
                    ' quotes, e.g. "Auth_SE_ID=12".
                    Dim r As DataRow() = qjd.Tables("ShareAllotmentSummaryview").Select("Auth_SE_ID=" & AuthcapialMasterId)
                    If r.Length > 0 Then
                        Return CStr(NullToValue(r(0).Item("Auth_SE_CIniRefNo"), ""))
                    End If

                End If

            End If

        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Auth_SE_N4 from the first matching ShareCapitalAmountview row, or 0 when the data is
    ''' missing or no row matches.
    ''' </summary>
    Private Function get_ShareCapitalAmount(ByVal AuthcapialMasterId As Integer) As Double

        Dim ShrCapAmount As Double = 0

        If Not qjg Is Nothing Then

            If Not qjg.Tables("ShareCapitalAmountview") Is Nothing Then

                If qjg.Tables("ShareCapitalAmountview").Rows.Count > 0 Then

                    Dim r As DataRow() = qjg.Tables("ShareCapitalAmountview").Select("Auth_SE_ID=" & AuthcapialMasterId)
                    If r.Length > 0 Then
                        Return CDbl(NullToValue(r(0).Item("Auth_SE_N4"), ""))
                    End If

                End If

            End If

        End If
        Return ShrCapAmount

    End Function

    ''' <summary>
    ''' Reads Auth_SE_ID_Share_AuthID from the first matching row as the share total and returns 0
    ''' when no row is found.
    ''' </summary>
    Private Function get_TotalSharesCreated(ByVal AuthcapialMasterId As Integer) As Integer

        Dim TotalShares As Double = 0

        If Not qjg Is Nothing Then

            If Not qjg.Tables("ShareCapitalAmountview") Is Nothing Then

                If qjg.Tables("ShareCapitalAmountview").Rows.Count > 0 Then

                    Dim r As DataRow() = qjg.Tables("ShareCapitalAmountview").Select("Auth_SE_ID=" & AuthcapialMasterId)
                    If r.Length > 0 Then
                        ' The cell passes through Double before Integer, so a stored 12.5 becomes
                        ' 12, because CInt rounds halves to even.
                        Return CInt(CDbl(NullToValue(r(0).Item("Auth_SE_ID_Share_AuthID"), "")))
                    End If

                End If

            End If

        End If
        Return CInt(TotalShares)
    End Function

    ''' <summary>
    ''' Returns the first matching ShrCapAmtCurr$Auth_SE_CCapAmount value, converted to String on
    ''' return, or Nothing when the table is missing or nothing matches.
    ''' </summary>
    Private Function get_AuthorizedCapitalAmount(ByVal AuthcapialMasterId As Integer) As String

        If Not qje Is Nothing Then

            If Not qje.Tables("ShareCapitalByCurrAmountview") Is Nothing Then

                Dim r As DataRow() = qje.Tables("ShareCapitalByCurrAmountview").Select("ShrCapAmtCurr$Auth_SE_ID=" & AuthcapialMasterId)
                If r.Length > 0 Then

                    Return r(0).Item("ShrCapAmtCurr$Auth_SE_CCapAmount")

                End If
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills the board meeting inputs from the first SharePanListByShare_AppId row for this id and
    ''' sets qin and qim, which a later save reads. Nothing changes when no row matches.
    ''' </summary>
    Private Sub LoadShareAllotmentData(ByVal ShareBoardMeetingId As Integer)
        If Not qji Is Nothing Then
            If Not qji.Tables("SharePanListByShare_AppId") Is Nothing Then
                If qji.Tables("SharePanListByShare_AppId").Rows.Count > 0 Then
                    Dim r As DataRow() = qji.Tables("SharePanListByShare_AppId").Select("Auth_SE_ID_Share_appId=" & ShareBoardMeetingId)
                    If r.Length > 0 Then
                        qin = CInt(NullToValue(r(0).Item("Auth_SE_ID_Share_AuthID"), ""))
                        qim = CInt(NullToValue(r(0).Item("Auth_SE_ID"), ""))
                        __n01ba4719c80b6fe911b091a7.Text = CStr(NullToValue(r(0).Item("Auth_SBM_CBoardMeetingNumber"), ""))
                        ' Dates are stored as numbers that UtilHelper.NumberToDate converts back.
                        ' A value of 0 or less means no date, so the picker is left unchecked.
                        Dim Dateofboardmeeting As Decimal = CDec(NullToValue(r(0).Item("Auth_SBM_N1"), ""))
                        If Dateofboardmeeting > 0 Then
                            __nef6cbd2161eaea7943ce8693.Checked = True
                            __nef6cbd2161eaea7943ce8693.Value = UtilHelper.NumberToDate(Dateofboardmeeting).ToString("dd/MM/yyyy")
                        Else
                            __nef6cbd2161eaea7943ce8693.Checked = False
                        End If
                        Dim DateofAllotment As Decimal = CDec(NullToValue(r(0).Item("Auth_SBM_N2"), ""))
                        If DateofAllotment > 0 Then
                            __nf299791cddd3d6664f667084.Checked = True
                            __nf299791cddd3d6664f667084.Value = UtilHelper.NumberToDate(DateofAllotment).ToString("dd/MM/yyyy")
                        Else
                            __nf299791cddd3d6664f667084.Checked = False
                        End If
                        ' A positive per-certificate count shows the count panel with the stored
                        ' value; zero or a missing value hides it.
                        Dim SrNo As Object = NullToValue(r(0).Item("Auth_SBM_N4"), "")
                        If SrNo > 0 Then
                            __nf9535535516e208e35e9c0e7.Text = SrNo
                            __na12871fee210fb8619291eae.Visible = True
                        Else
                            __na12871fee210fb8619291eae.Visible = False
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves only after isValidation passes, then refreshes through qjr with the board meeting tab.
    ''' The refresh comes after InsertShareAllotment, so it can see the new qin.
    ''' </summary>
    Private Sub btnAddNewAllotment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click, __ne77b9a9ae9e30b0dbdb6f510.Click
        If isValidation() = True Then
            InsertShareAllotment()
            qjb = TAB_SHARE_BOARD_MEETING
            qjr(qjb)
        End If
    End Sub 'btnAddNewAllotment_Click


    ''' <summary>
    ''' Builds a new business object, fills the meeting with Setboardmeetingdata and then the
    ''' allotment rows with Setshareholderdata, and calls Insert. The meeting must be added first
    ''' because the rows are attached to it as children.
    ''' </summary>
    Private Sub InsertShareAllotment() Handles __n4e354948009000152409650b.CheckedChanged
        Dim flg As Boolean = False
        qil = New frm_wait
        qil.Show()
        ' DoEvents lets the wait form paint before the blocking database work starts.
        Application.DoEvents()

        qig = New W23ACBLL.ShareBoardMeeting_MBP1_BLL
        qid = BrasatiaException.BrasatiaException.getNewObject()
        Setboardmeetingdata()
        Setshareholderdata()

        qig.AddShareBoardMeeting_MBP1()
        flg = qig.Insert(qid, GlobalModule.Conn)
        If flg = True Then
            ' A successful insert replaces qin with the new meeting's id.
            qin = CInt(qid.InsertedId)
            qil.Close()
            Application.DoEvents()
            MessageBox.Show("Data Saved Successfully", GlobalModule.ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            qil.Close()
            Application.DoEvents()
            Dim ds As DialogResult = MessageBox.Show(qid.DatabaseError, GlobalModule.ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
        ' Releasing qig here means the two Set methods can only run inside a save.
        qig = Nothing
        qil.Dispose()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Copies the header inputs into qig.DataShareBoardMeeting and registers it as the parent
    ''' record. Dates are written only when their picker is checked; otherwise the entity keeps the
    ''' value it already has.
    ''' </summary>
    Private Sub Setboardmeetingdata()
        qig.DataShareBoardMeeting.Id = 0
        qig.DataShareBoardMeeting.AuthcapialMasterId = qim
        qig.DataShareBoardMeeting.BoardMeetingNumber = __n01ba4719c80b6fe911b091a7.Text.Trim
        If __nef6cbd2161eaea7943ce8693.Checked = True Then
            qig.DataShareBoardMeeting.DateofBoardMeeting = Convert.ToInt64(UtilHelper.DateToNumber(__nef6cbd2161eaea7943ce8693.Value))
        End If
        If __nf299791cddd3d6664f667084.Checked = True Then
            qig.DataShareBoardMeeting.DateofAllotment = Convert.ToInt64(UtilHelper.DateToNumber(__nf299791cddd3d6664f667084.Value))
        End If
        ' Val reads the leading number and ignores what follows, so "1500 shares" gives 1500 and
        ' an empty box gives 0.
        qig.DataShareBoardMeeting.TotShrAllot = Val(__n9652595f37edd08c51dfa265.Text.ToString().Trim)
        qig.DataShareBoardMeeting.ActualShrAllot = Val(__n1f18d650d205d71d934c3646.Text.ToString().Trim)

        If qiq Then
            qig.DataShareBoardMeeting.SBMeet_CIsSingleMultpl = 1
            qig.DataShareBoardMeeting.SBMeet_NoofSharePerCertif = 0

        Else
            qig.DataShareBoardMeeting.SBMeet_CIsSingleMultpl = 0
            qig.DataShareBoardMeeting.SBMeet_NoofSharePerCertif = CInt(Val(__nf9535535516e208e35e9c0e7.Text.Trim))

        End If

        qig.AddShareBoardMeeting_AsParent()

    End Sub

    ''' <summary>
    ''' Adds one child allotment for each checked row of the applicant grid, using qig prepared by
    ''' Setboardmeetingdata.
    ''' </summary>
    Private Sub Setshareholderdata() Handles __n62c5e5f8411632eb7f39af42.Click
        qid = BrasatiaException.BrasatiaException.getNewObject()
        Dim FlagN3 As Double
        Dim shreallotment As New W23ACEntity.ShareAllotment
        Dim flg As Boolean = True

        FlagN3 = 0

        If __ndffc5883aeb580c84ea339b2.Rows.Count > 0 Then
            ' FlagN3 continues from column 3 of the last row in the other grid. If that row shows
            ' 7, the checked rows get 8, 9 and so on; an empty grid starts them at 0.
            FlagN3 = NullToValue(__ndffc5883aeb580c84ea339b2.Rows(__ndffc5883aeb580c84ea339b2.Rows.Count - 1).Cells(3).Value, "")
            FlagN3 = FlagN3 + 1
        End If

        For index As Integer = 0 To __necabcf9456f655b8133caeb0.Rows.Count - 1
            ' The maximum allotment number is fetched once, on the first pass, for the selected
            ' capital's ItemData. If it returns "41", the checked rows are numbered 42, 43 and so
            ' on. A blank result leaves qjn at its previous value.
            If flg = True Then
                qjm = qig.GetMaxAllotmentNo(GlobalModule.Conn, CInt(__n4d7b3ef7300acf70c892d832.ItemData(__n4d7b3ef7300acf70c892d832.SelectedIndex)), qid)
                If CleanString(qjm).Trim.Length > 0 Then
                    qjn = Convert.ToInt32(qjm)
                End If
                flg = False
            End If
            ' Only rows whose first cell is True are saved; each row's Tag holds the
            ' ShareAllotment entity that is filled and added.
            If __necabcf9456f655b8133caeb0.Item(0, index).Value = True Then
                qjn = qjn + 1
                shreallotment = __necabcf9456f655b8133caeb0.Rows(index).Tag
                qig.DataShareAllotment = shreallotment
                qig.DataShareAllotment.IsShareAlloted = 1
                qig.DataShareAllotment.ShareBoardMeetingId = qin
                qig.DataShareAllotment.FlagN3 = FlagN3
                qig.DataShareAllotment.FlagN4 = qjn

                If __nf299791cddd3d6664f667084.Checked = True Then
                    qig.DataShareAllotment.DateofAllotment = Convert.ToInt64(UtilHelper.DateToNumber(__nf299791cddd3d6664f667084.Value))
                End If

                qig.AddShareAllotment_AsChild()
                FlagN3 = FlagN3 + 1

            End If

        Next


    End Sub

    ''' <summary>
    ''' Checks the inputs in a fixed order. The first failure shows a message, focuses the control
    ''' concerned and leaves the function with False; any exception also returns False. True is
    ''' returned only when every check passes.
    ''' </summary>
    Private Function isValidation() As Boolean
        Dim flg As Boolean = False
        Try
            If __n4d7b3ef7300acf70c892d832.SelectedIndex = -1 Then
                MessageBox.Show("Select Capital Amount.", GlobalModule.ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                __n4d7b3ef7300acf70c892d832.Focus()
                Exit Function
            ElseIf __nef6cbd2161eaea7943ce8693.Checked = False Then
                Dim ds As DialogResult = MessageBox.Show("Date of Board Meeting can not be empty.", GlobalModule.ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                __nef6cbd2161eaea7943ce8693.Focus()
                Exit Function

            ElseIf __nf299791cddd3d6664f667084.Checked = False Then
                Dim ds As DialogResult = MessageBox.Show("Date of Allotment can not be empty.", GlobalModule.ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                __nf299791cddd3d6664f667084.Focus()
                Exit Function
            ElseIf __nffe679bb831c95b67dc17819.Checked = True Then
            Else
                ' The per-certificate count is required unless the __nffe679bb831c95b67dc17819 box
                ' is checked. If the count panel is hidden, it is shown and focus moves to
                ' __n50cff72c8e550546d661ec23.
                If Val(__nf9535535516e208e35e9c0e7.Text.Trim()) = 0 Then

                    Dim ds As DialogResult = MessageBox.Show(" Number of share per Certificate cannot be empty", GlobalModule.ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If __na12871fee210fb8619291eae.Visible = False Then
                        __na12871fee210fb8619291eae.Visible = True
                        __n50cff72c8e550546d661ec23.Focus()
                    End If
                    Exit Function
                End If
            End If

            ' Check whether Partially applied PAN is checked and it's number of shares are 0
            ' In this case, gives error

            If __necabcf9456f655b8133caeb0.Rows.Count > 0 Then
                Dim i As Integer
                For i = 0 To __necabcf9456f655b8133caeb0.Rows.Count - 1
                    If __necabcf9456f655b8133caeb0.Item(0, i).Value = True Then

                        ' Cell 4 holds the share count. A checked row with 0 there stops the save
                        ' and colours cell 2 red.
                        If NullToValue(__necabcf9456f655b8133caeb0.Rows(i).Cells(4).Value, "") = 0 Then

                            Dim ds As DialogResult = MessageBox.Show("Number of shares = 0. Please deselect the row before saving", GlobalModule.ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            __necabcf9456f655b8133caeb0.Rows(i).Cells(2).Style.BackColor = Color.Red
                            __necabcf9456f655b8133caeb0.Focus()
                            Exit Function
                        End If
                    End If
                Next
            Else
                ' An empty grid is rejected outright, whatever else is filled in.
                MessageBox.Show("No PAN is selected for allotment. Please select PAN then save", GlobalModule.ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            If __n1f18d650d205d71d934c3646.Text = "" Then
                Dim ds As DialogResult = MessageBox.Show("Allotted Shares can not be empty.", GlobalModule.ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                __n1f18d650d205d71d934c3646.Focus()
                Exit Function
            ElseIf qis > Val(__n1f18d650d205d71d934c3646.Text.Trim) Then
                Dim ds As DialogResult = MessageBox.Show("Allotted Shares cannot be less than Created Shares", GlobalModule.ERR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                __n1f18d650d205d71d934c3646.Focus()
                Exit Function

            End If


            flg = True
        Catch ex As Exception
        End Try
        Return flg
    End Function
    ''' <summary>
    ''' Adds up Auth_SE_N2 over every matching row, not just the first. For example, rows of 100 and
    ''' 250 give 350; no rows give 0.
    ''' </summary>
    Private Function get_ShareAppAppliedQty(ByVal ShareApplicationId As Integer) As Double
        Dim AppAppliedQty As Double = 0
        If Not qji Is Nothing Then
            If Not qji.Tables("SharePanListByShare_AppId") Is Nothing Then
                Dim r As DataRow() = qji.Tables("SharePanListByShare_AppId").Select("Auth_SE_ID_Share_appId=" & ShareApplicationId)
                For Each rows As DataRow In r
                    AppAppliedQty = AppAppliedQty + NullToValue(rows.Item("Auth_SE_N2"), "")
                Next
            End If
        End If
        Return AppAppliedQty
    End Function

    ''' <summary>
    ''' Cancel, a grid data error and entering a grid cell all refresh through qjr with the board
    ''' meeting tab.
    ''' </summary>
    Private Sub btnCancel_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n67586e98fad27da0b9968bc0.Click
        qjb = TAB_SHARE_BOARD_MEETING
        qjr(qjb)

    End Sub ' btnCancel_click

    ''' <summary>
    ''' Selecting a capital refreshes the tab. Clearing the selection empties the grid, resets the
    ''' inputs and zeroes the working fields.
    ''' </summary>
    Private Sub cndCrAuthShareCap_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles __n4d7b3ef7300acf70c892d832.SelectedIndexChanged
        If __n4d7b3ef7300acf70c892d832.SelectedIndex > -1 Then
            qjb = TAB_SHARE_BOARD_MEETING
            qjr(qjb)
        Else
            __ndffc5883aeb580c84ea339b2.Rows.Clear()
            __n4d7b3ef7300acf70c892d832.SelectedIndex = -1

            ClearInputFields()
            ClearAllMainData()

        End If
    End Sub ' cndCrAuthShareCap_SelectedIndexChanged

    ''' <summary>
    ''' Returns Auth_SE_ID_Share_AuthID of the first matching application row, or 0 when nothing is
    ''' found.
    ''' </summary>
    Private Function get_ShareAuthCapitalId(ByVal ShareApplicationId As Integer) As Integer
        Dim AuthCapitalId As Integer = 0
        If Not qji Is Nothing Then
            If Not qji.Tables("SharePanListByShare_AppId") Is Nothing Then

                If qji.Tables("SharePanListByShare_AppId").Rows.Count > 0 Then
                    Dim r As DataRow() = qji.Tables("SharePanListByShare_AppId").Select("Auth_SE_ID_Share_appId=" & ShareApplicationId)
                    If r.Length > 0 Then

                        AuthCapitalId = CInt(NullToValue(r(0).Item("Auth_SE_ID_Share_AuthID"), ""))

                    End If
                End If
            End If
        End If
        Return AuthCapitalId
    End Function

    Private Sub btnBusinessSearchForCapital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nc555eab45d08845ae9f10d45.Click
        ShowShareApplicationMaster()
    End Sub ' btnBusinessSearchForCapital_Click

    ''' <summary>
    ''' Opens one shared form instance held in GlobalVariables. When ShareAppMas_BLL.IsData returns
    ''' True, it opens the new-or-update form; otherwise it opens the master form with capital id 0.
    ''' </summary>
    Private Sub ShowShareApplicationMaster() Handles __n88a570240d07fd1ed883b7b9.Click
        Dim shareobject As W23ACBLL.ShareAppMas_BLL
        Dim wtexception As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        shareobject = New W23ACBLL.ShareAppMas_BLL
        If shareobject.IsData(GlobalModule.Conn, wtexception) = True Then
            ' The form is rebuilt only when the global is Nothing or disposed; an existing open
            ' form is just shown again, without a new Sendoption call.
            If GlobalVariables.SDKF Is Nothing Then
                GlobalVariables.SDKF = New frm_ShareApplicationMaster_NewOrUpdate
                GlobalVariables.SDKF.MdiParent = GlobalVariables.MDI_Parent
                GlobalVariables.SDKF.Sendoption("Bs/Newupdate")
                GlobalVariables.SDKF.Show()
            ElseIf (GlobalVariables.SDKF.IsDisposed = True) Then
                GlobalVariables.SDKF = New frm_ShareApplicationMaster_NewOrUpdate
                GlobalVariables.SDKF.MdiParent = GlobalVariables.MDI_Parent
                GlobalVariables.SDKF.Sendoption("Bs/Newupdate")
                GlobalVariables.SDKF.Show()
            Else
                GlobalVariables.SDKF.Show()

            End If
        Else
            If GlobalVariables.SDK Is Nothing Then
                GlobalVariables.SDK = New frm_ShareApplicationMaster

                GlobalVariables.SDK.MdiParent = GlobalVariables.MDI_Parent
                GlobalVariables.SDK.Sendoption("Note/AuthcapitalId", 0)

                GlobalVariables.SDK.Show()

            ElseIf (GlobalVariables.SDK.IsDisposed = True) Then
                GlobalVariables.SDK = New frm_ShareApplicationMaster

                GlobalVariables.SDK.MdiParent = GlobalVariables.MDI_Parent
                GlobalVariables.SDK.Sendoption("Note/AuthcapitalId", 0)

                GlobalVariables.SDK.Show()

            Else
                GlobalVariables.SDK.Show()

            End If
        End If
    End Sub

    Private Sub btnUpdateSharePreference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n084fed08b978af4d7d196a74.Click
        qjb = TAB_SHARE_BOARD_MEETING
        qjr(qjb)
    End Sub ' btnUpdateSharePreference_Click

    ''' <summary>
    ''' Empties every input, resets both date pickers to today and unchecks them, clears the
    ''' applicant grid and sets the save button text back to "Save".
    ''' </summary>
    Private Sub ClearInputFields() Handles btncancel.Click, __n332078622e9d44ebffd2e1df.Click

        __n01ba4719c80b6fe911b091a7.Text = ""

        __nef6cbd2161eaea7943ce8693.Value = Date.Now
        __nef6cbd2161eaea7943ce8693.Checked = False

        __nf299791cddd3d6664f667084.Value = Date.Now
        __nf299791cddd3d6664f667084.Checked = False

        __n01ba4719c80b6fe911b091a7.Text = ""
        __n7cb7c4547cf2653590d7a9ac.Text = ""
        __n452ba1ddef80246c48be7690.Text = ""
        __n68aa2e2ee5dff96e3355e6c7.Text = ""
        __n9652595f37edd08c51dfa265.Text = ""
        __n1f18d650d205d71d934c3646.Text = ""

        __nffe679bb831c95b67dc17819.Checked = False
        __n50cff72c8e550546d661ec23.Text = ""
        __nf9535535516e208e35e9c0e7.Text = ""
        __nd2b626dae0c97499d0cc2bdc.Text = ""
        __n5c6037e17112ad2502ced33a.Text = ""
        __n76041893ded822cad95e7825.Text = ""
        __nd26b715881de3752c4e857a1.Text = ""
        __ndf5a59a3fc11519aaa5e9566.Checked = False

        __n4e354948009000152409650b.Checked = False
        __necabcf9456f655b8133caeb0.Rows.Clear()
        __ne77b9a9ae9e30b0dbdb6f510.Text = "Save"
        __nbd4fc42a21f1f860a1030e6e.Text = ""

    End Sub

    ''' <summary>
    ''' Zeroes the working counters and ids. qis, qjm, qjn and the cached DataSets keep their
    ''' values.
    ''' </summary>
    Private Sub ClearAllMainData()

        qim = 0
        qin = 0
        qio = 0
        qip = 0
        qiq = False
        qir = 0.0
        qit = 0
        qiu = 0
        qiv = 0
        qiw = 0
        qix = 0
        qiy = 0.0
        qiz = 0.0
        qja = 0
        qjb = 0

    End Sub

    ''' <summary>
    ''' Computes the adjusted share count and its value for one capital id and writes both into text
    ''' boxes. For example, a start of 1000 with a mode 1 row of 200 and a mode 2 row of 50 gives
    ''' 1150, and at qiy = 10 a value of 11500.
    ''' </summary>
    Private Sub FaceValueAmount(ByVal AuthcapitalmasterId As Integer)
        If Not qje Is Nothing Then
            If Not qje.Tables("ShareCapitalByCurrAmountview") Is Nothing Then
                Dim r As DataRow() = qje.Tables("ShareCapitalByCurrAmountview").Select("ShrCapAmtCurr$Auth_SE_ID=" & AuthcapitalmasterId)
                If r.Length > 0 Then
                    qiw = CInt(NullToValue(r(0).Item(""), ""))
                    qix = qiw
                    qiy = CDbl(NullToValue(r(0).Item(""), ""))
                    If Not qjf Is Nothing Then
                        If Not qjf.Tables("") Is Nothing Then
                            Dim rr As DataRow() = qjf.Tables("").Select("" & AuthcapitalmasterId)
                            For Each row As DataRow In rr
                                Dim Mode As Integer = 0
                                Dim NoOfShares As Integer = 0
                                Mode = CInt(NullToValue(row.Item(""), ""))
                                NoOfShares = CInt(NullToValue(row.Item(""), ""))
                                ' Rows whose mode is neither 1 nor 2 leave the count unchanged.
                                If Mode = 1 Then
                                    qix = qix + NoOfShares
                                End If
                                If Mode = 2 Then
                                    qix = qix - NoOfShares
                                End If
                            Next
                        End If
                    End If
                End If
                qiz = qix * qiy
                __nbd4fc42a21f1f860a1030e6e.Text = CStr(qix)
                __n7cb7c4547cf2653590d7a9ac.Text = CStr(qiz)
            Else
                __nbd4fc42a21f1f860a1030e6e.Text = String.Empty
                __n7cb7c4547cf2653590d7a9ac.Text = String.Empty
            End If
        End If
    End Sub

#End Region

End Class
