' Members that frm_XMLGen20B uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_XMLGen20B
    Private Const ParamSeparator As String = ""
    Private Const strMessageBoxText As String = ""
    Friend WithEvents TabPageDir As New TabPage
    Friend WithEvents TabPageDir34 As New TabPage
    ' The directors' grids (DG_Basic_Info, DG_Audit_Dir34) by column, as Place20B makes them.
    Private Const GRID_Select_COLUMN As Integer = 0
    Private Const GRID_ReportApprovedOn_COLUMN As Integer = 3
    Private Const GRID_DateofSigning_COLUMN As Integer = 4
    Private Const GRID_DirDetailsNumOfShare_COLUMN As Integer = 5
    Private Const GRID_DirectorMasterId_COLUMN As Integer = 2
    Friend WithEvents LBasic_directorsconfirmation As New Label
    Friend WithEvents LBasic_report_approved_on As New Label
    Friend WithEvents LBasic_Beginning_year As New Label
    Friend WithEvents LDir34_date As New Label
    Friend WithEvents LDir35_submitted As New Label
    Friend WithEvents LBasic_name_of_director_person_authorized As New Label
    Friend WithEvents TXBasic_name_of_director_person_authorized As New TextBox
    Friend WithEvents LBasic_in_part_III_explanation As New Label
    Friend WithEvents LBasic_in_part_V_explanation As New Label
    Friend WithEvents LBasic_data_type As New Label
    Friend WithEvents TXBasic_data_type As New TextBox
    Friend WithEvents LDir38_1_name_of_director_person_authorized As New Label
    Friend WithEvents TXDir38_1_name_of_director_person_authorized As New TextBox
    Friend WithEvents LDir38_2_designation_of_director_person_authorized As New Label
    Friend WithEvents TXDir38_2_designation_of_director_person_authorized As New TextBox
    Friend WithEvents LDir34_number_of_fully_paid_bonus_share As New Label
    Friend WithEvents LDir37_general_manager As New Label
    Friend WithEvents LDir36_directors As New Label
    Friend WithEvents LBasic_report_approved As New Label
    Friend WithEvents LBasic_in_part_III As New Label
    Friend WithEvents LDir34_date_given As New Label
    Friend WithEvents LBasic_ifrs As New Label
    Friend WithEvents RBBasic_ifrs As New TextBox
    Friend WithEvents LBasic_date As New Label
    Friend WithEvents DTBasic_date As New TextBox
    Friend WithEvents LNumShare_Sub As New Label
    ' The company worked on, whose database the save writes to.
    Private ReadOnly Property strConnectionString As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private Const GRID_Direct_ID_COLUMN As Integer = 1
    Private Const GRID_DirDetailsPercent_COLUMN As Integer = 6
    Private Const GRID_DirDetailsSigned_COLUMN As Integer = 7
    Private Const GRID_Dir34_DateOfAuditors_COLUMN As Integer = 3
    Private Const GRID_Dir34_DateOfSign_COLUMN As Integer = 4
    ' The program's demo flag (set by the registration check).
    Private ReadOnly Property gc_DemoVersion As Boolean
        Get
            Return gg_IsDemo
        End Get
    End Property
    Private Const gc_projectcode As String = ""
    Private NotInheritable Class clsEnCheshbon
        Friend Const [CHESHBON] As String = ""
        Friend Const [KOD] As String = ""
        Friend Const [SNIF] As String = ""
        Friend Const [SUG] As String = ""
        Friend Const [TBL] As String = ""
    End Class
    Private NotInheritable Class Grid22A
        Friend Const [BTN_ISHUR] As String = ""
        Friend Const [BTN_LO_MAFIK_LECHASA_ACTIVITY_GROUP] As String = ""
        Friend Const [BTN_SICUM_MASKAMA_GROUP] As String = ""
        Friend Const [ECONOMIC_QUANTITY] As String = ""
        Friend Const [IR_MAFIK_LEHAKSA_ACTIVITY_GROUP] As String = ""
        Friend Const [ISHUR_STATUS] As String = ""
        Friend Const [ISHUR_STATUS_NO] As String = ""
        Friend Const [ISHUR_STATUS_YES] As String = ""
        Friend Const [LO_MAFIK_ISHUR] As String = ""
        Friend Const [LO_MAFIK_LECHASA_ACTIVITY_GROUP] As String = ""
        Friend Const [ROW_KOD] As String = ""
        Friend Const [SICUM_MASKAMA_GROUP] As String = ""
    End Class
    Private NotInheritable Class clsEnEntityK
        Friend Const [DATAKEY] As String = ""
        Friend Const [ENTITY_NAME] As String = ""
        Friend Const [TBL] As String = ""
    End Class
    Private NotInheritable Class clsEn_Shnaton_P
        Friend Const [DARGA_ID] As String = ""
        Friend Const [SNIF_DESCRIPTION] As String = ""
        Friend Const [TBL] As String = ""
    End Class
    ' The entries saved on the screen as the load reads them back (p_SetField*): the table the data
    ' layer returns them in, the element name each is saved under, its value and its ID.
    Private NotInheritable Class clsEnFieldValue
        Friend Const [FIELD_ID] As String = "Elementname"
        Friend Const [KOD] As String = "ID"
        Friend Const [REF_KOD] As String = ""
        Friend Const [TBL] As String = "A20AC_GENM"
        Friend Const [VAL_NO] As String = ""
        Friend Const [VAL_YES] As String = ""
        Friend Const [VALUE] As String = "Data"
    End Class
    Private NotInheritable Class clsEnDarga
        Friend Const [DES_PIRUT] As String = ""
        Friend Const [KOD] As String = ""
        Friend Const [TBL] As String = ""
    End Class
    Private NotInheritable Class clsEn931
        Friend Const [ECONOMIC_QUANTITY] As String = ""
        Friend Const [GROUP_ID] As String = ""
        Friend Const [IR_MAFIK_LEHAKSA_ACTIVITY] As String = ""
        Friend Const [ISHUR_ID] As String = ""
        Friend Const [KOD] As String = ""
        Friend Const [PATUR_KOD] As String = ""
        Friend Const [PER_ID] As String = ""
        Friend Const [SUG_ISHUR] As String = ""
        Friend Const [TBL] As String = ""
    End Class

    ' The digits of a grid value as a number, e.g. "#12" gives 12; the marker is the character
    ' that may stand before them. A value with no digits gives 0.
    Private Function extractNumber(ByVal value As Object, ByVal marker As String) As Double
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Dim text As String = value.ToString.Replace(marker, "").Trim
        Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(text, "-?[0-9]+(\.[0-9]+)?")
        If Not m.Success Then Return 0
        Return Val(m.Value)
    End Function
    Private NotInheritable Class cls_Common
        ' A value, or the default for a null or blank.
        Friend Shared Function GetNull(ByVal value As Object, ByVal defaultValue As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString = "" Then Return defaultValue
            Return value
        End Function
        ' A shown number as plain text: thousands commas and spaces dropped.
        Friend Shared Function DeFormatNo(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString.Replace(",", "").Replace(" ", "")
        End Function
    End Class
End Class
