' Members that the pieces of frm_FinancialParameters use and no piece declares, written from their callers.
Partial Class frm_FinancialParameters
    Friend Sub FNZ(ParamArray args() As Object)
    End Sub
    Friend pub_zero As Object
    Friend strAmount As Object
    Friend str_Table2016 As Object
    Friend Usage_Value_True As Object
    Friend strID As Object
    Friend txt_Param40 As Object
    Friend txt_Param43 As Object
    Friend txt_Param44 As Object
    Friend txt_Param48 As Object
    Friend DB_NumericDefaultValue As Object
    Friend DB_IntDefaultValue As Object
    Friend Usage_Value_False As Object
    Friend txt_Param01 As Object
    Friend txt_Param02 As Object
    Friend txt_Param04 As Object
    Friend txt_Param05 As Object
    Friend txt_Param06 As Object
    Friend txt_Param07 As Object
    Friend txt_Param08 As Object
    Friend txt_Param09 As Object
    Friend txt_Param10 As Object
    Friend txt_Param11 As Object
    Friend txt_Param12 As Object
    Friend txt_Param13 As Object
    Friend txt_Param14 As Object
    Friend txt_Param15 As Object
    Friend txt_Param16 As Object
    Friend txt_Param17 As Object
    Friend txt_Param18 As Object
    Friend txt_Param19 As Object
    Friend txt_Param20 As Object
    Friend txt_Param21 As Object
    Friend txt_Param22 As Object
    Friend txt_Param23 As Object
    Friend txt_Param24 As Object
    Friend txt_Param25 As Object
    Friend txt_Param26 As Object
    Friend txt_Param27 As Object
    Friend txt_Param28 As Object
    Friend txt_Param29 As Object
    Friend txt_Param30 As Object
    Friend txt_Param31 As Object
    Friend txt_Param32 As Object
    Friend txt_Param33 As Object
    Friend txt_Param34 As Object
    Friend txt_Param35 As Object
    Friend txt_Param36 As Object
    Friend txt_Param37 As Object
    Friend txt_Param38 As Object
    Friend txt_Param39 As Object
    Friend Sub Combofillsync(sender As Object, e As EventArgs)
    End Sub
    Friend frm_ACContainer As Object
    Friend txt_Param41 As Object
    Friend Str_Number_format As Object
    Friend strFlagC1 As Object
    Friend tabPage_Parameters As Object
    Friend language As Object
    Friend Sub FSD(ParamArray args() As Object)
    End Sub
    Friend CurrentCompany As Object
    Friend Sub ReloadParameters(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class AppOptions
        Public Shared Function GetOptions(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Sub ChargeGridView(ParamArray args() As Object)
    End Sub
End Class
