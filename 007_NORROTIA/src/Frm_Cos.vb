Imports W23ACBLL
Imports System.Windows.Forms
''' <summary>
''' Form that lists one holder's certificate rows in grd_shareSplit, tracks the distinctive-number
''' span built up as rows are ticked, and on Transfer inserts one combined ledger entry before
''' writing the ticked rows back with a link to it. SendOption must be called before the form loads,
''' because the Load handler reads curAuthcapid, disidname and ApplmaID to choose which rows to
''' show.
''' </summary>
Public Class Frm_Cos
    Dim HoldUnit As Integer
    Dim strMaxCertificate As Double
    Dim Certificate As Double
    ''' <summary>
    ''' The highest certificate number read at save time; the new entry is numbered DisMaxcer + 1,
    ''' so a stored maximum of 41 gives certificate 42. If the lookup returns 0 or less, the earlier
    ''' value stays, which is 0 on a first save.
    ''' </summary>
    Dim DisMaxcer As Integer = 0
    Dim DisNom As Integer = 0
    Dim Dismax As Integer = 0
    Dim ShareLedgerFolio_Bll As ShareLedgerFolio_BLL
    Dim ApplicantMas_Bll As ApplicantMas_BLL
    Dim objShareLedgerFolio As W23ACEntity.ShareLedgerFolio
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    Dim curAuthcapid As Integer
    Dim sharalloID As Integer
    Dim ApplmaID As Integer
    Dim HoldNextFolioIdnew As String
    Public Issaved As Boolean = False
    Dim applname As String
    Dim disidname As Integer
    Dim NextFolioID As String
    Dim alomid As Integer
    Dim trasferid As Integer
    ''' <summary>
    ''' Limits the allotment-number lookup to the first save in the form's life; later saves reuse
    ''' the flagN4 already read.
    ''' </summary>
    Dim IsFirstSave As Boolean = True
    Dim flagN3 As String = ""
    Dim flagN4 As Integer = 0
    Dim flagN1 As Double = 0.0
    ''' <summary>
    ''' Ledger rows filled by Load_grid into table "Pro_GetShareLedgerFolio1"; InitData_Folio and
    ''' LoadShareGrid_ByApplicant both filter this table, so Load_grid must run first.
    ''' </summary>
    Dim ds_shareLdgerID_BySel As DataSet
    Dim Alimitedptn_str As String = ""
    Dim Certificate_Details As String = ""
    ''' <summary>
    ''' CertificNo values of the rows InitData_Folio put in the grid; LoadShareGrid_ByApplicant
    ''' skips ledger rows listed here.
    ''' </summary>
    Dim AL_FolioNo As ArrayList
    Dim ds_Transfer As DataSet
    Dim ds_AppMas As DataSet
    ''' <summary>
    ''' Total of column 3 over all ticked rows, rebuilt from zero on each cell change and saved as
    ''' both the share count and Certific_Details of the new entry.
    ''' </summary>
    Dim DisNo As Double = 0.0
    ''' <summary>
    ''' Low and high ends of the running span; an empty DisNoFrom_str means no span has started.
    ''' Once set, they only move outward on later ticks, and nothing in this form sets them back to
    ''' empty.
    ''' </summary>
    Dim DisNoFrom_str As String = ""
    Dim DisNoTo_str As String = ""
    Dim Prev_FromNo As Integer = 0
    Dim Prev_ToNo As Integer = 0
    ''' <summary>
    ''' Sums taken from the cell Tags of all ticked rows, rebuilt from zero on each cell change;
    ''' SetAndSaveTransferDetails copies them into the new entry.
    ''' </summary>
    Dim _AmtPayble As Double = 0.0
    Dim _AmtPaid As Double = 0.0
    Dim _AmtDue As Double = 0.0
    ''' <summary>
    ''' Gate read by btn_Save_Click; UpdateCellInfo sets it False when a newly ticked row neither
    ''' extends the span's high end nor its low end.
    ''' </summary>
    Dim IsUpdateProperty As Boolean = True
    ''' <summary>
    ''' Id of the new combined entry, taken from InsertedId after a successful insert;
    ''' UpdateTransfer writes it into FlagN2 of every row it writes back, so each one points to the
    ''' new entry.
    ''' </summary>
    Dim Prev_FolioNo As Double = 0.0
    Dim _FolioNo As Integer = 0

    ''' <summary>
    ''' Stores the caller's context in fields and shows the applicant name in lbl_MeeName.
    ''' NextFolioNoId goes to HoldNextFolioIdnew and becomes the FolioNo of the new entry, while
    ''' NoofShareInCertificnew goes to NextFolioID.
    ''' </summary>
    Public Sub SendOption(ByVal Id As Integer, ByVal amt As Double, ByVal ceficateNo As Integer, ByVal disNo As Integer, ByVal CurAuthCapMasId As Integer, ByVal AllotmentIdNew As Integer, ByVal ApplicantMasterId As Integer, ByVal NextFolioNoId As String, ByVal applcantName As String, ByVal disto As String, ByVal dimsId As Integer, ByVal NoofShareInCertificnew As String, ByVal alomeid As Integer, ByVal trasferid As Integer)
        HoldUnit = Id
        Certificate = amt
        DisNom = disNo
        curAuthcapid = CurAuthCapMasId
        sharalloID = AllotmentIdNew
        ApplmaID = ApplicantMasterId
        HoldNextFolioIdnew = NextFolioNoId
        NextFolioID = NoofShareInCertificnew
        applname = applcantName
        lbl_MeeName.Text = applcantName
        disidname = dimsId
        alomid = alomeid
        ' Me. is needed because the parameter trasferid hides the field of the same name.
        Me.trasferid = trasferid
    End Sub
    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Setting The share ledger Folio Which are transfered to the other Person .
    ''' </summary>
    Private Sub SetAndSaveTransferDetails()
        ShareLedgerFolio_Bll = New ShareLedgerFolio_BLL()
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        ' The maximum is fetched once for the test and again for the value; the result goes
        ' through CDbl for the check and CInt for storage.
        If CDbl(ShareLedgerFolio_Bll.GetMaxCertificNo_FromSLFolio(curAuthcapid, web_session.dbConn, objBrasatiaException)) > 0 Then
            DisMaxcer = CInt(ShareLedgerFolio_Bll.GetMaxCertificNo_FromSLFolio(curAuthcapid, web_session.dbConn, objBrasatiaException))
        End If
        If IsFirstSave Then
            ' flagN3 is parsed only when Common.alphaNumeric leaves characters in it; if the text
            ' parses to 7, the new entry gets FlagN4 = 8, and if nothing is left, flagN4 stays 0
            ' and the entry gets 1.
            flagN3 = ShareLedgerFolio_Bll.ShareLedgerAllotmentNo(curAuthcapid, web_session.dbConn, objBrasatiaException)
            If Common.alphaNumeric(flagN3).Trim.Length > 0 Then
                flagN4 = CInt(Convert.ToDouble(flagN3))
            End If
            IsFirstSave = False
        End If


        ' A fresh ShareLedgerFolio_BLL is built for the insert. Prev_FolioNo is cleared so that a
        ' failed insert leaves 0 rather than the id from an earlier save.
        ShareLedgerFolio_Bll = Nothing
        Prev_FolioNo = 0

        ShareLedgerFolio_Bll = New ShareLedgerFolio_BLL
        ShareLedgerFolio_Bll.DataShareLedgerFolio.Id = 0
        ShareLedgerFolio_Bll.DataShareLedgerFolio.AuthcapialMasterId = curAuthcapid
        ShareLedgerFolio_Bll.DataShareLedgerFolio.ShareAllotmentId = sharalloID
        ShareLedgerFolio_Bll.DataShareLedgerFolio.ApplicantMasterId = ApplmaID
        ' The new entry takes the span ends gathered by UpdateCellInfo and the summed share count
        ' DisNo; its folio number is the one passed to SendOption.
        ShareLedgerFolio_Bll.DataShareLedgerFolio.FolioNo = HoldNextFolioIdnew
        ShareLedgerFolio_Bll.DataShareLedgerFolio.CertificNo = CStr(DisMaxcer + 1)
        ShareLedgerFolio_Bll.DataShareLedgerFolio.DistinctiveNoFrom = DisNoFrom_str
        ShareLedgerFolio_Bll.DataShareLedgerFolio.DistinctiveNoTo = DisNoTo_str
        ShareLedgerFolio_Bll.DataShareLedgerFolio.NoofShareInCertific = CStr(DisNo)
        ShareLedgerFolio_Bll.DataShareLedgerFolio.Certific_Details = CStr(DisNo)
        ShareLedgerFolio_Bll.DataShareLedgerFolio.FlagN4 = flagN4 + 1
        ShareLedgerFolio_Bll.DataShareLedgerFolio.Amtpayble = _AmtPayble
        ShareLedgerFolio_Bll.DataShareLedgerFolio.AmtPaid = _AmtPaid
        ShareLedgerFolio_Bll.DataShareLedgerFolio.Amtdue = _AmtDue
        ' The issue date is set only when the picker's checkbox is ticked, and the designer starts
        ' it unticked. The value is stored as the Int64 returned by UtilHelper.DateToNumber.
        If dtp_trnsDate.Checked Then
            ShareLedgerFolio_Bll.DataShareLedgerFolio.DateofCertificIssued = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(dtp_trnsDate.Value))
        End If

        ' ParentAdd, then ToList, then Insert is the same sequence UpdateTransfer uses to queue
        ' and write records.
        ShareLedgerFolio_Bll.AddShareLedgerFolio_ParentAdd()
        ShareLedgerFolio_Bll.AddShareLedgerFolio_ToList()
        If ShareLedgerFolio_Bll.Insert(objBrasatiaException, web_session.dbConn) = True Then
            ' Issaved is only ever set to True here, so after one successful insert it stays True
            ' for the rest of the form's life. It is Public, so the opener can read it.
            Prev_FolioNo = objBrasatiaException.InsertedId
            Issaved = True
        End If
    End Sub

    Private Sub Btn_Edit_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    ''' <summary>
    ''' This event is Used to Call the Save Method.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' IsUpdateProperty starts True, so a click with nothing ticked still saves an entry with
        ' empty span strings and DisNo 0.
        If IsUpdateProperty Then
            SetAndSaveTransferDetails()
            If Issaved AndAlso Prev_FolioNo <> 0 Then
                ' UpdateTransfer runs only after the insert succeeds, because it needs
                ' Prev_FolioNo from that insert.
                UpdateTransfer()
            Else
                MessageBox.Show("Some problem occured during saving.")
            End If
        Else
            MessageBox.Show("Amount is not updated properly.Please select proper data.")
        End If
    End Sub

    ''' <summary>
    ''' This Function is used to fill all the shares which are in the Database.
    ''' </summary>
    Private Sub Load_grid()
        ' Replaces ds_shareLdgerID_BySel with every ledger row from GetDataListsplist, then drops
        ' the BLL and the exception object, so later methods create their own.
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        If Not ds_shareLdgerID_BySel Is Nothing Then
            ds_shareLdgerID_BySel = Nothing
        End If
        ds_shareLdgerID_BySel = New DataSet
        ShareLedgerFolio_Bll = New ShareLedgerFolio_BLL
        ds_shareLdgerID_BySel = ShareLedgerFolio_Bll.GetDataListsplist(web_session.dbConn, objBrasatiaException)
        If Not ShareLedgerFolio_Bll Is Nothing Then
            ShareLedgerFolio_Bll = Nothing
        End If
        If Not objBrasatiaException Is Nothing Then
            objBrasatiaException = Nothing
        End If
    End Sub


    ''' <summary>
    ''' This Procedure is used to Select Certificate no one by one based on the Applicantid.
    ''' </summary>
    Private Sub InitData_Folio(ByVal ApplicantId As Integer)
        ' Called from Load with curAuthcapid, which is matched against the ledger Id column. The
        ' AuthcapialMasterId filter uses getFolioNo(disidname) unquoted, so if that lookup finds
        ' no row the filter ends in "= ", Select throws, and the Catch below ends filling with the
        ' grid already cleared. Any other exception also stops filling, leaving the rows added so
        ' far; a message is shown and Save is disabled.
        Dim j As Integer
        Dim k As Integer
        Dim rows_Folio() As DataRow
        Dim rows_CertifNo() As DataRow
        Dim certificNo_int As Integer
        Try
            AL_FolioNo = New ArrayList
            Get_trensferdata()
            j = 0
            k = 0
            If Not ds_shareLdgerID_BySel Is Nothing Then
                If Not ds_shareLdgerID_BySel.Tables("Pro_GetShareLedgerFolio1") Is Nothing Then
                    If ds_shareLdgerID_BySel.Tables("Pro_GetShareLedgerFolio1").Rows.Count > 0 Then
                        grd_shareSplit.Rows.Clear()

                        rows_Folio = ds_shareLdgerID_BySel.Tables("Pro_GetShareLedgerFolio1").Select("Id = " + CStr(ApplicantId) + " And AuthcapialMasterId = " + getFolioNo(disidname) + "")
                        For i As Integer = 0 To rows_Folio.Length - 1
                            ' A ledger row is left out when a transfer row for disidname has its
                            ' CertificNo as DistinctiveNoFrom.
                            rows_CertifNo = ds_Transfer.Tables("transfer").Select("AuthcapialMasterId = " & CStr(disidname) & " AND DistinctiveNoFrom = " & Common.CheckNull(rows_Folio(i)("CertificNo"), "et") & "")
                            If rows_CertifNo.Count <= 0 Then
                                ' Grid rows are written through k rather than i, because skipped
                                ' ledger rows add no grid row.
                                Dim Rowindex As Integer = grd_shareSplit.Rows.Add

                                certificNo_int = 0
                                certificNo_int = CInt(Common.CheckNull(rows_Folio(i)("AmtPaid"), "ezd"))
                                ' Rows start ticked when AmtPaid converts to 1. Setting Cells(0)
                                ' raises CellValueChanged, so UpdateCellInfo runs before the rest
                                ' of this row is filled.
                                If certificNo_int = 1 Then
                                    grd_shareSplit.Rows.Item(k).Cells(0).Value = True
                                Else
                                    grd_shareSplit.Rows.Item(k).Cells(0).Value = False
                                End If

                                ' Column 1 joins CurrentAuthorisedCapitalNo and FolieNo of the
                                ' applicantmaster row whose ID equals this row's CertificNo, for
                                ' example "5 - 12".
                                grd_shareSplit.Rows.Item(k).Cells(1).Value = getCurAuthCp(CInt(Common.CheckNull(rows_Folio(i)("CertificNo"), "ezd"))) + " - " + getFolioNo(CInt(Common.CheckNull(rows_Folio(i)("CertificNo"), "ezd"))) + ""

                                grd_shareSplit.Rows.Item(k).Cells(2).Value = Common.CheckNull(rows_Folio(i)("NoofShareInCertific"), "banb").ToString
                                ' Column 3 is the one UpdateCellInfo sums into DisNo.
                                ' Certificate_Details and Alimitedptn_str end up holding the last
                                ' row's values.
                                grd_shareSplit.Rows.Item(k).Cells(3).Value = Common.CheckNull(rows_Folio(i)("NoofShareInCertific"), "et")
                                Certificate_Details = CStr(Common.CheckNull(rows_Folio(i)("NoofShareInCertific"), "et"))
                                grd_shareSplit.Rows.Item(k).Cells(4).Value = Common.CheckNull(rows_Folio(i)("Amtpayble"), "et")
                                Alimitedptn_str = CStr(Common.CheckNull(rows_Folio(i)("Amtpayble"), "et"))
                                grd_shareSplit.Rows.Item(k).Cells(5).Value = Common.CheckNull(rows_Folio(i)("CertificNo"), "et")
                                grd_shareSplit.Rows.Item(k).Cells(6).Value = Common.CheckNull(rows_Folio(i)("AmtPaid"), "et")
                                grd_shareSplit.Rows.Item(k).Cells(7).Value = Common.CheckNull(rows_Folio(i)("ShareAllotmentId"), "ezd")

                                ' The row Tag keeps the ledger ID, and Cells(0) to Cells(6) Tags
                                ' keep DistinctiveNoFrom, DistinctiveNoTo, FlagC1, FlagN1, FlagN2,
                                ' FlagC2 and DateofCertificIssued in that order. UpdateCellInfo
                                ' and UpdateTransfer read values back from these Tags.
                                grd_shareSplit.Rows.Item(k).Tag = Common.CheckNull(rows_Folio(i)("ID"), "ezd")
                                grd_shareSplit.Rows.Item(k).Cells(0).Tag = Common.CheckNull(rows_Folio(i)("DistinctiveNoFrom"), "banb")
                                grd_shareSplit.Rows.Item(k).Cells(1).Tag = Common.CheckNull(rows_Folio(i)("DistinctiveNoTo"), "et")
                                grd_shareSplit.Rows.Item(k).Cells(2).Tag = Common.CheckNull(rows_Folio(i)("FlagC1"), "et")
                                grd_shareSplit.Rows.Item(k).Cells(3).Tag = Common.CheckNull(rows_Folio(i)("FlagN1"), "et")
                                grd_shareSplit.Rows.Item(k).Cells(4).Tag = Common.CheckNull(rows_Folio(i)("FlagN2"), "et")
                                grd_shareSplit.Rows.Item(k).Cells(5).Tag = Common.CheckNull(rows_Folio(i)("FlagC2"), "et")
                                grd_shareSplit.Rows.Item(k).Cells(6).Tag = Common.CheckNull(rows_Folio(i)("DateofCertificIssued"), "et")

                                k = k + 1
                                Dim indx As Integer = AL_FolioNo.Add(Common.CheckNull(rows_Folio(i)("CertificNo"), "et"))
                            End If
                        Next
                        ' After the holder's own rows, appends ledger rows reached through the
                        ' transfer table for ApplmaID.
                        LoadShareGrid_ByApplicant(ApplmaID)
                    End If
                End If
            End If

        Catch ex As Exception
            btn_Save.Enabled = False
            MessageBox.Show("Some problem occured during loading.")
        End Try

    End Sub


    ''' <summary>
    ''' For each transfer row whose Id equals ApplicantId, takes the ledger rows whose
    ''' AuthcapialMasterId equals that Id and appends those not in AL_FolioNo. Appended rows get no
    ''' checkbox value and no cell Tags, only a row Tag. An empty checkbox value compares as not
    ''' ticked in UpdateCellInfo.
    ''' </summary>
    Private Sub LoadShareGrid_ByApplicant(ByVal ApplicantId As Integer)
        If Not ds_Transfer Is Nothing Then
            If Not ds_Transfer.Tables("transfer") Is Nothing Then
                If ds_Transfer.Tables("transfer").Rows.Count > 0 Then

                    Dim ClickHoldingIndex As Integer
                    ' Rows.Add appends at the end, so the index starts at the current count and
                    ' moves up by one with each row added.
                    ClickHoldingIndex = grd_shareSplit.Rows.Count
                    Dim collection() As DataRow
                    Dim objRows As DataRow
                    Dim rows() As DataRow = ds_Transfer.Tables("transfer").Select("Id = " + CStr(ApplicantId))

                    For Each objRows In rows

                        collection = ds_shareLdgerID_BySel.Tables("Pro_GetShareLedgerFolio1").Select(" AuthcapialMasterId = " & Common.CheckNull(objRows("Id"), "ezd"))
                        For i As Integer = 0 To collection.Length - 1
                            If Not AL_FolioNo.Contains(Common.CheckNull(collection(i)("CertificNo"), "et")) Then

                                Dim Addhodling As Integer = grd_shareSplit.Rows.Add()

                                ' Column 1 here is built from the transfer row's CertificNo, not
                                ' the ledger row's.
                                grd_shareSplit.Rows.Item(ClickHoldingIndex).Cells(1).Value = getCurAuthCp(CInt(Common.CheckNull(objRows("CertificNo"), "ezd"))) + " - " + getFolioNo(CInt(Common.CheckNull(objRows("CertificNo"), "ezd"))) + ""

                                grd_shareSplit.Rows.Item(ClickHoldingIndex).Cells(2).Value = Common.CheckNull(collection(i)("NoofShareInCertific"), "banb").ToString
                                grd_shareSplit.Rows.Item(ClickHoldingIndex).Cells(3).Value = Common.CheckNull(collection(i)("NoofShareInCertific"), "et")
                                grd_shareSplit.Rows.Item(ClickHoldingIndex).Cells(4).Value = Common.CheckNull(collection(i)("Amtpayble"), "et")
                                grd_shareSplit.Rows.Item(ClickHoldingIndex).Cells(5).Value = Common.CheckNull(collection(i)("CertificNo"), "et")
                                grd_shareSplit.Rows.Item(ClickHoldingIndex).Cells(6).Value = Common.CheckNull(collection(i)("AmtPaid"), "et")
                                grd_shareSplit.Rows.Item(ClickHoldingIndex).Cells(7).Value = Common.CheckNull(collection(i)("ShareAllotmentId"), "ezd")
                                grd_shareSplit.Rows.Item(ClickHoldingIndex).Tag = Common.CheckNull(collection(i)("ID"), "ezd")
                                ClickHoldingIndex = ClickHoldingIndex + 1
                            End If
                        Next
                    Next

                End If
            End If
        End If


    End Sub

    Private Sub Get_trensferdata()
        Dim LoadShares_BLL As New Transfershare_BLL
        ' Replaces ds_Transfer with fresh data; the rest of the form expects a table named
        ' "transfer" in it.
        ds_Transfer = LoadShares_BLL.Getformdata(web_session.dbConn)
        LoadShares_BLL = Nothing

    End Sub

    ''' <summary>
    ''' Returns True when a transfer row matches all three ids, and passes back the one with the
    ''' lowest CertificNoSort through rowTransfer. rowTransfer is left untouched when the result is
    ''' False.
    ''' </summary>
    Private Function IsFolioNo_Transfered(ByVal CurAuthcapId As Integer, ByVal FolioNo As Integer, ByVal ApplicantMasterId As Integer, ByRef rowTransfer As DataRow) As Boolean
        Dim IsTransfered As Boolean = False
        If Not ds_Transfer Is Nothing Then
            If Not ds_Transfer.Tables("transfer") Is Nothing Then
                If ds_Transfer.Tables("transfer").Rows.Count > 0 Then
                    Dim TransfrowsArr() As DataRow = ds_Transfer.Tables("transfer").Select("AuthcapialMasterId = " + CStr(CurAuthcapId) + " AND ShareAllotmentId = " + CStr(FolioNo) + " AND ApplicantMasterId = " + CStr(ApplicantMasterId), "CertificNoSort Asc")

                    If TransfrowsArr.Length > 0 Then
                        rowTransfer = TransfrowsArr(0)
                        IsTransfered = True
                    End If
                End If
            End If
        End If
        Return IsTransfered
    End Function
    ''' <summary>
    ''' Matches on ShareAllotmentId alone and returns only whether any transfer row exists.
    ''' </summary>
    Private Function IsFolioNo_Transfered(ByVal FolioNo As Integer) As Boolean
        Dim IsTransfered As Boolean = False
        If Not ds_Transfer Is Nothing Then
            If Not ds_Transfer.Tables("transfer") Is Nothing Then
                If ds_Transfer.Tables("transfer").Rows.Count > 0 Then
                    Dim TransfrowsArr() As DataRow = ds_Transfer.Tables("transfer").Select("ShareAllotmentId = " + CStr(FolioNo))
                    If TransfrowsArr.Length > 0 Then
                        IsTransfered = True
                    End If
                End If
            End If
        End If
        Return IsTransfered
    End Function
    ''' <summary>
    ''' Loads the applicantmaster table that getCurAuthCp and getFolioNo search; it must run before
    ''' InitData_Folio.
    ''' </summary>
    Private Sub LoadAppmaster()
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        If Not ds_AppMas Is Nothing Then
            ds_AppMas = Nothing
        End If
        ds_AppMas = New DataSet
        ApplicantMas_Bll = New ApplicantMas_BLL
        ds_AppMas = ApplicantMas_Bll.GetDatalist(web_session.dbConn, objBrasatiaException)
        If Not ApplicantMas_Bll Is Nothing Then
            ApplicantMas_Bll = Nothing
        End If
        If Not objBrasatiaException Is Nothing Then
            objBrasatiaException = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Returns CurrentAuthorisedCapitalNo of the applicantmaster row with that ID. When the
    ''' dataset, table or row is missing, _Name is never assigned and Nothing comes back, which
    ''' string concatenation treats as empty, so column 1 reads " - 12".
    ''' </summary>
    Private Function getCurAuthCp(ByVal CurAuthcapId As Integer) As String
        Dim _Name As String
        If Not ds_AppMas Is Nothing Then
            If Not ds_AppMas.Tables("applicantmaster") Is Nothing Then
                If ds_AppMas.Tables("applicantmaster").Rows.Count > 0 Then
                    Dim rowsArr() As DataRow = ds_AppMas.Tables("applicantmaster").Select("ID=" + CStr(CurAuthcapId))
                    If rowsArr.Length > 0 Then
                        _Name = CStr(Common.CheckNull(rowsArr(0)("CurrentAuthorisedCapitalNo"), "et"))
                    End If
                End If
            End If
        End If
        Return _Name
    End Function
    ''' <summary>
    ''' Same lookup as getCurAuthCp but returns the FolieNo column; it gives Nothing in the same
    ''' missing cases.
    ''' </summary>
    Private Function getFolioNo(ByVal CurAuthcapId As Integer) As String
        Dim _Name As String
        If Not ds_AppMas Is Nothing Then
            If Not ds_AppMas.Tables("applicantmaster") Is Nothing Then
                If ds_AppMas.Tables("applicantmaster").Rows.Count > 0 Then
                    Dim rowsArr() As DataRow = ds_AppMas.Tables("applicantmaster").Select("ID=" + CStr(CurAuthcapId))
                    If rowsArr.Length > 0 Then
                        _Name = CStr(Common.CheckNull(rowsArr(0)("FolieNo"), "et"))
                    End If
                End If
            End If
        End If
        Return _Name
    End Function

    Private Sub Frm_Share_Transfer_Controller_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order matters: ledger rows and applicant rows must both be loaded before
        ' InitData_Folio filters and labels the grid.
        Load_grid()
        LoadAppmaster()
        InitData_Folio(curAuthcapid)

    End Sub
    Private Sub grd_shareSplit_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd_shareSplit.CellValueChanged
        ' Together with the CurrentCellDirtyStateChanged commit, a checkbox click reaches
        ' UpdateCellInfo at once.
        UpdateCellInfo(e)
    End Sub
    ''' <summary>
    ''' Rescans every row on each change. Each ticked row adds column 3 to DisNo and its Tag amounts
    ''' to the amount sums. The first ticked row found while the span is empty seeds it from the
    ''' Cells(0) and Cells(1) Tags. The row that raised
    ''' the change either extends the high end, extends the low end, or, unless this pass already
    ''' seeded or extended the span, sets IsUpdateProperty False.
    ''' </summary>
    Private Sub UpdateCellInfo(ByVal e As DataGridViewCellEventArgs)
        Dim IsTransferedRecordProcessed As Boolean = False
        DisNo = 0
        _AmtPayble = 0.0
        _AmtPaid = 0.0
        _AmtDue = 0.0
        For Each row As DataGridViewRow In grd_shareSplit.Rows

            If row.Cells(0).Value = True Then


                DisNo += row.Cells(3).Value  'for number of share counting .. 
                ' Every ticked row adds its amounts, like DisNo above.
                _AmtPayble += row.Cells(4).Tag
                _AmtPaid += row.Cells(5).Tag
                _AmtDue += row.Cells(6).Tag

                If DisNoFrom_str = "" Then
                    DisNoFrom_str = CStr(row.Cells(0).Tag)
                    DisNoTo_str = CStr(row.Cells(1).Tag)
                    ' Prev_FromNo takes column 7, the hidden ShareAllotmentId column.
                    Prev_FromNo = CInt(row.Cells(7).Value)
                    IsUpdateProperty = True
                    IsTransferedRecordProcessed = True
                End If

                If e.RowIndex = row.Index Then

                    ' Worked example: DisNoTo_str is "100" and the changed row's Tags run from 101
                    ' to 150, so DisNoTo_str becomes "150". A row starting at 160 falls through to
                    ' the other branches.
                    If CDbl(row.Cells(0).Tag) = CDbl(DisNoTo_str) + 1 Then

                        DisNoTo_str = ""
                        DisNoTo_str = CStr(row.Cells(1).Tag)
                        Prev_ToNo = CInt(row.Cells(3).Value)
                        IsUpdateProperty = True

                        IsTransferedRecordProcessed = True
                    ElseIf CDbl(row.Cells(1).Tag) = CDbl(DisNoFrom_str) - 1 Then
                        DisNoFrom_str = ""

                        Prev_FromNo = CInt(row.Cells(3).Value)
                        DisNoFrom_str = CStr(row.Cells(0).Tag)
                        IsUpdateProperty = True
                        IsTransferedRecordProcessed = True
                    ElseIf Not IsTransferedRecordProcessed Then
                        If CDbl(row.Cells(0).Tag) <> CDbl(DisNoTo_str) + 1 Or
                           CDbl(row.Cells(1).Tag) <> CDbl(DisNoFrom_str) - 1 Then
                            IsUpdateProperty = False
                        End If
                    End If
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Queues one record per qualifying row, rebuilt from its cells and Tags. Id comes from the
    ''' row Tag, ShareAllotmentId from Cells(7), FlagN2 is Prev_FolioNo and FlagC2 is "1".
    ''' Cells(0) to Cells(5) Tags become FlagN4, Amtpayble, AmtPaid, Amtdue, FlagN1 and FlagC1, and
    ''' Cells(6).Tag the issue date. All queued records go through one Insert.
    ''' </summary>
    Private Sub UpdateTransfer()
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        ShareLedgerFolio_Bll = New ShareLedgerFolio_BLL
        For i_row As Integer = 0 To grd_shareSplit.Rows.Count - 1
            If grd_shareSplit.Rows(i_row).Cells(0).Value = True Then
                If Not grd_shareSplit.Rows(i_row).Tag Is Nothing Then
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.Id = CLng(grd_shareSplit.Rows(i_row).Tag)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.FlagN2 = Prev_FolioNo
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.FlagC2 = "1"
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.AuthcapialMasterId = curAuthcapid
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.ShareAllotmentId = CLng(grd_shareSplit.Rows(i_row).Cells(7).Value)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.ApplicantMasterId = ApplmaID
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.FolioNo = CStr(grd_shareSplit.Rows(i_row).Cells(4).Value)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.CertificNo = CStr(grd_shareSplit.Rows(i_row).Cells(5).Value)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.DistinctiveNoFrom = CStr(grd_shareSplit.Rows(i_row).Cells(6).Value)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.DistinctiveNoTo = CStr(grd_shareSplit.Rows(i_row).Cells(7).Value)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.NoofShareInCertific = CStr(grd_shareSplit.Rows(i_row).Cells(3).Value)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.Certific_Details = CStr(grd_shareSplit.Rows(i_row).Cells(3).Value)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.FlagN4 = CDbl(grd_shareSplit.Rows(i_row).Cells(0).Tag)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.Amtpayble = CDbl(grd_shareSplit.Rows(i_row).Cells(1).Tag)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.AmtPaid = CDbl(grd_shareSplit.Rows(i_row).Cells(2).Tag)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.Amtdue = CDbl(grd_shareSplit.Rows(i_row).Cells(3).Tag)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.FlagN1 = CDbl(grd_shareSplit.Rows(i_row).Cells(4).Tag)
                    ShareLedgerFolio_Bll.DataShareLedgerFolio.FlagC1 = CStr(grd_shareSplit.Rows(i_row).Cells(5).Tag)

                    ShareLedgerFolio_Bll.DataShareLedgerFolio.DateofCertificIssued = CLng(grd_shareSplit.Rows(i_row).Cells(6).Tag)
                    ShareLedgerFolio_Bll.AddShareLedgerFolio_ParentAdd()
                    ShareLedgerFolio_Bll.AddShareLedgerFolio_ToList()
                End If
            End If
        Next
        ' Insert runs once after the loop, even when no row was queued. If it returns False, no
        ' message is shown and the form stays open.
        If ShareLedgerFolio_Bll.Insert(objBrasatiaException, web_session.dbConn) = True Then
            ' The form closes before the confirmation box appears.
            Me.Close()
            MessageBox.Show("Successfully Transfer.Thank you")
        End If
    End Sub


    Private Sub IntializeData()
        ShareLedgerFolio_Bll = New ShareLedgerFolio_BLL
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        ' Reads the highest certificate number into _FolioNo through CInt.
        _FolioNo = CInt(ShareLedgerFolio_Bll.GetMaxCertificNo_FromSLFolio(curAuthcapid, web_session.dbConn, objBrasatiaException))
        ShareLedgerFolio_Bll = Nothing
    End Sub

    Private Sub grd_shareSplit_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd_shareSplit.CurrentCellDirtyStateChanged
        If grd_shareSplit.IsCurrentCellDirty = True Then
            ' Committing as soon as the cell turns dirty makes a checkbox toggle raise
            ' CellValueChanged right away, instead of when the cell loses focus.
            Dim newval As Boolean = grd_shareSplit.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub grd_shareSplit_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grd_shareSplit.DataError
        ' With a handler attached, the grid shows no default error dialog for cell values it
        ' cannot convert.
        e.Cancel = False
    End Sub
End Class
