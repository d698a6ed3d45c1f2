' Members that the pieces of frm_FormMBP1 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_FormMBP1
    Private COUNTRY_NAME As Object
    Private DIRECTOR_ADDRESS As Object
    Private DIRECTOR_ID As Object
    Private DIRECTOR_ID_FLAG_N4 As String = "cnt="
    Private DIRECTOR_LAST_NAME As String = "LName"
    Private DIRECTOR_MIDDLE_NAME As String = "MName"
    Private DIRECTOR_NAME As String = "FName"
    Private DIRECTOR_NAME_FLAG_N2 As String = "cnt="
    Private DIR_CITY As Object
    Private DIR_DIN As String = "DIN"
    Private DIR_DISTRICT As Object
    Private DIR_PRESENT_PIN As Object
    ' The financial year worked on: the notices are kept and counted per year.
    Private Function GetFormID() As Integer
        Return FinYear
    End Function
    ' The demo flag is the program's own (set by the registration check).
    Private ReadOnly Property IsDemo As Boolean
        Get
            Return gg_IsDemo
        End Get
    End Property
    Private TABLE_DATE As String = "DateOfForm"
    ' The directors, under the name the MBP-1 master data holds them.
    Private TABLE_DIRECTOR_DETAILS As String = "DirectorMas"
    Private TABLE_FLAG_N1 As String = "FlagN1"
    Private TABLE_INDICATE_NAME As String = "FlagC2"
    Private TABLE_MAIN_ID As String = "ID"
    Private TABLE_PLACE As String = "Place"
    Private TABLE_STATE_NAME As Object
    Friend NotInheritable Class UtilsStrings
        ''' <summary>The value, or the default when it is Nothing or DBNull.</summary>
        Public Shared Function NullToValue(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return If(args.Length > 1, args(1), "")
            Return args(0)
        End Function
        ''' <summary>Null or DBNull as empty text.</summary>
        Public Shared Function NullToString(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
            Return CStr(args(0))
        End Function
        Public Shared Function SetFormDefaults(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private XMLCURRENCY_DEFAULT_VALUE As Integer = 0
    ' The saved notice and its rows, under the names the data layer returns them.
    Private XMLTABLE_FORM12_Audit As String = "tbl_FormMbp1_2"
    ' A table name the code hides: a plain stand-in holding "".
    Private XMLTABLE_FORM32_DIRECTOR_DETAILS As String = ""
    Private XMLTABLE_FORM32_OTHER_DETAILS As String = "tbl_FormMBP1"
    ' The name of the table this list is read from is a name the code hides: a plain stand-in holding "".
    Private XMLTABLE_FORM35_Audit As String = ""
    ' A table name the code hides: a plain stand-in holding "".
    Private XMLTABLE_FORM35_DIRECTOR_DETAILS As String = ""
    Private XMLTEXTBOX_DEFAULT_LENGTH As String = ""
    Private XML_DATE_MMM_Format As String = "dd-MMM-yyyy"
    ' The main window, whose GetCin gives the company's CIN (as the director master asks it).
    Private ReadOnly Property objCompany As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property
End Class
