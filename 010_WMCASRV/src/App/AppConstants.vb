Namespace Global.App.Buffers

    ''' <summary>
    ''' Names the server's forms use: the backup (.cda) layout read by frm_restoredataBase, the
    ''' column and table names of the company and login data, the admin password check of
    ''' frm_AdminPwd, and message texts.
    ''' </summary>
    Public Module AppConstants
        ' Layout of an unpacked backup, relative to the program folder. A backup (.cda) is a zip of
        ' Organisation.mdb (a copy of the company database), Assessee.xml (one row per company:
        ' ID and CompanyID) and, per company, its database as <id>.mdb.
        Public Const CURRENT_PATH As String = "\backup"
        Public Const DATA_BACKUP As String = "\backup\Organisation.mdb"
        Public Const TEMP_DATA_BACKUP As String = "\backup\Organisation.mdb"
        Public Const DATA_ASSESSEE As String = "\backup\Assessee.xml"
        Public Const COMPANY_BACKUP_DATABACE_PATCH As String = "\backup\"
        Public Const COMPANY_DATABACE_PATCH As String = "\"
        Public Const COMPANY_BACKUP_DATABACE_NAME As String = ".mdb"

        ' Columns of the company list (the same ones frm_Backuprestore reads: comp_id, display_name,
        ' user_no) and of the backup's tables.
        Public Const KEY_SELECT_CASE_1 As String = "comp_id"
        Public Const KEY_SELECT_CASE_3 As String = "CompanyID"
        Public Const KEY_SELECT_CASE_4 As String = "display_name"
        Public Const KEY_SELECT_CASE_6 As String = "user_no"
        Public Const KEY_SELECT_CASE_7_VALUE As String = "CompanyName"
        Public Const KEY_LOGIN_ID As String = "LoginID"
        ' A row filter prefix: KEY_P_LOGIN_ID & 5 gives "ID=5".
        Public Const KEY_P_LOGIN_ID As String = "ID="
        Public Const KEY_P_LOGIN_NAME As String = "LoginName"
        Public Const KEY_P_LOGIN_PASSWORD_1 As String = "LoginPassword"
        Public Const TABLE_LOGIN As String = "Company"
        Public Const TABLE_LOGIN_COMPANY As String = "Login"

        Public Const MSG_DATA_BASE_RESTORE As String = "The selected companies have been restored."
        Public Const MSG_DATA_BASE_RESTORE_2 As String = "A company with this name already exists." & vbCrLf & "Overwrite it with the backup?"
        Public Const MSG_DATA_DO_NOT_CHANGE_ITEM As String = "Tick at least one company to restore."

        ' Admin password (frm_AdminPwd): the user table of the certificate store and its password
        ' column; the F_Type values that only check the password and do not go on.
        Public Const ENTITY_Certificado As String = "Ulogin"
        Public Const ENTITY_Cer_Password As String = "Pwd"
        Public Const FIELD_CER_ID As String = "ID"
        Public Const DESENCRIPT_EXPORT As String = "EXPORT"
        Public Const PARAMETER_SIGNPDF As String = "SIGNPDF"
        Public Const FACTURA_GESTION_EXPEDIENTES As String = "CHECKPWD"
        Public Const IMPORTAR_DATOS_INCORRECTOS As Integer = 0
        Public Const IMPORTAR_AS400 As String = ""
        Public Const EXCEP_NO_PASSWORD_LOGIN As String = "Enter the password."
        Public Const EXCEP_NO_PASSWORD_CORRECT As String = "The password is not correct."

        ' Separator of the activation date on the About form (yyyy/MM/dd).
        Public Const ratetplan_and_cdr_header_set As String = "/"
    End Module

End Namespace
