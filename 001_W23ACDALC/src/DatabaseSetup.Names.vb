''' <summary>
''' The table and column names, file endings, outcome texts and fixed query texts that the data
''' access classes read from DatabaseSetup.
''' </summary>
Partial Public Class DatabaseSetup
    ' File endings of the company databases and the user names for CreateAccessConnection
    Public Shared DBExt As String = ".mdb"
    ''' <summary>
    ''' DBExt, DBExtn, EXT and DBAdditional hold the same ending, but they are separate Shared
    ''' fields, not constants. Assigning one of them at run time changes that field for every
    ''' reader, while the other three keep ".mdb".
    ''' </summary>
    Public Shared DBExtn As String = ".mdb"
    Public Shared EXT As String = ".mdb"
    Public Shared DBAdditional As String = ".mdb"
    ''' <summary>
    ''' Like the endings, these are writable Shared fields. Five of them start with the same text
    ''' and can drift apart once any one of them is reassigned.
    ''' </summary>
    Public Shared DBName As String = "Admin"
    Public Shared DBBaseName As String = "Admin"
    Public Shared AccProvider As String = "Admin"
    Public Shared DBAdmin As String = "Admin"
    Public Shared DBPwd As String = "Admin"
    Public Shared DBPass As String = ""
    Public Shared DBImgPwd As String = ""
    Public Shared DBCommPWD As String = ""
    Public Shared DBWordAutomation_passwd As String = ""
    Public Const DEFAULT_ZERO As Integer = 0

    ' Outcome texts
    Public Const MESSAGE_SUCCESS As String = "Success"
    ''' <summary>
    ''' Unlike the Shared fields above, Const values are copied into the calling code when it is
    ''' compiled, so a changed text reaches callers only once they are rebuilt.
    ''' </summary>
    Public Const MESSAGE_FAILED As String = "Failed"
    Public Const TRANSACTION_SUCCESS_MESSAGE As String = "Transaction committed"
    Public Const TRANSACTION_FAIL_MESSAGE As String = "Transaction rolled back"
    Public Const DeleteSuceessfully As String = "Deleted successfully"
    Public Const DeletionFailed As String = "Deletion failed"

    ' Tables and columns
    Public Const TableRuletoCHGNew As String = "CHG_7"
    Public Const TranMasTable As String = "DesignationMas"
    Public Const DBCapitalStru As String = "CapitalStructure"
    Public Const DetailOfMaterial As String = "tbl_Detail_Of_Material"
    Public Const DetlSpecBnkNotesTable As String = "DetlSpecBnkNotes"
    Public Const tbGroupMaster As String = "GroupMaster"
    ''' <summary>
    ''' colGPId, colId and colMBPSerialNo all name the same Id column, each for its own table.
    ''' </summary>
    Public Const colGPId As String = "Id"
    Public Const colGPName As String = "GroupName"
    Public Const colId As String = "Id"
    Public Const colPwSetting As String = "PWSetting"
    Public Const colNoOfShare As String = "NoOfShare"
    Public Const colAuthCapmsId As String = "AuthcapialMasterId"
    Public Const tbRegister_mbp_3 As String = "tbl_RegisterMBP_3"
    Public Const colMBPSerialNo As String = "Id"
    Public Const tblmgt_15 As String = "Form_MGT_15"

    ' DPT-3: a master row with its form rows and deposit rows (both keyed by MasterId)
    Public Const tblMaster_Form_3 As String = "Master_Form_DPT3"
    Public Const tblFrom_DPT3 As String = "From_DPT3"
    Public Const tblDepositAmount_Form_3 As String = "DepositAmount_Form_DPT3"
    ''' <summary>
    ''' Each select and delete text ends in "=", so the caller appends the key as text: WhereForm3
    ''' &amp; 5 gives "select * from Master_Form_DPT3 where Id=5". WhereDPT2 reads From_DPT3, not a
    ''' DPT-2 table.
    ''' </summary>
    Public Const WhereForm3 As String = "select * from Master_Form_DPT3 where Id="
    Public Const WhereDPT2 As String = "select * from From_DPT3 where MasterId="
    Public Const WhereDepositAmt3 As String = "select * from DepositAmount_Form_DPT3 where MasterId="
    Public Const WhereFormYear3 As String = "select * from Master_Form_DPT3 where Fyear="
    Public Const SqWhereMaster_Form_3 As String = "select * from Master_Form_DPT3"
    ''' <summary>
    ''' The deletes mirror the selects. Form rows and deposit rows go by MasterId and the master row
    ''' goes by Id. SqlQry_DeleteRow_DepositAmount_Form_3 removes a single deposit row by its own
    ''' Id.
    ''' </summary>
    Public Const WherefromDeleteDPT3 As String = "delete from From_DPT3 where MasterId="
    Public Const WherefromSrNoDelete As String = "delete from Master_Form_DPT3 where Id="
    Public Const WhereDepositAmtD3 As String = "delete from DepositAmount_Form_DPT3 where MasterId="
    Public Const SqlQry_DeleteRow_DepositAmount_Form_3 As String = "delete from DepositAmount_Form_DPT3 where Id="

    ' MGT-15
    Public Const WhereForm15 As String = "select * from Form_MGT_15"
    Public Const WhereFormGET As String = "select * from Form_MGT_15 where Fyear="

    ' Company details read beside the forms: the query, then the name of the table it fills
    Public Const tblCompMst As String = "select * from CompanyMaster"
    Public Const CompID As String = "CompanyMaster"
    Public Const DDO_REG_NO As String = "CompanyMaster"
    Public Const tblm_Section_30A As String = "select * from Section_30A"
    Public Const FldFrom3_ID As String = "Section_30A"
    Public Const SqlQry_IncomeTaxNo As String = "select * from IncomeTaxNo"
    Public Const IncomeTaxNo As String = "IncomeTaxNo"
    Public Const SqlQry_CompanyName As String = "select * from comaster"
    Public Const PrintColNameInMST_TAB1 As String = "comaster"
    Public Const tbltds_Company_Profile As String = "select * from Company_Profile"
    Public Const pan As String = "Company_Profile"
End Class
