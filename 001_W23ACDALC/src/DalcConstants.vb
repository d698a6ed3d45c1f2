' Gathers, under the DalcNames namespace, the fixed texts the data classes compare and build with:
' outcome messages, table and column names, and query openings that a caller finishes by appending
' an id, a year or a quoted value. The same text often appears under several names and classes
' (for example "Success" and "Record inserted"). Because callers compare Message text, changing
' one copy can break a comparison made against another. The few functions turn database values
' into plain values. Nothing and DBNull become 0 or "", and the functions differ on text that is
' not a number. The nested namespaces keep the three classes named Constants apart by their full
' names.
Imports System.Data.OleDb
' Names, texts and small helpers that the data access classes refer to and no file held: table
' and column names, the outcome texts written into BrasatiaException.Message, and the fixed
' query texts that the callers complete with an id or a year.

Namespace DalcNames

''' <summary>
''' As a module, its members can be used without the module name by code that imports DalcNames.
''' </summary>
Friend Module DalcConstants
    ' Outcome texts
    Public Const Success As String = "Success"
    ''' <summary>
    ''' Success and ER_RES_SUCCESS both hold "Success", the same text as the success constants in
    ''' the BrasatiaException holders, so a comparison against any of them matches the others.
    ''' </summary>
    Public Const Failed As String = "Failed"
    Public Const ER_RES_SUCCESS As String = "Success"
    Public Const ER_RES_SYS_ERROR As String = "System error"
    Public Const RECORD_INSERTED As String = "Record inserted"
    Public Const RECORD_INSERT_FAILED As String = "Record not inserted"
    Public Const RECORD_DELETED As String = "Record deleted"
    Public Const RECORD_DELETED_FAILED As String = "Record not deleted"
    Public Const msgSaved As String = "Saved"
    Public Const msgNotSaved As String = "Not saved"
    Public Const ConFormSaveError As String = "Form not saved"
    Public Const TransactionCommitted As String = "Transaction committed"
    Public Const TransactionRollBacked As String = "Transaction rolled back"
    ''' <summary>
    ''' Ends with a space so a table name can follow: appending "Form8" gives "Error in inserting
    ''' data in Form8".
    ''' </summary>
    Public Const DatabaseErrorMessage As String = "Error in inserting data in "

    ' User names handed to ConClass.CreateAccessConnection
    Public Const DB As String = "Admin"
    Public Const DBpass As String = "Admin"
    Public Const DBUserId As String = "Admin"
    Public Const DBProvider As String = "Admin"
    Public Const EnglishUI As String = "Admin"
    Public Const MchkPasscode As String = "Admin"
    Public Const DBPassword As String = ""
    Public Const OrgPwd As String = ""
    ''' <summary>
    ''' DBCon, Extension, DataBaseExtension and RootDBPath all hold ".mdb"; each is a separate
    ''' constant, so changing one leaves the others as they are.
    ''' </summary>
    Public Const DBCon As String = ".mdb"
    Public Const Extension As String = ".mdb"
    Public Const DataBaseExtension As String = ".mdb"
    Public Const RootDBPath As String = ".mdb"

    ' Ids and years
    Public Const IDNOTEXIST As Integer = 0
    Public Const FORMAT23AC_FYEAR As Integer = 2014

    ' Tables
    Public Const ComapnyMaster_Table As String = "comaster"
    Public Const Login_Table As String = "Login"
    ' The tables the login screen reads from GetDataCompanyLogin.
    Public Const CompanyLogin_Table As String = "COMPANY"
    Public Const UsersLogin_Table As String = "Users"
    Public Const Login_Assessee_Table As String = "Assessee"
    Public Const Assessee_Table As String = "Assessee"
    Public Const User_Registration_Table As String = "User_Registration"
    ''' <summary>
    ''' User_Registration_Table and UserRegistration_table name the same table, as do
    ''' tblDIR_Directormas and tbl_dirMas below.
    ''' </summary>
    Public Const UserRegistration_table As String = "User_Registration"
    Public Const ProductRegistration_table As String = "Registration"
    Public Const WebProduct_table As String = "WebProduct"
    Public Const WordDocMaster_Table As String = "word_doc"
    Public Const Federation_Table As String = "Federation"
    Public Const Tbl_shareappno As String = "ShareAppMaster"
    Public Const tblADT_AuditorMas As String = "AuditorMaster"
    Public Const tblDIR_Directormas As String = "DirectorMas"
    Public Const tblDIR_Directorsignatory As String = "DirectorSignatory"
    Public Const tblDIR_Directorsubdir As String = "DirectorSubDir"
    Public Const tblDIR_Promoter As String = "Promoter"
    Public Const tbl_CountryCodeMaster As String = "CountryCodeMaster"
    Public Const tbl_Form18_Roc As String = "Form18_Roc"
    Public Const tbl_IndustrialActivity_Form23 As String = "IndustrialActivity_Form23"
    Public Const tbl_NameOfChrgHldr_Form17 As String = "NameOfChrgHldr_Form17"
    Public Const tbl_ProSub As String = "ProSub"
    Public Const tbl_dirMas As String = "DirectorMas"
    Public Const tblmbp1Auth As String = "FormMBP1"
    Public Const RocId_Form8 As Integer = 0
    Public Const tblDirector As String = "Form1_Director"
    Public Const tblPromoter As String = "Form1_DtlsOfPromoters"
    Public Const tblForm1_1 As String = "Form1"
    Public Const tblForm1_2 As String = "Form1_tbl2"
    Public Const tblForm1_DtlsOfArticles As String = "Form1_DtlsOfArticles"
    Public Const TBL_FORM5 As String = "Form5"
    Public Const TBL_FORM5_2 As String = "Form5_2"
    Public Const DBTbl_Form2 As String = "Form2"
    Public Const DBTbl_Form2_Cash As String = "Form2_Cash"
    Public Const DBTbl_Form2_NonCash As String = "Form2_NonCash"
    Public Const DBTbl_Form2_Tbl2 As String = "Form2_tbl2"
    Public Const DBTbl_GeneralInfo As String = "GeneralInformation"
    Public Const DBTbl_Form10B As String = "Form10B"
    Public Const Form23_TBName As String = "tblForm23"
    Public Const Form23_ResoAgreement_TBName As String = "tblForm23ResoAgreement"
    Public Const Form23_Liquidator_TBName As String = "Form23_Liquidator"
    ''' <summary>
    ''' A SET clause, not a table name: it goes after UPDATE ... SET, and rows are then marked
    ''' rather than removed.
    ''' </summary>
    Public Const DeletedSET As String = "Deleted = true"
    Public Const DB_EquityShare As String = "EquityShareBreakup"
    Public Const DB_FinParams As String = "Financial_Parameters"
    Public Const DB_FinTag As String = "FinancialTag"
    Public Const DB_Fin_Position As String = "FinacialPosition"
    Public Const DB_SpntReference As String = "SpntReference"
    Public Const DBComplianceQnttyInfo As String = "tbl_Production_COMPLIANCEQNTTYINFO"
    Public Const DBPrdctGrpdetailAudit As String = "GroupDetailAudit"
    Public Const DBProductDetails As String = "product_group_details"
    Public Const DBProductGroupMaster As String = "ProductGroupMaster"
    Public Const DBProductMaster As String = "ProductMaster"
    Public Const tblRegister As String = "Register"
    Public Const tblIndirectTaxReconciliation As String = "ReconIndirectTax"
    Public Const tblProductQuantitativeInfoTollFree As String = "ProductQuantitativeInfo"
    Public Const tblProductRatioAnalysisTollFree As String = "tbl_Production_ProductRatioAnalysis"
    Public Const tblreconcillationstatementTollFree As String = "tbl_ReconcillationStatement"
    Public Const tblAdminSignInfo As String = "AdminSignInfo"
    Public Const tblAdminGroupHoldingInd As String = "AdminGroupHoldingInd"
    Public Const tblAdminCCPromoterHoldingInd As String = "AdminCCPromoterHoldingInd"

    ' Form 1A: the queries first, then the names of the tables they fill
    Public Const GetFrom1A_tbl2TblName As String = "tblForm1A"
    Public Const GetFrom1ATblName As String = "Form1A"
    Public Const GetPromoterTblName As String = "Form1A_Promoters"
    Public Const GetFrom1A_ProDirTblName As String = "Frm1AProposedDirector"
    Public Const Form1A_ProDir As String = "select * from Frm1AProposedDirector"
    ''' <summary>
    ''' A complete query; it takes nothing appended.
    ''' </summary>
    Public Const Form1A_Tbl2_FlagN4 As String = "select * from tblForm1A where FlagN4 is null"
    ''' <summary>
    ''' Ends inside an opened quote, so the caller appends the value and the closing quote: &amp;
    ''' "X" &amp; "'" gives "...where FrmType='X'".
    ''' </summary>
    Public Const Form1A_Tbl2_FrmType As String = "select * from tblForm1A where FrmType='"
    ''' <summary>
    ''' Ends at "=", so a number is appended: &amp; 3 gives "select * from Form1A where FlagN1=3".
    ''' The FlagN1 queries and deletes below are finished the same way.
    ''' </summary>
    Public Const Form1A_Master_ID As String = "select * from Form1A where FlagN1="
    Public Const Form1A_Promoter_ID As String = "select * from Form1A_Promoters where FlagN1="
    Public Const Form1A_ProDir_ID As String = "select * from Frm1AProposedDirector where FlagN1="
    ''' <summary>
    ''' Returns one count row. The caller checks it to tell whether a Form 1A row already exists for
    ''' the appended year.
    ''' </summary>
    Public Const GetCheck1A_ExistQuery As String = "select count(*) from Form1A where FYear="
    Public Const GetForm1ATbl2DeleteQuery As String = "delete from tblForm1A where ID="
    Public Const GetForm1ATblDeleteQuery As String = "delete from Form1A where FlagN1="
    Public Const GetForm1APromoterDeleteQuery As String = "delete from Form1A_Promoters where FlagN1="
    Public Const GetForm1AProDirDeleteQuery As String = "delete from Frm1AProposedDirector where FlagN1="
    Public Const GetTbl2DeleteQuery As String = "delete from Form1A_Promoters where ID="
    Public Const GetFrom1A_ProDir_DeleteQuery As String = "delete from Frm1AProposedDirector where ID="
    ''' <summary>
    ''' The six full queries here line up in order with the six table names below (CompanyMaster
    ''' through Registration) that their results are filled into.
    ''' </summary>
    Public Const CompMast_tbl As String = "select * from CompanyMaster"
    Public Const CountryMast_tbl As String = "select * from CountryMaster"
    Public Const PrefixMast_tbl As String = "select * from PrefixMaster"
    Public Const StyleMast_Tbl As String = "select * from StyleMaster"
    Public Const LoginRegisterTbl As String = "select * from Login"
    Public Const CompRegisterTbl As String = "select * from Registration"
    Public Const GetData_CompMast_tbl As String = "CompanyMaster"
    Public Const GetData_CountryMast_tbl As String = "CountryMaster"
    Public Const GetData_PrefixMast_tbl As String = "PrefixMaster"
    Public Const GetData_StyleMast_tbl As String = "StyleMaster"
    Public Const GetData_LoginRegister_tbl As String = "Login"
    Public Const GetData_CompRegister_tbl As String = "Registration"

    ' MGT-7 query pieces
    Public Const cSelect As String = "select "
    Public Const cStar As String = " * "
    Public Const cFrom As String = " from "
    Public Const cWhere As String = " where "
    Public Const cFY As String = "FYear="
    Public Const cID As String = "ID="
    Public Const cTbl_FormMGT7 As String = "FormMGT7"
    Public Const cTbl_FormMGT7_FIIdtl As String = "FIIdetailMGT7"
    ''' <summary>
    ''' Names the same table as tblDIR_Directormas.
    ''' </summary>
    Public Const cTbl_ManagingDirector As String = "DirectorMas"
    Public Const cTbl_CMP_Master As String = "CompanyMaster"
    Public Const cToGetSelectedCompanyFromValueInCompMaster20 As String = "FlagN1="

    ''' <summary>
    ''' Nothing and DBNull count as 0; anything else goes through Val.
    ''' </summary>
    Public Function NullToString(ByVal Value As Object) As Double
        ' The result is a Double despite the name. Val reads the leading number, so "12.5kg" gives
        ' 12.5 and "abc" gives 0.
        If Value Is Nothing OrElse IsDBNull(Value) Then Return 0
        Return Val(Value.ToString)
    End Function

    ''' <summary>
    ''' StrType is 0 and IntType is 1, the default enum numbering.
    ''' </summary>
    Friend Enum enumObjectType
        StrType
        IntType
    End Enum

    ''' <summary>
    ''' Nothing and DBNull become "" for StrType and 0 otherwise; any other value is returned.
    ''' </summary>
    Public Function CheckDBNull(ByVal Value As Object, ByVal ObjType As enumObjectType) As Object
        If Value Is Nothing OrElse IsDBNull(Value) Then
            If ObjType = enumObjectType.StrType Then Return ""
            ' Returned as an Object holding an Integer 0, so callers convert it to the type they
            ' need.
            Return 0
        End If
        ' Other values come back unconverted: a text "5" asked for as IntType is still a string.
        Return Value
    End Function

    ''' <summary>
    ''' Reads a column value for the given kind ("Char" gives text, "Cint" a whole number), with
    ''' DBNull as "" or 0.
    ''' </summary>
    Public Function ma(ByVal Value As Object, ByVal Kind As String) As Object
        Dim isNull As Boolean = Value Is Nothing OrElse IsDBNull(Value)
        ' Kind is lowered first, so "Cint" and "CINT" both match. Any other kind, "Char" included,
        ' gives text. A Nothing kind throws NullReferenceException on ToLower.
        Select Case Kind.ToLower
            Case "cint"
                ' Text that is not a number gives 0 rather than throwing. A number outside the
                ' Integer range passes IsNumeric, and then CInt throws OverflowException.
                If isNull OrElse Not IsNumeric(Value) Then Return 0
                ' CInt rounds halves to the even number: "2.5" gives 2, "3.5" gives 4.
                Return CInt(Value)
            Case Else
                ' Text fields read as "" when null, so callers can concatenate without a check.
                If isNull Then Return ""
                Return CStr(Value)
        End Select
    End Function
End Module

Friend NotInheritable Class GvFun
    ''' <summary>
    ''' Nothing, DBNull and non-numbers count as 0.
    ''' </summary>
    Public Shared Function StrZero(ByVal Value As Object) As Integer
        ' Unlike NullToString, "12.5kg" gives 0 here, because it is not numeric as a whole. "12.5"
        ' rounds to 12.
        If Value Is Nothing OrElse IsDBNull(Value) OrElse Not IsNumeric(Value) Then Return 0
        Return CInt(Value)
    End Function
End Class

Friend NotInheritable Class ValueFactory
    Public Shared Function GetString(ByVal Value As Object, ByVal DefaultValue As String) As String
        ' DefaultValue replaces only Nothing and DBNull; an empty string comes back as "".
        If Value Is Nothing OrElse IsDBNull(Value) Then Return DefaultValue
        Return Value.ToString
    End Function
End Class

Friend NotInheritable Class DOMTypes
    ''' <summary>
    ''' The value as a whole number; Nothing, DBNull and non-numbers give 0.
    ''' </summary>
    Public Shared Function GetInt(ByVal Value As Object, ByVal Name As String) As Integer
        ' Same rule and rounding as GvFun.StrZero.
        If Value Is Nothing OrElse IsDBNull(Value) OrElse Not IsNumeric(Value) Then Return 0
        Return CInt(Value)
    End Function
End Class

Friend NotInheritable Class status
    Public Const SUCCESS As String = "Success"
    Public Const FAIL As String = "Failed"
    ''' <summary>
    ''' Numeric outcomes beside the text ones: 1 for success, 0 for failure, with initial_Value also
    ''' 0. A value that has not been set yet therefore reads the same as a failure.
    ''' </summary>
    Public Const SUCCESS_VALUE As Integer = 1
    Public Const FAIL_VALUE As Integer = 0
    Public Const initial_Value As Integer = 0
    Public Const DBUSER_PWD As String = "Admin"
    Public Const DeletedStatus As Integer = 1
End Class

Friend NotInheritable Class Utility23AC
    ''' <summary>
    ''' These texts equal RECORD_INSERTED and RECORD_INSERT_FAILED above, and Messages and
    ''' MessageConstants below repeat them.
    ''' </summary>
    Public Const MSG_ROW_INSERTED As String = "Record inserted"
    Public Const MSG_ROW_INSERTFAILED As String = "Record not inserted"
End Class

Friend NotInheritable Class ConstantClass
    Public Const MSG_SUCESS As String = "Success"
    Public Const ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS As String = "Error in inserting the form"
End Class

Friend NotInheritable Class Messages
    Public Const RecordInserted As String = "Record inserted"
    Public Const RecordNotInserted As String = "Record not inserted"
    ''' <summary>
    ''' MSG0008 holds the same text as EnumErrorMessage.M3.
    ''' </summary>
    Public Const MSG0008 As String = "Record not saved"
    Public Const MSG0017 As String = "Record deleted"
End Class

Friend NotInheritable Class DBConstants
    Public Const DB_SUCCESS As String = "Success"
    Public Const DB_FAILURE As String = "Failed"
    Public Const DB_LoginPWSetting As String = "LoginPWSetting"
    Public Const DB_Comp_IssCaptMast As String = "IssuedCapitalMaster"
    ''' <summary>
    ''' No trailing space, so the caller adds one before the table: &amp; " AOC4_SBN" gives "select
    ''' * from AOC4_SBN".
    ''' </summary>
    Public Const DB_CMD_SELECTALL As String = "select * from"
    ''' <summary>
    ''' An opening only: the caller appends a column, ")" and a FROM clause.
    ''' </summary>
    Public Const DB_CMD_SELECTallMAX As String = "select max("
    ''' <summary>
    ''' A delete from tbl_RegisterMBP_3 that needs an id appended.
    ''' </summary>
    Public Const DB_CMD_DELETE As String = "delete from tbl_RegisterMBP_3 where Id="
    Public Const DB_COMMAND_TYPE_TEXT As CommandType = CommandType.Text
End Class

Friend NotInheritable Class MessageConstants
    Public Const INSERT_SUCCESS_MSG As String = "Record inserted"
    Public Const INSERT_FAILURE_MSG As String = "Record not inserted"
    ''' <summary>
    ''' Ends with a space for a table name to follow.
    ''' </summary>
    Public Const NEW_ERROR_ID As String = "No new id in "
End Class

Friend NotInheritable Class ModuleMessage
    Public Const StrError As String = "Error"
    Public Const CommitWithMsg As String = "Committed"
End Class

Friend NotInheritable Class EnumErrorMessage
    ''' <summary>
    ''' AOC4_SBN_Dalc.Insert commits only when Message equals M4 exactly. The two texts differ only
    ''' by "not", so both must keep their text for that check to hold.
    ''' </summary>
    Public Const M3 As String = "Record not saved"
    Public Const M4 As String = "Record saved"
End Class

Friend NotInheritable Class e23
    Public Const DBConnection_Commit As String = "Committed"
    Public Const DBConnection_Rollback As String = "Rolled back"
End Class

Friend NotInheritable Class clsConstantField
    Public Const gC_DatabaseError As String = "Database error"
    Public Const gC_DataSave As String = "Saved"
    Public Const gC_groupbyfields As String = "groupbyfields"
End Class

Friend NotInheritable Class WcModuleConst
    Public Const ConIntRecordCreated As String = "Record created"
    Public Const ConIntRecordExist As String = "Record exists"
    Public Const ConIntErrorOccur As String = "Error occurred"
    Public Const ConIntRecordDeleted As String = "Record deleted"
End Class

Friend NotInheritable Class GeneralConstants
    Public Const const_Zero As Integer = 0
End Class

Friend NotInheritable Class ModuleConstants
    ''' <summary>
    ''' cStar, cFrom and cID repeat the MGT-7 pieces in DalcConstants with the same text, spaces
    ''' included.
    ''' </summary>
    Public Const AcExtension As String = ".mdb"
    Public Const DBServer As String = "Admin"
    Public Const cStar As String = " * "
    Public Const cFrom As String = " from "
    Public Const cID As String = "ID="
End Class

Friend NotInheritable Class W23Common
    Public Const DBRoot As String = "Admin"
End Class

Friend NotInheritable Class ProgDtlEntity
    Public Const AccessProvider As String = "Admin"
End Class

Friend NotInheritable Class ConStr_None
    Public Const DataSource As String = "Admin"
End Class

Namespace W23ACIC
    Friend NotInheritable Class CommonMessages
        Public Const Err_1 As String = "Backup failed"
        Public Const Err_5 As String = "Restore failed"
    End Class
    Friend NotInheritable Class Constants
        ''' <summary>
        ''' A numeric failure code of -1, set apart from the 0 and 1 used by status.
        ''' </summary>
        Public Const FAILURE As Integer = -1
        Public Const dbProvider As String = "Admin"
        Public Const Password As String = ""
    End Class


End Namespace

Namespace repository
    Friend NotInheritable Class CommandString
        ''' <summary>
        ''' Each _insert and _tblname pair holds the same table name, for example Frm8_insert and
        ''' Frm8_tblname both hold "Form8".
        ''' </summary>
        Public Const reg2_insert As String = "Form8_2"
        Public Const reg23ac2_tblname As String = "Form8_2"
        Public Const Frm8_insert As String = "Form8"
        Public Const Frm8_tblname As String = "Form8"
        Public Const Tbl_Rk_insert As String = "Tbl_Rank"
        Public Const Tbl_Rk_tblname As String = "Tbl_Rank"
        Public Const Tbl_Doc_insert As String = "Tbl_docCompany"
        Public Const Tbl_doc_tblname As String = "Tbl_docCompany"
    End Class
End Namespace

Namespace DALC
    Friend NotInheritable Class Constants
        Public Const f32m As String = "Form32"
        Public Const f32ddm As String = "Form32_DirDtls"
        Public Const f32nddm As String = "Form32_NonDirDtls"
        Public Const f32oem As String = "Form32_OthrEntities"
        Public Const f42dm As String = "Form32_DirDtls"
        ''' <summary>
        ''' Both delete from Form32_OthrEntities; QueryDelPre matches by ID and QueryDelDirDtlsPre
        ''' by FlagN1. f42dm names the same table as f32ddm.
        ''' </summary>
        Public Const QueryDelPre As String = "delete from Form32_OthrEntities where ID="
        Public Const QueryDelDirDtlsPre As String = "delete from Form32_OthrEntities where FlagN1="
        ''' <summary>
        ''' Opens a parenthesis, so the caller must close it after the appended year and any further
        ''' condition.
        ''' </summary>
        Public Const SelectQuery_By_B_ID_0 As String = "select * from Form32 where (FYear="
        Public Const SelectQuery_By_Form32_ID_0 As String = "select * from Form32 where ID="
        ''' <summary>
        ''' Child rows of Form32 are linked by ID_tbl2, and the deletes below remove the parent and
        ''' its three child tables by that same appended id.
        ''' </summary>
        Public Const f32dd_By_Form32_ID_0 As String = "select * from Form32_DirDtls where ID_tbl2="
        Public Const f32NDD_By_Form32_ID_0 As String = "select * from Form32_NonDirDtls where ID_tbl2="
        Public Const DeleteRecord_0 As String = "delete from Form32 where ID="
        Public Const DeleteRecord_DirDtls_0 As String = "delete from Form32_DirDtls where ID_tbl2="
        Public Const DeleteRecord_NonDirDtls_0 As String = "delete from Form32_NonDirDtls where ID_tbl2="
        Public Const DeleteRecord_OthEntities_0 As String = "delete from Form32_OthrEntities where ID_tbl2="
        Public Const sel_user As String = "select * from Login"
        Public Const wsuser As String = "Login"
        Public Const sel_A160_Company As String = "select * from CompanyMaster"
        Public Const WSA160_Company As String = "CompanyMaster"
        ''' <summary>
        ''' Reads Form32, while its partner WSForm12 holds "Form12"; each sel_ or Query_ text pairs
        ''' with the ws name after it.
        ''' </summary>
        Public Const Query_Form12 As String = "select * from Form32"
        Public Const WSForm12 As String = "Form12"
        Public Const sel_ClientMst As String = "select * from comaster"
        ''' <summary>
        ''' The comaster rows are given the name ClientMst.
        ''' </summary>
        Public Const wsclientMst As String = "ClientMst"
        Public Const sel_Sett As String = "select * from FormatSetting"
        Public Const wssett As String = "Setting"
    End Class
End Namespace

Friend NotInheritable Class DBTabelCOl
    ''' <summary>
    ''' Column names the registration, product, login and assessee reads look up; _Company_Id is the
    ''' lower-case "id".
    ''' </summary>
    Public Const _Registration_Id As String = "Registration_Id"
    Public Const _Registration_year As String = "Registration_year"
    Public Const _Registration_RegValid As String = "RegValid"
    Public Const _Registration_RegType As String = "RegType"
    Public Const _User_Registration_Id As String = "User_Registration_Id"
    Public Const _WebProduct_Id As String = "WebProduct_Id"
    Public Const _WebProduct_LabelOrder As String = "LabelOrder"
    Public Const _Company_Id As String = "id" ' the company's id on its comaster row (GetDataCompanyDetails)
    Public Const _Contact_Person As String = "Contact_Person"
    Public Const _Login_ID As String = "Login_ID"
    Public Const _Login_DateCreated As String = "DateCreated"
    Public Const _Assessee_DisplayName As String = "DisplayName"
End Class

Friend NotInheritable Class NewNotesTagging
    Public Const TABLE_NAME_NEWNOTESTAGGING As String = "notes_tags"
    Public Const ID_NEWNOTESTAGGING As String = "ID"
    Public Const FYEAR_NEWNOTESTAGGING As String = "FYear"
    Public Const FROMTYPE_NEWNOTESTAGGING As String = "FrmType"
End Class

Friend NotInheritable Class PaidUpShareCapital
    Public Const TABLE_NAME As String = "PaidUpShareCapital"
End Class

Friend NotInheritable Class RegMBP
    Public Const TABLE_NAME_REGMBP As String = "tbl_RegisterMBP"
    Public Const ID_REGMBP As String = "Id"
    ''' <summary>
    ''' COMPANY_ID_REGMBP, COMP_ID_M4 and COMP_ID_M42 hold the column names date_Passing,
    ''' Date_ofmeeting and dateofInterst.
    ''' </summary>
    Public Const COMPANY_ID_REGMBP As String = "date_Passing"
End Class

Friend NotInheritable Class RegisterMBP_4
    Public Const TAB_NAME_M4 As String = "tbl_RegisterMBP_4"
    Public Const COMP_ID_M4 As String = "Date_ofmeeting"
End Class

Friend NotInheritable Class RegisterMBP_42
    Public Const TAB_NAME_M42 As String = "tbl_RegisterMBP_42"
    Public Const COMP_ID_M42 As String = "dateofInterst"
End Class

Friend NotInheritable Class TransactionMBP4
    ''' <summary>
    ''' The same table as RegisterMBP_4.TAB_NAME_M4.
    ''' </summary>
    Public Const TABLE_NAME_TRANSACTIONMBP4 As String = "tbl_RegisterMBP_4"
End Class

Friend NotInheritable Class AdminSignInfo
    Friend NotInheritable Class Parameters
        ''' <summary>
        ''' The parameter names used for the admin sign, group holding and promoter holding tables;
        ''' only the promoter holding class adds fyear.
        ''' </summary>
        Public Const regid As String = "regid"
    End Class
End Class

Friend NotInheritable Class AdminGroupHoldingInd
    Friend NotInheritable Class Parameters
        Public Const regid As String = "regid"
    End Class
End Class

Friend NotInheritable Class AdminCCPromoterHoldingInd
    Friend NotInheritable Class Parameters
        Public Const regid As String = "regid"
        Public Const fyear As String = "fyear"
    End Class
End Class



' Constants in the DALC files stands for ConstantValues (a project-level alias).

Friend NotInheritable Class ConstantValues
    ''' <summary>
    ''' The same values as the like-named members of BrasatiaException.Constants, so code reading
    ''' either class gets the same result.
    ''' </summary>
    Public Const LNG_ZERO As Long = 0
    Public Const f_Zero As Double = 0
    Public Const BOL_TRUE As Boolean = True
    Public Const DBEXT As String = ".mdb"
    Public Const DSN As String = "Admin"
End Class

End Namespace

' These two must stand in W23ACDALC itself, where they are found before the imported
' System.Data.DbType and W23ACEntity.Form1A_Promoter.


Friend Module DalcConstants2
    ' User name handed to ConClass.CreateAccessConnection by ComDetailMaster
    Public Const Dbtype As String = "Admin"
    ' Promoter rows of Form 1A
    Public Const Form1A_Promoter As String = "select * from Form1A_Promoters"
End Module
