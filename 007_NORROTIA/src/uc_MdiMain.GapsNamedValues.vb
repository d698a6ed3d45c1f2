' Members that uc_MdiMain uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class uc_MdiMain
    ' The screens the launchers keep while open (without these the names reach My.Forms).
    Private frm_AuditorMaster As Frm_AuditorMaster
    Private frm_CompanyMas As Frm_CompanyMas
    Private frm_DetailedProfitLoss As frm_DetailedProfitLoss
    Private frm_DirectorMas As Frm_DirectorMas
    Private frm_FinancialParameters_23ACA As frm_FinancialParameters_23ACA
    Private frm_FinancialTagging As frm_FinancialTagging
    Private frm_ShareCapital As frm_ShareCapital
    Private frmregdir As Frmregdir
    Private Const CompanyTypeCompany As String = ""
    Friend WithEvents ContextMenuStrip14 As New ContextMenuStrip
    Friend WithEvents ContextMenuStrip28 As New ContextMenuStrip
    Friend WithEvents ContextMenuStrip22 As New ContextMenuStrip
    Private Const DS_Company_Id As String = ""
    ' The DPT-3 returns' table, as the data layer's GetMaster_Form_DPT3 names it.
    Private Const TBL_FB_Form_DPT3_DB As String = "Master_Form_DPT3"
    Private Const DPT3_TITLE As String = ""
    ' The ADT-1 filings' table, as the data layer's GetMaster_Form_ADT1 names it.
    Private Const TBL_FB_Form_ADT_1 As String = "MasterFormADT_1"
    Private Const ADT1_TITLE As String = ""
    Private Const TBL_FB_Form18 As String = ""
    Private Const DS_COMPANY_MAS_MODE As Integer = WorkDirectChangeNon
    Private Const DS_COMPANY_MAS_MODE_FALSE As Integer = WorkDirectChangeNon
    Private Const W2_ETRADE_INVESTER As String = ""
    Private Const W2_XBRLNET As String = ""
    Private Const W2_DANED_XBRL As String = ""
    Private Const w2_XBRLSPECS As String = ""
    Private NotInheritable Class MsgConstValue
        Friend Const [msgc_5] As String = ""
        Friend Const [msgHead_AddCompany] As String = ""
    End Class
    Private NotInheritable Class RegTBL
        Friend Const [GI_VALUE] As String = ""
        Friend Const [TBL_FB_GeneralInfo] As String = ""
        Friend Const [TBL_Form23] As String = "tblForm23"
    End Class
    Private NotInheritable Class QueryString
        Friend Const [DS_COMPANY_MAS_MODE] As String = ""
        Friend Const [DS_COMPANY_MAS_MODE_FALSE] As String = ""
        ' The form type INC-1 filings are saved and listed under, as the E-Forms menu's launcher (M7) passes it.
        Friend Const [DS_FB_Form1A_Director] As String = "EDIT"
        Friend Const [QS_ADD] As String = CommonConstants.AllotformNew
        Friend Const [QS_UPDATE] As String = CommonConstants.AllotformUpdate
    End Class
    Private NotInheritable Class FB1DT
        Friend Const [Fld_CM_FINANCIAL_YEAR] As String = ""
        Friend Const [fld_CM_FROM_DATE] As String = ""
        Friend Const [fld_CM_NO_OF_DIRECTOR] As String = ""
        Friend Const [fld_CM_PERIOD] As String = ""
        Friend Const [fld_CM_TO_DATE] As String = ""
        Friend Const [fld_MBP1PeriodPrint] As String = ""
        Friend Const [fld_PeroidofperiodR] As String = ""
        Friend Const [fld_PeroidtoperiodR] As String = ""
        Friend Const [tbl_FB_CompanyMaster1] As String = ""
        Friend Const [TBL_FB_CompanyMaster3] As String = ""
        ' The table Form1A_BLL.GetDataMain returns (the saved INC-1 filings).
        Friend Const [tbl_FB_Form1A_Director] As String = "tblForm1A"
    End Class
    Private NotInheritable Class General
        Friend Const [Financial_Year] As String = ""
        Friend Const [G_DEFAULT] As Integer = WorkDirectChangeNon
        ' The GNL-2 form type, as the E-forms menu's GNL-2 launcher (MdiMain ITRRIT_GN1) keeps it.
        Friend Const [G_FORMGNL2_TEMPLATE_FORM28] As String = "ITR_GNL2"
        Friend Const [G_FORMGNL3_TEMPLATE_FORM29] As String = ""
        Friend Const [G_NOTEXIST] As Integer = WorkDirectChangeChk101
        Friend Const [G_REGISTER_AOC] As Integer = 0
        Friend Const [G_REGISTER_CHG] As Integer = 0
        Friend Const [G_REGISTER_MBP] As Integer = 0
        Friend Const [G_REGISTER_MBP_3] As Integer = 0
        Friend Const [M_QS_NEW] As Integer = 0
        Friend Const [SetFinancialPeriod] As String = ""
    End Class
    Friend WithEvents ContextMenuStrip20 As New ContextMenuStrip
End Class

' The names uc_MdiMain reads through MiV, also as NORROTIA.MiV: values the code hides, plain stand-ins holding "".
Friend NotInheritable Class MiV
    Friend NotInheritable Class Tbl
        ' The tables Commitee_BLL and BoardMaster_BLL's GetRecordNew return.
        Friend Const [BoardMeeting] As String = "BoardMaster"
        Friend Const [Commitee] As String = "tblMeeting"
        Friend Const [Form2] As String = ""
        Friend Const [Form8] As String = ""
    End Class
    Friend NotInheritable Class Var
        Friend Const [appName] As String = ""
        Friend Const [Company_Type_NRULE] As String = ""
        ' What the e-form launchers pass where their BLL takes the company (BalanceYear) and the
        ' year chosen (CompanyTypeDefECA4): the company worked on and the financial year.
        Friend Shared ReadOnly Property [BalanceYear] As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Friend Const [CompanyType] As String = ""
        Friend Shared ReadOnly Property [CompanyTypeDefECA4] As Integer
            Get
                Return FinYear
            End Get
        End Property
        Friend Const [CompanyTypeLLP] As Boolean = False
        Friend Const [FinancialYear] As String = ""
        Friend Const [Form17] As String = ""
        Friend Const [Form2] As String = ""
        Friend Const [Form5] As String = ""
        Friend Const [Form8] As String = ""
        Friend Const [FormAOC4] As String = MdiMain.csGenerateXml
        Friend Const [FormECA4] As String = MdiMain.csEnabledA
        Friend Const [HasParameterDirectors] As String = ""
        Friend NotInheritable Class MenuOptions
            Friend Const [Create] As Integer = 0
            Friend Const [Update] As Integer = 1
        End Class
    End Class
End Class
