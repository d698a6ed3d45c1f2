' Members that the pieces of frm_FinancialParameters use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_FinancialParameters
    ' Adds one amount field to the parameters being saved (as SaveDataSub does), with the ID
    ' kept in the Tag since loading.
    Friend Sub FNZ(ByVal XbrlTagName As String, ByVal txt As TextBox)
        notFinancialParameters.Data_FinancialParameters.ID = CInt(NN(txt.Tag, ""))
        notFinancialParameters.Data_FinancialParameters.Fyear = FyearCurr
        notFinancialParameters.Data_FinancialParameters.Amount = Val(txt.Text)
        notFinancialParameters.Data_FinancialParameters.FlagC2 = ConstFlagC2
        notFinancialParameters.Data_FinancialParameters.TagName = XbrlTagName
        notFinancialParameters.AddFinancialParameter()
    End Sub

    ' A check box is saved as the amount 1 (checked) or 0.
    Friend Sub FNZ(ByVal XbrlTagName As String, ByVal chk As CheckBox)
        notFinancialParameters.Data_FinancialParameters.ID = CInt(NN(chk.Tag, ""))
        notFinancialParameters.Data_FinancialParameters.Fyear = FyearCurr
        notFinancialParameters.Data_FinancialParameters.Amount = If(chk.Checked, 1, 0)
        notFinancialParameters.Data_FinancialParameters.FlagC2 = ConstFlagC2
        notFinancialParameters.Data_FinancialParameters.TagName = XbrlTagName
        notFinancialParameters.AddFinancialParameter()
    End Sub
    Friend pub_zero As Integer = 0
    Friend strAmount As Object
    Friend str_Table2016 As Object
    Friend Usage_Value_True As Object
    Friend strID As Object
    Friend txt_Param40 As New TextBox
    Friend txt_Param43 As New TextBox
    Friend txt_Param44 As New TextBox
    Friend txt_Param48 As New TextBox
    Friend DB_NumericDefaultValue As Object
    Friend DB_IntDefaultValue As Object
    Friend Usage_Value_False As Object
    Friend txt_Param01 As New TextBox
    Friend txt_Param02 As New TextBox
    Friend txt_Param04 As New TextBox
    Friend txt_Param05 As New TextBox
    Friend txt_Param06 As New TextBox
    Friend txt_Param07 As New TextBox
    Friend txt_Param08 As New TextBox
    Friend txt_Param09 As New TextBox
    Friend txt_Param10 As New TextBox
    Friend txt_Param11 As New TextBox
    Friend txt_Param12 As New TextBox
    Friend txt_Param13 As New TextBox
    Friend txt_Param14 As New TextBox
    Friend txt_Param15 As New TextBox
    Friend txt_Param16 As New TextBox
    Friend txt_Param17 As New TextBox
    Friend txt_Param18 As New TextBox
    Friend txt_Param19 As New TextBox
    Friend txt_Param20 As New TextBox
    Friend txt_Param21 As New TextBox
    Friend txt_Param22 As New TextBox
    Friend txt_Param23 As New TextBox
    Friend txt_Param24 As New TextBox
    Friend txt_Param25 As New TextBox
    Friend txt_Param26 As New TextBox
    Friend txt_Param27 As New TextBox
    Friend txt_Param28 As New TextBox
    Friend txt_Param29 As New TextBox
    Friend txt_Param30 As New TextBox
    Friend txt_Param31 As New TextBox
    Friend txt_Param32 As New TextBox
    Friend txt_Param33 As New TextBox
    Friend txt_Param34 As New TextBox
    Friend txt_Param35 As New TextBox
    Friend txt_Param36 As New TextBox
    Friend txt_Param37 As New TextBox
    Friend txt_Param38 As New TextBox
    Friend txt_Param39 As New TextBox
    ' Run on the UI thread by backgroungwork: fills the parameters and the accounting values.
    Friend Sub Combofillsync()
        FillData()
        FillAccountingValues()
    End Sub
    Friend frm_ACContainer As Object
    Friend txt_Param41 As New TextBox
    Friend Str_Number_format As Object
    Friend strFlagC1 As Object
    Friend tabPage_Parameters As Object
    Friend language As Object
    ' Adds one text field (trimmed, as FlagC1) to the parameters being saved.
    Friend Sub FSD(ByVal XbrlTagName As String, ByVal txt As TextBox)
        notFinancialParameters.Data_FinancialParameters.ID = CInt(NN(txt.Tag, ""))
        notFinancialParameters.Data_FinancialParameters.Fyear = FyearCurr
        notFinancialParameters.Data_FinancialParameters.FlagC1 = txt.Text.Trim()
        notFinancialParameters.Data_FinancialParameters.TagName = XbrlTagName
        notFinancialParameters.Data_FinancialParameters.FlagC2 = ConstFlagC2
        notFinancialParameters.AddFinancialParameter()
    End Sub
    Friend CurrentCompany As Object
    ' After a save the screen is filled again from the stored parameters.
    Friend Sub ReloadParameters()
        FillData()
    End Sub
    Friend NotInheritable Class AppOptions
        Public Shared Function GetOptions(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Sub ChargeGridView(ParamArray args() As Object)
    End Sub
End Class
