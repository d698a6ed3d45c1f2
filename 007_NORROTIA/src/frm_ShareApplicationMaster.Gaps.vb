' Members that the pieces of frm_ShareApplicationMaster use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_ShareApplicationMaster
    Friend vDsApplicantMas As DataSet
    Friend gfrmShareAllotmentList As frm_ShareAllotmentList
    Friend gfrmShareAllotment As frm_ShareAllotment
    Friend vObjApplicantMas_BLL As W23ACBLL.ApplicantMas_BLL
    Friend CNT_DOUBLE_DOT As Object
    Friend Function GetValue(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ' Every BLL call passes WF_FormName where the company id goes: the company worked on.
    Friend ReadOnly Property WF_FormName As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    Friend NotInheritable Class CommonOpr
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
        cmlcategoryofshare.Items.Clear()
        cmlcategoryofshare.ItemData.Clear()
        Dim ds As DataSet = New W23ACBLL.AuthCapital_BLL().GetDataList(A1222, BrasatiaException.BrasatiaException.getNewObject())
        If ds Is Nothing OrElse ds.Tables("WEBTB_Issued_Capital_Master") Is Nothing Then Return
        For Each r As DataRow In ds.Tables("WEBTB_Issued_Capital_Master").Rows
            cmlcategoryofshare.Items.Add(r("shrclassname").ToString)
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
    Friend Add_Flag As Object
    Friend ACTION_EDIT As Object
    Friend tbl_ApplicantMas_DIN As Object
    Friend ACTION_ADD As Object
    Friend CNT_ATAI_1_INTARGE As Object
    Friend CNT_DATATYPE_STRING As Object
    Friend CNT_ATAI_0_INTARGE As Object
    Friend CNT_TBL_PRIORITY_CODE_MASTER As Object
    Friend Sub BindShareApplication(ParamArray args() As Object)
    End Sub
    Friend Sub LoadApplicantMasterData(ParamArray args() As Object)
    End Sub
    Friend Function GetApplicantCategoryName(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub BindDirector(ParamArray args() As Object)
    End Sub
    Friend Sub BindApplicantDetails(ParamArray args() As Object)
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
    Friend ACTION_VIEW As Object
    Friend Sub FillDetailsOnEditMode(ParamArray args() As Object)
    End Sub
    Friend ACTION_SAVE_DRAFT As Object
    Friend vconst_SaveAsDraft As Object
    Friend ACTION_SAVE As Object
    Friend vconst_SaveMode As Object
    Friend ACTION_CANCEL As Object
    Friend ACTION_CLOSE As Object
    Friend Sub CmpName_Show_For_Company_Detail(ParamArray args() As Object)
    End Sub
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
    Friend Sub LoadShareApplicationData(ParamArray args() As Object)
    End Sub
    Friend Function GetDirectorMasId(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub BindShareApplicationDetails(ParamArray args() As Object)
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
        LoadCompanyList()
        FillCompanyList()
    End Sub
End Class

Partial Class frm_ShareApplicationMaster
    ' Data sets the fill methods load.
    Private vDsDirectorMaster As DataSet
    Private vDsShareAllotment_MBP1 As DataSet
    Private vDsAuthCapital As DataSet
    Private vDsShareApp_Master As DataSet
    Private vDsIssuedCapital As DataSet
End Class
