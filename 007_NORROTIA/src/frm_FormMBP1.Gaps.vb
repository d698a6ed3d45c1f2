' Members that the pieces of frm_FormMBP1 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_FormMBP1
    Private COUNTRY_NAME As Object
    Private DIRECTOR_ADDRESS As Object
    Private DIRECTOR_ID As Object
    Private DIRECTOR_ID_FLAG_N4 As Object
    Private DIRECTOR_LAST_NAME As Object
    Private DIRECTOR_MIDDLE_NAME As Object
    Private DIRECTOR_NAME As Object
    Private DIRECTOR_NAME_FLAG_N2 As Object
    Private DIR_CITY As Object
    Private DIR_DIN As Object
    Private DIR_DISTRICT As Object
    Private DIR_PRESENT_PIN As Object
    Private Function GetFormID() As Object
        Return Nothing
    End Function
    Private IsDemo As Object
    Private TABLE_DATE As Object
    ' A table name the code hides: a plain stand-in holding "".
    Private TABLE_DIRECTOR_DETAILS As String = ""
    Private TABLE_FLAG_N1 As Object
    Private TABLE_INDICATE_NAME As Object
    Private TABLE_MAIN_ID As Object
    Private TABLE_PLACE As Object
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
    Private XMLCURRENCY_DEFAULT_VALUE As Object
    ' A table name the code hides: a plain stand-in holding "".
    Private XMLTABLE_FORM12_Audit As String = ""
    ' A table name the code hides: a plain stand-in holding "".
    Private XMLTABLE_FORM32_DIRECTOR_DETAILS As String = ""
    ' A table name the code hides: a plain stand-in holding "".
    Private XMLTABLE_FORM32_OTHER_DETAILS As String = ""
    ' The name of the table this list is read from is a name the code hides: a plain stand-in holding "".
    Private XMLTABLE_FORM35_Audit As String = ""
    ' A table name the code hides: a plain stand-in holding "".
    Private XMLTABLE_FORM35_DIRECTOR_DETAILS As String = ""
    Private XMLTEXTBOX_DEFAULT_LENGTH As Object
    Private XML_DATE_MMM_Format As Object
    Private objCompany As Object
End Class
