Imports WebUtilCS
Imports W23ACEntity
Imports WebControl
Imports System.Windows.Forms
Imports WebUtilityClass
Imports W23ACBLL
Partial Public Class frm_ShareApplicationMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All controls are declared WithEvents, which lets methods in this class attach to their
    ''' events through Handles clauses.
    ''' </summary>
    Friend WithEvents txt_ShareAppvalNo As WebControl.WebTextBox
    Friend WithEvents lbl_ShareAppvalNo As System.Windows.Forms.Label
    Friend WithEvents cmb_CompaniesAct_Type As WebControl.WebCombo
    Friend WithEvents lbl_CompaniesAct_Type As System.Windows.Forms.Label
    Friend WithEvents lbl_ServiceType As System.Windows.Forms.Label
    Friend WithEvents txt_CmbPAN_Available As WebControl.WebTextBox
    Friend WithEvents lbl_CmbPAN_Available As System.Windows.Forms.Label
    Friend WithEvents btn_ClearEntryDetail_AddShareMaster As System.Windows.Forms.Button
    Friend WithEvents lbl_Category As System.Windows.Forms.Label
    Friend WithEvents grp_AppropriationCategory As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Others As WebControl.WebRadioButton
    Friend WithEvents rdb_NRI As WebControl.WebRadioButton
    Friend WithEvents lbl_OtherCategory As System.Windows.Forms.Label
    Friend WithEvents lbl_AppropriationCategory As System.Windows.Forms.Label
    Friend WithEvents btn_AddDtls As System.Windows.Forms.Button
    Friend WithEvents btn_ClearDtls As System.Windows.Forms.Button
    Friend WithEvents cmd_Delete_Share As System.Windows.Forms.Button
    Friend WithEvents txt_Remarks As WebControl.WebTextBox
    Friend WithEvents lbl_Remarks As System.Windows.Forms.Label
    Friend WithEvents lbl_Date As System.Windows.Forms.Label
    Friend WithEvents dtp_ShareAppDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_ShareAppDate As System.Windows.Forms.Label
    Friend WithEvents grp_Section As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_112 As WebControl.WebRadioButton
    Friend WithEvents rdb_113 As WebControl.WebRadioButton
    Friend WithEvents lbl_Section As System.Windows.Forms.Label
    Friend WithEvents btn_SaveDtls As System.Windows.Forms.Button
    Friend WithEvents lbl_vPreUpbhag As System.Windows.Forms.Label
    Friend WithEvents txt_vPreUpbhag As WebControl.WebTextBox
    Friend WithEvents txt_Upbhag As WebControl.WebTextBox
    Friend WithEvents lbl_Upbhag As System.Windows.Forms.Label
    ''' <summary>
    ''' The four col_IssuedCapital_* headers declared below belong to this list, which holds issued
    ''' capital rows by id, date, category and amount.
    ''' </summary>
    Friend WithEvents lv_IssuedCapitalDetail As System.Windows.Forms.ListView
    Friend WithEvents col_IssuedCapital_Id As System.Windows.Forms.ColumnHeader
    Friend WithEvents col_IssuedCapital_Date As System.Windows.Forms.ColumnHeader
    Friend WithEvents col_IssuedCapital_Category As System.Windows.Forms.ColumnHeader
    Friend WithEvents col_IssuedCapital_Amount As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbl_DirectorApplicantST As System.Windows.Forms.Label
    ''' <summary>
    ''' Both the add and edit branches of Sendoption empty this combo before the other director and
    ''' applicant lists are reloaded.
    ''' </summary>
    Friend WithEvents ddl_DirectorApplicantST As WebControl.WebCombo
    Friend WithEvents lbl_DirectorNameST As System.Windows.Forms.Label
    Friend WithEvents txt_DirectorNameST As WebControl.WebTextBox

