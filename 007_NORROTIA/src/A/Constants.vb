''' <summary>
''' The program's own constants: screen captions and messages, table and column names, the
''' share-folio screen states and the small numbers and flags the screens compare with. Declared in
''' the root namespace, so every screen that names Constants reaches this class.
''' </summary>
Public NotInheritable Class Constants

    ' Captions and titles
    Public Const APP_TITLE As String = "NORROTIA"
    Public Const SHAREFOLIOSETTING_ERR_TITLE As String = "Share Folio Setting"
    Public Const tooltipTitle As String = "Help"

    ' Table and column names
    Public Const DataType_Details As Integer = 0
    ''' <summary>
    ''' Columns are matched by name, so each value here must match the column's name in the table
    ''' exactly. Renaming a column in the data means changing its string here too.
    ''' </summary>
    Public Const AddressLine1 As String = "AddressLine1"
    Public Const AddressLine2 As String = "AddressLine2"
    Public Const AddressLine3 As String = "AddressLine3"
    Public Const Companies As String = "Companies"
    Public Const Ssd_Birr As String = "Ssd_Birr"
    ''' <summary>
    ''' The table and column names differ from their constant names. USERS_TABLE gives "Ulogin" and
    ''' USERPASSWORD gives "Admin_Pwd", so a search for the constant names will not find the table
    ''' text.
    ''' </summary>
    Public Const USERS_TABLE As String = "Ulogin"
    Public Const USERPASSWORD As String = "Admin_Pwd"
    ''' <summary>
    ''' CertData has two separate columns, CertFile and FileName, reached through CERTFICATE_FILE
    ''' (spelled so) and CERTIFICATE_NAME.
    ''' </summary>
    Public Const PFX_TABLE As String = "CertData"
    Public Const CERTFICATE_FILE As String = "CertFile"
    Public Const CERTIFICATE_NAME As String = "FileName"
    ''' <summary>
    ''' ColMemId and colpaId hold the same text, "A", so both name one column. Changing one without
    ''' the other makes them name different columns.
    ''' </summary>
    Public Const ColMemId As String = "A"
    Public Const colpaId As String = "A"

    ' Values and flags
    Public Const cZERO As Integer = 0
    ''' <summary>
    ''' DefaultId and DefaultValue are 0, the same as cZERO, so these three constants compare equal.
    ''' </summary>
    Public Const cONE As Integer = 1
    Public Const cTrue As Boolean = True
    Public Const DefaultId As Integer = 0
    Public Const DefaultValue As Integer = 0
    Public Const strNo As String = "No"
    ''' <summary>
    ''' dd, MM, yyyy, HH, mm and ss give 2+2+4+2+2+2 = 14 digits with no separators. Because the day
    ''' comes first, stamps sort by day rather than by year.
    ''' </summary>
    Public Const DateFormat As String = "ddMMyyyyHHmmss"
    ''' <summary>
    ''' Both paths start with a backslash, so they give a single separator when appended to a folder
    ''' path that has no trailing backslash.
    ''' </summary>
    Public Const xmlPath As String = "\Layout\Form_MGT_7.pdf"
    Public Const layoutFilePath As String = "\Layout\"
    Public Const strFileName As String = "Form_MGT_7_"
    Public Const strPDF As String = ".pdf"
    ''' <summary>
    ''' A file-dialog filter: the text before the bar is shown to the user, and the pattern after it
    ''' selects the files.
    ''' </summary>
    Public Const strPdfFilter As String = "PDF files (*.pdf)|*.pdf"

    ' Share-folio screen states and button texts
    Public Const Open_SharefolioSetting As Integer = 1
    ''' <summary>
    ''' The four screen states are 1 to 4. Create_Value is also 1, the same as
    ''' Open_SharefolioSetting, so the two cannot be told apart by value.
    ''' </summary>
    Public Const WhenSaveClick As Integer = 2
    Public Const WhenCloseClick As Integer = 3
    Public Const close As Integer = 4
    Public Const Create_Value As Integer = 1
    ''' <summary>
    ''' The ampersand makes the next letter the access key, so Alt+S presses Save and Alt+U presses
    ''' Update.
    ''' </summary>
    Public Const Save_Menu As String = "&Save"
    Public Const Update_Menu As String = "&Update"

    ' Choice texts of the non-individual screen
    Public Const SELECT_TEXT As String = "--Select--"
    ''' <summary>
    ''' CON_STATE has the same text as SELECT_TEXT, so both match the same placeholder item.
    ''' </summary>
    Public Const CON_STATE As String = "--Select--"
    Public Const ABS_ARABIC As String = "Absolute"
    Public Const PHONE_TALK As String = "Phone"
    Public Const REGISTER_FAX As String = "Fax"

    ' Messages
    Public Const CLEAR_VALUE_MSG As String = "Please clear the value."
    Public Const DOC_CORRECT_DECLARATION As String = "Please confirm that the documents are correct."
    Public Const ENTER_AREA_CODE_MSG As String = "Please enter the area code."
    Public Const ENTER_AUTH_CAPITAL_MSG As String = "Please enter the authorised capital."
    Public Const ENTER_BUILDING_LAND_NUMBER_MSG As String = "Please enter the building or land number."
    Public Const ENTER_CITY_MSG As String = "Please enter the city."
    Public Const ENTER_EXT_MSG As String = "Please enter the extension."
    Public Const ENTER_FLOOR_MSG As String = "Please enter the floor."
    Public Const ENTER_FROM_TIME_MSG As String = "Please enter the from time."
    Public Const ENTER_LOCAL_NO_MSG As String = "Please enter the local number."
    Public Const ENTER_OWNER_MSG As String = "Please enter the owner."
    Public Const ENTER_PARTNER_SHARE_MSG As String = "Please enter the partner's share."
    Public Const ENTER_PLACE_MSG As String = "Please enter the place."
    Public Const ENTER_POBOX_MSG As String = "Please enter the P.O. box."
    Public Const ENTER_SHARE_VALUE_MSG As String = "Please enter the share value."
    Public Const ENTER_STREET_NAME_MSG As String = "Please enter the street name."
    Public Const ENTER_STREET_NUMBER_MSG As String = "Please enter the street number."
    Public Const INVALID_SHARE_VALUE_MSG As String = "The share value is not valid."
    Public Const SELECT_COUNTRY_MSG As String = "Please select the country."
    Public Const SELECT_CURRENCY_MSG As String = "Please select the currency."
    Public Const SELECT_FROM_AR_MSG As String = "Please select an option."
    Public Const SELECT_OWNERSHIP_ABS_MSG As String = "Please select the ownership."
    ''' <summary>
    ''' The two ownership prompts read the same, as do the two CIN prompts and the two delete-done
    ''' messages, so the text does not show which check raised it.
    ''' </summary>
    Public Const SELECT_OWNERSHIP_RES_MSG As String = "Please select the ownership."
    Public Const SELECT_OWNERSHIP_VALUE_TYPE_MSG As String = "Please select the ownership value type."
    Public Const SELECT_PARENT_MSG As String = "Please select the parent."
    Public Const SELECT_PHONE_TYPE_MSG As String = "Please select the phone type."
    Public Const CinValidation As String = "Please enter a valid CIN."
    Public Const CinValidationMGT As String = "Please enter a valid CIN."
    Public Const DeleteSucessful As String = "Record deleted successfully."
    Public Const DeleteDoneMsg As String = "Record deleted successfully."
    Public Const DeleteMsg As String = "Are you sure you want to delete this record?"
    Public Const SavefirstMsg As String = "Please save the record first."
    Public Const MsgAddRemove As String = "Please add a row first."
    Public Const MsgAddRowUp As String = "Are you sure you want to remove the selected rows?"
    Public Const MsgConferm As String = "Are you sure?"
    Public Const MsgForGenerateXml As String = "Do you want to generate the XML?"
    Public Const MsgNoRowSelect As String = "Please select a row."

    ' Help texts of the AOC-4 sheet cells: none is held, each is empty.
    Public Const lblTooltip_C3 As String = ""
    Public Const lblTooltip_C4 As String = ""
    Public Const lblTooltip_C5 As String = ""
    Public Const lblTooltip_C6 As String = ""
    Public Const lblTooltip_C7 As String = ""
    Public Const lblTooltip_C8 As String = ""
    Public Const lblTooltip_C9 As String = ""
    Public Const lblTooltip_C11 As String = ""
    Public Const lblTooltip_C12 As String = ""
    Public Const lblTooltip_C13 As String = ""
    Public Const lblTooltip_C14 As String = ""
    Public Const lblTooltip_C15 As String = ""
    Public Const lblTooltip_C16 As String = ""
    Public Const lblTooltip_C17 As String = ""
    Public Const lblTooltip_C18 As String = ""

End Class
