' Members that Clschar uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class Clschar
    Private Const cst_tab_CHG7 As String = ""
    Private Const cst_fld_start_at_row_number_zero As String = ""
    Private Const cst_fld_Companynametoaddress As String = ""
    Private Const gv_Session_CompanyName_In_CurrentLanguage As String = ""
    Private Const cst_fld_Placetoaddress As String = ""
    Private Const cst_tab_XML As String = ""
    Private Const cst_fld_Hijrahyear As String = ""
    Private Const cst_fld_submittedto As String = ""
    Private Const cst_fld_SerialNumber As String = ""
    Private Const cst_fld_Accountnumber As String = ""
    Private Const cst_fld_BasicPay As String = ""
    Private Const cst_fld_HousingAllowance As String = ""
    Private Const cst_fld_SalutationFullName As String = ""
    Private Const cst_fld_NationalId As String = ""
    Private Const cst_fld_PermanentResidentId As String = ""
    Private Const cst_fld_Firstname As String = ""
    Private Const cst_fld_Fathername As String = ""
    Private Const cst_fld_Grandfathername As String = ""
    Private Const cst_fld_Fullname As String = ""
    Private Const cst_fld_Transportationallowance As String = ""
    Private Const cst_fld_OtherAllowances As String = ""
    Private Const cst_fld_AccountingPeriod As String = ""
    Private Const cst_fld_AmountDescription As String = ""
    Private Const cst_fld_Amount As String = ""
    Private Const cst_fld_PaidFromAmount As String = ""
    Private Const cst_fld_Outstanding As String = ""
    Private Const cst_fld_Paymentdescription As String = ""
    Private Const cst_fld_Remarks As String = ""
    Private Const cst_fld_Place As String = ""
    Private Const cst_fld_insurancedate As String = ""
    Private Const cst_fld_DirName As String = ""
    Private Const cst_fld_TransDesg As String = ""
    Private Const gv_ApplicationName As String = ""
    Private Const gv_LanguageID As String = ""

    ' A database value for the register; "" for a null.
    Private Function ConvertUTL(ByVal value As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value
    End Function
End Class
