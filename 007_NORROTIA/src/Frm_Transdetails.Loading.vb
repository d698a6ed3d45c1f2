Imports W23ACBLL

Partial Public Class Frm_Transdetails
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_contactno As WebControl.WebTextBox
    Friend WithEvents txt_mobileno As WebControl.WebTextBox
    Friend WithEvents lbl_mobileno As System.Windows.Forms.Label
    Friend WithEvents lbl_phoneno As System.Windows.Forms.Label
    Friend WithEvents lbl_countryphone As System.Windows.Forms.Label
    Friend WithEvents lbl_cntrymobile As System.Windows.Forms.Label
    Friend WithEvents Cmb_sts As WebControl.WebCombo
    Friend WithEvents lbl_chkmailadd As System.Windows.Forms.Label
    Friend WithEvents lbl_chkrinpopt As System.Windows.Forms.Label
    Friend WithEvents lbl_chklgbenef As System.Windows.Forms.Label
    ''' <summary>
    ''' Filled by Load_shareledgFolio with three index-aligned lists: Items holds the folio text,
    ''' ItemData1 the Shareledgerid and ItemData the Transactionnameid of the same row.
    ''' </summary>
    Friend WithEvents Cmb_tslglf As WebControl.WebCombo
    Friend WithEvents txt_tel As WebControl.WebTextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lbl_phone As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_remarks As WebControl.WebTextBox
    Friend WithEvents dtp15 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_rinpopt As WebControl.WebTextBox
    Friend WithEvents txt_chklgl As WebControl.WebTextBox
    Friend WithEvents lbl_fax As System.Windows.Forms.Label
    Friend WithEvents LblAddressType As System.Windows.Forms.Label
    Friend WithEvents lbl_pername3 As System.Windows.Forms.Label
    Friend WithEvents Txt_gname1 As WebControl.WebTextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Cmb_countryofres As WebControl.WebCombo
    Friend WithEvents Label62 As System.Windows.Forms.Label
    ''' <summary>
    ''' Filled by Load_shareledgFolioform the same way as Cmb_tslglf, from the same folio table and
    ''' filter.
    ''' </summary>
    Friend WithEvents Cmb_sharecls As WebControl.WebCombo
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents Rdbbeneficiary As WebControl.WebRadioButton
    Friend WithEvents RadioButton4 As WebControl.WebRadioButton
    ''' <summary>
    ''' Its caption is set by Sendoption and tells whether the record is new or existing.
    ''' </summary>
    Friend WithEvents Cmdsave1 As System.Windows.Forms.Button
    Friend WithEvents Cmdprint7 As System.Windows.Forms.Button
    Friend WithEvents Cmb_countryphone As WebControl.WebCombo
    ''' <summary>
    ''' Started by the Load handler so the form can show before its data is fetched.
    ''' </summary>
    Friend WithEvents BgvWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents txt_fname2 As WebControl.WebTextBox
    Friend WithEvents TextBox16 As WebControl.WebTextBox
    Friend WithEvents Txt_Fname1 As WebControl.WebTextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Txt_gender As WebControl.WebTextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txt_Promotername As WebControl.WebTextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents SaveFile As System.Windows.Forms.Button
    Friend WithEvents PrintFile As System.Windows.Forms.Button
    ''' <summary>
    ''' Puts the form in save or update mode. Culture settings are applied first, then both ids are
    ''' stored. An Id above zero means an existing record: its transfer is loaded, and the button reads
    ''' "Update". Zero or a negative Id gives "Save".
    ''' </summary>
    Public Sub Sendoption(ByVal Id As Integer, ByVal ApplicantId As Integer)
        Dim lngapplicantcntrlid As Object
        Dim lngregvalue As Integer
        Try
            ApplyCultureSettings(Me)
            lngregvalue = Id
            lngapplicantcntrlid = ApplicantId
            ' The transfer worked on: the saved transfers, from which FillGridDetails fills the screen once its lists are loaded.
            Tansferid = lngregvalue
            If lngregvalue > 0 Then dt = New W23ACDALC.BaseDALC(lngcmpcd).GetData(New Dictionary(Of String, String) From {{ConstSET.TblAllot, "SELECT * FROM " & ConstSET.TblAllot}}, BrasatiaException.BrasatiaException.getNewObject())
            If lngregvalue > 0 Then
                Me.Cmdsave1.Text = "Update"
            Else
                Me.Cmdsave1.Text = "Save"
            End If
        Catch ex As Exception
            Dim strError As String
            strError = ex.Message.ToString()
        End Try
    End Sub
    Private Sub Frm_Transdetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is maximized before the worker starts. RunWorkerAsync raises an
        ' InvalidOperationException if the worker is still busy, but Load only runs once per form
        ' instance.
        Me.WindowState = FormWindowState.Maximized
        Me.BgvWorker.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Fetches every lookup dataset and fills the lists. The order matters because
    ''' Cmb_load_sharecls reads ds_FrmTObid, which Cmb_load_checklgf sets just before it. Swapping
    ''' these two calls would leave Cmb_sts with only its placeholder.
    ''' </summary>
    Private Sub Loaddata()
        cmb_load_checklgf()
        Cmb_load_sharecls()
        cmb_load_frmlgf()
        cmb_load_topdetails()
        cmb_load_perdetails()
        cmb_load_tolgf()
        cmb_load_checkpdetails()
    End Sub
    Private Sub Cmb_load_checklgf()
        Dim Obj_Authcap_BLL As AuthCapital_BLL
        Dim objBrasatiaException As BrasatiaException.BrasatiaException
        ' A fresh exception object is passed into each business-layer call. Both references are
        ' cleared afterwards, so nothing is kept between loads.
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        ds_FrmTObid = New DataSet
        Obj_Authcap_BLL = New AuthCapital_BLL
        ' Replaces ds_FrmTObid entirely. Cmb_load_sharecls expects it to hold a "Logistics" table
        ' with Transactionname and Transactiontypeid columns.
        ds_FrmTObid = Obj_Authcap_BLL.GetDataList(lngcmpcd, objBrasatiaException)
        Obj_Authcap_BLL = Nothing
        objBrasatiaException = Nothing

    End Sub

    Private Sub Cmb_load_tolgf()
        Dim Obj_Frmtransfershare_BLL As Transfershare_BLL
        Dim ds_Trnsshrform As Object

        Obj_Frmtransfershare_BLL = New Transfershare_BLL
        ' Unlike the other loaders, this call takes no exception object. Its result is only stored
        ' in ds_Trnsshrform here.
        ds_Trnsshrform = Obj_Frmtransfershare_BLL.Getformdata(lngcmpcd)
        Obj_Frmtransfershare_BLL = Nothing

    End Sub
    Private Sub cmb_load_frmlgf()
        Dim Obj_shld_BLL As ShareLedgerFolio_BLL
        Dim objBrasatiaException As BrasatiaException.BrasatiaException
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        Obj_shld_BLL = New ShareLedgerFolio_BLL
        ' Stores the folio rows that both folio loaders later filter by Transnameid.
        ds_sharettable = Obj_shld_BLL.GetDataListTransname(lngcmpcd, objBrasatiaException)
        Obj_shld_BLL = Nothing
        objBrasatiaException = Nothing
    End Sub
    Private Sub cmb_load_topdetails()
        Dim Obj_shld_BLL As ShareLedgerFolio_BLL
        Dim ds_tranfrShld As Object
        Dim objBrasatiaException As BrasatiaException.BrasatiaException
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        Obj_shld_BLL = New ShareLedgerFolio_BLL
        ds_tranfrShld = Obj_shld_BLL.GetDataListsplist(lngcmpcd, objBrasatiaException)
        Obj_shld_BLL = Nothing
        objBrasatiaException = Nothing
    End Sub
    Private Sub cmb_load_perdetails()
        Dim Obj_appmas_BLL As ApplicantMas_BLL
        Dim ds_clnt As Object
        Dim objBrasatiaException As BrasatiaException.BrasatiaException
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        Obj_appmas_BLL = New ApplicantMas_BLL
        ds_clnt = Obj_appmas_BLL.GetDatalist(lngcmpcd, objBrasatiaException)
        Obj_appmas_BLL = Nothing
        objBrasatiaException = Nothing
    End Sub
    Private Sub Cmb_load_sharecls()
        ' Items and ItemData are cleared together and rebuilt together, so index i in one always
        ' matches index i in the other.
        Cmb_sts.Items.Clear()
        Cmb_sts.ItemData.Clear()
        ' The placeholder at index 0 carries ItemData "0", so a selected value of 0 means nothing
        ' real was chosen.
        Cmb_sts.Items.Add("---Select---")
        Cmb_sts.ItemData.Add("0")
        Dim dr As DataRow
        If Not ds_FrmTObid Is Nothing Then
            If Not ds_FrmTObid.Tables("Logistics") Is Nothing Then

                For Each dr In ds_FrmTObid.Tables("Logistics").Rows()

                    Cmb_sts.Items.Add(ReplaceQuotes(dr("Transactionname")))
                    Cmb_sts.ItemData.Add(dr("Transactiontypeid"))

                    ' Cmb_countryofres gets the same transaction rows but is neither cleared nor
                    ' given a placeholder. On a first fill, its index i matches Cmb_sts index i+1.
                    ' For example, two rows give Cmb_sts three entries and Cmb_countryofres two.
                    Cmb_countryofres.Items.Add(ReplaceQuotes(dr("Transactionname")))
                    Cmb_countryofres.ItemData.Add(dr("Transactiontypeid"))




                Next
            End If
        End If
        ' The placeholder is selected even when the dataset or table is missing. In that case the
        ' list holds only "---Select---".
        Cmb_sts.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists the distinct folios for one transaction type. The lists are cleared first, so a new id
    ''' replaces the previous choices. If the dataset, the table or its rows are absent, the combo
    ''' stays empty.
    ''' </summary>
    Private Sub Load_shareledgFolio(ByVal id As Integer)
        Try
            Cmb_tslglf.ItemData.Clear()
            Cmb_tslglf.Items.Clear()
            Cmb_tslglf.ItemData1.Clear()

            If Not ds_sharettable Is Nothing Then
                If Not ds_sharettable.Tables("ShareLedgerFolio") Is Nothing Then
                    If ds_sharettable.Tables("ShareLedgerFolio").Rows.Count > 0 Then

                        Dim leftrows As DataRow()
                        Dim x As Integer
                        Dim list1 As ArrayList = New ArrayList()
                        ' Select takes a filter expression, so "Transnameid=" & 5 keeps only rows
                        ' whose Transnameid is 5.
                        leftrows = ds_sharettable.Tables("ShareLedgerFolio").Select("Transnameid=" & id)
                        For x = 0 To leftrows.Length - 1
                            ' Only the first row for each Foliono is kept. For rows with folios A,
                            ' A and B, two entries are added and both come from the first A row
                            ' and from B.
                            If list1.Contains(CheckNull(leftrows(x)("Foliono"), "")) Then
                                Continue For
                            End If
                            list1.Add(CheckNull(leftrows(x)("Foliono"), ""))
                            ' The displayed text comes from GetShareLedgerFolio for the row's
                            ' Shareledgerid, while the de-duplication above uses Foliono.
                            Cmb_tslglf.Items.Add(GetShareLedgerFolio(CInt(CheckNull(leftrows(x)("Shareledgerid"), ""))))
                            Cmb_tslglf.ItemData1.Add(CheckNull(leftrows(x)("Shareledgerid"), ""))
                            Cmb_tslglf.ItemData.Add(CheckNull(leftrows(x)("Transactionnameid"), ""))
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works like Load_shareledgFolio but fills Cmb_sharecls. The same transaction id therefore
    ''' yields the same folio list in both combos.
    ''' </summary>
    Private Sub Load_shareledgFolioform(ByVal id As Integer)
        Try
            Cmb_sharecls.Items.Clear()
            Cmb_sharecls.ItemData.Clear()
            Cmb_sharecls.ItemData1.Clear()
            If Not ds_sharettable Is Nothing Then
                If Not ds_sharettable.Tables("ShareLedgerFolio") Is Nothing Then
                    If ds_sharettable.Tables("ShareLedgerFolio").Rows.Count > 0 Then

                        Dim leftrows As DataRow()
                        Dim x As Integer
                        Dim list1 As ArrayList = New ArrayList()
                        ' Filters on Transnameid, while the value stored in ItemData below is read
                        ' from the Transactionnameid column.
                        leftrows = ds_sharettable.Tables("ShareLedgerFolio").Select("Transnameid=" & id)
                        For x = 0 To leftrows.Length - 1
                            ' Keeps the first row per Foliono. Later rows with the same folio are
                            ' skipped, so their Shareledgerid never reaches ItemData1.
                            If list1.Contains(CheckNull(leftrows(x)("Foliono"), "")) Then
                                Continue For
                            End If
                            list1.Add(CheckNull(leftrows(x)("Foliono"), ""))
                            Cmb_sharecls.Items.Add(GetShareLedgerFolio(CInt(CheckNull(leftrows(x)("Shareledgerid"), ""))))
                            Cmb_sharecls.ItemData1.Add(CheckNull(leftrows(x)("Shareledgerid"), ""))
                            Cmb_sharecls.ItemData.Add(CheckNull(leftrows(x)("Transactionnameid"), ""))
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
