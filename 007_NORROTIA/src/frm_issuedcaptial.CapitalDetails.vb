Imports W23ACBLL
Imports W23ACEntity
Imports WebControlCS.UtilHelper
Imports BrasatiaException.BrasatiaException
Imports WebUtil23AC.WebUtil
Imports WebUtil23AC.Brasatia23ACSession

Partial Public Class frm_issuedcaptial
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created anew in fillCapitalCtrlBt and addIssuedCapitalDetails. The load path drops it to
    ''' Nothing right after GetDatalist, while the save path keeps it so
    ''' SaveissuedcapitalMasterDetails can fill its DataIssuedCapitalMaster and call Insert.
    ''' </summary>
    Dim capitalMaster_BLL As W23ACBLL.IssuedCapitalMaster_BLL
    Dim AuthCap_BLL As W23ACBLL.AuthCapital_BLL
    Dim ShareIncDec_BLL As W23ACBLL.ShareIncDecDetail_BLL
    ''' <summary>
    ''' Each BLL call gets a fresh holder from getNewObject. The fill routines drop it after the
    ''' call. The save path keeps it to read InsertedId and, on failure, DatabaseError.
    ''' </summary>
    Dim exceptionissuedcapital As BrasatiaException.BrasatiaException
    Dim icount As Integer
    ''' <summary>
    ''' Re-entrancy guard: lvwshrsdetails_flag ignores any call made while an earlier call is still
    ''' running.
    ''' </summary>
    Dim formloaded As Boolean
    ''' <summary>
    ''' Holds the typeofshrs code (1 or 2) from the authorised-capital row found by
    ''' GetShrppvalueOfCapital.
    ''' </summary>
    Dim shareppvalueatparDbl As Integer
    ''' <summary>
    ''' Share-type text chosen by GetShrppvalueOfCapital, then used to pick the matching entry in
    ''' cmbtypeof_shrs.
    ''' </summary>
    Dim typeofshrs As String
    ''' <summary>
    ''' Selected authorised-capital id. It is read by the Flaglastid and lvwSelectedItem branches
    ''' and by GetShrppvalueOfCapital, and reset to NULLid on cancel.
    ''' </summary>
    Dim authcapital As Integer
    Dim shrcallamtPaidupname As String
    ''' <summary>
    ''' Issued-capital rows from fillCapitalCtrlBt; fillListView1 and the allotment totals read its
    ''' ShareIssueCapital table.
    ''' </summary>
    Dim issuedCaptialDs As DataSet
    Dim authcapitalds As DataSet
    Dim incdecSharesDs As DataSet

#Region "form event"

    ''' <summary>
    ''' Central dispatcher: every screen action passes a flag here, and each Case reloads data and
    ''' resets controls in a fixed order. Datasets must be filled before fillListView1 runs, because
    ''' that method reads issuedCaptialDs without a null check.
    ''' </summary>
    Private Sub lvwshrsdetails_flag(ByVal iflag As Integer)
        If Not formloaded Then
            formloaded = True
            Select Case iflag
                ' Full refresh: build the share-type list, load authorised and issued capital,
                ' then rebuild the list view from the fresh issued-capital data.
                Case ACTGLOBAL.cashquotedmarketvalue
                    Isscap_masterid = NULLid
                    FillTypeofshares()
                    fillAuthcapDetails()
                    fillCapitalCtrlBt()
                    fillListView1()

                    ' Puts the share-type combo back on the NULLid position after the list is
                    ' rebuilt.
                    cmbtypeof_shrs.SelectedIndex = NULLid

                    FormatListView(lvwshrsdetails)
                ' Clears the entry boxes but keeps the share-type items. It then selects index 2,
                ' which is the equity entry in the order FillTypeofshares adds items.
                Case ACTGLOBAL.cashquotedmarketvaluesold
                    Isscap_masterid = NULLid
                    ResetCapitalCtrls()
                    fillAuthcapDetails()
                    fillCapitalCtrlBt()
                    fillListView1()

                    cmbtypeof_shrs.SelectedIndex = 2
                    FormatListView(lvwshrsdetails)
                Case ACTGLOBAL.cashquotedmarketvaluesold_
                    Isscap_masterid = NULLid
                    ResetCapitalCtrls()
                    fillAuthcapDetails()
                    fillCapitalCtrlBt()
                    fillListView1()

                    cmbtypeof_shrs.SelectedIndex = 2
                    ' Same as the previous case, but also preselects the second item of the
                    ' authorised-capital combo.
                    cmbauthorizcapital.SelectedIndex = 1
                    FormatListView(lvwshrsdetails)
                Case ACTGLOBAL.cashquotedmarketvaluesold__
                    Isscap_masterid = NULLid
                    ResetCapitalCtrls()
                    fillAuthcapDetails()
                    ' SetAllotshrTab runs after authorised capital is loaded and before the
                    ' issued-capital reload.
                    SetAllotshrTab()
                    fillCapitalCtrlBt()
                    fillListView1()

                    FormatListView(lvwshrsdetails)
                ' Clears both the visible items and ItemData of the authorised-capital combo, so
                ' the two parallel lists stay the same length.
                Case ACTGLOBAL.FlagEdit
                    ResetCapitalCtrls()
                    cmbauthorizcapital.Items.Clear()
                    cmbauthorizcapital.ItemData.Clear()

                Case ACTGLOBAL.Flaglastid
                    ResetCapitalCtrls()
                    ' Index 0 is skipped. With no later item selected, authcapital keeps its
                    ' previous value and the totals are not refilled.
                    If cmbauthorizcapital.SelectedIndex > 0 Then
                        authcapital = cmbauthorizcapital.ItemData(cmbauthorizcapital.SelectedIndex)
                        fillshrcallpaidup(authcapital)
                    End If
                    ' Increase/decrease data is loaded only when an authorised capital is known.
                    If authcapital > NULLid Then
                        fillShareIncDec_BT()
                        fillincdecTypeof_Shrs(authcapital)
                    End If

                    FormatListView(lvwshrsdetails)
                    Isscap_masterid = NULLid

                Case ACTGLOBAL.lvwSelectedItem
                    ResetCapitalCtrls()
                    ' Reads the allotment id from the first column, SubItems(0), which is the
                    ' item's own text. A row must be selected, or SelectedItems(0) throws.
                    Isscap_masterid = CheckNull(lvwshrsdetails.SelectedItems(0).SubItems(0).Text, "0")
                    If Isscap_masterid > NULLid Then
                        FillFormCtrlBt_masterid(Isscap_masterid)
                        ' Allotment totals and increase/decrease data are loaded only when an
                        ' authorised capital is known. The button becomes "Edit" whenever a
                        ' positive id was read.
                        If authcapital > NULLid Then
                            FillAllotShr_Details(authcapital, Isscap_masterid)
                            fillShareIncDec_BT()
                            fillincdecTypeof_Shrs(authcapital)
                        End If
                        shareallotfixbt.Text = "Edit"

                    End If
                    ' Derives typeofshrs from the authorised-capital row first, so that the
                    ' share-type combo can be selected by that text.
                    GetShrppvalueOfCapital()
                    cmbtypeof_shrs.SelectedItem = typeofshrs
                    cmbauthorizcapital.SelectedItem = shrcallamtPaidupname
                    FormatListView(lvwshrsdetails)
                    SetShrPpvalue()
                    shareallotfixbt.Focus()

                ' Cancel also forgets the authorised capital and empties its combo, leaving the
                ' form as for a new entry with the button reading "Fix".
                Case ACTGLOBAL.cancel
                    Isscap_masterid = NULLid
                    authcapital = NULLid
                    ResetCapitalCtrls()
                    fillAuthcapDetails()
                    fillCapitalCtrlBt()
                    fillListView1()
                    shareallotfixbt.Text = "Fix"
                    cmbtypeof_shrs.SelectedIndex = NULLid
                    cmbauthorizcapital.Items.Clear()

                ' Same reload as a fresh start, plus SetShrPpvalue, and the authorised-capital
                ' combo is emptied.
                Case ACTGLOBAL.FlagAddinShrCapital
                    Isscap_masterid = NULLid
                    ResetCapitalCtrls()
                    fillAuthcapDetails()
                    fillCapitalCtrlBt()
                    fillListView1()
                    cmbtypeof_shrs.SelectedIndex = NULLid
                    cmbauthorizcapital.Items.Clear()
                    FormatListView(lvwshrsdetails)
                    SetShrPpvalue()
                Case ACTGLOBAL.FlagClose
                    Me.Close()
            End Select
            ' Releases the guard so the next action is processed. It still runs after Me.Close in
            ' the FlagClose branch.
            formloaded = False
        End If
    End Sub

    ''' <summary>
    ''' Finds the row for authcapital in the AuthcapitalShares table and maps its typeofshrs code to
    ''' the texts FillTypeofshares uses. Example: row authcapID 5 with typeofshrs 2 gives "Equity
    ''' share capital" and fillshrtypeDetails(2). If no row matches, typeofshrs keeps its old value.
    ''' Any code other than 1 or 2 gives an empty string.
    ''' </summary>
    Private Sub GetShrppvalueOfCapital()
        If Not authcapitalds Is Nothing Then
            If authcapitalds.Tables(ACTGLOBAL.AuthcapitalShares) IsNot Nothing Then
                ' Filter is built by concatenation, e.g. "authcapID = 5".
                Dim dr() As DataRow = authcapitalds.Tables(ACTGLOBAL.AuthcapitalShares).Select("authcapID = " & authcapital)
                If dr.Length > NULLid Then
                    shareppvalueatparDbl = CheckNull(dr(NULLid)("typeofshrs"), "0")
                    If shareppvalueatparDbl = 1 Then
                        typeofshrs = "Preference share capital"
                        fillshrtypeDetails(1)
                    ElseIf shareppvalueatparDbl = 2 Then
                        typeofshrs = "Equity share capital"
                        fillshrtypeDetails(2)
                    Else
                        typeofshrs = ""
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Items and ItemData are parallel lists. Codes 0, 1 and 2 sit at indexes 0, 1 and 2, and match
    ''' the codes GetShrppvalueOfCapital tests.
    ''' </summary>
    Public Sub FillTypeofshares()
        cmbtypeof_shrs.Items.Clear()
        cmbtypeof_shrs.ItemData.Clear()
        Dim i As Integer
        i = cmbtypeof_shrs.Items.Add("-- Select type of shares --")
        cmbtypeof_shrs.ItemData.Add("0")
        cmbtypeof_shrs.Items.Add("Preference share capital")
        cmbtypeof_shrs.ItemData.Add("1")
        cmbtypeof_shrs.Items.Add("Equity share capital")
        cmbtypeof_shrs.ItemData.Add("2")
    End Sub

    ''' <summary>
    ''' Returns numberoffullyshares from the last matching issued-capital row, or NULLid when the
    ''' dataset, table or matching rows are missing. The filter is the ACTGLOBAL.inc_dec_auth_cap
    ''' text followed by the id.
    ''' </summary>
    Private Function GetAuthcapornot(ByVal authcapid As Integer) As Integer
        Dim ret As Integer
        ret = NULLid
        If Not issuedCaptialDs Is Nothing Then
            If issuedCaptialDs.Tables(ACTGLOBAL.ShareIssueCapital) IsNot Nothing Then
                If issuedCaptialDs.Tables(ACTGLOBAL.ShareIssueCapital).Rows.Count > NULLid Then
                    Dim dr() As DataRow = issuedCaptialDs.Tables(ACTGLOBAL.ShareIssueCapital).Select(ACTGLOBAL.inc_dec_auth_cap & authcapid)
                    If dr.Length > NULLid Then
                        ret = CheckNull(dr(dr.Length - 1)(ACTGLOBAL.numberoffullyshares), "0")
                    End If
                End If
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Totals the fixed-at-par and premium allotment columns over every issued-capital row for the
    ''' given authorised capital. Example: rows (100, 20) and (50, 10) show 150 and 30. With no
    ''' matching rows, the two boxes are left as they were.
    ''' </summary>
    Private Sub fillshrcallpaidup(ByVal authcapid As Integer)
        Dim preference_atpar As Double = NULLid
        Dim preference_prm As Double = NULLid
        If Not Me.issuedCaptialDs Is Nothing Then
            If Me.issuedCaptialDs.Tables(ACTGLOBAL.ShareIssueCapital) IsNot Nothing Then
                If issuedCaptialDs.Tables(ACTGLOBAL.ShareIssueCapital).Rows.Count > NULLid Then
                    Dim dr() As DataRow = Me.issuedCaptialDs.Tables(ACTGLOBAL.ShareIssueCapital).Select(ACTGLOBAL.inc_dec_auth_cap & authcapid)
                    If dr.Length > NULLid Then
                        For Each rows As DataRow In dr
                            preference_atpar = preference_atpar + CheckNull(rows(ACTGLOBAL.sharesAllotfixedAtPar), "0")
                            preference_prm = preference_prm + CheckNull(rows(ACTGLOBAL.shrAllotpremium), "0")
                        Next
                        With Me
                            .txtsharesallotpaidatpar.Text = preference_atpar.ToString
                            .txtsharesallotpaidpremium.Text = preference_prm.ToString
                        End With
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same totals as fillshrcallpaidup, but the filter also appends ACTGLOBAL.inc_dec_inst and the
    ''' second id, so only rows matching both values are summed.
    ''' </summary>
    Private Sub FillAllotShr_Details(ByVal authcapid As Integer, ByVal invstid As Integer)
        Dim preference_atpar As Double = NULLid
        Dim preference_prm As Double = NULLid
        If Not Me.issuedCaptialDs Is Nothing Then
            If Me.issuedCaptialDs.Tables(ACTGLOBAL.ShareIssueCapital) IsNot Nothing Then
                If issuedCaptialDs.Tables(ACTGLOBAL.ShareIssueCapital).Rows.Count > NULLid Then
                    Dim dr() As DataRow = Me.issuedCaptialDs.Tables(ACTGLOBAL.ShareIssueCapital).Select(ACTGLOBAL.inc_dec_auth_cap & authcapid & ACTGLOBAL.inc_dec_inst & invstid)
                    If dr.Length > NULLid Then
                        For Each rows As DataRow In dr
                            preference_atpar = preference_atpar + CheckNull(rows(ACTGLOBAL.sharesAllotfixedAtPar), "0")
                            preference_prm = preference_prm + CheckNull(rows(ACTGLOBAL.shrAllotpremium), "0")
                        Next
                        With Me
                            .txtsharesallotpaidatpar.Text = preference_atpar.ToString
                            .txtsharesallotpaidpremium.Text = preference_prm.ToString
                        End With
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Replaces issuedCaptialDs with the dataset GetDatalist returns for InfoRecordId, discarding
    ''' the empty DataSet created just before. The exception holder is dropped afterwards, so
    ''' nothing from it is read here.
    ''' </summary>
    Private Sub fillCapitalCtrlBt()
        exceptionissuedcapital = BrasatiaException.BrasatiaException.getNewObject
        If issuedCaptialDs Is Nothing = False Then
            issuedCaptialDs = Nothing
        End If
        issuedCaptialDs = New DataSet
        capitalMaster_BLL = New W23ACBLL.IssuedCapitalMaster_BLL

        issuedCaptialDs = capitalMaster_BLL.GetDatalist(InfoRecordId, exceptionissuedcapital)

        If capitalMaster_BLL Is Nothing = False Then
            capitalMaster_BLL = Nothing
        End If

        If exceptionissuedcapital Is Nothing = False Then
            exceptionissuedcapital = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Reloads authcapitalds from AuthCapital_BLL in the same replace-then-drop pattern;
    ''' GetShrppvalueOfCapital depends on it.
    ''' </summary>
    Private Sub fillAuthcapDetails()
        exceptionissuedcapital = BrasatiaException.BrasatiaException.getNewObject
        If Not Me.authcapitalds Is Nothing Then
            Me.authcapitalds = Nothing
        End If
        Me.authcapitalds = New DataSet
        AuthCap_BLL = New W23ACBLL.AuthCapital_BLL
        Me.authcapitalds = AuthCap_BLL.GetDataList(InfoRecordId, exceptionissuedcapital)
        If AuthCap_BLL Is Nothing = False Then
            AuthCap_BLL = Nothing
        End If
        If exceptionissuedcapital Is Nothing = False Then
            exceptionissuedcapital = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Reloads incdecSharesDs from ShareIncDecDetail_BLL in the same pattern.
    ''' </summary>
    Private Sub fillShareIncDec_BT()
        exceptionissuedcapital = BrasatiaException.BrasatiaException.getNewObject
        If Me.incdecSharesDs Is Nothing = False Then
            Me.incdecSharesDs = Nothing
        End If
        Me.incdecSharesDs = New DataSet
        ShareIncDec_BLL = New W23ACBLL.ShareIncDecDetail_BLL

        Me.incdecSharesDs = ShareIncDec_BLL.GetDataList(InfoRecordId, exceptionissuedcapital)

        If ShareIncDec_BLL Is Nothing = False Then
            ShareIncDec_BLL = Nothing
        End If

        If exceptionissuedcapital Is Nothing = False Then
            exceptionissuedcapital = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Clears every entry box and sets the button to ACTGLOBAL.AddFix. The combos and the list view
    ''' are left untouched.
    ''' </summary>
    Private Sub ResetCapitalCtrls()
        txtnumerofeqshrs.Text = ""
        txtnumbrofprefshrs.Text = ""
        txtnumberoffullyshrsallot.Text = ""
        txtallotamtatpar.Text = ""
        ckbdateofallotment.Checked = False
        txtshareappamtatpar.Text = ""
        txtallotamtatpar.Text = ""
        txtcallIIIInstamtatpar.Text = ""
        txtcallIIInstamtatpar.Text = ""
        txtcallInstAmtatpar.Text = ""
        txtfullaidupatpar.Text = ""
        txtprofitandloss.Text = ""
        txttotalNumerofsharesissued.Text = ""
        txtallotamtatprem.Text = ""
        txtshareappamtatprem.Text = ""
        txtcallInstAmtatprem.Text = ""
        txtcallIIInstamtatprem.Text = ""
        txtcallIIIInstamtatprem.Text = ""
        txtfullaidupatprem.Text = ""
        txtsecuritiespremiumacc.Text = String.Empty
        txtNumerofsharesissued.Text = ""
        txtsharesallotpaidatpar.Text = String.Empty
        txtsharesallotpaidpremium.Text = String.Empty
        txtsharesallotpaidatpar.Text = ""
        txtsharesallotpaidpremium.Text = ""
        shareallotfixbt.Text = ACTGLOBAL.AddFix
    End Sub

