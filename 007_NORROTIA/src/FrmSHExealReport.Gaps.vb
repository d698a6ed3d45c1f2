' Members that the pieces of FrmSHExealReport use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class FrmSHExealReport
    Private FLD_Class_Share As Object
    Private FLD_Distinctive_From As Object
    Private FLD_Distinctive_To As Object
    Private FLD_Folio_SH2 As Object
    Private FLD_ID_SH2 As Object
    Private FLD_No_Sh_Applicable As Object
    Private FLD_Original_Share As Object
    Private FLD_P_Name As Object
    Private FLD_Ref_Member As Object
    Private FLD_Remarks As Object
    Private FLD_Resion_Duplicate As Object
    Private FLD_Total_No_Sh_Dup As Object
    Private FLD_Total_Num_Share As Object
    Private Sub MakeTopMostBase()
    End Sub
    Private PK_CON_SH2 As Object
    Private TB_NAME_SH2 As Object
    Friend NotInheritable Class W23ACRBL
        Public Shared FormMain As Object
    End Class
    Private fld_Date_Duplicate As Object
    Private fld_Date_of_Issue As Object
    Private fld_Date_original_Share As Object
    Private fncs As Object
End Class
