Imports System.Windows.Forms
Imports WebControl
Imports Brasatia.Web.WebUtil23AC
Imports W23ACBLL
Imports Brasatia
Partial Public Class frm_FormGNL2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wait form shown by Load_Data while master data is fetched and the combos are filled; a new
    ''' instance is created on each load and disposed at its end.
    ''' </summary>
    Private _Frm As frm_wait
    Private _bll As FormGNL2_BLL
    Private _sFrmType As String
    ''' <summary>
    ''' Defaults to -1 when Sendoption is called without an ID.
    ''' </summary>
    Private _FormGNL2_ID As Integer
    ''' <summary>
    ''' Year passed to the master-data query; Sendoption sets it from gsCPNY_FSC, so Sendoption must
    ''' run before getMasterdata.
    ''' </summary>
    Private _iSelectedYear As Integer
    ''' <summary>
    ''' Master data for the company and year, shared by every combo builder and name lookup below;
    ''' all of them return empty results while it is Nothing.
    ''' </summary>
    Private m_ds As DataSet

    ''' <summary>
    ''' Open form With selected condition.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, Optional ByVal FormGNL2_ID As Int32 = -1)
        SetLanguage(Me)
        _sFrmType = FrmType
        _iSelectedYear = gsCPNY_FSC
        _FormGNL2_ID = FormGNL2_ID
        ' The record shown and saved (0 for a new one), its form type and the year chosen.
        XFrmType = FrmType
        XCode = Math.Max(FormGNL2_ID, 0)
        W_YEAR = _iSelectedYear
        fromYear = _iSelectedYear
        toyear = _iSelectedYear + 1
        buildComboTaxYear()
        ' Only the sFrm_AdtYrEndDate type checks the radio button and locks the date picker; the
        ' label is hidden on both branches.
        If _sFrmType = sFrm_AdtYrEndDate Then
            CType(rad_AdtYrEndDate, System.Windows.Forms.RadioButton).Checked = True
            dtp_AdtYrEndDate.Enabled = False
            lbl_AdtYrEndDate.Visible = False
        Else
            lbl_AdtYrEndDate.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Shows the wait form and yields with DoEvents so it can paint, then fills the combos.
    ''' getMasterdata must come first because every builder reads m_ds.
    ''' </summary>
    Private Sub Load_Data()
        _Frm = New frm_wait
        Try
            _Frm.Show()
            Application.DoEvents()
            getMasterdata()
            buildComboName()
            buildComboNameOfAuditor()
            CmbNameOfSubsidiariesSelectedIndexChanged()
        Finally
            _Frm.Hide()
            _Frm.Dispose()
            Application.DoEvents()
        End Try
    End Sub
#Region "Initial Data"
    Private Sub getMasterdata()
        _bll = New FormGNL2_BLL
        m_ds = _bll.GetMasterdata(gsCPNY_CODE, _iSelectedYear)
        ' The business-layer object is used for this single query and then released; each load
        ' creates a new one.
        _bll = Nothing
    End Sub
#End Region

#Region "Build HTML"
    Private Sub buildComboName()
        cmb_NameThai.Items.Clear()
        cmb_NameThai.ItemData.Clear()

        Dim tmp_lang As String

        If Not m_ds Is Nothing Then
            If Not m_ds.Tables(Tbl_SPR) Is Nothing Then
                For Each dr As DataRow In m_ds.Tables(Tbl_SPR).Rows
                    ' The row's LANGUAGE value is used as an LNID key into the language table.
                    ' When no language record matches, the result is an empty string, and that row
                    ' still counts as Thai.
                    tmp_lang = If(CStr(get_nvl(dr("LANGUAGE"))).Trim = "", "", get_FullName(CInt(get_nvl(dr("LANGUAGE")))))
                    ' Comparison is on the trimmed, lower-cased language name, so "Thai " or
                    ' "THAILAND" also match.
                    If tmp_lang.Trim.ToLower = "" Or tmp_lang.Trim.ToLower = "thai" Or tmp_lang.Trim.ToLower = "THAI" Or tmp_lang.Trim.ToLower = "thailand" Or _
                        tmp_lang.Trim.ToLower = "ภาษาไทย" Or tmp_lang.Trim.ToLower = "ไทย" Or tmp_lang.Trim.ToLower = "ประเทศไทย" Then
                        ' Thai matches get proper-cased names in cmb_NameThai; every row, Thai or
                        ' not, is also added unchanged to cmb_NameAll below. Items and ItemData
                        ' are filled in step, so an item's index also indexes its spr_ID.
                        cmb_NameThai.Items.Add(StrConv(get_FullName(get_nvl((dr("FIRSTNAME"))), get_nvl((dr("MIDNAME"))), get_nvl((dr("LASTNAME")))), vbProperCase, AppThaiBroker))
                        cmb_NameThai.ItemData.Add(get_nvl((dr("spr_ID"))))
                    End If
                    cmb_NameAll.Items.Add(get_FullName(get_nvl((dr("FIRSTNAME"))), get_nvl((dr("MIDNAME"))), get_nvl((dr("LASTNAME")))))
                    cmb_NameAll.ItemData.Add(get_nvl((dr("spr_ID"))))
                Next
            End If
        End If

        ' A list with exactly one entry is pre-selected; an empty list or one with several entries
        ' is left with no selection.
        If cmb_NameThai.Items.Count = 1 Then
            cmb_NameThai.SelectedIndex = 0
        Else
            cmb_NameThai.SelectedIndex = -1
        End If
        If cmb_NameAll.Items.Count = 1 Then
            cmb_NameAll.SelectedIndex = 0
        Else
            cmb_NameAll.SelectedIndex = -1
        End If
    End Sub
    ''' <summary>
    ''' Joins the non-blank trimmed parts, each followed by a space, so the result keeps a trailing
    ''' space: "Ann", " ", "Lee" gives "Ann Lee ". All-blank input returns an empty string.
    ''' </summary>
    Private Function get_FullName(ByVal FrstName As String, ByVal MdlName As String, ByVal LstName As String) As String
        Dim tmp_Name As String = ""
        If FrstName.Trim <> "" Then
            tmp_Name = FrstName.Trim & " "
        End If
        If MdlName.Trim <> "" Then
            tmp_Name = tmp_Name & MdlName.Trim & " "
        End If
        If LstName.Trim <> "" Then
            tmp_Name = tmp_Name & LstName.Trim & " "
        End If
        Return tmp_Name
    End Function
    ''' <summary>
    ''' Overload taking an ID: returns the LANGUAGE text of the first row whose LNID equals the ID,
    ''' or an empty string.
    ''' </summary>
    Private Function get_FullName(ByVal iSpr_ID As Int32) As String
        Dim tmp_res As String = ""
        If Not m_ds Is Nothing Then
            If Not m_ds.Tables(Tbl_SPR_LANGUAGE) Is Nothing Then
                Dim dr() As DataRow = m_ds.Tables(Tbl_SPR_LANGUAGE).Select("LNID = " & iSpr_ID)
                If dr.Length > 0 Then
                    tmp_res = get_nvl(dr(0).Item("LANGUAGE"))
                End If
            End If
        End If
        Return tmp_res
    End Function
    Private Function get_SprName(ByVal iSpr_ID As Int32) As String
        Dim tmp_res As String = ""
        If Not m_ds Is Nothing Then
            If Not m_ds.Tables(Tbl_SPR) Is Nothing Then
                ' The filter is built by concatenating the integer into a DataTable.Select
                ' expression; only the first match is used.
                Dim dr() As DataRow = m_ds.Tables(Tbl_SPR).Select("ORID = " & iSpr_ID)
                If dr.Length > 0 Then
                    tmp_res = get_FullName(get_nvl(dr(0).Item("FIRSTNAME")), get_nvl(dr(0).Item("MIDNAME")), get_nvl(dr(0).Item("LASTNAME")))
                End If
            End If
        End If
        Return tmp_res
    End Function
    Private Function get_Name_ADR(ByVal iSpr_ID As Int32) As String
        Dim tmp_res As String = ""
        If Not m_ds Is Nothing Then
            If Not m_ds.Tables(Tbl_ADRS_AdtRpt) Is Nothing Then
                ' Returns the auditor's report position for the first row whose ADID matches, or
                ' an empty string.
                Dim dr() As DataRow = m_ds.Tables(Tbl_ADRS_AdtRpt).Select("ADID = " & iSpr_ID)
                If dr.Length > 0 Then
                    tmp_res = get_nvl(dr(0).Item("AdtReportPosition"))
                End If
            End If
        End If
        Return tmp_res
    End Function

    Private Sub buildComboNameOfAuditor()
        cmb_NameOfAuditor.Items.Clear()
        cmb_NameOfAuditor.ItemData.Clear()
        Dim dr As DataRow
        If Not m_ds Is Nothing Then
            If Not m_ds.Tables(Tbl_ADRS_AdtRpt) Is Nothing Then
                For Each dr In m_ds.Tables(Tbl_ADRS_AdtRpt).Rows
                    ' Raw column values are added without get_nvl. Items, ItemData and ItemData1
                    ' are filled in parallel, so one index gives the position, spr_ID and BNAME1
                    ' of the same row.
                    cmb_NameOfAuditor.Items.Add(dr("AdtReportPosition"))
                    cmb_NameOfAuditor.ItemData.Add(dr("spr_ID"))
                    cmb_NameOfAuditor.ItemData1.Add(dr("BNAME1"))
                Next
            End If
        End If

        If cmb_NameOfAuditor.Items.Count = 1 Then
            cmb_NameOfAuditor.SelectedIndex = 0
        Else
            cmb_NameOfAuditor.SelectedIndex = -1
        End If
    End Sub

#End Region

    Private Sub frm_FormGNL2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_FormGNL2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        ' Data loading is handed to the background worker once the window is set to its normal
        ' state.
        __n0ce3940bebf2b22a5d2108ec.RunWorkerAsync()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click, __nca358758f6d27e6cf4527293.Click
        Me.Close()
    End Sub

    Private Sub btn_WordUploadtemp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_WordUploadtemp.Click
        ' The template is uploaded only when check_word_3tier returns True; otherwise the click
        ' does nothing.
        If check_word_3tier() = True Then
            Uploadtemp()
        End If
    End Sub

End Class