#End Region

#Region "functions and sub"
    ''' <summary>
    ''' Nothing is saved unless Isvalid returns True.
    ''' </summary>
    Private Sub Fix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles shareallotfixbt.Click
        If Isvalid() = True Then
            addIssuedCapitalDetails()
        End If
    End Sub

    ''' <summary>
    ''' DoEvents lets pending window messages run before the save. A new BLL and exception holder
    ''' are used for each save. After success, the updated message shows only if the id set by the
    ''' save is above NULLid, and the form then closes through the dispatcher. On failure, the BLL's
    ''' DatabaseError is shown and the form stays open.
    ''' </summary>
    Private Sub addIssuedCapitalDetails()
        System.Windows.Forms.Application.DoEvents()
        capitalMaster_BLL = New W23ACBLL.IssuedCapitalMaster_BLL
        exceptionissuedcapital = BrasatiaException.BrasatiaException.getNewObject
        If SaveissuedcapitalMasterDetails() Then
            If Isscap_masterid > NULLid Then
                MessageBox.Show(ACTGLOBAL.SucessfullyUpdated, InfoValidationCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            icount = FlagClose
            lvwshrsdetails_flag(icount)
        Else
            MessageBox.Show(exceptionissuedcapital.DatabaseError, InfoValidationCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Copies every control into DataIssuedCapitalMaster. Val reads the leading number of the text
    ''' and yields 0 otherwise, e.g. "12abc" gives 12 and "" gives 0. The three BLL calls run in
    ''' this order, and Insert's result is returned.
    ''' </summary>
    Private Function SaveissuedcapitalMasterDetails() As Boolean
        Dim retValue As Boolean = FalseValue

        With Me
            capitalMaster_BLL.DataIssuedCapitalMaster.Id = Me.Isscap_masterid
            If .ckbdateofallotment.Checked = True Then
                ' The issue date is set only when the date box is checked; otherwise the entity
                ' field is left as the new BLL created it.
                capitalMaster_BLL.DataIssuedCapitalMaster.shrIssuedate = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(.ckbdateofallotment.Value))
            End If
            ' Needs an item selected in the authorised-capital combo; with SelectedIndex -1 the
            ' ItemData lookup fails.
            capitalMaster_BLL.DataIssuedCapitalMaster.AuthcapID = (Val(.cmbauthorizcapital.ItemData(.cmbauthorizcapital.SelectedIndex)))
            capitalMaster_BLL.DataIssuedCapitalMaster.totalshrIssued = Val(.txtNumerofsharesissued.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.totalshrissueothcash = Val(.txttotalNumerofsharesissued.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.fullpaidup_atpar = Val(.txtfullaidupatpar.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.fullpaidup_prm = Val(.txtfullaidupatprem.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.applamount_atpar = Val(.txtshareappamtatpar.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.applamount_prm = Val(.txtshareappamtatprem.Text)
            ' The C1 flag is set only when the application premium is above NULLid, and is cleared
            ' otherwise.
            If CheckNull(.txtshareappamtatprem.Text, "0") > NULLid Then
                capitalMaster_BLL.DataIssuedCapitalMaster.FlagC1 = ACTGLOBAL.C1_flag
            Else
                capitalMaster_BLL.DataIssuedCapitalMaster.FlagC1 = ""
            End If
            capitalMaster_BLL.DataIssuedCapitalMaster.allotamount_atpar = Val(.txtallotamtatpar.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.allotamount_prm = Val(.txtallotamtatprem.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.Istcallamt_atpar = Val(.txtcallInstAmtatpar.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.Istcallamt_prm = Val(.txtcallInstAmtatprem.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.IIndcallamt_atpar = Val(.txtcallIIInstamtatpar.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.IIndcallamt_prm = Val(.txtcallIIInstamtatprem.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.IIIcallamt_atpar = Val(.txtcallIIIInstamtatpar.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.IIIcallamt_prm = Val(.txtcallIIIInstamtatprem.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.FlagN1 = Val(.txtprofitandloss.Text)
            capitalMaster_BLL.DataIssuedCapitalMaster.FlagN2 = Val(.txtsecuritiespremiumacc.Text)
        End With

        capitalMaster_BLL.AddIssuedCapitalMaster()
        capitalMaster_BLL.AddIssuedCapitalMasterRecord()
        retValue = capitalMaster_BLL.Insert(exceptionissuedcapital, InfoRecordId)
        ' InsertedId is read whether or not Insert succeeded, so Isscap_masterid is always
        ' replaced here.
        Isscap_masterid = Me.exceptionissuedcapital.InsertedId
        Return retValue
    End Function

    ''' <summary>
    ''' Rebuilds the list from ShareIssueCapital. Columns are: allotment id, at-par allotment amount
    ''' (left blank unless above NULLid), fixed at par, premium, and fully paid shares.
    ''' issuedCaptialDs must already be set, since Tables is read directly.
    ''' </summary>
    Private Sub fillListView1()
        Me.lvwshrsdetails.Items.Clear()
        Dim itm As ListViewItem
        Dim prefrencerow As DataRow
        Dim allotpaidup As Decimal
        If Not issuedCaptialDs.Tables(ACTGLOBAL.ShareIssueCapital) Is Nothing Then
            For Each prefrencerow In issuedCaptialDs.Tables(ACTGLOBAL.ShareIssueCapital).Rows
                itm = Me.lvwshrsdetails.Items.Add(CheckNull(prefrencerow(ACTGLOBAL.sharesallotmentid), ""))
                allotpaidup = CheckNull(prefrencerow(ACTGLOBAL.allotamount_atpar), "0")
                If allotpaidup > NULLid Then
                    itm.SubItems.Add(DrInfoRecordId(prefrencerow(ACTGLOBAL.allotamount_atpar)))
                Else
                    itm.SubItems.Add("")

                End If
                itm.SubItems.Add(CheckNull(prefrencerow(ACTGLOBAL.sharesAllotfixedAtPar), "0"))
                itm.SubItems.Add(CheckNull(prefrencerow(ACTGLOBAL.shrAllotpremium), "0"))
                itm.SubItems.Add(CheckNull(prefrencerow(ACTGLOBAL.numberoffullyshares), "0"))
            Next
        End If
    End Sub

#End Region

#Region " Control Events "

    ''' <summary>
    ''' Only maximizes the window; no data is loaded here.
    ''' </summary>
    Private Sub frm_issuedcaptial_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' The exit button closes through the dispatcher's FlagClose branch.
    ''' </summary>
    Private Sub Exists_Click(ByVal sender As Object, ByVal e As EventArgs) Handles shareallotexitbt.Click
        icount = FlagClose
        lvwshrsdetails_flag(icount)
    End Sub

    ''' <summary>
    ''' Escape closes the form through the same dispatcher path as the exit button.
    ''' </summary>
    Private Sub frm_issuedcaptial_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            icount = ACTGLOBAL.FlagClose
            lvwshrsdetails_flag(icount)
        End If
    End Sub

#End Region

End Class
