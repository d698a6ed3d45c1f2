Imports WebControl.WebDevelopment
Imports BrasatiaException
Imports System.IO
Imports System.Text
Imports WebUtilCs.FileManipulation
''' <summary>
''' Share-register screen for one authorised-capital category at a time. Picking a category first
''' writes ledger-folio and certificate rows for any allotment that has none yet. It then shows
''' capital totals and fills the grid from the reloaded ledger data. Data sits in form-level
''' DataSets loaded for the company financial year, and most methods read those caches rather than
''' querying again.
''' </summary>
Public Class frm_LedgerFolio

    ''' <summary>
    ''' Each BLL object here is created just before a call and set back to Nothing right after it,
    ''' so none of them carries state from one operation to the next.
    ''' </summary>
    Dim obj_AuthCapBLL As W23ACBLL.AuthCapital_BLL
    Dim obj_ShareIncDecDetailBLL As W23ACBLL.ShareIncDecDetail_BLL
    Dim obj_ShareAllotBLL As W23ACBLL.ShareAllotment_MBP1_BLL
    Dim obj_ShareSLFolioBLL As W23ACBLL.ShareLedgerFolio_BLL
    Dim obj_ApplicantBLL As W23ACBLL.ApplicantMas_BLL
    Dim obj_Applicant_MBP1BLL As W23ACBLL.ApplcantFolio_MBP1_BLL
    Dim Obj_ShareSetting As W23ACBLL.ShareFolioSetting_MBP1_BLL

    ''' <summary>
    ''' Wait window shown while ledger folios are generated; it is created, closed and disposed
    ''' inside GenerateLedgerFolio and GenerateAllLedgerFolio.
    ''' </summary>
    Private frmWait As frm_wait
    ''' <summary>
    ''' A fresh error object is made with getNewObject before each BLL call and passed into it.
    ''' exErrorMsg1 serves the applicant-folio calls so they stay apart from the ledger-folio calls
    ''' made in the same loop.
    ''' </summary>
    Private exErrorMsg As BrasatiaException.BrasatiaException
    Private exErrorMsg1 As BrasatiaException.BrasatiaException
    Private obj_Applicant_MBP1BLLsFolio As W23ACBLL.ApplcantFolio_MBP1_BLL
    Private ObjTrnasShareBLL As W23ACBLL.Transfershare_BLL

    ''' <summary>
    ''' Set by Sendoption, then overwritten in GenerateFolio by the id returned from each successful
    ''' ledger-folio insert; that id links the applicant-folio row written right after it.
    ''' </summary>
    Dim LedgerFolioId As Integer
    Dim PageOpenMode As Integer
    ''' <summary>
    ''' NoOfAuthorisedShares is the category's base count; TotNoOfAuthorisedShares applies every
    ''' increase and decrease entry on top of it.
    ''' </summary>
    Dim NoOfAuthorisedShares As Integer = 0
    Dim TotNoOfAuthorisedShares As Integer = 0
    ''' <summary>
    ''' Nominal value per share. LoadAllotedShare multiplies by it, so LoadAuthorisedCapital must
    ''' run first.
    ''' </summary>
    Dim dblNominalValue As Double = 0
    Dim dblShareCapital As Double = 0
    Dim TotNoOfShareAlloted As Integer = 0
    ''' <summary>
    ''' Id of the category chosen in the combo, read from ItemData at the selected index.
    ''' </summary>
    Dim AuthCapitalMasID As Integer = 0
    ''' <summary>
    ''' Base name for saved certificate and transfer files, cut from the grid's name cell in
    ''' grd_LedgerFolio_CellClick; it stays empty until the user clicks such a cell.
    ''' </summary>
    Dim strFileName As String = ""
    Dim objSelectedOption As Object
    ''' <summary>
    ''' Maps an applicant's unique number to a folio number for the current category, so every
    ''' allotment of one applicant lands on the same folio; it is rebuilt on each category
    ''' selection.
    ''' </summary>
    Dim objOwnedSharecapital As Hashtable
    ''' <summary>
    ''' dsShareAllot holds the authorised-capital rows, ShareAllot the allotments, SLFdata the
    ''' ledger-folio rows and SLFdetail the applicant master and share tables; all are queried for
    ''' the company financial year.
    ''' </summary>
    Private dsShareAllot As DataSet
    Private ShareIncDec As DataSet
    Private ApplicantDetail As DataSet
    Private ShareSetting As DataSet
    Private SLFdata As DataSet
    Private ShareAllot As DataSet
    Private SLFdetail As DataSet
    ''' <summary>
    ''' Share count per certificate from the last multi-certificate allotment generated; it is
    ''' passed to the consolidation dialog.
    ''' </summary>
    Dim alltotno As String = ""
    ''' <summary>
    ''' AuthId and ShareallotID keep whatever GenerateFolio last set, and both context-menu dialogs
    ''' receive them as they stand.
    ''' </summary>
    Dim AuthId As Integer = 0
    Dim ApplId As Integer = 0
    Dim ShareallotID As Integer = 0
    ''' <summary>
    ''' FolioNo is the folio chosen for the allotment being generated. AllotmentSeqNo numbers
    ''' allotments within a generation run and is written to FlagN4.
    ''' </summary>
    Dim FolioNo As String = String.Empty
    Dim AllotmentSeqNo As Integer = 0
    ''' <summary>
    ''' Transfer records used by LoadData to show a certificate's current holder instead of the
    ''' original allottee.
    ''' </summary>
    Dim dsTransferflag As DataSet
    ''' <summary>
    ''' Applicant id of the first ledger row listed.
    ''' </summary>
    Dim ApplicantMasterID As Integer
    ''' <summary>
    ''' Largest share quantity among the listed ledger rows. It is never reset, so it holds the
    ''' largest value seen since the form opened, and it is passed to the split dialog.
    ''' </summary>
    Dim SlnoFromDB As Integer = 0
    Dim strcompAdd As String = ""
    ''' <summary>
    ''' Grid row index of the last right-click. Both context-menu actions and btn_trans_Click act on
    ''' this row, which is 0 before any right-click.
    ''' </summary>
    Dim Slno As Integer
    Dim ldtrnfoliodata As DataSet
    Dim dsformdeta As DataSet

    ''' <summary>
    ''' Plain wrapper around objSelectedOption with no extra logic.
    ''' </summary>
    Private Property SelectedOption() As Object
        Get
            Return objSelectedOption
        End Get
        Set(ByVal value As Object)
            objSelectedOption = value
        End Set
    End Property

    ''' <summary>
    ''' Entry point for opening the screen: it sizes the window, records the folio id and runs
    ''' AddMode. AddMode fills the category combo and loads the cached DataSets, and nothing else
    ''' loads allotments, settings or applicants, so this must run before the user picks a category.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, ByVal prmLedgerFolioId As Integer)
        SetWindowsFormSize(Me)
        Me.LedgerFolioId = prmLedgerFolioId
        PageOpenMode = AddMode
        LoadingFrmDb(PageOpenMode)
    End Sub
    ''' <summary>
    ''' Only maximises the window; all data loading happens in Sendoption.
    ''' </summary>
    Private Sub frm_LedgerFolio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' The header and cell styles have no font of their own; Mono's grid paints only with the
        ' style's font, where .NET falls back to the grid's.
        For Each style As DataGridViewCellStyle In {grd_LedgerFolio.ColumnHeadersDefaultCellStyle, grd_LedgerFolio.DefaultCellStyle}
            If style.Font Is Nothing Then style.Font = grd_LedgerFolio.Font
        Next
    End Sub
    ''' <summary>
    ''' Loads the authorised-capital rows into dsShareAllot; FillCmbCtegory, GenerateLedgerFolio and
    ''' LoadAuthorisedCapital all read them.
    ''' </summary>
    Private Sub LoadShareCapital()
        exErrorMsg = BrasatiaException.BrasatiaException.getNewObject
        ' The old DataSet reference is dropped and replaced, so readers always see the latest
        ' query result.
        If Not dsShareAllot Is Nothing Then
            dsShareAllot = Nothing
        End If
        dsShareAllot = New DataSet
        ' Retrieve data from the Data Layer Function
        obj_AuthCapBLL = New W23ACBLL.AuthCapital_BLL()
        dsShareAllot = obj_AuthCapBLL.GetDataList(objGUserList.CompanyFinYearID, exErrorMsg)
        If Not obj_AuthCapBLL Is Nothing Then
            obj_AuthCapBLL = Nothing
        End If
        If Not exErrorMsg Is Nothing Then
            exErrorMsg = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads increase and decrease entries against authorised capital. It runs again on every
    ''' category selection, so LoadAuthorisedCapital sees recent changes.
    ''' </summary>
    Private Sub loadincdec()
        exErrorMsg = BrasatiaException.BrasatiaException.getNewObject
        If Not ShareIncDec Is Nothing Then
            ShareIncDec = Nothing
        End If

        ShareIncDec = New DataSet
        obj_ShareIncDecDetailBLL = New W23ACBLL.ShareIncDecDetail_BLL()
        ShareIncDec = obj_ShareIncDecDetailBLL.GetDataList(objGUserList.CompanyFinYearID, exErrorMsg)
        If Not obj_ShareIncDecDetailBLL Is Nothing Then
            obj_ShareIncDecDetailBLL = Nothing
        End If
        If Not exErrorMsg Is Nothing Then
            exErrorMsg = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Applicant-folio rows, loaded only in AddMode.
    ''' </summary>
    Private Sub LaoDApplicantFolio_MBP1()
        exErrorMsg = BrasatiaException.BrasatiaException.getNewObject
        If Not ApplicantDetail Is Nothing Then
            ApplicantDetail = Nothing
        End If
        ApplicantDetail = New DataSet
        obj_Applicant_MBP1BLL = New W23ACBLL.ApplcantFolio_MBP1_BLL
        ApplicantDetail = obj_Applicant_MBP1BLL.GetDataList(objGUserList.CompanyFinYearID, exErrorMsg)
        If Not obj_Applicant_MBP1BLL Is Nothing Then
            obj_Applicant_MBP1BLL = Nothing
        End If
        If Not exErrorMsg Is Nothing Then
            exErrorMsg = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Per-category starting numbers for distinctive numbers, certificates and folios.
    ''' GenerateFolio uses them when the ledger has no number yet for that category.
    ''' </summary>
    Private Sub LoadShareFolioSeting()
        exErrorMsg = BrasatiaException.BrasatiaException.getNewObject
        If Not ShareSetting Is Nothing Then
            ShareSetting = Nothing
        End If
        ShareSetting = New DataSet

        Obj_ShareSetting = New W23ACBLL.ShareFolioSetting_MBP1_BLL
        ShareSetting = Obj_ShareSetting.GetDataList(objGUserList.CompanyFinYearID, exErrorMsg)
        If Not Obj_ShareSetting Is Nothing Then
            Obj_ShareSetting = Nothing
        End If
        If Not exErrorMsg Is Nothing Then
            exErrorMsg = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Ledger-folio rows via GetDataListsplist. They are reloaded after generation and after a
    ''' saved split or consolidation, so the grid reflects the database.
    ''' </summary>
    Private Sub LoadSLF()
        exErrorMsg = BrasatiaException.BrasatiaException.getNewObject
        If Not SLFdata Is Nothing Then
            SLFdata = Nothing
        End If
        SLFdata = New DataSet
        obj_ShareSLFolioBLL = New W23ACBLL.ShareLedgerFolio_BLL()
        SLFdata = obj_ShareSLFolioBLL.GetDataListsplist(objGUserList.CompanyFinYearID, exErrorMsg)
        If Not obj_ShareSLFolioBLL Is Nothing Then
            obj_ShareSLFolioBLL = Nothing
        End If
        If Not exErrorMsg Is Nothing Then
            exErrorMsg = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Allotment rows that GenerateFolio turns into certificates and LoadAllotedShare sums. They
    ''' load only in AddMode, so allotments added later appear only after Sendoption runs again.
    ''' </summary>
    Private Sub LoadShareAllot()
        exErrorMsg = BrasatiaException.BrasatiaException.getNewObject
        If Not ShareAllot Is Nothing Then
            ShareAllot = Nothing
        End If
        ShareAllot = New DataSet
        obj_ShareAllotBLL = New W23ACBLL.ShareAllotment_MBP1_BLL()
        ShareAllot = obj_ShareAllotBLL.GetDataList(objGUserList.CompanyFinYearID, exErrorMsg)
        If Not obj_ShareAllotBLL Is Nothing Then
            obj_ShareAllotBLL = Nothing
        End If
        If Not exErrorMsg Is Nothing Then
            exErrorMsg = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Fills SLFdetail with the applicant master and applicant share tables, read by the name,
    ''' unique-number, id and amount lookups.
    ''' </summary>
    Private Sub LoadApplicantMas()
        exErrorMsg = BrasatiaException.BrasatiaException.getNewObject
        If Not SLFdetail Is Nothing Then
            SLFdetail = Nothing
        End If
        SLFdetail = New DataSet
        obj_ApplicantBLL = New W23ACBLL.ApplicantMas_BLL
        SLFdetail = obj_ApplicantBLL.GetDatalist(objGUserList.CompanyFinYearID, exErrorMsg)
        If Not obj_ApplicantBLL Is Nothing Then
            obj_ApplicantBLL = Nothing
        End If
        If Not exErrorMsg Is Nothing Then
            exErrorMsg = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Items and ItemData are kept parallel: index 0 is the SelectText placeholder with id "0", and
    ''' each later index carries the authorised-capital id of its caption.
    ''' </summary>
    Private Sub FillCmbCtegory()
        cmb_CategoryOfShare.Items.Clear()
        cmb_CategoryOfShare.ItemData.Clear()
        cmb_CategoryOfShare.Items.Add(SelectText)
        Dim intIndex As Integer = cmb_CategoryOfShare.ItemData.Add("0")
        Dim dr As DataRow
        If Not dsShareAllot Is Nothing Then
            If Not dsShareAllot.Tables(AuthTable) Is Nothing Then
                For Each dr In dsShareAllot.Tables(AuthTable).Rows
                    cmb_CategoryOfShare.Items.Add(NullToString(dr(CategoryOfShareFieldName)))
                    cmb_CategoryOfShare.ItemData.Add(dr(IdFieldName))
                Next
            End If
        End If
        ' Setting index 0 may raise SelectedIndexChanged, but the handler ignores index 0, so no
        ' generation starts here.
        cmb_CategoryOfShare.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Runs the steps for a page mode. Every exception is swallowed by the empty Catch, so a
    ''' failure part-way leaves the screen as far as it got.
    ''' </summary>
    Private Sub LoadingFrmDb(ByVal prmAddEditPageModes As Integer)

        Try
            Select Case prmAddEditPageModes
                ' Initial load. FillCmbCtegory needs dsShareAllot from LoadShareCapital, so those
                ' two must stay in this order.
                Case AddMode
                    LoadShareCapital()
                    FillCmbCtegory()
                    LoadShareAllot()
                    LaoDApplicantFolio_MBP1()
                    LoadShareFolioSeting()
                    LoadSLF()
                    LoadApplicantMas()
                ' Clears totals and grid but leaves the combo selection and the caches as they
                ' are.
                Case NewMode
                    ClearControls()
                ' Category selection. Folio numbers already on the ledger are collected first so
                ' GenerateFolio reuses them. New ledger rows are then written and totals computed.
                ' The ledger is reloaded before the grid is filled, so newly generated
                ' certificates show at once.
                Case EditMode
                    ClearControls()
                    ' ItemData holds the id at the same index as the caption; a placeholder
                    ' selection leaves AuthCapitalMasID unchanged.
                    If cmb_CategoryOfShare.SelectedIndex > 0 Then
                        AuthCapitalMasID = CInt(cmb_CategoryOfShare.ItemData(cmb_CategoryOfShare.SelectedIndex))
                    End If
                    If AuthCapitalMasID > 0 Then
                        ' A new map for each selection keeps folios from another category from
                        ' being reused.
                        objOwnedSharecapital = New Hashtable
                        LoadFolioNos(AuthCapitalMasID)
                        GenerateLedgerFolio(AuthCapitalMasID)
                        loadincdec()
                        ' Must come before LoadAllotedShare, which uses the nominal value set
                        ' here.
                        LoadAuthorisedCapital(AuthCapitalMasID)
                        Dim ds As Object = LoadAllotedShare(AuthCapitalMasID)
                        ' Reloaded after GenerateLedgerFolio so LoadData sees the rows just
                        ' inserted.
                        LoadSLF()
                        LoadData(AuthCapitalMasID)
                    End If
                Case ViewMode

                Case DeleteMode

                ' Reached through btn_Close_Click.
                Case CancelMode
                    Me.Close()
            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Any real category selection, including choosing one again after New, reruns the whole
    ''' EditMode pass, and that pass may insert new ledger rows.
    ''' </summary>
    Private Sub cmb_CategoryOfShare_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_CategoryOfShare.SelectedIndexChanged

        If cmb_CategoryOfShare.SelectedIndex > 0 Then
            PageOpenMode = EditMode
            LoadingFrmDb(PageOpenMode)
        End If

    End Sub
    ''' <summary>
    ''' Shows the wait window and finds the authorised-capital rows for the id. For each match it
    ''' calls GenerateFolio with the passed id. The Finally closes and disposes the wait window even
    ''' when generation throws.
    ''' </summary>
    Private Sub GenerateLedgerFolio(ByVal prmAuthCapId As Integer)
        Try
            Dim intAuthId As Integer
            Dim drAuthCapital() As DataRow
            Dim dr As DataRow
            frmWait = New frm_wait
            frmWait.Show()
            ' Lets the wait window paint before the long generation blocks the UI thread.
            Application.DoEvents()
            intAuthId = 0
            If Not dsShareAllot Is Nothing Then
                If Not dsShareAllot.Tables(AuthTable) Is Nothing Then
                    If dsShareAllot.Tables(AuthTable).Rows.Count > 0 Then
                        ' The filter is the query fragment with the id appended, so normally one
                        ' row matches.
                        drAuthCapital = dsShareAllot.Tables(AuthTable).Select(AuthCapitSelectQuery & prmAuthCapId)
                        If drAuthCapital.Length > 0 Then
                            For Each dr In drAuthCapital
                                intAuthId = CInt(CheckNull(dr(IdFieldName), IntegerType))
                                GenerateFolio(prmAuthCapId)
                            Next
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        Finally
            If Not frmWait Is Nothing Then
                frmWait.Close()
                frmWait.Dispose()
                Application.DoEvents()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Works like GenerateLedgerFolio, but covers every authorised-capital row matched by the flag
    ''' query and passes each row's own id to GenerateFolio.
    ''' </summary>
    Private Sub GenerateAllLedgerFolio()
        Try
            Dim intAuthId As Integer
            Dim drAuthCapital() As DataRow
            Dim dr As DataRow
            frmWait = New frm_wait
            frmWait.Show()
            Application.DoEvents()
            intAuthId = 0
            If Not dsShareAllot Is Nothing Then
                If Not dsShareAllot.Tables(AuthTable) Is Nothing Then
                    If dsShareAllot.Tables(AuthTable).Rows.Count > 0 Then
                        ' The filter is AuthCapitFlagQuery with 1 appended, so only categories
                        ' carrying that flag value are generated.
                        drAuthCapital = dsShareAllot.Tables(AuthTable).Select(AuthCapitFlagQuery & 1)
                        If drAuthCapital.Length > 0 Then
                            For Each dr In drAuthCapital
                                intAuthId = CInt(CheckNull(dr(IdFieldName), IntegerType))
                                GenerateFolio(intAuthId)
                            Next
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        Finally
            If Not frmWait Is Nothing Then
                frmWait.Close()
                frmWait.Dispose()
                Application.DoEvents()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Seeds objOwnedSharecapital with unique number and folio number for each ledger row already
    ''' stored for the category, so applicants who hold a folio keep it.
    ''' </summary>
    Private Sub LoadFolioNos(ByVal prmAuthCapId As Integer)
        If Not SLFdata Is Nothing Then
            If Not SLFdata.Tables(SLFdetailsTableName) Is Nothing Then
                If SLFdata.Tables(SLFdetailsTableName).Rows.Count > 0 Then
                    Dim drFolio() As DataRow = SLFdata.Tables(SLFdetailsTableName).Select(AuthcapilmasFieldName & prmAuthCapId)
                    If drFolio.Length > 0 Then
                        Dim dr As DataRow
                        For Each dr In drFolio
                            ' Applicants already in the map are skipped. The value is the folio
                            ' number of this category's ledger row.
                            If Not objOwnedSharecapital.Contains(CheckNull(dr(CompanyApplicantUniquenumber), StringType)) Then
                                objOwnedSharecapital.Add(GetApplicantUniqueNo(CInt(CheckNull(dr(ApplicantMasterIdFieldName), IntegerType))), CStr(CheckNull(dr(FolioNoFieldName), StringType)))
                            End If
                        Next
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the folio number of the last ledger row matched by applicant id, or Nothing when
    ''' none matches. It also empties grd_LedgerFolio, so it belongs before LoadData fills the grid.
    ''' </summary>
    Private Function GetFolioNo(ByVal prmApplicantId As Integer) As String
        Dim strFolioNo As String
        Dim drFolio() As DataRow
        Dim dr As DataRow
        Try
            If Not SLFdata Is Nothing Then
                If Not SLFdata.Tables(SLFdetailsTableName) Is Nothing Then
                    If SLFdata.Tables(SLFdetailsTableName).Rows.Count > 0 Then
                        grd_LedgerFolio.Rows.Clear()
                        drFolio = SLFdata.Tables(SLFdetailsTableName).Select(ApplicantSelectQuery & prmApplicantId)
                        For Each dr In drFolio
                            strFolioNo = CStr(CheckNull(dr(FolioNoFieldName), StringType))
                        Next
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        Return strFolioNo
    End Function
    ''' <summary>
    ''' Creates ledger-folio rows for every allotment of the category that has none yet. For each
    ''' allotment it picks the next distinctive-number range, certificate number and folio number,
    ''' then inserts the ledger rows and an applicant-folio row. Numbers continue from the ledger's
    ''' current maximum, so each insert must finish before the next allotment reads the maximum
    ''' again.
    ''' </summary>
    Private Sub GenerateFolio(ByVal prmAuthCapId As Integer)
        Dim strUniqueNo, strDateOfIssue, strDistinctTo As String
        Dim blnFirst, blnApplSaved, blnSaved As Boolean
        Dim strMaxCertificNo, strMaxDistinctNo, strFolioNo, strAllotSeqNo As String
        Dim htApplicant As Hashtable
        Dim intIncrement As Integer
        Dim strCertificNo, strDistinctFrom, strNoOfShare, strRemark As String
        Dim intCertificType, intNoOfCertific, intRemainingShare, intSharePerCertific, intShareQty As Integer
        Dim drAllot() As DataRow
        Dim dr As DataRow
        Dim intCount As Integer
        Try
            htApplicant = New Hashtable
            blnSaved = False
            blnApplSaved = False
            AuthId = prmAuthCapId
            strUniqueNo = ""
            intShareQty = 0
            intCertificType = 0
            intNoOfCertific = 0
            intSharePerCertific = 0
            intRemainingShare = 0
            strMaxDistinctNo = String.Empty
            strDistinctFrom = String.Empty
            strDistinctTo = String.Empty
            strMaxCertificNo = String.Empty
            strCertificNo = String.Empty
            strFolioNo = String.Empty
            strRemark = String.Empty
            intIncrement = 0
            strNoOfShare = ""
            strDateOfIssue = ""
            blnFirst = True
            If Not ShareAllot Is Nothing Then
                If Not ShareAllot.Tables(AllotTable) Is Nothing Then
                    If ShareAllot.Tables(AllotTable).Rows.Count > 0 Then
                        ' Allotments are taken in AllotSortOrder, which fixes the order in which
                        ' certificate and distinctive numbers are handed out.
                        drAllot = ShareAllot.Tables(AllotTable).Select(AllotAuthSelectQuery & prmAuthCapId, AllotSortOrder)
                        For Each dr In drAllot
                            ' These values are read for every allotment row, before the checks
                            ' below decide whether the row gets certificates.
                            ShareallotID = CInt(CheckNull(dr(ShareAllotmentIDFieldName), IntegerType))
                            ApplId = CInt(CheckNull(dr(ApplicantMasterIdFieldName), IntegerType))
                            strUniqueNo = CStr(CheckNull(dr(CompanyApplicantUniquenumber), StringType))
                            intShareQty = CInt(CheckNull(dr(ShareQtyFieldName), IntegerType))
                            intCertificType = CInt(CheckNull(dr(CertificTypeFieldName), IntegerType))
                            intNoOfCertific = CInt(CheckNull(dr(NoOfCertificFieldName), IntegerType))
                            intSharePerCertific = CInt(CheckNull(dr(SharePerCertificFieldName), IntegerType))
                            intRemainingShare = CInt(CheckNull(dr(RemainingShareFieldName), IntegerType))
                            ' The allotment date is kept as text and later converted with CLng, so
                            ' it must hold a number. Otherwise CLng throws, and the outer Catch
                            ' ends the run, leaving later allotments without certificates.
                            strDateOfIssue = CStr(CheckNull(dr(DateOfAllotmentFieldName), StringType))
                            exErrorMsg = BrasatiaException.BrasatiaException.getNewObject
                            obj_ShareSLFolioBLL = New W23ACBLL.ShareLedgerFolio_BLL
                            exErrorMsg1 = BrasatiaException.BrasatiaException.getNewObject
                            obj_Applicant_MBP1BLLsFolio = New W23ACBLL.ApplcantFolio_MBP1_BLL
                            ' Rows with no allotment id, or whose allotment already has ledger
                            ' rows, are skipped. That way, choosing a category again adds
                            ' certificates only for new allotments.
                            If ShareallotID > 0 Then
                                If Not IsCertificAlloted(ShareallotID) Then
                                    ' The sequence start is fetched once per run for the category
                                    ' selected in the combo, not for prmAuthCapId, and is then
                                    ' advanced by one per allotment row.
                                    If blnFirst Then
                                        strAllotSeqNo = obj_ShareSLFolioBLL.ShareLedgerAllotmentNo(CInt(cmb_CategoryOfShare.ItemData(cmb_CategoryOfShare.SelectedIndex)), objGUserList.CompanyFinYearID, exErrorMsg)
                                        If NullToString(strAllotSeqNo).Trim.Length > 0 Then
                                            AllotmentSeqNo = 0
                                            ' The stored value goes through Double so text like
                                            ' "12.0" still converts; a stored 12 gives a start of
                                            ' 13. If the lookup is blank, AllotmentSeqNo keeps its
                                            ' previous value.
                                            AllotmentSeqNo = CInt(Convert.ToDouble(strAllotSeqNo))
                                            AllotmentSeqNo = AllotmentSeqNo + 1
                                        End If
                                        blnFirst = False
                                    End If
                                    ' If the ledger has rows, the next range starts one past the
                                    ' maximum, so "000500" gives "000501". If it has none, the
                                    ' range starts exactly at the setting's starting number.
                                    strMaxDistinctNo = obj_ShareSLFolioBLL.GetMaxDistinctiveNo_FromSLFolio(AuthId, objGUserList.CompanyFinYearID, exErrorMsg)
                                    If strMaxDistinctNo.Length > 0 Then
                                        intIncrement = 1
                                    Else
                                        strMaxDistinctNo = GetDistinctiveNoFromSetting(AuthId)
                                        intIncrement = 0
                                    End If
                                    strDistinctFrom = IncrementNo(strMaxDistinctNo, intIncrement)
                                    intIncrement = 0
                                    ' Certificate numbers follow the same rule: one past the
                                    ' ledger maximum, or the setting's first number unchanged.
                                    strMaxCertificNo = obj_ShareSLFolioBLL.GetMaxCertificNo_FromSLFolio(AuthId, objGUserList.CompanyFinYearID, exErrorMsg)
                                    If strMaxCertificNo.Length > 0 Then
                                        intIncrement = 1
                                    Else
                                        strMaxCertificNo = GetCertificNoFromSetting(AuthId)
                                        intIncrement = 0
                                    End If
                                    strCertificNo = IncrementNo(strMaxCertificNo, intIncrement)
                                    If strDistinctFrom Is Nothing OrElse strCertificNo Is Nothing Then
                                        MessageBox.Show(FolioSettingNotFoundMsg, MsgBxCaptn, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit Sub
                                    End If
                                    intIncrement = 0
                                    ' Folio choice, in order: the applicant's folio already
                                    ' recorded for this category; otherwise one past the ledger's
                                    ' highest folio; otherwise the setting's first folio number.
                                    strFolioNo = obj_Applicant_MBP1BLLsFolio.GetApplicantFolio_FrmDb(strUniqueNo, AuthId, objGUserList.CompanyFinYearID, exErrorMsg1)
                                    If strFolioNo.ToString.Length > 0 Then
                                        intIncrement = 0
                                    Else
                                        strFolioNo = obj_ShareSLFolioBLL.GetMaxFolioNoNo_FromSLFolio(AuthId, objGUserList.CompanyFinYearID, exErrorMsg)
                                        ' An applicant already recorded in this run is resolved
                                        ' through objOwnedSharecapital below, so the number worked
                                        ' out here is not used for them.
                                        If Not htApplicant.Contains(strUniqueNo) Then
                                            If strFolioNo.Length > 0 Then
                                                intIncrement = 1
                                                htApplicant.Add(strUniqueNo, ApplId)
                                            ElseIf Not htApplicant.Contains(strUniqueNo) Then
                                                strFolioNo = GetFolioNoFromSetting(AuthId)
                                                If strFolioNo.Length > 0 Then
                                                    htApplicant.Add(strUniqueNo, ApplId)
                                                    intIncrement = 0
                                                Else
                                                    ' With no folio setting for the category, the
                                                    ' warning is shown and the whole run stops;
                                                    ' allotments already processed keep their inserted
                                                    ' rows.
                                                    MessageBox.Show(FolioSettingNotFoundMsg, MsgBxCaptn, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                    Exit Sub
                                                End If
                                            End If
                                        End If
                                    End If
                                    ' The map takes precedence over the number just worked out, so
                                    ' one applicant never gets two folios within a category in one
                                    ' run.
                                    If objOwnedSharecapital.Contains(strUniqueNo) Then
                                        FolioNo = CStr(objOwnedSharecapital(strUniqueNo))
                                    Else
                                        ' A new folio is stored back in the map so later
                                        ' allotments of this applicant reuse it.
                                        FolioNo = IncrementNo(strFolioNo, intIncrement)
                                        objOwnedSharecapital.Add(strUniqueNo, FolioNo)
                                    End If
                                    intIncrement = 0
                                    exErrorMsg = BrasatiaException.BrasatiaException.getNewObject
                                    ' A fresh BLL object starts an empty row list for this
                                    ' allotment's certificates.
                                    obj_ShareSLFolioBLL = New W23ACBLL.ShareLedgerFolio_BLL
                                    ' Type 1 gives one certificate for intSharePerCertific shares.
                                    ' From "001001" with 500 shares per certificate, the range is
                                    ' "001001" to "001500".
                                    If intCertificType = 1 Then
                                        ' The range ends at the start plus the count minus one, so
                                        ' it covers exactly that many numbers.
                                        strDistinctTo = IncrementNo(strDistinctFrom, CInt(Val(intSharePerCertific - 1)))
                                        strNoOfShare = intSharePerCertific.ToString
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.Id = 0
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.IsCertificAlloted = 1
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.AuthcapialMasterId = AuthId
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.ShareAllotmentId = ShareallotID
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.ApplicantMasterId = ApplId
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.FolioNo = FolioNo
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.CertificNo = strCertificNo
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.NoofShareInCertific = strNoOfShare
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.DistinctiveNoFrom = strDistinctFrom
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.DistinctiveNoTo = strDistinctTo
                                        ' Certificates take the allotment date as their issue
                                        ' date.
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.DateofCertificIssued = CLng(strDateOfIssue)
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.Certific_Details = strNoOfShare
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.FlagN4 = AllotmentSeqNo
                                        ' Each of the three amounts comes from the applicant share
                                        ' table, and is 0 when the applicant has no row there.
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.Amtpayble = GetApplicantAmount(ApplId, AmtPayableFieldName)
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.AmtPaid = GetApplicantAmount(ApplId, AmtpaidFieldName)
                                        obj_ShareSLFolioBLL.DataShareLedgerFolio.Amtdue = GetApplicantAmount(ApplId, AmtDueFieldName)
                                        obj_ShareSLFolioBLL.AddShareLedgerFolio_ParentAdd()
                                        obj_ShareSLFolioBLL.AddShareLedgerFolio_ToList()
                                    End If
                                    ' Type 2 gives intNoOfCertific equal certificates, then one
                                    ' for intRemainingShare. With 3 × 100 plus 20 from "1001" and
                                    ' certificate "C01", the result is C01 1001–1100, C02
                                    ' 1101–1200, C03 1201–1300 and C04 1301–1320.
                                    If intCertificType = 2 Then
                                        For intCount = 0 To intNoOfCertific - 1
                                            strDistinctTo = IncrementNo(strDistinctFrom, CInt(Val(intSharePerCertific - 1)))
                                            strNoOfShare = intSharePerCertific.ToString
                                            alltotno = intSharePerCertific.ToString
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.Id = 0
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.IsCertificAlloted = 1
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.AuthcapialMasterId = AuthId
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.ShareAllotmentId = ShareallotID
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.ApplicantMasterId = ApplId
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.FolioNo = FolioNo
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.CertificNo = strCertificNo
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.NoofShareInCertific = strNoOfShare
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.DistinctiveNoFrom = strDistinctFrom
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.DistinctiveNoTo = strDistinctTo
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.DateofCertificIssued = CLng(strDateOfIssue)
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.Certific_Details = strNoOfShare
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.FlagN4 = AllotmentSeqNo
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.Amtpayble = GetApplicantAmount(ApplId, AmtPayableFieldName)
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.AmtPaid = GetApplicantAmount(ApplId, AmtpaidFieldName)
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.Amtdue = GetApplicantAmount(ApplId, AmtDueFieldName)
                                            obj_ShareSLFolioBLL.AddShareLedgerFolio_ParentAdd()
                                            obj_ShareSLFolioBLL.AddShareLedgerFolio_ToList()
                                            ' The next range starts one past the end just used,
                                            ' and the certificate number steps by one, so ranges
                                            ' stay contiguous.
                                            strDistinctFrom = IncrementNo(strDistinctTo, 1)
                                            strCertificNo = IncrementNo(strCertificNo, 1)
                                        Next
                                        ' A remainder of 0 produces no extra certificate.
                                        If intRemainingShare > 0 Then
                                            ' Remainder certificate: from "1301" with 20 shares,
                                            ' the range ends at "1320".
                                            strDistinctTo = IncrementNo(strDistinctFrom, CInt(Val(intRemainingShare - 1)))
                                            strNoOfShare = intRemainingShare.ToString
                                            alltotno = intSharePerCertific.ToString
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.Id = 0
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.IsCertificAlloted = 1
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.AuthcapialMasterId = AuthId
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.ShareAllotmentId = ShareallotID
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.ApplicantMasterId = ApplId
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.FolioNo = FolioNo
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.CertificNo = strCertificNo
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.NoofShareInCertific = CStr(intRemainingShare)
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.DistinctiveNoFrom = strDistinctFrom
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.DistinctiveNoTo = strDistinctTo
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.DateofCertificIssued = CLng(strDateOfIssue)
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.Certific_Details = CStr(intRemainingShare)
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.FlagN4 = AllotmentSeqNo
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.Amtpayble = GetApplicantAmount(ApplId, AmtPayableFieldName)
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.AmtPaid = GetApplicantAmount(ApplId, AmtpaidFieldName)
                                            obj_ShareSLFolioBLL.DataShareLedgerFolio.Amtdue = GetApplicantAmount(ApplId, AmtDueFieldName)
                                            obj_ShareSLFolioBLL.AddShareLedgerFolio_ParentAdd()
                                            obj_ShareSLFolioBLL.AddShareLedgerFolio_ToList()
                                        End If
                                    End If
                                    ' All rows gathered for this allotment go in one Insert, and
                                    ' the new id is read from exErrorMsg.InsertedId.
                                    blnSaved = obj_ShareSLFolioBLL.Insert(exErrorMsg, objGUserList.CompanyFinYearID)
                                    If blnSaved Then
                                        LedgerFolioId = CInt(exErrorMsg.InsertedId)
                                        ' The applicant-folio row is written after the ledger insert
                                        ' because it stores the ledger id returned by that insert.
                                        obj_Applicant_MBP1BLLsFolio.DataApplcantFolio.ShareLedgerFolioId = LedgerFolioId
                                        obj_Applicant_MBP1BLLsFolio.DataApplcantFolio.ApplicantMasterId = ApplId
                                        obj_Applicant_MBP1BLLsFolio.DataApplcantFolio.AuthcapmastId = AuthId
                                        obj_Applicant_MBP1BLLsFolio.DataApplcantFolio.ShrfolioNo = FolioNo
                                        obj_Applicant_MBP1BLLsFolio.AddApplcantFolio_AddParent()
                                        obj_Applicant_MBP1BLLsFolio.AddApplcantFolio_AddParentToList()
                                        blnApplSaved = obj_Applicant_MBP1BLLsFolio.Insert(exErrorMsg1, objGUserList.CompanyFinYearID)
                                    End If
                                    ' Per-allotment values are reset so nothing carries into the
                                    ' next allotment row.
                                    ShareallotID = 0
                                    ApplId = 0
                                    intShareQty = 0
                                    intCertificType = 0
                                    intNoOfCertific = 0
                                    intSharePerCertific = 0
                                    intRemainingShare = 0
                                    strMaxDistinctNo = String.Empty
                                    strDistinctFrom = String.Empty
                                    strDistinctTo = String.Empty
                                    strMaxCertificNo = String.Empty
                                    strCertificNo = String.Empty
                                    strFolioNo = String.Empty
                                    FolioNo = String.Empty
                                    intIncrement = 0
                                    strNoOfShare = ""
                                    If Not obj_ShareSLFolioBLL Is Nothing Then
                                        obj_ShareSLFolioBLL = Nothing
                                    End If
                                    If Not obj_Applicant_MBP1BLLsFolio Is Nothing Then
                                        obj_Applicant_MBP1BLLsFolio = Nothing
                                    End If
                                    If Not exErrorMsg Is Nothing Then
                                        exErrorMsg = Nothing
                                    End If
                                    If Not exErrorMsg1 Is Nothing Then
                                        exErrorMsg1 = Nothing
                                    End If
                                End If
                            End If
                            ' Runs for every allotment row, including skipped ones, so sequence
                            ' numbers follow positions in the sorted allotment list.
                            AllotmentSeqNo = AllotmentSeqNo + 1
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, MsgBxCaptn, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Steps a code such as a folio or certificate number. Letters form the prefix and digits form
    ''' the number; any other character is dropped. "A0099" + 1 gives "A0100", "sh-12" + 1 gives
    ''' "SH13", and "999" + 1 gives "1000", since padding never truncates. Text without digits, or
    ''' with more digits than Int32 holds, throws inside the Try, and the function returns Nothing.
    ''' </summary>
    Private Function IncrementNo(ByVal prmNo As String, ByVal prmIncrement As Integer) As String
        Dim strResult As String
        Dim sbPrefix As StringBuilder
        Dim strPrefix As String
        Dim intNumLen, intNewLen As Integer
        Dim strNo As String
        Dim intNo As Integer
        Dim sbNumber As StringBuilder
        Dim ch As Char
        Try
            strNo = String.Empty
            intNo = 0
            strNo = prmNo
            intNo = GetNumericValue(strNo)
            sbPrefix = New StringBuilder
            strPrefix = String.Empty
            intNumLen = 0
            intNewLen = 0
            sbNumber = New StringBuilder
            ' Letters and digits are gathered separately wherever they sit, so "A1B2" becomes
            ' prefix "AB" and number 12.
            For Each ch In strNo
                If Char.IsNumber(ch) Then
                    sbNumber.Append(ch)
                ElseIf Char.IsLetter(ch) Then
                    sbPrefix.Append(ch)
                End If
            Next
            intNumLen = sbNumber.ToString.Length
            strPrefix = Convert.ToString(sbPrefix)
            intNo = Convert.ToInt32(sbNumber.ToString)
            intNo = intNo + prmIncrement
            ' The width is the original digit count, which keeps leading zeros.
            intNewLen = sbNumber.ToString.Length
            strNo = strPrefix.ToUpper & PadNumber(intNo, intNewLen)
            strResult = strNo
        Catch ex As Exception

        End Try
        Return strResult
    End Function
    ''' <summary>
    ''' Left-pads with zeros to prmLength, so PadNumber(7, 4) gives "0007". A number already that
    ''' long or longer comes back as is, because the loop does not run for a zero or negative
    ''' difference.
    ''' </summary>
    Private Function PadNumber(ByVal prmNo As Integer, ByVal prmLength As Integer) As String
        Dim intDiff As Integer
        Dim strNo As String = String.Empty
        Dim intLen As Integer = 0
        intDiff = 0
        Dim strZero As String = String.Empty
        strNo = CStr(prmNo)
        intLen = strNo.ToString.Length
        intDiff = prmLength - intLen
        For intCount As Integer = 0 To intDiff - 1
            strZero &= "0"
        Next
        strNo = strZero & strNo
        Return strNo
    End Function
    ''' <summary>
    ''' Returns the starting distinctive number from the last settings row for the category, or an
    ''' empty string when no setting exists.
    ''' </summary>
    Private Function GetDistinctiveNoFromSetting(ByVal prmAuthCapId As Integer) As String
        Dim strNo As String = String.Empty
        If Not ShareSetting Is Nothing Then
            If Not ShareSetting.Tables(ShareSettingTable) Is Nothing Then
                If ShareSetting.Tables(ShareSettingTable).Rows.Count > 0 Then
                    Dim drSetting() As DataRow = ShareSetting.Tables(ShareSettingTable).Select(AuthCapitalMasIdQuery & prmAuthCapId)
                    If drSetting.Length > 0 Then
                        strNo = CStr(CheckNull(drSetting(drSetting.Length - 1)(DistinctiveNoFromFieldName), StringType))
                    End If
                End If
            End If
        End If
        Return strNo
    End Function
    ''' <summary>
    ''' Same lookup for the first certificate number.
    ''' </summary>
    Private Function GetCertificNoFromSetting(ByVal prmAuthCapId As Integer) As String
        Dim strNo As String = String.Empty
        If Not ShareSetting Is Nothing Then
            If Not ShareSetting.Tables(ShareSettingTable) Is Nothing Then
                If ShareSetting.Tables(ShareSettingTable).Rows.Count > 0 Then
                    Dim drSetting() As DataRow = ShareSetting.Tables(ShareSettingTable).Select(AuthCapitalMasIdQuery & prmAuthCapId)
                    If drSetting.Length > 0 Then
                        strNo = CStr(CheckNull(drSetting(drSetting.Length - 1)(CertificNoFromFieldName), StringType))
                    End If
                End If
            End If
        End If
        Return strNo
    End Function
    ''' <summary>
    ''' Same lookup for the first folio number; an empty result makes GenerateFolio stop with a
    ''' warning.
    ''' </summary>
    Private Function GetFolioNoFromSetting(ByVal prmAuthCapId As Integer) As String
        Dim strNo As String = String.Empty
        If Not ShareSetting Is Nothing Then
            If Not ShareSetting.Tables(ShareSettingTable) Is Nothing Then
                If ShareSetting.Tables(ShareSettingTable).Rows.Count > 0 Then
                    Dim drSetting() As DataRow = ShareSetting.Tables(ShareSettingTable).Select(AuthCapitalMasIdQuery & prmAuthCapId)
                    If drSetting.Length > 0 Then
                        strNo = CStr(CheckNull(drSetting(drSetting.Length - 1)(FolioNoFromFieldName), StringType))
                    End If
                End If
            End If
        End If
        Return strNo
    End Function
    ''' <summary>
    ''' True when the ledger already has rows for the allotment, which keeps GenerateFolio from
    ''' issuing its certificates twice.
    ''' </summary>
    Private Function IsCertificAlloted(ByVal prmshareAllotId As Integer) As Boolean
        exErrorMsg = BrasatiaException.BrasatiaException.getNewObject
        obj_ShareSLFolioBLL = New W23ACBLL.ShareLedgerFolio_BLL
        IsCertificAlloted = False
        IsCertificAlloted = obj_ShareSLFolioBLL.IsExistShareFolio(prmshareAllotId, objGUserList.CompanyFinYearID, exErrorMsg)
    End Function
    ''' <summary>
    ''' Authorised shares are the base count, plus every add entry, minus every subt entry for the
    ''' category. With 10000 base, +5000 and −2000 it shows 13000, and at a nominal value of 10 the
    ''' capital is 130000.
    ''' </summary>
    Private Sub LoadAuthorisedCapital(ByVal prmAuthCapId As Integer)
        If Not dsShareAllot Is Nothing Then
            If Not dsShareAllot.Tables(AuthTable) Is Nothing Then
                Dim drAuth() As DataRow = dsShareAllot.Tables(AuthTable).Select(AuthCapitalIdQuery & prmAuthCapId)
                If drAuth.Length > 0 Then
                    NoOfAuthorisedShares = CInt(CheckNull(drAuth(0)(NoOfSharesFieldName), IntegerType))
                    TotNoOfAuthorisedShares = NoOfAuthorisedShares
                    dblNominalValue = CDbl(CheckNull(drAuth(0)(NominalValueFieldName), DoubleType))
                    If Not ShareIncDec Is Nothing Then
                        If Not ShareIncDec.Tables(IncDecdetTable) Is Nothing Then
                            Dim drIncDec() As DataRow = ShareIncDec.Tables(IncDecdetTable).Select(AuthcapilmasFieldName & prmAuthCapId)
                            Dim intIncDec, intQty As Integer
                            Dim dr As DataRow
                            For Each dr In drIncDec
                                intIncDec = 0
                                intQty = 0
                                intIncDec = CInt(CheckNull(dr(IncDecFieldName), IntegerType))
                                intQty = CInt(CheckNull(dr(IncDecQtyFieldName), IntegerType))
                                If intIncDec = add Then
                                    TotNoOfAuthorisedShares = TotNoOfAuthorisedShares + intQty
                                End If
                                If intIncDec = subt Then
                                    TotNoOfAuthorisedShares = TotNoOfAuthorisedShares - intQty
                                End If
                            Next
                        End If
                    End If
                End If
                ' Computed after the loop so the capital reflects all increase and decrease
                ' entries.
                dblShareCapital = TotNoOfAuthorisedShares * dblNominalValue
                txt_NominalValue.Text = CStr(dblNominalValue)
                txt_NoofAuthoriseshares.Text = CStr(TotNoOfAuthorisedShares)
                txt_AuthorisedShareCapital.Text = CStr(dblShareCapital)
            Else
                txt_NominalValue.Text = CStr(0)
                txt_NoofAuthoriseshares.Text = CStr(0)
                txt_AuthorisedShareCapital.Text = CStr(0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sums the share quantity of all allotments for the category and shows its value at the
    ''' nominal price; 1200 shares at 10 shows 12000.
    ''' </summary>
    Private Function LoadAllotedShare(ByVal prmAuthCapId As Integer) As Object
        Dim intTotShare As Integer = 0
        If Not ShareAllot Is Nothing Then
            If Not ShareAllot.Tables(AllotTable) Is Nothing Then
                If ShareAllot.Tables(AllotTable).Rows.Count > 0 Then
                    Dim drAllot() As DataRow = ShareAllot.Tables(AllotTable).Select(AuthCapitalMasIdQuery & prmAuthCapId)
                    Dim dr As DataRow
                    For Each dr In drAllot
                        intTotShare = intTotShare + CheckNull(dr(ShareQtyFieldName), IntegerType)
                    Next
                End If
            End If
        End If
        TotNoOfShareAlloted = intTotShare
        txt_TotNoOfShareAlloted.Text = CStr(TotNoOfShareAlloted)
        ' Uses dblNominalValue from LoadAuthorisedCapital, which EditMode runs just before.
        txt_AllotedShareCapital.Text = CStr(TotNoOfShareAlloted * dblNominalValue)
    End Function
    ''' <summary>
    ''' Closing goes through LoadingFrmDb with CancelMode.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        PageOpenMode = CancelMode
        LoadingFrmDb(PageOpenMode)

    End Sub
    ''' <summary>
    ''' Clears the displayed totals and the grid only; the cached DataSets and the combo stay.
    ''' </summary>
    Private Sub ClearControls()
        txt_NominalValue.Text = ""
        txt_NoofAuthoriseshares.Text = ""
        txt_AuthorisedShareCapital.Text = ""
        txt_TotNoOfShareAlloted.Text = ""
        txt_AllotedShareCapital.Text = ""
        grd_LedgerFolio.Rows.Clear()
    End Sub

    Private Sub btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_New.Click
        PageOpenMode = NewMode
        LoadingFrmDb(PageOpenMode)
    End Sub
    ''' <summary>
    ''' Cancels grid data errors so bad cell values do not bring up the grid's default error dialog.
    ''' </summary>
    Private Sub grd_LedgerFolio_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grd_LedgerFolio.DataError
        e.Cancel = True
    End Sub
    Private Sub grd_LedgerFolio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd_LedgerFolio.KeyDown

        If e.KeyCode = Keys.ShiftKey Then
        End If
    End Sub
    ''' <summary>
    ''' Transfer records for the financial year, read by ShareFolioDetails; reloaded at the start of
    ''' every LoadData.
    ''' </summary>
    Private Sub LoadTransferFolioDetail()
        Dim objTrnasferBLL As New W23ACBLL.Transfershare_BLL
        dsTransferflag = objTrnasferBLL.Getformdata(objGUserList.CompanyFinYearID)
        objTrnasferBLL = Nothing
    End Sub


    ''' <summary>
    ''' Finds the transfer record for an applicant's certificate in a category and returns it
    ''' through dr. It returns False and leaves dr untouched when none exists.
    ''' </summary>
    Private Function ShareFolioDetails(ByVal PrmApplmastid As Integer, ByVal PrmAuthcapid As Integer, ByVal prmCertificId As Integer, ByRef dr As DataRow) As Boolean
        ShareFolioDetails = False
        If dsTransferflag IsNot Nothing Then
            If dsTransferflag.Tables(TransferTableName) IsNot Nothing Then
                If dsTransferflag.Tables(TransferTableName).Rows.Count > 0 Then
                    Dim dt As DataTable = dsTransferflag.Tables(TransferTableName)
                    ' "AllotmentSeqNo,DateofAllotment Desc" puts the lowest AllotmentSeqNo first
                    ' and, among equal numbers, the latest allotment date; that first row is
                    ' returned.
                    Dim drTransferflag() As DataRow = dt.Select(TransferApplicantQuery & PrmApplmastid & TransferAuthCapitalQuery & PrmAuthcapid & TransferCertificQuery & prmCertificId, "AllotmentSeqNo,DateofAllotment Desc")
                    If drTransferflag.Length > 0 Then
                        dr = drTransferflag(0)
                        ShareFolioDetails = True
                    End If
                End If
            End If
        End If

    End Function


    ''' <summary>
    ''' Fills the grid with one row per ledger-folio row of the category. A certificate with a
    ''' transfer record shows the transferee's name, price and folio; otherwise the original holder
    ''' is shown. Cell tags carry ids for the dialogs and prints: GvColNo3.Tag holds the share
    ''' allotment id, GvColNo7.Tag the holder's applicant id, and GvColNo6.Tag the transfer's
    ''' certificate id when a transfer exists.
    ''' </summary>
    Private Sub LoadData(ByVal PrmSELEDauthId As Integer)

        Dim intRow As Integer
        Dim strMaxCertificNo As String
        Dim SLRowList(), DR() As DataRow
        Dim a As Integer
        Dim drTransfer As DataRow = Nothing
        Dim intTransfer, intTransfer1 As Integer
        Try
            LoadTransferFolioDetail()
            strMaxCertificNo = String.Empty
            intRow = 0
            If Not SLFdata Is Nothing Then
                If (Not SLFdata.Tables(SLFdetailsTableName) Is Nothing) Then
                    If SLFdata.Tables(SLFdetailsTableName).Rows.Count > 0 Then
                        grd_LedgerFolio.Rows.Clear()

                        ' SLFSortOrder fixes the display order. Grid row a matches SLRowList(a)
                        ' because exactly one grid row is added per iteration.
                        SLRowList = SLFdata.Tables(SLFdetailsTableName).Select(AuthCapitalMasIdQuery & PrmSELEDauthId, SLFSortOrder)
                        DR = SLFdata.Tables(SLFdetailsTableName).Select("", SLFAllSortOrder)
                        obj_ShareSLFolioBLL = New W23ACBLL.ShareLedgerFolio_BLL()
                        exErrorMsg = BrasatiaException.BrasatiaException.getNewObject
                        strMaxCertificNo = obj_ShareSLFolioBLL.GetMaxCertificNo_FromSLFolio(PrmSELEDauthId, objGUserList.CompanyFinYearID, exErrorMsg)
                        obj_ShareSLFolioBLL = Nothing
                        ' With no ledger rows for the category, SLRowList(0) throws, and the Catch
                        ' leaves the grid empty.
                        ApplicantMasterID = CInt(CheckNull(SLRowList(0)(ApplicantMasterIdFieldName), IntegerType))
                        For a = 0 To SLRowList.Length - 1
                            ' A True result always sets drTransfer, so the Nothing check below
                            ' passes whenever this branch is taken.
                            If ShareFolioDetails(CInt(SLRowList(a)(ApplicantMasterIdFieldName)), PrmSELEDauthId, CInt(CheckNull(SLRowList(a)(SLFCertificatIDFieldName), IntegerType)), drTransfer) Then
                                If Not drTransfer Is Nothing Then

                                    Dim possion As Integer = grd_LedgerFolio.Rows.Add
                                    intTransfer = 0
                                    intTransfer = CInt(CheckNull(SLRowList(a)(IsTransferFieldName), IntegerType))
                                    ' The tick column starts checked for rows flagged as
                                    ' transferred, and both print buttons act on ticked rows.
                                    If intTransfer = 1 Then
                                        grd_LedgerFolio.Rows(a).Cells(GvColNo1).Value = True
                                    Else
                                        grd_LedgerFolio.Rows(a).Cells(GvColNo1).Value = False
                                    End If
                                    ' The name cell holds the name, UnderScore, the unique number
                                    ' and SltAllotmend. grd_LedgerFolio_CellClick cuts the file
                                    ' name from this text at FileNameSeparator.
                                    grd_LedgerFolio.Rows(a).Cells(GvColNo2).Value = GetApplicantName(CInt(CheckNull(drTransfer(TransferApplicantFieldName), IntegerType))) & UnderScore & GetApplicantUniqueNo(CInt(CheckNull(drTransfer(TransferApplicantFieldName), IntegerType))) & SltAllotmend
                                    grd_LedgerFolio.Rows(a).Cells(GvColNo3).Value = CheckNull(drTransfer(TransferAmtPerShareField), DoubleType).ToString()
                                    grd_LedgerFolio.Rows(a).Cells(GvColNo4).Value = GetFolioNoOfApplicant(CInt(CheckNull(drTransfer(TransferApplicantFieldName), IntegerType)))
                                    grd_LedgerFolio.Rows(a).Cells(GvColNo5).Value = CheckNull(SLRowList(a)(LegerfoliosharequantityFieldName), StringType)
                                    grd_LedgerFolio.Rows(a).Cells(GvColNo6).Value = CheckNull(SLRowList(a)(SLFCertificatIDFieldName), StringType)
                                    grd_LedgerFolio.Rows(a).Cells(GvColNo7).Value = CheckNull(SLRowList(a)(DistinctiveNoFieldName), StringType)
                                    grd_LedgerFolio.Rows(a).Cells(GvColNo8).Value = CheckNull(SLRowList(a)(IdFieldName), IntegerType)

                                    grd_LedgerFolio.Rows(a).Cells(GvColNo6).Tag = CheckNull(drTransfer(TransferCertificIdFieldName), IntegerType)
                                    ' The transferee's id is found again from the name and unique
                                    ' number through GetApplicantId.
                                    grd_LedgerFolio.Rows(a).Cells(GvColNo7).Tag = GetApplicantId(GetApplicantName(CInt(CheckNull(drTransfer(TransferApplicantFieldName), IntegerType))), GetApplicantUniqueNo(CInt(CheckNull(drTransfer(TransferApplicantFieldName), IntegerType))))
                                    grd_LedgerFolio.Rows(a).Cells(GvColNo3).Tag = CheckNull(SLRowList(a)(ShareAllotmentIDFieldName), IntegerType)

                                    ' Keeps the largest share quantity listed in SlnoFromDB.
                                    If CheckNull(SLRowList(a)(LegerfoliosharequantityFieldName), IntegerType) > SlnoFromDB Then
                                        SlnoFromDB = CInt(CheckNull(SLRowList(a)(LegerfoliosharequantityFieldName), IntegerType))
                                    End If

                                End If

                            Else
                                ' No transfer: the values come straight from the ledger row.
                                Dim possion As Integer = grd_LedgerFolio.Rows.Add

                                intTransfer1 = 0
                                intTransfer1 = CInt(CheckNull(SLRowList(a)(IsTransferFieldName), IntegerType))
                                If intTransfer1 = 1 Then
                                    grd_LedgerFolio.Rows(a).Cells(GvColNo1).Value = True
                                Else
                                    grd_LedgerFolio.Rows(a).Cells(GvColNo1).Value = False
                                End If
                                grd_LedgerFolio.Rows(a).Cells(GvColNo2).Value = GetApplicantName(CInt(CheckNull(SLRowList(a)(ApplicantMasterIdFieldName), IntegerType))) & UnderScore & GetApplicantUniqueNo(CInt(CheckNull(SLRowList(a)(ApplicantMasterIdFieldName), IntegerType))) & SltAllotmend
                                grd_LedgerFolio.Rows(a).Cells(GvColNo3).Value = CheckNull(SLRowList(a)(SLFlfAmtperShField), DoubleType).ToString()
                                grd_LedgerFolio.Rows(a).Cells(GvColNo4).Value = CheckNull(SLRowList(a)(FolioNoFieldName), StringType)
                                grd_LedgerFolio.Rows(a).Cells(GvColNo5).Value = CheckNull(SLRowList(a)(LegerfoliosharequantityFieldName), StringType)
                                grd_LedgerFolio.Rows(a).Cells(GvColNo6).Value = CheckNull(SLRowList(a)(SLFCertificatIDFieldName), StringType)
                                grd_LedgerFolio.Rows(a).Cells(GvColNo7).Value = CheckNull(SLRowList(a)(DistinctiveNoFieldName), StringType)
                                grd_LedgerFolio.Rows(a).Cells(GvColNo8).Value = CheckNull(SLRowList(a)(IdFieldName), IntegerType)

                                grd_LedgerFolio.Rows(a).Cells(GvColNo7).Tag = CheckNull(SLRowList(a)(ApplicantMasterIdFieldName), IntegerType)
                                grd_LedgerFolio.Rows(a).Cells(GvColNo3).Tag = CheckNull(SLRowList(a)(ShareAllotmentIDFieldName), IntegerType)
                                If CheckNull(SLRowList(a)(LegerfoliosharequantityFieldName), IntegerType) > SlnoFromDB Then
                                    SlnoFromDB = CInt(CheckNull(SLRowList(a)(LegerfoliosharequantityFieldName), IntegerType))
                                End If

                            End If
                        Next

                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Folio number from the first ledger row matched by applicant id alone, or Nothing when none
    ''' matches.
    ''' </summary>
    Private Function GetFolioNoOfApplicant(ByVal prmApplicantId As Integer) As String
        Dim strFolioNo As String
        If Not SLFdata Is Nothing Then
            If (Not SLFdata.Tables(SLFdetailsTableName) Is Nothing) Then
                If SLFdata.Tables(SLFdetailsTableName).Rows.Count > 0 Then
                    Dim SHRowList() As DataRow = SLFdata.Tables(SLFdetailsTableName).Select(ApplicantSelectQuery & prmApplicantId)
                    If SHRowList.Length > 0 Then
                        strFolioNo = CStr(CheckNull(SHRowList(0)(FolioNoFieldName), StringType))
                    End If
                End If
            End If
        End If
        Return strFolioNo
    End Function
    ''' <summary>
    ''' Applicant name by id from the applicant master table; Nothing when not found.
    ''' </summary>
    Private Function GetApplicantName(ByVal prmApplicantId As Integer) As String
        Dim strName As String
        If Not SLFdetail Is Nothing Then
            If (Not SLFdetail.Tables(Table_ApplicantMas) Is Nothing) Then
                If SLFdetail.Tables(Table_ApplicantMas).Rows.Count > 0 Then
                    Dim SHRowList() As DataRow = SLFdetail.Tables(Table_ApplicantMas).Select(ApplicantIdQuery & prmApplicantId)
                    If SHRowList.Length > 0 Then
                        strName = CStr(CheckNull(SHRowList(0)(CompanyApplicantName), StringType))
                    End If
                End If
            End If
        End If
        Return strName
    End Function
    ''' <summary>
    ''' Reverse lookup by name and unique number; returns 0 when nothing matches.
    ''' </summary>
    Private Function GetApplicantId(ByVal prmApplicantName As String, ByVal prmUniqueNo As String) As Integer
        Dim intId As Integer
        If Not SLFdetail Is Nothing Then
            If (Not SLFdetail.Tables(Table_ApplicantMas) Is Nothing) Then
                If SLFdetail.Tables(Table_ApplicantMas).Rows.Count > 0 Then
                    Dim dt As DataTable = SLFdetail.Tables(Table_ApplicantMas)
                    Dim SHRowList() As DataRow = dt.Select(ApplicantNameQuery & Strings.Replace(prmApplicantName, "'", "''") & ApplicantUniqueNoQuery & prmUniqueNo & QuoteChar)
                    If SHRowList.Length > 0 Then
                        intId = CInt(CheckNull(SHRowList(0)(IdFieldName), IntegerType))
                    End If
                End If
            End If
        End If
        Return intId
    End Function
    ''' <summary>
    ''' Reads the amount column named by prmFieldName from the applicant share table; 0 when the
    ''' applicant has no row.
    ''' </summary>
    Private Function GetApplicantAmount(ByVal prmApplicantId As Integer, ByVal prmFieldName As String) As Double
        Dim dblAmount As Double = 0
        If Not SLFdetail Is Nothing Then
            If (Not SLFdetail.Tables(Table_ApplicantShare) Is Nothing) Then
                If SLFdetail.Tables(Table_ApplicantShare).Rows.Count > 0 Then
                    Dim SHRowList() As DataRow = SLFdetail.Tables(Table_ApplicantShare).Select(ApplicantShareIdQuery & prmApplicantId)
                    If SHRowList.Length > 0 Then
                        dblAmount = CDbl(CheckNull(SHRowList(0)(prmFieldName), DoubleType))
                    End If
                End If
            End If
        End If
        Return dblAmount
    End Function
    ''' <summary>
    ''' Unique number by id; Nothing when not found.
    ''' </summary>
    Private Function GetApplicantUniqueNo(ByVal prmApplicantId As Integer) As String
        Dim strUniqueNo As String
        If Not SLFdetail Is Nothing Then
            If (Not SLFdetail.Tables(Table_ApplicantMas) Is Nothing) Then
                If SLFdetail.Tables(Table_ApplicantMas).Rows.Count > 0 Then
                    Dim SHRowList() As DataRow = SLFdetail.Tables(Table_ApplicantMas).Select(ApplicantIdQuery & prmApplicantId)
                    If SHRowList.Length > 0 Then
                        strUniqueNo = CStr(CheckNull(SHRowList(0)(CompanyApplicantUniquenumber), StringType))
                    End If
                End If
            End If
        End If
        Return strUniqueNo
    End Function
    ''' <summary>
    ''' Builds one certificate document per ticked grid row through ClsprintMGT.ReplaceRptInFrm,
    ''' then offers the resulting file for saving. Each call overwrites strReportFile, so only the
    ''' last generated file is saved and opened.
    ''' </summary>
    Private Sub btn_GenerateCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateCertificate.Click
        Dim decDate As Decimal
        Dim objPrint As ClsprintMGT
        Dim strReportFile As String = ""
        objPrint = New ClsprintMGT
        ' The date is sent only when the picker's checkbox is ticked; otherwise decDate stays 0.
        If dt_Pre_reprting_perd_from.Checked Then
            decDate = WebControlCS.UtilHelper.DateToNumber(dt_Pre_reprting_perd_from.Value)
        End If
        Dim SelectedRow As DataGridViewRow
        For Each SelectedRow In grd_LedgerFolio.Rows
            If SelectedRow.Cells(GvColNo1).Value = True Then
                strReportFile = objPrint.ReplaceRptInFrm(CertificateModuleName, CertificateModuleName, AuthCapitalMasID, decDate, CInt(SelectedRow.Cells(GvColNo7).Tag), CInt(SelectedRow.Cells(GvColNo6).Value), strFileName, CInt(SelectedRow.Cells(GvColNo5).Value), CInt(SelectedRow.Cells(GvColNo8).Value))
            End If
        Next
        objPrint = Nothing
        ' Nothing is offered when no row was ticked or no report file was produced.
        If File.Exists(strReportFile) Then
            printdacument(strReportFile)
        End If
    End Sub
    ''' <summary>
    ''' Saves the generated certificate. Word copies the temp document. PDF converts it; with
    ''' chk_sign ticked it converts to a temp PDF first and hands that to the signing window, which
    ''' writes the chosen file.
    ''' </summary>
    Public Sub printdacument(ByVal tempdocfile As String)

        Dim savedlg As New SaveFileDialog

        If rbn_word.Checked Then
            savedlg.Title = SaveAsTitle
            savedlg.Filter = WordFormatQuery
            savedlg.FileName = strFileName & CertificateWordFileName
            If savedlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Overwrite is allowed so saving again to an existing name works.
                File.Copy(tempdocfile, savedlg.FileName, True) ' False will throw error Access denied
                System.Diagnostics.Process.Start(savedlg.FileName) ' Open Document in its Designated Program/Software
            End If
        Else
            savedlg.Title = SaveAsTitle
            savedlg.Filter = PdfFormatQuery
            savedlg.FileName = strFileName & CertificatePdfFileName

            If savedlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim strTempPdf As String
                Dim frmSign As WebUtilCs.SignPDFNew.frm_PdfSign
                Try
                    ' Unsigned PDF: convert straight to the chosen path, open it, and stop.
                    If Not chk_sign.Checked Then
                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, savedlg.FileName)
                        Dim myPro As System.Diagnostics.Process = System.Diagnostics.Process.Start(savedlg.FileName) ' Open Document in its Designated Program/Software
                        Exit Sub
                    End If
                    ' The temp PDF sits under the application folder with a GUID name; if that
                    ' file exists and cannot be deleted, a new GUID name is taken.
                    strTempPdf = Application.StartupPath & TempPdfFolder & Guid.NewGuid.ToString & PdfExtension
                    Try
                        If File.Exists(strTempPdf) Then
                            Try
                                File.Delete(strTempPdf)
                            Catch exDelete As Exception
                                strTempPdf = Application.StartupPath & TempPdfFolder & Guid.NewGuid.ToString & PdfExtension
                            End Try
                        End If
                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, strTempPdf)
                        frmSign = New WebUtilCs.SignPDFNew.frm_PdfSign
                        frmSign.SendOption(strTempPdf, savedlg.FileName, 0)
                        frmSign.ShowDialog
                        ' The file is opened only when the signing window reports it finished and
                        ' the output exists, so cancelling leaves nothing to open.
                        If frmSign.IsProcessdone Then
                            If File.Exists(savedlg.FileName) Then
                                System.Diagnostics.Process.Start(savedlg.FileName)
                            End If
                        End If
                        frmSign.Dispose()
                    Catch exSign As Exception
                        MessageBox.Show(exSign.Message, MsgBxCaptn, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                Catch ex As Exception

                End Try
            End If
        End If

    End Sub
    ''' <summary>
    ''' Clicking a name cell sets strFileName to the text before the last FileNameSeparator; that
    ''' becomes the default save name and is passed to the certificate report. The text must contain
    ''' the separator, because LastIndexOf gives -1 otherwise and Substring throws.
    ''' </summary>
    Private Sub grd_LedgerFolio_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd_LedgerFolio.CellClick
        If e.ColumnIndex = GvColNo2 AndAlso e.RowIndex >= 0 Then
            If grd_LedgerFolio.Rows(e.RowIndex).Cells(GvColNo2).Selected Then
                strFileName = grd_LedgerFolio.Rows(e.RowIndex).Cells(GvColNo2).Value.ToString
                strFileName = strFileName.Substring(0, strFileName.LastIndexOf(FileNameSeparator)).Trim
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the split dialog for the right-clicked row Slno. The certificate number, price and
    ''' quantity come from its cells, and the transfer id from GvColNo6.Tag.
    ''' </summary>
    Private Sub ViewChangeOfAuthriseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewChangeOfAuthriseToolStripMenuItem.Click
        Dim selectformfrm As New Frm_split
        selectformfrm.SendOption(CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo6).Value), CDbl(grd_LedgerFolio.Rows(Slno).Cells(GvColNo3).Value), SlnoFromDB, CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo5).Value), AuthId, ShareallotID, CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo6).Tag), CStr(grd_LedgerFolio.Rows(Slno).Cells(GvColNo2).Value), CStr(grd_LedgerFolio.Rows(Slno).Cells(GvColNo3).Value), CStr(grd_LedgerFolio.Rows(Slno).Cells(GvColNo5).Value))

        selectformfrm.ShowDialog
        ' Only a saved split reloads the ledger and the grid.
        If selectformfrm.Issaved = True Then
            LoadSLF()
            LoadData(AuthCapitalMasID)
        End If
        selectformfrm = Nothing
    End Sub
    ''' <summary>
    ''' A right-click stores the row for the menu and the transfer print, selects it, and opens the
    ''' menu at the pointer within the grid.
    ''' </summary>
    Private Sub grd_LedgerFolio_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grd_LedgerFolio.CellMouseClick
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.RowIndex >= 0 Then
            Slno = e.RowIndex
            grd_LedgerFolio.Rows(Slno).Selected = True
            ContextMenuStrip.Show(grd_LedgerFolio, e.Location)

        End If
    End Sub

    ''' <summary>
    ''' Opens the consolidation dialog for row Slno. Besides the cell values, it receives alltotno
    ''' and the allotment and applicant ids held in the cell tags.
    ''' </summary>
    Private Sub ShareConsolidateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShareConsolidateToolStripMenuItem.Click
        Dim selectconform As New Frm_Cos
        selectconform.SendOption(CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo6).Value), CDbl(grd_LedgerFolio.Rows(Slno).Cells(GvColNo3).Value), CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo5).Value), CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo1).Value), AuthId, ShareallotID, CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo6).Tag), CStr(grd_LedgerFolio.Rows(Slno).Cells(GvColNo2).Value), CStr(grd_LedgerFolio.Rows(Slno).Cells(GvColNo3).Value), CStr(grd_LedgerFolio.Rows(Slno).Cells(GvColNo5).Value), CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo3).Tag), alltotno, CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo7).Tag), CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo6).Tag))

        selectconform.ShowDialog
        If selectconform.Issaved = True Then
            LoadSLF()
            LoadData(AuthCapitalMasID)
        End If
        selectconform = Nothing

    End Sub

    'Transfer print
    Private Sub btn_trans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_trans.Click
        ' Transfer-form print. The report object is first built from the right-clicked row Slno,
        ' then rebuilt from each ticked row that has transfer data, and ReplaceRptInFrm, which
        ' takes only module names here, produces the document from what prtpra was built with.
        Dim prtpra As Cls_trsnferMGT1
        Dim strReportFile As String = ""
        ' With the combo on its placeholder, the category id is 0.
        Dim intCategoryId As Integer = CInt(cmb_CategoryOfShare.ItemData(cmb_CategoryOfShare.SelectedIndex))
        Dim intTransferId As Integer = CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo6).Tag)
        Dim intCertificNo As Integer = CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo6).Value)
        Dim intShareQty As Integer = CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo5).Value)
        Dim intId As Integer = CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo8).Value)
        prtpra = New Cls_trsnferMGT1(intCategoryId, intTransferId, intCertificNo, intShareQty, intId, GetApplicantName(CInt(grd_LedgerFolio.Rows(Slno).Cells(GvColNo7).Tag)))
        Dim SelectedRow As DataGridViewRow
        For Each SelectedRow In grd_LedgerFolio.Rows
            If SelectedRow.Cells(GvColNo1).Value = True Then
                ObjTrnasShareBLL = New W23ACBLL.Transfershare_BLL
                ldtrnfoliodata = ObjTrnasShareBLL.GetformdataReport(CInt(cmb_CategoryOfShare.ItemData(cmb_CategoryOfShare.SelectedIndex)), CInt(SelectedRow.Cells(GvColNo6).Tag), CInt(SelectedRow.Cells(GvColNo8).Value), CStr(SelectedRow.Cells(GvColNo2).Value), objGUserList.CompanyFinYearID)
                ObjTrnasShareBLL = Nothing
                ' A ticked row with no transfer data shows a warning instead of a report.
                If ldtrnfoliodata.Tables(TransferTableName).Rows.Count > 0 Then
                    prtpra = New Cls_trsnferMGT1(intCategoryId, CInt(SelectedRow.Cells(GvColNo6).Tag), CInt(SelectedRow.Cells(GvColNo6).Value), CInt(SelectedRow.Cells(GvColNo5).Value), CInt(SelectedRow.Cells(GvColNo8).Value), GetApplicantName(CInt(SelectedRow.Cells(GvColNo7).Tag)))
                    strReportFile = prtpra.ReplaceRptInFrm(Shartrsnfermodulename2, Shartrsnfermodulename2)
                Else
                    Dim dr1 As DialogResult
                    dr1 = MessageBox.Show(prtnamefalse, MsgBxCaptn, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                End If
            End If
        Next
        prtpra = Nothing
        ' strReportFile holds the last file produced; with no file there is nothing to save.
        If File.Exists(strReportFile) Then
            printdacumenttrans(strReportFile)
        End If
    End Sub
    Private Sub fillsetting()

    End Sub
    ''' <summary>
    ''' Saves the transfer form as Word by copying the temp document, or as PDF by conversion;
    ''' transfer forms have no signing step.
    ''' </summary>
    Public Sub printdacumenttrans(ByVal tempdocfile As String)

        Dim savedlg As New SaveFileDialog

        If btn_transwo.Checked Then
            savedlg.Title = SaveAsTitle
            savedlg.Filter = WordFormatQuery
            savedlg.FileName = strFileName & TransferFileName
            If savedlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                File.Copy(tempdocfile, savedlg.FileName, True) ' False will throw error Access denied
                System.Diagnostics.Process.Start(savedlg.FileName) ' Open Document in its Designated Program/Software
            End If
        Else
            savedlg.Title = SaveAsTitle
            savedlg.Filter = PdfFormatQuery
            savedlg.FileName = strFileName & TransferFileName

            If savedlg.ShowDialog = Windows.Forms.DialogResult.OK Then


                Try
                    ' In this branch btn_trnspdf is the checked button of the pair, so conversion
                    ' runs; conversion errors are swallowed.
                    If btn_trnspdf.Checked Then


                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, savedlg.FileName)
                        System.Diagnostics.Process.Start(savedlg.FileName) ' Open Document in its Designated Program/Software
                    End If

                Catch ex As Exception

                End Try



            End If
        End If

    End Sub
    ''' <summary>
    ''' Signing applies only to PDF output, so the checkbox is enabled only while PDF is chosen. Its
    ''' tick is kept but ignored for Word.
    ''' </summary>
    Private Sub rbn_PDF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn_PDF.CheckedChanged
        If rbn_PDF.Checked = True Then
            chk_sign.Enabled = True
        Else
            chk_sign.Enabled = False
        End If
    End Sub
    'Nominal register
    Private Sub LoadformDta()
        ' Transfer records for the financial year, used by Button1_Click to decide whether
        ' deleting is allowed.
        ObjTrnasShareBLL = New W23ACBLL.Transfershare_BLL
        dsformdeta = ObjTrnasShareBLL.Getformdata(objGUserList.CompanyFinYearID)
        ObjTrnasShareBLL = Nothing
    End Sub
    ''' <summary>
    ''' Deletes the generated ledger-folio data of the selected category, but only when the year has
    ''' no transfer records; any transfer record blocks it with a warning. If the transfer data
    ''' cannot be loaded, nothing is deleted. The grid and the caches are not reloaded afterwards.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        obj_ShareSLFolioBLL = New W23ACBLL.ShareLedgerFolio_BLL()
        exErrorMsg = BrasatiaException.BrasatiaException.getNewObject
        LoadformDta()


        If Not dsformdeta Is Nothing Then

            If (Not dsformdeta.Tables(TransferTableName) Is Nothing) Then
                If dsformdeta.Tables(TransferTableName).Rows.Count > 0 Then
                    Dim dr1 As DialogResult
                    dr1 = MessageBox.Show(Delete_SharePreExistsDetails, MsgBxCaptn, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Else


                    If obj_ShareSLFolioBLL.deletedatafolio(CInt(Me.cmb_CategoryOfShare.ItemData(Me.cmb_CategoryOfShare.SelectedIndex)), objGUserList.CompanyFinYearID, exErrorMsg) Then

                        MessageBox.Show(DeleteRecordQuery, MsgBxCaptn, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If

            End If
        End If
        obj_ShareSLFolioBLL = Nothing

    End Sub
End Class
