''' <summary>
''' Common helpers that the screens call as CommonFunctions.X: null checks and conversions of grid
''' cells and data rows.
''' </summary>
Public NotInheritable Class CommonFunctions

    Public Shared Function RetS(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Public Shared Function Convert2String(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Public Shared Function Convert2Text(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Public Shared Function CheckNull(ByVal value As Object, ByVal defaultValue As Object) As Object
        Return NVL(value, defaultValue)
    End Function

    Public Shared Function NullValue(ByVal value As Object, ByVal defaultValue As Object) As Object
        Return NVL(value, defaultValue)
    End Function

    ''' <summary>
    ''' The value as the type named (Integer, Double, Decimal, Boolean, Date, else text); a missing
    ''' value, or one that is not of that type, gives the type's empty value. With no type named a
    ''' number is meant.
    ''' </summary>
    Public Shared Function Convert2Type(ByVal value As Object, Optional ByVal typeName As String = "Double") As Object
        Dim missing As Boolean = value Is Nothing OrElse IsDBNull(value)
        Select Case typeName.Trim().ToLower()
            Case "integer", "int", "int32", "long", "int64"
                If missing OrElse Not IsNumeric(value) Then Return 0
                Return CLng(value)
            Case "double", "dbl", "decimal", "single", "number", "numeric"
                If missing OrElse Not IsNumeric(value) Then Return 0.0R
                Return CDbl(value)
            Case "boolean", "bool"
                If missing Then Return False
                Return CBool(value)
            Case "date", "datetime"
                If missing OrElse Not IsDate(value) Then Return Date.MinValue
                Return CDate(value)
            Case Else
                If missing Then Return ""
                Return value.ToString()
        End Select
    End Function

    ''' <summary>
    ''' Opens the template workbook of the program's Template folder in Excel (with its password,
    ''' when one is given) and shows it; the sheet named is the one the user works in. A missing
    ''' template is reported and gives False.
    ''' </summary>
    Public Shared Function OpenTemplate(ByVal fileName As String, ByVal password As String, ByVal sheetName As String) As Boolean
        Dim path As String = Application.StartupPath & "\Template\" & fileName
        If Not IO.File.Exists(path) Then
            MessageBox.Show("Template file " & fileName & " not found.", M_APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Dim xlApp As New Excel.Application
        xlApp.Workbooks.Open(path, Password:=If(password = "", Nothing, CObj(password)))
        xlApp.Visible = True
        Return True
    End Function

End Class

''' <summary>Helpers that the screens call as Utility.X: the message-box header and null checks.</summary>
Public NotInheritable Class Utility

    Public Shared ReadOnly Property MessageHeader As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    ''' <summary>A missing value gives the default; a missing value with a type name as default gives that type's empty value.</summary>
    Public Shared Function CheckNull(ByVal value As Object, ByVal defaultValue As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then
            Select Case NullToString(defaultValue).Trim().ToLower()
                Case "integer", "int", "double", "decimal", "number", "long"
                    Return 0
                Case "string"
                    Return ""
            End Select
            Return defaultValue
        End If
        Return value
    End Function

    ''' <summary>The company the MGT-7 rows are deleted for.</summary>
    Public Shared ReadOnly Property UserId As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property

    Public Shared Function ReadUnicodeUTF8(ByVal value As Object) As String
        Return WebControlCS.UtilHelper.ReadUnicodeUTF8(value)
    End Function

End Class

''' <summary>
''' Program-wide values that the screens call as GlobalVariables.X: the program's name, the MDI
''' window, the company and year worked on, and the share application screens opened from the
''' allotment screen.
''' </summary>
Public NotInheritable Class GlobalVariables

    Public Shared SDK As frm_ShareApplicationMaster
    Public Shared SDKF As frm_ShareApplicationMaster_NewOrUpdate

    Public Shared ReadOnly Property gv_ProjectName As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public Shared ReadOnly Property G_ProductName As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public Shared ReadOnly Property AppTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public Shared ReadOnly Property MDI_Parent As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    Public Shared ReadOnly Property CompanyId As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property

    ''' <summary>The company the board-meeting records are kept for.</summary>
    Public Shared ReadOnly Property G_ROC_ID As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property

    Public Shared ReadOnly Property CurrentYear As Integer
        Get
            Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
        End Get
    End Property

    Public Shared ReadOnly Property Y1_Year As Integer
        Get
            Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
        End Get
    End Property

    ''' <summary>Plain stand-in: no code or table holds a branch code for the templates; it is "".</summary>
    Public Shared Function GetBranchCode() As String
        Return ""
    End Function

End Class
