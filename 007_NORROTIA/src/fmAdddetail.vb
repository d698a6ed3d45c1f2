Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.SqlClient
Imports W23ACBLL
Imports WebControlCS.UtilHelper
Imports BrasatiaException.BrasatiaException
Imports WebControl.WebCombo
Imports WebControl.WebTextBox


''' <summary>
''' Window for entering extra share-transfer details for one share category and one holder. On load,
''' the category list, holder ledger, applicant names and saved form rows are read into datasets.
''' Picking a category fills the holder list. Picking a holder clears the fields and loads any saved
''' row for that pair. Saving then inserts or updates depending on whether a row was found.
''' </summary>
Public Class fmAdddetail

    ''' <summary>
    ''' Parameterless signature so _loaddata can be marshalled onto the UI thread with Invoke or
    ''' BeginInvoke.
    ''' </summary>
    Private Delegate Sub DOINVOKER_S()

    ''' <summary>
    ''' Authorized-capital dataset (table tblAuthorized_Captal), read by both getctshare and
    ''' _getnamecompany; each item's text comes from its Amount column and its key from its Id
    ''' column.
    ''' </summary>
    Dim _ds_trnsfshear As DataSet
    Dim _webexpction As BrasatiaException.BrasatiaException
    Dim _tarnsadd As W23ACBLL.TarnsAddintional_BLL
    Dim _AuthCapital_BLL As W23ACBLL.AuthCapital_BLL
    Dim _ds_authcatveg As DataSet
    Dim _shareledgerfolio_BLL As W23ACBLL.ShareLedgerFolio_BLL
    Dim _ds_namehol As DataSet
    Dim _applicant_BLL As W23ACBLL.ApplicantMas_BLL
    Dim _ds_namecomp As DataSet
    Dim _ds_formdata As DataSet

    ''' <summary>
    ''' Holds 0 while no saved row is loaded; _setformthisdata sets it to that row's Id, and
    ''' btn_save_Click then routes to the update path.
    ''' </summary>
    Dim _modetrns As Integer = 0
    ''' <summary>
    ''' _catid, _memid and _iflags1 are a snapshot taken on the last complete holder selection and
    ''' passed to the change-check view; each is reset to 0 whenever the holder selection changes.
    ''' </summary>
    Dim _catid As Integer
    Dim _memid As Integer = 0
    Dim _iflags1 As Integer = 0


    ''' <summary>
    ''' Replaces _ds_trnsfshear with the result of GetDataList, using a fresh exception holder, then
    ''' drops both helper references.
    ''' </summary>
    Private Sub getAutCaptal()
        _webexpction = getNewObject()
        _ds_trnsfshear = New DataSet
        _AuthCapital_BLL = New AuthCapital_BLL
        _ds_trnsfshear = _AuthCapital_BLL.GetDataList(vvs, _webexpction)
        _AuthCapital_BLL = Nothing
        _webexpction = Nothing
    End Sub
    Private Sub getnamecmp()
        _webexpction = getNewObject()
        _applicant_BLL = New ApplicantMas_BLL
        _ds_namecomp = _applicant_BLL.GetDatalist(vvs, _webexpction)
        _applicant_BLL = Nothing
        _webexpction = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds the category combo; Items and ItemData are parallel lists, so index i in one always
    ''' pairs with index i in the other.
    ''' </summary>
    Private Sub getctshare()
        Me.cmb_CategoryOfShare.Items.Clear()
        cmb_CategoryOfShare.ItemData.Clear()
        ' Index 0 is always the "all" entry with key "0"; setting SelectedIndex to 0 at the end
        ' raises SelectedIndexChanged for it.
        Dim _indexed As Integer = Me.cmb_CategoryOfShare.Items.Add("ทั้งหมด")
        cmb_CategoryOfShare.ItemData.Add("0")
        If _ds_trnsfshear IsNot Nothing Then
            If _ds_trnsfshear.Tables("WEBTB_Issued_Capital_Master") IsNot Nothing Then
                For Each _dr As DataRow In _ds_trnsfshear.Tables("WEBTB_Issued_Capital_Master").Rows
                    Dim _indexed2 As Integer = Me.cmb_CategoryOfShare.Items.Add(DecryptData(_dr("shrclassname")))
                    Me.cmb_CategoryOfShare.ItemData.Add(_dr("Id"))
                Next

            End If
        End If
        cmb_CategoryOfShare.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Loads the share-ledger rows used to fill the holder combo into _ds_namehol.
    ''' </summary>
    Private Sub getctshareholdertrans()
        _webexpction = getNewObject()
        _shareledgerfolio_BLL = New ShareLedgerFolio_BLL
        _ds_namehol = _shareledgerfolio_BLL.GetDataListTransname(vvs, _webexpction)
        _shareledgerfolio_BLL = Nothing
        _webexpction = Nothing
    End Sub

    ''' <summary>
    ''' Fills the holder combo with ledger rows whose flgsex equals the given category key, for
    ''' example key 3 gives the filter "flgsex=3". Items, ItemData1 (flag1) and ItemData (seelotid)
    ''' stay parallel by index, and any exception leaves the combo as far as it got.
    ''' </summary>
    Private Sub _getnameholder(ByVal _idx As Integer)
        Try


            Me.Cmb_CtNm.ItemData.Clear()

            Cmb_CtNm.Items.Clear()
            Me.Cmb_CtNm.ItemData1.Clear()
            If _ds_namehol IsNot Nothing Then
                If _ds_namehol.Tables("tbl") IsNot Nothing Then
                    If _ds_namehol.Tables("tbl").Rows.Count > 0 Then
                        Dim _valcheck As New ArrayList
                        Dim _dr() As DataRow = _ds_namehol.Tables("tbl").Select("flgsex=" & _idx)
                        For _i = 0 To _dr.Length - 1
                            ' Only the first row per CardNum is shown; later rows with the same
                            ' CardNum are skipped, so their flag1 and seelotid are never offered.
                            If _valcheck.Contains(DecryptData(_dr(_i)("CardNum"), "String")) = False Then
                                _valcheck.Add(DecryptData(_dr(_i)("CardNum"), "String"))
                                ' Display text is the applicant name looked up by flag1; if no
                                ' applicant matches, getnamesh returns Nothing.
                                Dim _indexed As Integer = Cmb_CtNm.Items.Add(getnamesh(DecryptData(_dr(_i)("flag1"), "Long")))
                                Dim _c As Integer = Me.Cmb_CtNm.ItemData1.Add(DecryptData(_dr(_i)("flag1"), "Long"))
                                Dim _b As Integer = Me.Cmb_CtNm.ItemData.Add(DecryptData(_dr(_i)("seelotid"), "Long"))
                            End If
                        Next
                        

                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the ffullnam of the tblApplicnatMas row whose Id equals e, or Nothing when the
    ''' dataset, table or row is missing.
    ''' </summary>
    Private Function getnamesh(ByVal e As Integer) As String
        getnamesh = Nothing
        If _ds_namecomp IsNot Nothing Then
            If _ds_namecomp.Tables("ApplicantMaster") IsNot Nothing Then

                If _ds_namecomp.Tables("ApplicantMaster").Rows.Count > 0 Then
                    Dim _dr() As DataRow = _ds_namecomp.Tables("ApplicantMaster").Select("Id=" & e)
                    If _dr.Length > 0 Then
                        Return DecryptData(_dr(0)("FirstApplicantName"), "String")
                    End If
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Order matters: getctshare reads _ds_trnsfshear, so getAutCaptal must run first, and
    ''' _getformthisday fills _ds_formdata for later holder selections.
    ''' </summary>
    Private Sub _loaddata()
        Call getAutCaptal()
        Call getctshare()
        Call getctshareholdertrans()
        Call getnamecmp()
        Call _getformthisday()
    End Sub
    ''' <summary>
    ''' Because DoWork runs on a worker thread, InvokeRequired is true there and Invoke runs the
    ''' whole load synchronously on the UI thread while the worker waits. Cancellation is checked
    ''' only once, before that.
    ''' </summary>
    Private Sub bkw_loaddata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork
        If Me.bkw_loaddata.CancellationPending Then Exit Sub

        If Me.InvokeRequired Then
            Me.Invoke(New DOINVOKER_S(AddressOf _loaddata))
        Else
            Dim _result As IAsyncResult = Me.BeginInvoke(New DOINVOKER_S(AddressOf _loaddata))
        End If
    End Sub

    ''' <summary>
    ''' Starts the background load; the combos stay empty until _loaddata has run on the UI thread.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.bkw_loaddata.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Passes the selected category's ItemData key, not its index, to _getnameholder.
    ''' </summary>
    Private Sub cmb_CategoryOfShare_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_CategoryOfShare.SelectedIndexChanged
        Call _getnameholder(Me.cmb_CategoryOfShare.ItemData(Me.cmb_CategoryOfShare.SelectedIndex))
    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click

        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds a new record from the current selections and fields and inserts it. Category, member
    ''' and flag come from the parallel ItemData lists at the selected indexes; btn_save_Click calls
    ''' it only while both combos have a selection. A success message appears only when Insert
    ''' returns True, and the saved row is then loaded so a second save updates it.
    ''' </summary>
    Private Sub _saveShareTrans()
        _webexpction = getNewObject()
        _tarnsadd = New TarnsAddintional_BLL
        _tarnsadd.Data_Trnsadd.catId = DecryptData(Me.cmb_CategoryOfShare.ItemData(cmb_CategoryOfShare.SelectedIndex), "Long")
        _tarnsadd.Data_Trnsadd.MemberId = DecryptData(Me.Cmb_CtNm.ItemData(Me.Cmb_CtNm.SelectedIndex), "Long")
        _tarnsadd.Data_Trnsadd.FlagN1 = DecryptData(Me.Cmb_CtNm.ItemData1(Me.Cmb_CtNm.SelectedIndex), "Long")

        _tarnsadd.Data_Trnsadd.Namegard = DecryptData(Me.Txt_consi.Text, "String")
        ' Only checked date pickers are copied, converted by DateToNumber and Convert.ToInt64;
        ' unchecked ones leave the field as the new object holds it.
        If Me.dtt_regiss.Checked Then
            _tarnsadd.Data_Trnsadd.dobminor = Convert.ToInt64(DateToNumber(Me.dtt_regiss.Value))
        End If
        If Me.dt_becom.Checked Then
            _tarnsadd.Data_Trnsadd.datebcom = Convert.ToInt64(DateToNumber(Me.dt_becom.Value))
        End If
        If Me.dt_cession.Checked Then
            _tarnsadd.Data_Trnsadd.datecess = Convert.ToInt64(DateToNumber(Me.dt_cession.Value))
        End If
        If Me.dt_section.Checked Then
            _tarnsadd.Data_Trnsadd.datedecsec = Convert.ToInt64(DateToNumber(Me.dt_section.Value))
        End If
        _tarnsadd.Data_Trnsadd.Nameowner = DecryptData(Me.Txt_Nameow.Text, "String")
        _tarnsadd.Data_Trnsadd.Addressowner = DecryptData(Me.Txt_Addow.Text, "String")
        _tarnsadd.Data_Trnsadd.Noshrake = DecryptData(Me.Txt_noshrrek.Text, "Long")
        _tarnsadd.Data_Trnsadd.Recordline = DecryptData(Me.Txt_recod.Text, "String")
        _tarnsadd.Data_Trnsadd.consid = DecryptData(Me.Txt_covb.Text, "String")
        _tarnsadd.Data_Trnsadd.lock = DecryptData(Me.Txt_lock.Text, "String")

        ' Both Add calls run after every field is set and before Insert.
        _tarnsadd.AddTransofShare()
        _tarnsadd.AddparentShareTrans()

        If (_tarnsadd.Insert(_webexpction, vvs)) Then

            MessageBox.Show("เพิ่มข้อมูลซื้อขายสำเร็จ", vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Call _getformthisday()
            Call _setformthisdata(Me.cmb_CategoryOfShare.ItemData(cmb_CategoryOfShare.SelectedIndex), Me.Cmb_CtNm.ItemData(Cmb_CtNm.SelectedIndex))
        End If
    End Sub


    ''' <summary>
    ''' Same steps as _saveShareTrans, except that Id is set from _modetrns, so it only runs after
    ''' _setformthisdata found a saved row.
    ''' </summary>
    Private Sub _updateShareTrans()
        _webexpction = getNewObject()
        _tarnsadd = New TarnsAddintional_BLL
        _tarnsadd.Data_Trnsadd.Id = _modetrns
        _tarnsadd.Data_Trnsadd.catId = DecryptData(Me.cmb_CategoryOfShare.ItemData(cmb_CategoryOfShare.SelectedIndex), "Long")
        _tarnsadd.Data_Trnsadd.MemberId = DecryptData(Me.Cmb_CtNm.ItemData(Me.Cmb_CtNm.SelectedIndex), "Long")
        _tarnsadd.Data_Trnsadd.FlagN1 = DecryptData(Me.Cmb_CtNm.ItemData1(Me.Cmb_CtNm.SelectedIndex), "Long")

        _tarnsadd.Data_Trnsadd.Namegard = DecryptData(Me.Txt_consi.Text, "String")
        If Me.dtt_regiss.Checked Then
            _tarnsadd.Data_Trnsadd.dobminor = Convert.ToInt64(DateToNumber(Me.dtt_regiss.Value))
        End If
        If Me.dt_becom.Checked Then
            _tarnsadd.Data_Trnsadd.datebcom = Convert.ToInt64(DateToNumber(Me.dt_becom.Value))
        End If
        If Me.dt_cession.Checked Then
            _tarnsadd.Data_Trnsadd.datecess = Convert.ToInt64(DateToNumber(Me.dt_cession.Value))
        End If
        If Me.dt_section.Checked Then
            _tarnsadd.Data_Trnsadd.datedecsec = Convert.ToInt64(DateToNumber(Me.dt_section.Value))
        End If
        _tarnsadd.Data_Trnsadd.Nameowner = DecryptData(Me.Txt_Nameow.Text, "String")
        _tarnsadd.Data_Trnsadd.Addressowner = DecryptData(Me.Txt_Addow.Text, "String")
        _tarnsadd.Data_Trnsadd.Noshrake = DecryptData(Me.Txt_noshrrek.Text, "Long")
        _tarnsadd.Data_Trnsadd.Recordline = DecryptData(Me.Txt_recod.Text, "String")
        _tarnsadd.Data_Trnsadd.consid = DecryptData(Me.Txt_covb.Text, "String")
        _tarnsadd.Data_Trnsadd.lock = DecryptData(Me.Txt_lock.Text, "String")
        _tarnsadd.AddTransofShare()

        _tarnsadd.AddparentShareTrans()

        If (_tarnsadd.Insert(_webexpction, vvs)) Then

            MessageBox.Show("แก้ไขข้อมูลซื้อขายสำเร็จ", vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' _modetrns &gt; 0 means the current category and holder pair already has a saved row.
    ''' </summary>
    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_save.Click
        If Me.cmb_CategoryOfShare.SelectedIndex < 0 Or Me.Cmb_CtNm.SelectedIndex < 0 Then Exit Sub
        If _modetrns > 0 Then
            _updateShareTrans()
        Else
            _saveShareTrans()
        End If

    End Sub



    ''' <summary>
    ''' Reloads all saved form rows into _ds_formdata; called again on each holder change so rows
    ''' saved since loading are seen.
    ''' </summary>
    Private Sub _getformthisday()
        _tarnsadd = New TarnsAddintional_BLL
        _ds_formdata = _tarnsadd.Getformdata(vvs)
        _tarnsadd = Nothing
    End Sub
    ''' <summary>
    ''' Finds the saved row where Category is e and xChbxId is e1 (the holder's seelotid). If found,
    ''' it fills every field, records its Id in _modetrns and switches the button caption to edit;
    ''' if not, it keeps the save caption and leaves the cleared fields.
    ''' </summary>
    Private Sub _setformthisdata(ByVal e As Integer, ByVal e1 As Integer)
        If _ds_formdata IsNot Nothing Then
            If _ds_formdata.Tables("groupId") IsNot Nothing Then
                Dim _dr() As DataRow = _ds_formdata.Tables("groupId").Select("Category=" & e & " and  xChbxId=" & e1)
                If _dr.Length > 0 Then

                    Me.Txt_consi.Text = DecryptData(_dr(0)("Namegard"), "String")

                    ' A date is restored only when its stored value is above 0; otherwise the
                    ' picker stays unchecked from cleardata, so saving again does not write that
                    ' date.
                    If DecryptData(_dr(0)("dobminor"), "Double") > 0 Then
                        Me.dtt_regiss.Value = NumberToDate(_dr(0)("dobminor"))
                        Me.dtt_regiss.Checked = True
                    End If
                    If DecryptData(_dr(0)("datebcom"), "Double") > 0 Then
                        Me.dt_becom.Value = NumberToDate(_dr(0)("datebcom"))
                        Me.dt_becom.Checked = True
                    End If
                    If DecryptData(_dr(0)("datecess"), "Double") > 0 Then
                        Me.dt_cession.Value = NumberToDate(_dr(0)("datecess"))
                        Me.dt_cession.Checked = True
                    End If
                    If DecryptData(_dr(0)("datedecsec"), "Double") > 0 Then
                        Me.dt_section.Value = NumberToDate(_dr(0)("datedecsec"))
                        Me.dt_section.Checked = True
                    End If

                    Me.Txt_Nameow.Text = DecryptData(_dr(0)("Nameowner"), "String")
                    Me.Txt_Addow.Text = DecryptData(_dr(0)("Addressowner"), "String")
                    Me.Txt_noshrrek.Text = DecryptData(_dr(0)("Noshrake"), "String")
                    Me.Txt_recod.Text = DecryptData(_dr(0)("Recordline"), "String")
                    Me.Txt_covb.Text = DecryptData(_dr(0)("consid"), "String")
                    Me.Txt_lock.Text = DecryptData(_dr(0)("lock"), "String")
                    ' The Id is read as a String and implicitly converted into the Integer field.
                    _modetrns = DecryptData(_dr(0)("Id"), "String")
                    btn_save.Text = "แก้ไข"

                Else
                    btn_save.Text = "บันทึก"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the Amount text of the category with Id e, or "" when not found.
    ''' </summary>
    Private Function _getnamecompany(ByVal e As Integer) As String
        _getnamecompany = ""
        If _ds_trnsfshear IsNot Nothing Then
            If _ds_trnsfshear.Tables("WEBTB_Issued_Capital_Master") IsNot Nothing Then
                Dim _dr() As DataRow = _ds_trnsfshear.Tables("WEBTB_Issued_Capital_Master").Select("Id=" & e)
                If _dr.Length > 0 Then
                    Return DecryptData(_dr(0)("Amount"), "String")
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Resets the snapshot, then reloads the form for the new pair only when a real category and a
    ''' holder are both selected.
    ''' </summary>
    Private Sub Cmb_CtNm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_CtNm.SelectedIndexChanged
        _catid = 0
        _memid = 0
        _iflags1 = 0
        ' Comparison binds left to right, so the second test is (SelectedIndex < 0) = False,
        ' meaning a holder is selected; for example category index 0 ("all") skips the reload and
        ' keeps the fields as they were.
        If Me.cmb_CategoryOfShare.SelectedIndex > 0 And Me.Cmb_CtNm.SelectedIndex < 0 = False Then

            _catid = Me.cmb_CategoryOfShare.ItemData(cmb_CategoryOfShare.SelectedIndex)
            _memid = Me.Cmb_CtNm.ItemData(Cmb_CtNm.SelectedIndex)
            _iflags1 = Me.Cmb_CtNm.ItemData1(Cmb_CtNm.SelectedIndex)

            _modetrns = 0
            Call cleardata()
            ' Refetching before _setformthisdata means a record saved earlier in this session is
            ' found and opens in edit mode.
            Call _getformthisday()
            Call _setformthisdata(Me.cmb_CategoryOfShare.ItemData(cmb_CategoryOfShare.SelectedIndex), Me.Cmb_CtNm.ItemData(Cmb_CtNm.SelectedIndex))
        End If
    End Sub

    ''' <summary>
    ''' Empties every entry field and unchecks all four dates; _modetrns is reset by the caller, not
    ''' here.
    ''' </summary>
    Private Sub cleardata()
        Me.Txt_consi.Text = ""
        Me.dtt_regiss.Checked = False
        Me.dt_becom.Checked = False
        Me.dt_cession.Checked = False
        Me.dt_section.Checked = False

        Me.Txt_Nameow.Text = ""
        Me.Txt_Addow.Text = ""
        Me.Txt_noshrrek.Text = ""
        Me.Txt_recod.Text = ""
        Me.Txt_covb.Text = ""

        Me.Txt_lock.Text = ""


    End Sub

    ''' <summary>
    ''' Collects the current field values as strings and opens princhg modally. An unchecked date is
    ''' sent as "", and the snapshot ids are 0 when no complete holder selection has been made.
    ''' </summary>
    Private Sub btn_trans_Click(sender As Object, e As EventArgs) Handles btn_trans.Click
        Dim _linedate As String
        Dim _dtbecom As String
        Dim _dtndc0e9 As String
        Dim _nf29979 As String
        Dim _ksh As String
        Dim _dtnewbecomd As String

        If Me.dtt_regiss.Checked Then
            _linedate = DateToNumber(Me.dtt_regiss.Value)
        Else
            _linedate = ""
        End If
        If Me.dt_becom.Checked Then
            _dtbecom = DateToNumber(Me.dt_becom.Value)
        Else
            _dtbecom = ""
        End If
        If Me.dt_section.Checked Then
            _dtnewbecomd = DateToNumber(Me.dt_section.Value)
        Else
            _dtnewbecomd = ""
        End If
        ' Owner text is the name, a space and the address, but only when the name is non-blank;
        ' otherwise it is "" even if an address is entered.
        If DecryptData(Me.Txt_Nameow.Text, "String").ToString.Trim.Length > 0 Then
            _nf29979 = DecryptData(Me.Txt_Nameow.Text, "String") & " " & DecryptData(Me.Txt_Addow.Text, "String")
        Else
            _nf29979 = ""
        End If
        _ksh = DecryptData(Me.Txt_noshrrek.Text, "String")
        If Me.dt_cession.Checked Then
            _dtndc0e9 = DateToNumber(Me.dt_cession.Value)
        Else
            _dtndc0e9 = ""
        End If

        Dim _sheet_transfer_NewForm As princhg = New princhg

        _sheet_transfer_NewForm.sendoption("สัญชาติ", 1, _memid, _catid, _iflags1, _linedate, _dtbecom, _dtnewbecomd, _nf29979, "", _ksh, DecryptData(Me.Txt_recod.Text, "String"), _dtndc0e9)

        Dim result As DialogResult = _sheet_transfer_NewForm.ShowDialog
        _sheet_transfer_NewForm = Nothing


    End Sub

    ''' <summary>
    ''' Deletes by the selected category key alone, so the holder selection plays no part; at index
    ''' 0 the key passed is "0".
    ''' </summary>
    Private Sub btn_dele_Click(sender As Object, e As EventArgs) Handles Button1.Click
        _webexpction = getNewObject()
        _tarnsadd = New TarnsAddintional_BLL
        ' The warning-icon message appears only when Deletedataadd returns True; the fields on
        ' screen are not cleared either way.
        If (_tarnsadd.Deletedataadd(cmb_CategoryOfShare.ItemData(cmb_CategoryOfShare.SelectedIndex), vvs, _webexpction)) Then

            MessageBox.Show("ลบข้อมูลซื้อขายเรียบร้อย", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        _tarnsadd = Nothing
    End Sub
End Class
