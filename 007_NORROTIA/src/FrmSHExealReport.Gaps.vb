' Members that the pieces of FrmSHExealReport use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
' The FLD_/fld_ names are the columns of the SH_2 rows the sheet is filled from.
Partial Class FrmSHExealReport
    Private Const FLD_Class_Share As String = "Class_Share"
    Private Const FLD_Distinctive_From As String = "Distinctive_From"
    Private Const FLD_Distinctive_To As String = "Distinctive_To"
    Private Const FLD_Folio_SH2 As String = "Folio_No"
    Private Const FLD_ID_SH2 As String = "id"
    Private Const FLD_No_Sh_Applicable As String = "No_Sh_Applicable"
    Private Const FLD_Original_Share As String = "Original_Share"
    Private Const FLD_P_Name As String = "P_Name"
    Private Const FLD_Ref_Member As String = "Ref_Member"
    Private Const FLD_Remarks As String = "Remarks"
    Private Const FLD_Resion_Duplicate As String = "Resion_Duplicate"
    Private Const FLD_Total_No_Sh_Dup As String = "Total_No_Sh_Dup"
    Private Const FLD_Total_Num_Share As String = "Total_Num_Share"
    Private Sub MakeTopMostBase()
    End Sub
    ' The table Form_SH2_DALC.GetData fills and the column it is listed in order of.
    Private Const PK_CON_SH2 As String = "sr_no"
    Private Const TB_NAME_SH2 As String = "Table"
    Friend NotInheritable Class W23ACRBL
        Public Shared FormMain As Object
    End Class
    Private Const fld_Date_Duplicate As String = "Date_Duplicate"
    Private Const fld_Date_of_Issue As String = "Date_of_Issue"
    Private Const fld_Date_original_Share As String = "Date_original_Share"
    Private ReadOnly fncs As New SheetText
    ' Cell text helpers: the sheet is written and read in plain (English) digits.
    Private NotInheritable Class SheetText
        Public Function ConvertNum(ByVal value As Object, ByVal lang As String) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value
        End Function
        Public Function ConvertStrEn(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return CStr(value)
        End Function
        Public Function ValidateDate(ByVal value As String) As Boolean
            Return value Is Nothing OrElse value.Trim.TrimStart("'"c) = "" OrElse IsDate(value.Trim.TrimStart("'"c))
        End Function
        Public Function ValidatePamNumeric(ByVal value As String) As Boolean
            Return value Is Nothing OrElse value.Trim = "" OrElse IsNumeric(value)
        End Function
    End Class
End Class
