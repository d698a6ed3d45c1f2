' Members that FrmMBP_3Excel uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False); the register's table is the
' one the data layer returns (RegisterMBP_3) and gc_RegULSApproved the company worked on.
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class FrmMBP_3Excel
    ' The company worked on, whose register is listed.
    Private ReadOnly Property gc_RegULSApproved As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    Private Const C_App_Name As String = ""
    Private Const C_data_table_MBP_3 As String = "RegisterMBP_3"
    Private Const C_empty_Value As Integer = 0
    Private Const C_date_format As String = "dd/MM/yyyy"
    Friend WithEvents gv_MainWindow As New Form
    Private Const c_templates_path As String = ""
    Private Const cu_filedialog_save As String = ""
    Private Const cu_ArabicExcelfiles_filetypes As String = ""
    Private Const C_myGuidExcel As String = ""
    Private Const c_xlxs_ext As String = ""
    Private Const c_save_templates_pat As String = ""

    ' A sheet cell's value: code "N" gives a number (0 for a blank or no number), any other code
    ' (or none) the text ("" for a blank).
    Private Function NumObZero(ByVal value As Object, Optional ByVal type As String = "") As Object
        Dim isNull As Boolean = value Is Nothing OrElse IsDBNull(value)
        If type = "N" Then
            If isNull OrElse Not IsNumeric(value) Then Return 0
            Return CDbl(value)
        End If
        If isNull Then Return ""
        Return value.ToString
    End Function

    ' True when the text is a whole or decimal number.
    Private Function IsValidNumberOrDouble(ByVal value As String) As Boolean
        Dim d As Double
        Return Double.TryParse(value, d)
    End Function
    Private Function isValidationDate(ByVal value As String) As Boolean
        Return IsDate(value)
    End Function
End Class
