' Members that the pieces of frm_ShareAllotment use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_ShareAllotment
    ''' <summary>The text HTML-encoded.</summary>
    Private Function AntiXss(ByVal p1 As Object, ByVal p2 As Object) As Object
        ' If(p1, "") turns Nothing into "" before CStr, so a missing value encodes to an empty
        ' string instead of failing. Characters such as <, > and & come back as entities, so "a<b"
        ' gives "a&lt;b".
        Return System.Net.WebUtility.HtmlEncode(CStr(If(p1, "")))
    End Function
    ''' <summary>The text HTML-encoded.</summary>
    Private Function AntiXssText(ByVal p1 As Object) As Object
        ' The same encoding for one value. A non-string value goes through CStr first, so 5 is
        ' encoded as "5".
        Return System.Net.WebUtility.HtmlEncode(CStr(If(p1, "")))
    End Function
    Private FLOAT_TYPE_0 As Object
    ' Message texts by id are values the code hides: a plain stand-in that returns "".
    Private Function GetMessageText(ByVal p1 As Object) As Object
        Return ""
    End Function
    Private INT_TYPE_0 As Object
    ''' <summary>Lists the company's share classes (authorised capital) in the capital list the save reads, each with its id.</summary>
    Private Sub LoadAllotment(ByVal p1 As Object)
        ' g_sConnstring supplies the company id here. The share classes are read from the table
        ' named WEBTB_Issued_Capital_Master in the returned set.
        Dim ds As DataSet = New W23ACBLL.AuthCapital_BLL().GetDataList(g_sConnstring, BrasatiaException.BrasatiaException.getNewObject())
        ' Both lists are cleared before the early exit, so a call that brings back no data leaves
        ' the combo empty instead of keeping the previous entries.
        __n4d7b3ef7300acf70c892d832.Items.Clear()
        __n4d7b3ef7300acf70c892d832.ItemData.Clear()
        If ds Is Nothing OrElse ds.Tables("WEBTB_Issued_Capital_Master") Is Nothing Then Exit Sub
        For Each r As DataRow In ds.Tables("WEBTB_Issued_Capital_Master").Rows
            ' A null class name shows as an empty entry. Each name and its id are added together,
            ' so index k of Items and of ItemData describe the same class, which qjr relies on.
            __n4d7b3ef7300acf70c892d832.Items.Add(CStr(NullToValue(r("txt_captial_master"), "")))
            __n4d7b3ef7300acf70c892d832.ItemData.Add(CInt(r("id")))
        Next
    End Sub
    Private Const TAB_SHARE_BOARD_MEETING As Integer = 0
    Private _ETRNoofShareOrigin_Id As Object
    Private _IssShareFilter As Object
    Private _TRDueAmountOrigin_Id As Object
    Private _TRGrossAmountOrigin_Id As Object
    Private _TRNoofShareOrigin_Id As Object
    Private _TRPayableAmountOrigin_Id As Object
    Private _TRtotalfeesOrigin_Id As Object
    Private _TablenameIssShare As Object
    Private _Tablenamebonus As Object
    Private _b1TRNoofShareAfter_Id As Object
    Private _b1TRNoofShareOrigincsafterBonus_Id As Object
    Private _b2TRNoofShareAfter_Id As Object
    Private _b2TRNoofShareOrigincsafterBonus_Id As Object
    Private _b3TRNoofShareAfter_Id As Object
    Private _b3TRNoofShareOrigincsafterBonus_Id As Object
    Private _bETRNoofShareAfter_Id As Object
    Private _bETRNoofShareOrigincsafterBonus_Id As Object
    Private _bETRPayableamountOrigincsafterBonus_Id As Object
    Private _bFilterAnd As Object
    Private _bShareAppMasterId_Id As Object
    Private _bTRNoofShareAfter_Id As Object
    Private _bTRNoofShareOrigincsafterBonus_Id As Object
    Private _bTRtotalfeesOrigincsafterBonus_Id As Object
    Private _pointsign As Object
    Private _scur As Object
    ''' <summary>The allotments saved for the share class p1 (its id), with their applicant and serial, in the allotted grid.</summary>
    Private Sub call_dtgrdCapitalDetails(ByVal p1 As Object)
        ' The grid is cleared first, so an exit on missing data leaves it empty. call_dtgrdFounder
        ' reads this grid afterwards, so it must be filled before that call.
        __ndffc5883aeb580c84ea339b2.Rows.Clear()
        ' All undeleted allotments of the company are read at once. The left join keeps an
        ' allotment that has no matching application, with an empty number and name. The FlagN3
        ' order becomes the order of the serial column.
        Dim q As New Dictionary(Of String, String) From {{"Share_Allotment", "SELECT a.*, m.ApplicationNo, m.ApplicantName FROM Share_Allotment a LEFT JOIN ShareSchemeApp_Master m ON m.Id = a.ShareAppMasterId WHERE a.Delflag = 0 ORDER BY a.FlagN3"}}
        Dim ds As DataSet = New W23ACDALC.BaseDALC(g_sConnstring).GetData(q, BrasatiaException.BrasatiaException.getNewObject())
        If ds Is Nothing OrElse ds.Tables("Share_Allotment") Is Nothing Then Exit Sub
        ' The share class is filtered in memory with DataTable.Select. For example, p1 = 3 keeps
        ' only rows whose AuthcapialMasterId is 3.
        For Each r As DataRow In ds.Tables("Share_Allotment").Select("AuthcapialMasterId = " & CInt(p1))
            ' The cells are, in order: the checked flag (True), the application number, the
            ' applicant name, the serial (FlagN3, 0 when null) and the shares allotted (0 when
            ' null). Cell 1, the application number, is what call_dtgrdFounder compares against.
            __ndffc5883aeb580c84ea339b2.Rows.Add(True, NullToValue(r("ApplicationNo"), ""), NullToValue(r("ApplicantName"), ""), NullToValue(r("FlagN3"), 0), NullToValue(r("ShareAllotted"), 0))
        Next
    End Sub
    ''' <summary>The applications for the share class p1 (its id) not yet allotted, in the applicant grid; each row's Tag is the allotment the save adds.</summary>
    Private Sub call_dtgrdFounder(ByVal p1 As Object)
        __necabcf9456f655b8133caeb0.Rows.Clear()
        ' All applications are read, then narrowed in memory by share class, by the
        ' not-yet-allotted flag and by the deleted flag.
        Dim q As New Dictionary(Of String, String) From {{"ShareSchemeApp_Master", "SELECT * FROM ShareSchemeApp_Master"}}
        Dim ds As DataSet = New W23ACDALC.BaseDALC(g_sConnstring).GetData(q, BrasatiaException.BrasatiaException.getNewObject())
        If ds Is Nothing OrElse ds.Tables("ShareSchemeApp_Master") Is Nothing Then Exit Sub
        For Each r As DataRow In ds.Tables("ShareSchemeApp_Master").Select("Categoryofshares = " & CInt(p1) & " AND IsShareAlloted = 0 AND DelFlag = 0")
            Dim allotted As Boolean = False
            ' An application whose number already shows in the allotted grid's cell 1 is skipped,
            ' even when its IsShareAlloted is still 0. The match is an exact string comparison, so
            ' "A-01" and "a-01" count as different.
            For Each g As DataGridViewRow In __ndffc5883aeb580c84ea339b2.Rows
                allotted = allotted OrElse CStr(g.Cells(1).Value) = CStr(NullToValue(r("ApplicationNo"), ""))
            Next
            If allotted Then Continue For
            ' Val reads the leading number of ShareApplied, so "150" gives 150 and an empty or
            ' null value gives 0. The entity carries the class id and the application id.
            Dim a As New W23ACEntity.ShareAllotment With {.AuthcapialMasterId = CInt(p1), .ShareAppMasterId = CLng(r("Id")), .ShareAllotted = Val(NullToValue(r("ShareApplied"), ""))}
            ' Rows.Add returns the new row's index, which is used to attach the entity as the
            ' row's Tag. The serial cell starts as "" and the checkbox as False.
            Dim i As Integer = __necabcf9456f655b8133caeb0.Rows.Add(False, NullToValue(r("ApplicationNo"), ""), NullToValue(r("ApplicantName"), ""), "", a.ShareAllotted)
            __necabcf9456f655b8133caeb0.Rows(i).Tag = a
        Next
    End Sub
    Private Sub clear_dtgrdCapitalAllot()
    End Sub
    Private Sub clear_dtgrdCapitalDetails()
    End Sub
    ' Every BLL call passes g_sConnstring where the company id goes: the company worked on.
    Private ReadOnly Property g_sConnstring As Integer
        Get
            ' The value is the integer company id, gCompanyID, not a connection string; the
            ' data-layer constructors take it as the company.
            Return gCompanyID
        End Get
    End Property
    Private Function getApplicantName(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function getMeetingCompanyID(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function getMinSerialNo(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function getSharAllotPrice(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private ReadOnly modGeneral As New FormStyle
    Private nColIndex_ShareAllotment_AmountPaid As Object
    Private nColIndex_ShareAllotment_CapitalAllotment As Object
    Private nColIndex_ShareAllotment_CapitalAllotmentPrice As Object
    Private nColIndex_ShareAllotment_Date As Object
    Private nColIndex_ShareAllotment_PaidType As Object
    Private nColIndex_ShareAllotment_PartnerName As Object
    Private nColIndex_ShareAllotment_ShareIncDecID As Object
    Private nColIndex_ShareAllotment_ShareIncDecSerial As Object
    Private nColIndex_ShareAllotment_ShareTotal As Object
    Private nColIndex_ShareIncDecDetail_AmountPresentLeft As Object
    Private nColIndex_ShareIncDecDetail_AmountPresentSum As Object
    Private nColIndex_ShareIncDecDetail_AmountUnresentLeft As Object
    Private nColIndex_ShareIncDecDetail_AmountUnresentSum As Object
    Private nColIndex_ShareIncDecDetail_Date As Object
    Private nColIndex_ShareIncDecDetail_EditID As Object
    Private nColIndex_ShareIncDecDetail_IncDec As Object
    Private nColIndex_ShareIncDecDetail_Misc As Object
    Private nColIndex_ShareIncDecDetail_OriAmount As Object
    Private nColIndex_ShareIncDecDetail_OriAmountPresent As Object
    Private nColIndex_ShareIncDecDetail_OriAmountUnresent As Object
    Private nColIndex_ShareIncDecDetail_OriPrice As Object
    Private nColIndex_ShareIncDecDetail_OriUnit As Object
    Private nColIndex_ShareIncDecDetail_Price As Object
    Private nColIndex_ShareIncDecDetail_SerialNo As Object
    Private nColIndex_ShareIncDecDetail_ShareIssuedOnPaid As Object
    Private nDtgrdCapitalAllotmentHeight As Object
    Private nDtgrdCapitalDetailHeight As Object
    Private nDtgrdCapitalDetailVeryLowHeight As Object
    Private nDtgrdWasa2mnHeight As Object
    Private nDtgrdWasa2mnVeryLowHeight As Object
    Private nPnlFounderHeight As Object
    Private nPnlFounderVeryLowHeight As Object
    ''' <summary>Refreshes the board meeting tab for the share class chosen: its allotments, then its applications still to allot.</summary>
    Private Sub qjr(ByVal p1 As Object)
        ' With no share class chosen there is nothing to load, so both grids keep what they show.
        If __n4d7b3ef7300acf70c892d832.SelectedIndex < 0 Then Exit Sub
        ' The class id is read from ItemData at the selected index, which works because
        ' LoadAllotment fills names and ids side by side. qim keeps the chosen id.
        qim = CInt(__n4d7b3ef7300acf70c892d832.ItemData(__n4d7b3ef7300acf70c892d832.SelectedIndex))
        ' The order is required: allotments come first, because call_dtgrdFounder leaves out any
        ' application whose number the allotted grid already holds.
        call_dtgrdCapitalDetails(qim)
        call_dtgrdFounder(qim)
    End Sub
End Class
