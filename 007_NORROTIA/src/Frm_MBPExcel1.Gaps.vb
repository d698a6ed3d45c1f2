' Members that the pieces of Frm_MBPExcel1 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class Frm_MBPExcel1
    Friend NotInheritable Class arb
        Public Shared Function CheckNull(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function ShowForm(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared buy As Object
        Public Shared Function ToName(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared h1 As Object
        Public Shared rt1 As Object
        Public Shared sb_ As Object
        Public Shared Function IsValidDate(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function toNumeric(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Letter_A_vert As Object
    Friend msgBoxCaption As Object
    Friend NotInheritable Class tu
        Public Shared Tbl_Name_mpExcel As Object
        Public Shared Col_Nature_Tras As Object
        Public Shared Col_Date_Mur As Object
        Public Shared Col_Person_Name As Object
        Public Shared Col_Person_add As Object
        Public Shared Col_amount As Object
        Public Shared Col_Period As Object
        Public Shared Col_Porpose_Loan As Object
        Public Shared Col_Premium_Loan As Object
        Public Shared Col_date_Passing As Object
        Public Shared Col_Date_Selling As Object
        Public Shared Col_Rate As Object
        Public Shared Col_FlagN As Object
        Public Shared Col_FlagC As Object
        Public Shared Col_Number_Sec As Object
        Public Shared Col_Nominal_Value As Object
        Public Shared Col_Paid As Object
        Public Shared Col_cost As Object
        Public Shared Col_Rubrics As Object
        Public Shared Col_Selling_price As Object
        Public Shared Col_Remark As Object
        Public Shared Col_Sing As Object
        Public Shared Col_Letter As Object
    End Class
    Friend ColN As Object
    Friend collf As Object
    Friend f1r As Object
    Friend ColDatePassing As Object
    Friend C1p As Object
    Friend d1m As Object
    Friend cole As Object
    Friend msgBox_Number As Object
    Friend CellDateFormat As Object
    Friend CellTextPrefix As Object
    Friend msgBoxdate As Object
    Friend Letter_I_vert As Object
    Friend Letter_K_vert As Object
    Friend Letter_P_vert As Object
    Friend PMo As Object
    Friend f1u As Object
    Friend dg_LocalName As Object
    Friend ExcelFileExtension As Object
    Friend C1Z As Object
    Friend msgBox_refresh As Object
    Friend Letter_H_vert As Object
    Friend Letter_N_vert As Object
    Friend C1S As Object
    Friend C1V As Object
    Friend C1Y As Object
    Friend d1g As Object
    Friend f1e As Object
    Friend f1k As Object
    Friend msgBox_DeleteSuccessfully As Object
    Friend msgBox_SaveSuccessfully As Object
    Friend FileHelpers_ExcelStorageType As Object
    Friend ColM As Object
    Friend LockedCell1 As Object
    Friend LockedCell2 As Object
    Friend LockedCell3 As Object
    Friend LockedCell4 As Object
    Friend LockedCell5 As Object
    Friend LockedCell6 As Object
    Friend DocTabTitle As Object
    Friend msgBox_NoDate As Object
    Friend msgBox_EndDate As Object
    Friend msgBox_Error_Data_To_2 As Object
    Friend msgBox_WannaDelete As Object
    Friend msgBox_SelectText As Object
    Friend msgBox_Empty_Name As Object
    Friend msgBox_DatePassingEmpty As Object
    Friend msgBox_dateISEmpty As Object
    Friend msgBox_FlagDateEmpty As Object
    Friend ValueTypeDate As Object
    Friend msgBox_Error_Data_To As Object
    Friend msgBox_Error_Data_To_3 As Object
    Friend msgBox_Error_Data_To_1 As Object
    Friend msgBox_Error_Data_To_4 As Object
    Friend msgBox_Error_Data_To_5 As Object
End Class
