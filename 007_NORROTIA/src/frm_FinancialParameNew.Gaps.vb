' Members that the pieces of frm_FinancialParameNew use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_FinancialParameNew
    ' The tables FinancialParameter_BLL.GetData hands back (FinancialParameters_DALC.GetData names
    ' them); it brings no company-info or TBRP table, so the lookups in those stay skipped.
    Friend NotInheritable Class cls_FnTable
        Public Const FinancialParameter As String = "Financial_Parameters"
        Public Const CompanyInfo As String = "CompanyInfo"
        Public Const TBRP As String = "TBRP"
    End Class
    Friend NotInheritable Class Ctrl
        ' Passed where the BLL takes the company id.
        Public Shared ReadOnly Property vCtrlID As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Shared Function CmpTypeName(ParamArray args() As Object) As Integer
            ' The record ID kept in a control's Tag: Nothing, DBNull and blank give 0.
            If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
            Return CInt(Val(CStr(args(0))))
        End Function
        Public Shared Function DbReadeNull(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        ' The financial year worked on.
        Public Shared ReadOnly Property Fiscal_Year As Integer
            Get
                Return FinYear
            End Get
        End Property
    End Class
    ' Columns of Financial_Parameters (ID, Amount, TagName); the TBRP names have no table here.
    Friend NotInheritable Class cls_FnField
        Public Const TagName As String = "TagName"
        Public Const RPTyID As String = "RPTyID"
        Public Const Amnt As String = "Amount"
        Public Const ID As String = "ID"
        Public Const RPTyName As String = "RPTyName"
    End Class
    Friend NotInheritable Class cls_FnTBRP
        Public Const Amnt As String = "Amount"
        Public Const RPTyName As String = "RPTyName"
    End Class
    Friend frm_tab5 As frm_FinParameterNew
    Friend tp_balancesheet As Object
    Friend tb_bs01 As New TextBox
    Friend tb_bs02 As New TextBox
    Friend tb_bs03 As New TextBox
    Friend tb_bs04 As New TextBox
    Friend tb_bs05 As New TextBox
    Friend tb_bs06 As New TextBox
    Friend tb_bs07 As New TextBox
    Friend tb_bs08 As New TextBox
    Friend tb_bs09 As New TextBox
    Friend tb_bs10 As New TextBox
    Friend tb_bs11 As New TextBox
    Friend tb_bs12 As New TextBox
    Friend tb_bs13 As New TextBox
    Friend tb_bs14 As New TextBox
    Friend tb_bs15 As New TextBox
    Friend tb_bs16 As New TextBox
    Friend tb_bs17 As New TextBox
    Friend tb_bs18 As New TextBox
    Friend tb_bs19 As New TextBox
    Friend tb_bs20 As New TextBox
    Friend tb_bs21 As New TextBox
    Friend tb_bs22 As New TextBox
    Friend tb_bs23 As New TextBox
    Friend tb_bs24 As New TextBox
    Friend tb_bs25 As New TextBox
    Friend tb_bs26 As New TextBox
    Friend tb_bs27 As New TextBox
    Friend tb_bs28 As New TextBox
    Friend tb_bs29 As New TextBox
    Friend tb_bs30 As New TextBox
    Friend tb_bs31 As New TextBox
    Friend tb_bs32 As New TextBox
    Friend tb_bs33 As New TextBox
    Friend tb_bs34 As New TextBox
    Friend tb_bs35 As New TextBox
    Friend tb_bs36 As New TextBox
    Friend tb_bs37 As New TextBox
    Friend tb_bs38 As New TextBox
    Friend tb_bs39 As New TextBox
    Friend tb_bs40 As New TextBox
    Friend tb_bs41 As New TextBox
    Friend userid As Object
    ' Run on the UI thread by bgw_FinancialParameterNew: reads the saved parameters into the form.
    Friend Sub loadfinancialdata()
        getdatabarefortransfer()
    End Sub
    ' Adds the remarks of one question (trimmed text, as FlagC1) to the parameters being saved.
    Friend Sub getremarksafterok(ByVal vlTag As String, ByVal ctl As Control)
        financialClass.Data_FinancialParameters.ID = Ctrl.CmpTypeName(ctl.Tag)
        financialClass.Data_FinancialParameters.Fyear = vlfyear
        financialClass.Data_FinancialParameters.FlagC1 = ctl.Text.Trim
        financialClass.Data_FinancialParameters.TagName = vlTag
        financialClass.Data_FinancialParameters.FlagC2 = FlagC2
        financialClass.AddFinancialParameter()
    End Sub

    ' Adds one field to the parameters being saved: a radio button as 1 or 0, any other field as
    ' the number in its text; the ID kept in the Tag goes with it.
    Friend Sub getvalueafterok(ByVal vlTag As String, ByVal ctl As Control)
        financialClass.Data_FinancialParameters.ID = Ctrl.CmpTypeName(ctl.Tag)
        financialClass.Data_FinancialParameters.Fyear = vlfyear
        If TypeOf ctl Is RadioButton Then
            financialClass.Data_FinancialParameters.Amount = If(CType(ctl, RadioButton).Checked, 1, 0)
        Else
            financialClass.Data_FinancialParameters.Amount = Val(ctl.Text)
        End If
        financialClass.Data_FinancialParameters.TagName = vlTag
        financialClass.Data_FinancialParameters.FlagC2 = FlagC2
        financialClass.AddFinancialParameter()
    End Sub
    Friend tb_bs42 As New TextBox
    Friend tb_bs43 As New TextBox
    Friend tb_bs44 As New TextBox
    Friend tb_bs45 As New TextBox
    Friend Sub savecomputedfields(ParamArray args() As Object)
    End Sub
    Friend Sub populateremarks(ParamArray args() As Object)
    End Sub
    Friend Sub calculatetotals(ParamArray args() As Object)
    End Sub
    Friend Text_resnew_A As Object
    Friend Text_resnew_D As Object
    Friend Text_resnew_B As Object
    Friend Text_resnew_C As Object
    Friend Txt_lastyear_c As New TextBox
    Friend Txt_lastyear_G As New TextBox
    Friend Txt_lastyear_D As New TextBox
    Friend Txt_lastyear_E As New TextBox
    Friend Txt_afem5 As New TextBox
    Friend Txt_afir5 As New TextBox
    Friend Txt_afem As New TextBox
    Friend Txt_afir As New TextBox
    Friend Txt_afire As New TextBox
    Friend Txt_afirc As New TextBox
    Friend Txt_afirsh As New TextBox
    Friend Txt_RUIwith As New TextBox
    Friend Txt_RUIfwith As New TextBox
    Friend Txt_RUUwithT As New TextBox
    Friend Txt_RUUfwithT As New TextBox
    Friend Txt_RUIpayin As New TextBox
    Friend Txt_RUIfpayin As New TextBox
    Friend Txt_RUUpayinT As New TextBox
    Friend Txt_RUUfpayinT As New TextBox
    Friend Txt_RUIpaite As New TextBox
    Friend Txt_RUIfpaite As New TextBox
    Friend Txt_RUUpaiteT As New TextBox
    Friend Txt_RUUfpaiteT As New TextBox
    Friend Txt_R105ot As New TextBox
    Friend Txt_Rfcurpayt As New TextBox
    Friend Txt_R106nt As New TextBox
    Friend Txt_paychopv As New TextBox
    Friend Txt_paychopf As New TextBox
    Friend Txt_paychopt As New TextBox
    Friend Txt_proceedchov As New TextBox
    Friend Txt_proceechopf As New TextBox
    Friend Txt_proceechopt As New TextBox
    Friend Txt_getinover As New TextBox
    Friend Txt_getinofoer As New TextBox
    Friend Txt_getinoev As New TextBox
    Friend Txt_paintollov As New TextBox
    Friend Txt_paintollof As New TextBox
    Friend Txt_Reclisttermloanf As New TextBox
    Friend Sub FoundOperationData_check(ParamArray args() As Object)
    End Sub
    Friend Txt_paintollot As New TextBox
    Friend Txt_paydividenv As New TextBox
    Friend Txt_paydividenf As New TextBox
    Friend Txt_paydividenett As New TextBox
    Friend Txt_noncontrolinter As New TextBox
    Friend Txt_noncontrolinf As New TextBox
    Friend cls_FnAmountFormat As Object
End Class
