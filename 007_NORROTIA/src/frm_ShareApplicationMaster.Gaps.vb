' Members that the pieces of frm_ShareApplicationMaster use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_ShareApplicationMaster
    Friend vDsApplicantMas As DataSet
    Friend gfrmShareAllotmentList As frm_ShareAllotmentList
    Friend gfrmShareAllotment As frm_ShareAllotment
    Friend vObjApplicantMas_BLL As W23ACBLL.ApplicantMas_BLL
    Friend CNT_DOUBLE_DOT As Object
    ''' <summary>
    ''' The first argument comes back unchanged, or Nothing when none is passed; GetValue(x, y)
    ''' gives x.
    ''' </summary>
    Friend Function GetValue(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ' Every BLL call passes WF_FormName where the company id goes: the company worked on.
    Friend ReadOnly Property WF_FormName As Integer
        Get
            ' The value is the integer company id, not a form name; it is passed to the data layer
            ' as the company.
            Return gCompanyID
        End Get
    End Property
    Friend NotInheritable Class CommonOpr
        ''' <summary>
        ''' The first argument is returned as it is, with no conversion to String, so a number
        ''' passed in comes back as a number.
        ''' </summary>
        Public Shared Function ConvertToString(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Sub BindGridforGrid(ParamArray args() As Object)
    End Sub
    Friend vObjDirectorMaster As W23ACBLL.DirectorMaster
    Friend vObjShareAppMas_BLL As W23ACBLL.ShareAppMas_BLL
    Friend CNT_INITIAL_VAL_0_INTARGE As Object
    Friend Sub ClearMemberDetails(ParamArray args() As Object)
    End Sub
    Friend vconst_lbl_Add_NT1_Details As Object
    ''' <summary>
    ''' These shared fields are Object and are never assigned here, so each reads as Nothing until
    ''' some code sets it.
    ''' </summary>
    Friend NotInheritable Class enumCombo
        Public Shared DirectorApplicant As Object
        Public Shared FindingAppType As Object
        Public Shared ServiceType As Object
        Public Shared DirectorApplicantNT1 As Object
    End Class
    Friend vObjShareAllotment_MBP1_BLL As W23ACBLL.ShareAllotment_MBP1_BLL
    Friend vObjAuthCapital_BLL As W23ACBLL.AuthCapital_BLL
    Friend vObjIssuedCapitalMaster_BLL As W23ACBLL.IssuedCapitalMaster_BLL
    Friend Sub cmd_search(ParamArray args() As Object)
    End Sub
    ' The share classes of the authorised capital, their Id as item data.
    Friend Sub Fill_cbo_CAtegoryForShare(ParamArray args() As Object)
        ' Both lists are cleared before the early return, so missing data leaves the combo empty.
        cmlcategoryofshare.Items.Clear()
        cmlcategoryofshare.ItemData.Clear()
        Dim ds As DataSet = New W23ACBLL.AuthCapital_BLL().GetDataList(A1222, BrasatiaException.BrasatiaException.getNewObject())
        If ds Is Nothing OrElse ds.Tables("WEBTB_Issued_Capital_Master") Is Nothing Then Return
        For Each r As DataRow In ds.Tables("WEBTB_Issued_Capital_Master").Rows
            cmlcategoryofshare.Items.Add(r("shrclassname").ToString)
            ' The id is stored as text. BindShareApplicationDetails compares it through Val, so
            ' the stored 7 and the item "7" match.
            cmlcategoryofshare.ItemData.Add(r("Id").ToString)
        Next
    End Sub
    Friend vObjXmlStructureMap_BLL As W23ACBLL.XmlStructureMas_BLL
    Friend tbl_ApplicantMas As Object
    Friend Function FORMAT_SRV_CONT(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend CNT_TBL_FATCA As Object
    Friend CNT_TBL_ATTRIBUTENO_01_COUNTRY_CODE_MASTER As Object
    ' The company worked on.
    Friend ReadOnly Property A1222 As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    Friend MsgCaption As Object
    Friend Sub bindApplicantMas(ParamArray args() As Object)
    End Sub
    Friend Sub bindApplicantMas_SelectedapplMasId(ParamArray args() As Object)
    End Sub
    Friend Sub ShowMemberDetails(ParamArray args() As Object)
    End Sub
    Friend imaster As Object
    Friend KMOM_ITR_Document_Master As Object
    Friend Sub filAllData(ParamArray args() As Object)
    End Sub
    Friend Sub dirList(ParamArray args() As Object)
    End Sub
    ' The id a new application opens with.
    Friend Const Add_Flag As Integer = 0
    ' The application Sendoption opens (set by its public overload, read by the view branch).
    Private vflg_ShareAppMas As Integer
    ' The form's actions. An application opened by its id (ACTION_EDIT) is shown by the view branch,
    ' the one that fills it (FillDetailsOnEditMode).
    Friend Const ACTION_EDIT As Integer = 2
    Friend tbl_ApplicantMas_DIN As Object
    Friend Const ACTION_ADD As Integer = 1
    Friend CNT_ATAI_1_INTARGE As Object
    Friend CNT_DATATYPE_STRING As Object
    Friend CNT_ATAI_0_INTARGE As Object
    Friend CNT_TBL_PRIORITY_CODE_MASTER As Object
    Friend Sub BindShareApplication(ParamArray args() As Object)
    End Sub
    ' The applicant's row (ApplicantMas1) and its address (Address, by the applicant as master).
    Friend Sub LoadApplicantMasterData(ByVal ApplicantId As Integer)
        ' A single GetData call fills two tables: ApplicantMas1, the applicant row, and Address,
        ' the rows whose MasterId is the applicant id. The result replaces
        ' m_GridDataApplicantMaster, which BindApplicantDetails and GetDirectorMasId read, so this
        ' call must come first for the same applicant.
        m_GridDataApplicantMaster = New W23ACDALC.BaseDALC(A1222).GetData(New Dictionary(Of String, String) From {
            {"ApplicantMas1", "SELECT * FROM ApplicantMaster WHERE Id=" & ApplicantId},
            {"Address", "SELECT * FROM Address WHERE MasterId=" & ApplicantId}}, BrasatiaException.BrasatiaException.getNewObject())
    End Sub
    Friend Function GetApplicantCategoryName(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub BindDirector(ParamArray args() As Object)
    End Sub
    ' The applicant's own details and address, from the rows LoadApplicantMasterData read.
    Friend Sub BindApplicantDetails(ByVal ApplicantId As Integer)
        ' This requires that ApplicantMas1 holds a row; when it is empty, Rows(0) throws before
        ' any box is set.
        Dim applicant As DataRow = m_GridDataApplicantMaster.Tables("ApplicantMas1").Rows(0)
        txtApplicantName.Text = ReturnValueSingle(applicant("FirstApplicantName")).ToString
        txtFatherGurdName.Text = ReturnValueSingle(applicant("ApplicantGurdName")).ToString
        txtPanNo.Text = ReturnValueSingle(applicant("PANNo")).ToString
        txtGurdname.Text = ReturnValueSingle(applicant("NameofMinorGuard")).ToString
        ' When the applicant has no address row, the name and PAN boxes are set but the address
        ' boxes keep whatever they showed before.
        If m_GridDataApplicantMaster.Tables("Address").Rows.Count = 0 Then Return
        Dim address As DataRow = m_GridDataApplicantMaster.Tables("Address").Rows(0)
        txtAppadd1.Text = ReturnValueSingle(address("Line1")).ToString
        txtAppadd2.Text = ReturnValueSingle(address("Line2")).ToString
        ' The stored City column goes into the area box, and District goes into the district
        ' combo's text.
        txtArea.Text = ReturnValueSingle(address("City")).ToString
        cml_District.Text = ReturnValueSingle(address("District")).ToString
        txtpin.Text = ReturnValueSingle(address("Pin")).ToString
        txtTeletxt.Text = ReturnValueSingle(address("Phone")).ToString
    End Sub
    Friend bbb As Object
    Friend indexss As Object
    Friend Sub SaveApplication(ParamArray args() As Object)
    End Sub
    Friend Share_Value As Object
    Friend Function CDblVal(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend CN_Value As Object
    Friend Sub Date_Search_Type(ParamArray args() As Object)
    End Sub
    Friend Sub Construct_Search_Grid(ParamArray args() As Object)
    End Sub
    ''' <summary>
    ''' ACTION_VIEW equals ACTION_EDIT (2), so any comparison with either constant matches both a
    ''' view and an edit, and both take the branch that calls FillDetailsOnEditMode.
    ''' </summary>
    Friend Const ACTION_VIEW As Integer = ACTION_EDIT
    ' A stored application opened: the routine that fills the screen from it.
    Friend Sub FillDetailsOnEditMode(ByVal ShareApplicationId As Integer)
        ' All the filling is passed on to bindShareAppMaster_New with the same id.
        bindShareAppMaster_New(ShareApplicationId)
    End Sub
    Friend Const ACTION_SAVE_DRAFT As Integer = 3
    Friend vconst_SaveAsDraft As Object
    Friend Const ACTION_SAVE As Integer = 4
    Friend vconst_SaveMode As Object
    Friend Const ACTION_CANCEL As Integer = 5
    Friend Const ACTION_CLOSE As Integer = 6
    Friend Sub CmpName_Show_For_Company_Detail(ParamArray args() As Object)
    End Sub
    ''' <summary>
    ''' The combo is created along with the form, so its lists can be filled and read even though no
    ''' code here adds it to the form's controls.
    ''' </summary>
    Friend cmb_CompanyCategory As New WebControl.WebCombo
    Friend Sub fill_cmb_CompanyCategory(ParamArray args() As Object)
    End Sub
    Friend Function Cache(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend cmb_CmpListQut As New WebControl.WebCombo
    Friend Sub fill_cmb_CmpListQut(ParamArray args() As Object)
    End Sub
    Friend Sub FillDirector_of_Father(ParamArray args() As Object)
    End Sub
    Friend Sub fill_lv_ApplicantDetails_NT1(ParamArray args() As Object)
    End Sub
    Friend Sub fill_lv_IssuedCapitalDetail(ParamArray args() As Object)
    End Sub
    Friend Sub fill_lv_ShareTransfer(ParamArray args() As Object)
    End Sub
    Friend tbl_ApplicantMas_Pri_Id As Object
    Friend tbl_ApplicantMas_ApplicantName As Object
    Friend Function CmpFilter(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend tbl_ApplicantMas_CompanyId As Object
    Friend tbl_ApplicantMas_PAN As Object
    Friend tbl_ApplicantMas_SNo As Object
    Friend Sub DisposetheForm(ParamArray args() As Object)
    End Sub
    Friend CNT_ITEM_CELL_PRIORITY_NAME As Object
    Friend CNT_ITEM_CELL_PRIORITY_CODE As Object
    Friend CNT_DATATYPE_NUMERIC As Object
    Friend MSG_ERROR_KETA_OVER1 As Object
    Friend MSG_ERROR_ICHIRAN_NOTYPE As Object
    Friend Sub SetInputData(ParamArray args() As Object)
    End Sub
    Friend MSG_ERROR_KOUMOKU_01 As Object
    Friend MSG_ERROR_HIZUKE_01 As Object
    Friend MSG_ERROR_SENTAKU_01 As Object
    Friend MSG_ERROR_GYOUSHA_CODE As Object
    Friend MSG_ERROR_KOUMOKU_09 As Object
    Friend MSG_ERROR_KOUMOKU_10 As Object
    Friend MSG_ERROR_FATCA_EXIST As Object
    Friend CNT_ITEM_CELL_FATCA_NO As Object
    Friend Sub SetCountryCombo(ParamArray args() As Object)
    End Sub
    Friend CNT_ITEM_CELL_COUNTRY_NAME As Object
    Friend CNT_ITEM_CELL_1CHAR_CODE As Object
    Friend CNT_ITEM_CELL_PRIORITY_COUNTRY_NAME As Object
    Friend Sub ShowShareApplicationList(ParamArray args() As Object)
    End Sub
    ' The stored application (ShareApplicantMas1) opened by its id.
    Friend Sub LoadShareApplicationData(ByVal ShareApplicationId As Integer)
        ' The result replaces dsShareApplicationDetails, which BindShareApplicationDetails reads,
        ' so this load must run first for the same id.
        dsShareApplicationDetails = New W23ACDALC.BaseDALC(A1222).GetData(New Dictionary(Of String, String) From {
            {"ShareApplicantMas1", "SELECT * FROM ShareApplicationMaster WHERE Id=" & ShareApplicationId}}, BrasatiaException.BrasatiaException.getNewObject())
    End Sub
    ' The director the applicant was taken from (0 for any other applicant).
    Friend Function GetDirectorMasId(ByVal ApplicantId As Integer) As Integer
        ' This reads the ApplicantMas1 row loaded by LoadApplicantMasterData. Val with a null
        ' default gives 0, and a stored "12" gives 12.
        Return CInt(Val(ReturnValueSingle(m_GridDataApplicantMaster.Tables("ApplicantMas1").Rows(0)("DirectorMasId"), 0)))
    End Function
    ' The application's own details, from the row LoadShareApplicationData read.
    Friend Sub BindShareApplicationDetails(ByVal ShareApplicationId As Integer)
        ' This requires that LoadShareApplicationData found the application; an empty table makes
        ' Rows(0) throw.
        Dim row As DataRow = dsShareApplicationDetails.Tables("ShareApplicantMas1").Rows(0)
        txtApplicationNo.Text = ReturnValueSingle(row("ApplicationNo")).ToString
        ' Each date picker is paired with its column. Dates are stored as numbers: a value above 0
        ' checks the picker and sets its date through UtilHelper.NumberToDate, while 0 or null
        ' unchecks it and leaves its Value unchanged.
        For Each d As KeyValuePair(Of DateTimePicker, String) In {New KeyValuePair(Of DateTimePicker, String)(dateapplication, "ApplcationDate"), New KeyValuePair(Of DateTimePicker, String)(dateofNomination, "DateofNomination")}
            Dim stored As Long = CLng(Val(ReturnValueSingle(row(d.Value), 0)))
            d.Key.Checked = stored > 0
            If stored > 0 Then d.Key.Value = UtilHelper.NumberToDate(stored)
        Next
        ' Only a stored 1 selects the joint option. Any other value, null included, selects the
        ' "no" option on the next line.
        optJointApply.Checked = CInt(Val(ReturnValueSingle(row("IsJointApplicant"), 0))) = 1
        optJointNo.Checked = Not optJointApply.Checked
        txtJointName.Text = ReturnValueSingle(row("JointApplicantName")).ToString
        txtNominee.Text = ReturnValueSingle(row("NameofNominee")).ToString
        txtNomineeAdd.Text = ReturnValueSingle(row("AddressofNominee")).ToString
        txtDPNo.Text = ReturnValueSingle(row("DPNo")).ToString
        txtCustomeId.Text = ReturnValueSingle(row("CustomerId")).ToString
        ' The stored class id is found among the combo's item data with Val on both sides, so 3
        ' matches "3". When no item matches, FindIndex gives -1 and the combo shows no choice.
        ' Fill_cbo_CAtegoryForShare must have filled the combo before this.
        cmlcategoryofshare.SelectedIndex = cmlcategoryofshare.ItemData.Cast(Of Object).ToList().FindIndex(Function(x) Val(x) = Val(ReturnValueSingle(row("Categoryofshares"), 0)))
        txtSharesApplied.Text = ReturnValueSingle(row("ShareApplied")).ToString
        txtPremium.Text = ReturnValueSingle(row("SAppl_Amt_Premi")).ToString
        txtAmtPayable.Text = ReturnValueSingle(row("SAppl_Amt_Pable")).ToString
        txtAmtPaid.Text = ReturnValueSingle(row("SAppl_Amt_Paid")).ToString
        txtAmtDue.Text = ReturnValueSingle(row("SAppl_Amt_Due")).ToString
        ' A save of the opened application keeps its serial.
        m_ShareAppRowserial = CInt(Val(ReturnValueSingle(row("SApl_RowSerial"), 0)))
    End Sub
    Friend bba As Object
    Friend Sub LoadCompanyList(ParamArray args() As Object)
    End Sub
    Friend Sub FillCompanyList(ParamArray args() As Object)
    End Sub
    Friend Sub LoadMemberList(ParamArray args() As Object)
    End Sub
    Friend tcRunID As Object
    Friend tcVIndex As Object
    Friend CN_Source_ID As Object
    Friend CN_COLUMN_ID As Object
    Friend Function CIntVal(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend CN_Line_Item_ID As Object
    Friend Msg_Header As Object
End Class

Partial Class frm_ShareApplicationMaster
    ' Lists the companies for the "ALL" choice of the applicant combo.
    Private Sub CompanyList()
        ' The list is loaded before it is filled into the combo, so the two calls must stay in
        ' this order.
        LoadCompanyList()
        FillCompanyList()
    End Sub
End Class

Partial Class frm_ShareApplicationMaster
    ' Data sets the fill methods load.
    Private vDsDirectorMaster As DataSet
    ''' <summary>
    ''' These hold the last result of each fill method, so a later read sees the data from the most
    ''' recent load.
    ''' </summary>
    Private vDsShareAllotment_MBP1 As DataSet
    Private vDsAuthCapital As DataSet
    Private vDsShareApp_Master As DataSet
    Private vDsIssuedCapital As DataSet
End Class