#Region "Comman Function"

    ''' <summary>
    ''' Public entry point for opening the form. It first passes the form to DisposetheForm and
    ''' stores Id in vflg_ShareAppMas. It then picks ACTION_EDIT for any Id other than Add_Flag and
    ''' ACTION_ADD otherwise, so only those two branches of the private overload are reached from
    ''' here.
    ''' </summary>
    Sub Sendoption(ByVal FrmType As String, ByVal Id As Integer)
        Dim vpub_FormAction As Object
        DisposetheForm(Me)
        vflg_ShareAppMas = Id
        If vflg_ShareAppMas = Add_Flag Then
            vpub_FormAction = ACTION_ADD
            Sendoption(vpub_FormAction)
        Else
            vpub_FormAction = ACTION_EDIT
            Sendoption(vpub_FormAction)
        End If
    End Sub

    ''' <summary>
    ''' Runs the setup for one form action constant. Any exception stops the current branch at the
    ''' step that threw and is caught at the end, where its message is shown but not rethrown, so every later
    ''' step of that branch is skipped.
    ''' </summary>
    Private Sub Sendoption(ByVal frm_action As Integer)
        Dim vflg_FormCallType As Integer
        Dim vflg_IsAddMode As Boolean
        Dim vflg_IsReadMode As Boolean
        Dim vflg_IsUpdateMode As Boolean
        Dim vflg_KMOM_ITR_Document_Master As Integer
        Dim vflg_SaveClick As Integer
        Dim vflg_common_ID As Object
        Dim vflg_md_Share_ID As Integer
        Try
            Dim tempindex As Integer = 0
            Select Case frm_action
                Case ACTION_ADD
                    Fill_cbo_CAtegoryForShare()
                    ' BindGrid fills the combos and lists; it runs after the category combo and
                    ' before the flags are reset.
                    BindGrid()
                    ' The add branch resets every mode flag. It also clears vflg_ShareAppMas, so
                    ' the Id stored by the public Sendoption is used only to choose this branch.
                    vflg_md_Share_ID = 0
                    vflg_ShareAppMas = 0
                    vflg_FormCallType = 1
                    vflg_common_ID = KMOM_ITR_Document_Master
                    ' The same fixed value is assigned in the edit branch.
                    vflg_KMOM_ITR_Document_Master = 21102011
                    vflg_IsReadMode = False
                    vflg_IsUpdateMode = False
                    vflg_IsAddMode = False
                    vflg_SaveClick = 0
                    filAllData()
                    Date_Search_Type()
                    Construct_Search_Grid()
                    cmd_search()
                    ' Setting SelectedIndex to 0 needs at least one item. Only cmb_From_Year is
                    ' guarded by a count check; an empty combo among the others throws and the
                    ' rest of the branch is skipped.
                    cmb_Search_ID.SelectedIndex = 0
                    If cmb_From_Year.Items.Count > 0 Then
                        cmb_From_Year.SelectedIndex = 0
                    End If
                    cmb_To_year.SelectedIndex = 0
                    cmb_ServiceType.SelectedIndex = 0

                    ddl_DirectorApplicantST.Items.Clear()

                    cmb_CompaniesAct_Type.SelectedIndex = 0
                    cmb_DirectorApplicantNT1.SelectedIndex = 0
                    ' The text is set to "ALL" before CompanyList and to "Director" before
                    ' dirList, so the combo ends up showing "Director". If setting the text
                    ' changes the selection, fill_ShareAllotmentMbp1_DataSet also runs through its
                    ' Handles clause.
                    cmb_Director_Applicant.Text = "ALL"
                    CompanyList()

                    cmb_Director_Applicant.Text = "Director"
                    dirList()
                    btn_AddDtls.Text = vconst_lbl_Add_NT1_Details

                    ' Both section radio buttons are re-enabled in add mode, since the view branch
                    ' disables them.
                    rdb_113.Enabled = True
                    rdb_112.Enabled = True
                ' View mode skips BindGrid and the flag resets. It reloads the category combo and
                ' the search, turns off delete, clears all three radio checks and disables both
                ' section radios.
                Case ACTION_VIEW
                    Fill_cbo_CAtegoryForShare()
                    cmd_search()

                    cmd_Delete_Share.Enabled = False
                    btn_AddDtls.Text = vconst_lbl_Add_NT1_Details

                    rdb_113.Checked = False
                    rdb_112.Checked = False
                    rdb_Others.Checked = False
                    rdb_113.Enabled = False
                    rdb_112.Enabled = False

                    ' vflg_ShareAppMas is not reset in this branch, so it still holds the value
                    ' set by the caller. When that value is greater than Add_Flag, the radios are
                    ' locked as well and the stored record is loaded through
                    ' FillDetailsOnEditMode.
                    If vflg_ShareAppMas > Add_Flag Then
                        rdb_113.Enabled = False
                        rdb_112.Enabled = False
                        rdb_Others.Enabled = False
                        btn_AddDtls.Text = vconst_lbl_Add_NT1_Details
                        FillDetailsOnEditMode(vflg_ShareAppMas)
                    End If

                ' Edit mode repeats the add setup in a different order: filAllData runs before the
                ' flags are reset, cmd_search runs after them, and Date_Search_Type and
                ' Construct_Search_Grid are not called.
                Case ACTION_EDIT
                    Fill_cbo_CAtegoryForShare()
                    BindGrid()
                    filAllData()
                    vflg_IsReadMode = False
                    vflg_IsUpdateMode = False
                    vflg_IsAddMode = False
                    vflg_SaveClick = 0
                    vflg_FormCallType = 1
                    vflg_KMOM_ITR_Document_Master = 21102011
                    vflg_md_Share_ID = 0
                    vflg_ShareAppMas = 0
                    vflg_common_ID = KMOM_ITR_Document_Master
                    cmd_search()
                    cmb_Search_ID.SelectedIndex = 0
                    If cmb_From_Year.Items.Count > 0 Then
                        cmb_From_Year.SelectedIndex = 0
                    End If
                    cmb_To_year.SelectedIndex = 0

                    cmb_ServiceType.SelectedIndex = 0

                    ddl_DirectorApplicantST.Items.Clear()

                    cmb_CompaniesAct_Type.SelectedIndex = 0
                    cmb_DirectorApplicantNT1.SelectedIndex = 0
                    cmb_Director_Applicant.Text = "ALL"
                    CompanyList()

                    cmb_Director_Applicant.Text = "Director"

                    dirList()
                    btn_AddDtls.Text = vconst_lbl_Add_NT1_Details

                    rdb_113.Enabled = True
                    rdb_112.Enabled = True



                ' The two save actions only write their marker constant into txt_vPreUpbhag; the
                ' cancel action does nothing.
                Case ACTION_SAVE_DRAFT
                    txt_vPreUpbhag.Text = vconst_SaveAsDraft
                Case ACTION_SAVE
                    txt_vPreUpbhag.Text = vconst_SaveMode
                Case ACTION_CANCEL

                Case ACTION_CLOSE
                    Me.Close()
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Called from the add and edit branches, and through its Handles clause on every key press in
    ''' lv_ApplicantDetails_NT1, so each key in that list reloads all the combos and lists below.
    ''' </summary>
    Private Sub BindGrid() Handles lv_ApplicantDetails_NT1.KeyDown
        Dim CmpListQutObjcache As Object

        Fill_cmb_CategoryIndian()

        CmpName_Show_For_Company_Detail()

        fill_cmb_CompanyCategory(cmb_CompanyCategory)

        ' The shared ComboFill helper fills each of these combos from its own enumCombo entry.
        ComboFill.fill_ComboBox(cmb_Director_Applicant, enumCombo.DirectorApplicant)

        ComboFill.fill_ComboBox(cmb_CompaniesAct_Type, enumCombo.FindingAppType)

        ComboFill.fill_ComboBox(cmb_ServiceType, enumCombo.ServiceType)

        ComboFill.fill_ComboBox(cmb_DirectorApplicantNT1, enumCombo.DirectorApplicantNT1)

        ' The cached company list is read into CmpListQutObjcache just before fill_cmb_CmpListQut,
        ' so it is in place when that fill runs.
        CmpListQutObjcache = Cache("Cache_Company_List")
        fill_cmb_CmpListQut(cmb_CmpListQut)

        FillDirector_of_Father()


        ' The four list fills run last, after all combos are populated. This one reads whatever
        ' vDsApplicantMas holds at that moment.
        fill_lv_DirectorApplicant_ST()

        fill_lv_ApplicantDetails_NT1()

        fill_lv_IssuedCapitalDetail()

        Call fill_lv_ShareTransfer()


    End Sub


    ''' <summary>
    ''' Despite its name, this handler runs on form Load and on every column click or key press in
    ''' lv_DirectorNameST. Each time it returns a maximized or minimized window to normal size.
    ''' </summary>
    Private Sub frm_ShareApplicationMaster_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load, lv_DirectorNameST.ColumnClick, lv_DirectorNameST.KeyDown
        Me.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Both branches copy the same cell from the first selected row of lv_DirectorNameST. When the
    ''' combo shows any other text, the text box is left unchanged.
    ''' </summary>
    Private Sub Fill_CompanyID_AssignTo_Dummytextbox()

        If cmb_Director_Applicant.Text = "Director" Then


            ' SubItems(4) is the fifth column that fill_lv_DirectorApplicant_ST writes: the DIN,
            ' or SNo when the DIN is blank. With no row selected, Item(0) throws, and nothing here
            ' catches it.
            txt_CompanyID_SldBy_Dummytextbox.Text = lv_DirectorNameST.SelectedItems.Item(0).SubItems(4).Text

        ElseIf cmb_Director_Applicant.Text = "Applicant" Then


            txt_CompanyID_SldBy_Dummytextbox.Text = lv_DirectorNameST.SelectedItems.Item(0).SubItems(4).Text


        End If
    End Sub
#Region "Initilize dataset"
    ''' <summary>
    ''' Runs on every key press in lv_ShareTransfer. It builds a fresh DirectorMaster, loads the
    ''' director list into vDsDirectorMaster and releases the business object again.
    ''' </summary>
    Private Sub fill_DirectorDataSet() Handles lv_ShareTransfer.KeyDown
        If vObjDirectorMaster IsNot Nothing Then
            vObjDirectorMaster = Nothing
        End If
        vObjDirectorMaster = New DirectorMaster
        If vDsDirectorMaster IsNot Nothing Then
            vDsDirectorMaster = Nothing
        End If
        vDsDirectorMaster = New DataSet
        ' The returned DataSet replaces the empty one created on the line above.
        vDsDirectorMaster = vObjDirectorMaster.GetDirectorList(WF_FormName)
        If vObjDirectorMaster IsNot Nothing Then
            vObjDirectorMaster = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Reloads vDsShareAllotment_MBP1 each time the selection in cmb_Director_Applicant changes.
    ''' Like the other loaders below, it passes a new exception object to the business layer and
    ''' then sets it to Nothing without reading it.
    ''' </summary>
    Private Sub fill_ShareAllotmentMbp1_DataSet() Handles cmb_Director_Applicant.SelectedIndexChanged
        Dim vObjException As Object
        vObjException = BrasatiaException.BrasatiaException.getNewObject
        If vDsShareAllotment_MBP1 IsNot Nothing Then
            vDsShareAllotment_MBP1 = Nothing
        End If
        vDsShareAllotment_MBP1 = New DataSet()
        vObjShareAllotment_MBP1_BLL = New ShareAllotment_MBP1_BLL
        vDsShareAllotment_MBP1 = vObjShareAllotment_MBP1_BLL.GetDataList(WF_FormName, vObjException)
        If vObjShareAllotment_MBP1_BLL IsNot Nothing Then
            vObjShareAllotment_MBP1_BLL = Nothing
        End If
        If vObjException IsNot Nothing Then
            vObjException = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads all authorised capital rows into vDsAuthCapital through a short-lived AuthCapital_BLL.
    ''' </summary>
    Private Sub fill_AuthorizeCaptialDataSet()
        Dim vObjException As Object
        vObjException = BrasatiaException.BrasatiaException.getNewObject
        If vDsAuthCapital IsNot Nothing Then
            vDsAuthCapital = Nothing
        End If
        vDsAuthCapital = New DataSet
        vObjAuthCapital_BLL = New AuthCapital_BLL
        vDsAuthCapital = vObjAuthCapital_BLL.GetDataList(WF_FormName, vObjException)
        If vObjAuthCapital_BLL IsNot Nothing Then
            vObjAuthCapital_BLL = Nothing
        End If
        If vObjException IsNot Nothing Then
            vObjException = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads every applicant into vDsApplicantMas.
    ''' </summary>
    Private Sub fill_ApplicantMasDataSet()
        Dim vObjException As Object
        vObjException = BrasatiaException.BrasatiaException.getNewObject
        If vDsApplicantMas IsNot Nothing Then
            vDsApplicantMas = Nothing
        End If
        vDsApplicantMas = New DataSet
        vObjApplicantMas_BLL = New ApplicantMas_BLL
        vDsApplicantMas = vObjApplicantMas_BLL.GetDatalist(WF_FormName, vObjException)
        If vObjApplicantMas_BLL IsNot Nothing Then
            vObjApplicantMas_BLL = Nothing
        End If
        If vObjException IsNot Nothing Then
            vObjException = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads every share application master row into vDsShareApp_Master.
    ''' </summary>
    Private Sub fill_ShareAppMasDataSet()
        Dim vObjException As Object
        vObjException = BrasatiaException.BrasatiaException.getNewObject
        If vDsShareApp_Master IsNot Nothing Then
            vDsShareApp_Master = Nothing
        End If
        vDsShareApp_Master = New DataSet
        vObjShareAppMas_BLL = New ShareAppMas_BLL
        vDsShareApp_Master = vObjShareAppMas_BLL.GetDatalist(WF_FormName, vObjException)
        If vObjShareAppMas_BLL IsNot Nothing Then
            vObjShareAppMas_BLL = Nothing
        End If
        If vObjException IsNot Nothing Then
            vObjException = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Writes to the same vDsApplicantMas as fill_ApplicantMasDataSet, but only with the rows for
    ''' the given master id. Whichever of the two runs last decides what
    ''' fill_lv_DirectorApplicant_ST shows.
    ''' </summary>
    Private Sub fill_CompanyMasDataSet(ByVal vLocalFlgCompID As Integer)
        Dim vObjException As Object
        vObjException = BrasatiaException.BrasatiaException.getNewObject
        If vDsApplicantMas IsNot Nothing Then
            vDsApplicantMas = Nothing
        End If
        vDsApplicantMas = New DataSet
        vObjApplicantMas_BLL = New ApplicantMas_BLL
        vDsApplicantMas = vObjApplicantMas_BLL.GetDataListByMasterId(vLocalFlgCompID, WF_FormName, vObjException)
        If vObjApplicantMas_BLL IsNot Nothing Then
            vObjApplicantMas_BLL = Nothing
        End If
        If vObjException IsNot Nothing Then
            vObjException = Nothing
        End If
    End Sub
    ''' <summary>
    ''' This overload shares vDsShareApp_Master with the parameterless one and limits it to the rows
    ''' for one master id.
    ''' </summary>
    Private Sub fill_ShareAppMasDataSet(ByVal vLocalSharesID As Integer)
        Dim vObjException As Object
        vObjException = BrasatiaException.BrasatiaException.getNewObject
        If vDsShareApp_Master IsNot Nothing Then
            vDsShareApp_Master = Nothing
        End If
        vDsShareApp_Master = New DataSet
        vObjShareAppMas_BLL = New ShareAppMas_BLL
        vDsShareApp_Master = vObjShareAppMas_BLL.GetDataListByMasterId(vLocalSharesID, WF_FormName, vObjException)
        If vObjApplicantMas_BLL IsNot Nothing Then
            vObjApplicantMas_BLL = Nothing
        End If
        If vObjException IsNot Nothing Then
            vObjException = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads all issued capital rows into vDsIssuedCapital.
    ''' </summary>
    Private Sub fill_IssuedCapitalMasterDataSet()
        Dim vObjException As Object
        vObjException = BrasatiaException.BrasatiaException.getNewObject
        If vDsIssuedCapital IsNot Nothing Then
            vDsIssuedCapital = Nothing
        End If
        vDsIssuedCapital = New DataSet
        vObjIssuedCapitalMaster_BLL = New IssuedCapitalMaster_BLL
        vDsIssuedCapital = vObjIssuedCapitalMaster_BLL.GetDatalist(WF_FormName, vObjException)
        If vObjIssuedCapitalMaster_BLL IsNot Nothing Then
            vObjIssuedCapitalMaster_BLL = Nothing
        End If
        If vObjException IsNot Nothing Then
            vObjException = Nothing
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Fills vDsxmlstructure from the XML structure business layer and drops the business object
    ''' afterwards.
    ''' </summary>
    Private Sub fill_tree_NRI_masterData()
        Dim vDsxmlstructure As Object

        vObjXmlStructureMap_BLL = New XmlStructureMas_BLL
        vDsxmlstructure = vObjXmlStructureMap_BLL.GetData_Form18_District

        vObjXmlStructureMap_BLL = Nothing

    End Sub

#End Region

#Region "ListView Procedure for Captial Authority "
    ''' <summary>
    ''' Also runs on every double-click in lv_DirectorNameST. The list is cleared first, so a
    ''' repeated call rebuilds it rather than adding duplicate rows. It stays empty when
    ''' vDsApplicantMas is Nothing or its applicant table has no rows.
    ''' </summary>
    Private Sub fill_lv_DirectorApplicant_ST() Handles lv_DirectorNameST.DoubleClick
        lv_DirectorNameST.Items.Clear()

        If Not (vDsApplicantMas Is Nothing) Then
            If vDsApplicantMas.Tables(tbl_ApplicantMas).Rows.Count > 0 Then
                If Not (vDsApplicantMas.Tables(tbl_ApplicantMas) Is Nothing) Then
                    For Each dRow As DataRow In vDsApplicantMas.Tables(tbl_ApplicantMas).Rows
                        ' The columns are built in a fixed order: index 0 is the primary id, then
                        ' name, company, PAN, and at index 4 the DIN or SNo.
                        Dim lstitem = lv_DirectorNameST.Items.Add(CommonOpr.ConvertToString(dRow(tbl_ApplicantMas_Pri_Id)))
                        lstitem.SubItems.Add(CommonOpr.ConvertToString(dRow(tbl_ApplicantMas_ApplicantName)))

                        ' The company id is passed through CmpFilter before display, rather than
                        ' shown as stored.
                        lstitem.SubItems.Add(CmpFilter(CommonOpr.ConvertToString(dRow(tbl_ApplicantMas_CompanyId))))

                        lstitem.SubItems.Add(CommonOpr.ConvertToString(dRow(tbl_ApplicantMas_PAN)))

                        ' The DIN is used only when it has characters left after trimming. For
                        ' example, a DIN of "   " trims to length 0, so the SNo is shown in that
                        ' column instead.
                        If (CommonOpr.ConvertToString(dRow(tbl_ApplicantMas_DIN))).ToString().Trim().Length > 0 Then
                            lstitem.SubItems.Add(CommonOpr.ConvertToString(dRow(tbl_ApplicantMas_DIN)))
                        Else
                            lstitem.SubItems.Add(CommonOpr.ConvertToString(dRow(tbl_ApplicantMas_SNo)))
                        End If
                    Next dRow
                End If
            End If
        End If
    End Sub
#End Region

End Class
