' Members that the pieces of frm_FinancialParameNew use and no piece declares, written from their callers.
Partial Class frm_FinancialParameNew
    Friend Sub getvalueafterok(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class cls_FnTable
        Public Shared FinancialParameter As Object
        Public Shared CompanyInfo As Object
        Public Shared TBRP As Object
    End Class
    Friend NotInheritable Class Ctrl
        Public Shared vCtrlID As Object
        Public Shared Function CmpTypeName(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function DbReadeNull(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Fiscal_Year As Object
    End Class
    Friend NotInheritable Class cls_FnField
        Public Shared TagName As Object
        Public Shared RPTyID As Object
        Public Shared Amnt As Object
        Public Shared ID As Object
        Public Shared RPTyName As Object
    End Class
    Friend NotInheritable Class cls_FnTBRP
        Public Shared Amnt As Object
        Public Shared RPTyName As Object
    End Class
    Friend frm_tab5 As frm_FinParameterNew
    Friend tp_balancesheet As Object
    Friend tb_bs01 As Object
    Friend tb_bs02 As Object
    Friend tb_bs03 As Object
    Friend tb_bs04 As Object
    Friend tb_bs05 As Object
    Friend tb_bs06 As Object
    Friend tb_bs07 As Object
    Friend tb_bs08 As Object
    Friend tb_bs09 As Object
    Friend tb_bs10 As Object
    Friend tb_bs11 As Object
    Friend tb_bs12 As Object
    Friend tb_bs13 As Object
    Friend tb_bs14 As Object
    Friend tb_bs15 As Object
    Friend tb_bs16 As Object
    Friend tb_bs17 As Object
    Friend tb_bs18 As Object
    Friend tb_bs19 As Object
    Friend tb_bs20 As Object
    Friend tb_bs21 As Object
    Friend tb_bs22 As Object
    Friend tb_bs23 As Object
    Friend tb_bs24 As Object
    Friend tb_bs25 As Object
    Friend tb_bs26 As Object
    Friend tb_bs27 As Object
    Friend tb_bs28 As Object
    Friend tb_bs29 As Object
    Friend tb_bs30 As Object
    Friend tb_bs31 As Object
    Friend tb_bs32 As Object
    Friend tb_bs33 As Object
    Friend tb_bs34 As Object
    Friend tb_bs35 As Object
    Friend tb_bs36 As Object
    Friend tb_bs37 As Object
    Friend tb_bs38 As Object
    Friend tb_bs39 As Object
    Friend tb_bs40 As Object
    Friend tb_bs41 As Object
    Friend userid As Object
    Friend Sub loadfinancialdata(sender As Object, e As EventArgs)
    End Sub
    Friend Sub getremarksafterok(ParamArray args() As Object)
    End Sub
    Friend tb_bs42 As Object
    Friend tb_bs43 As Object
    Friend tb_bs44 As Object
    Friend tb_bs45 As Object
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
    Friend Txt_lastyear_c As Object
    Friend Txt_lastyear_G As Object
    Friend Txt_lastyear_D As Object
    Friend Txt_lastyear_E As Object
    Friend Txt_afem5 As Object
    Friend Txt_afir5 As Object
    Friend Txt_afem As Object
    Friend Txt_afir As Object
    Friend Txt_afire As Object
    Friend Txt_afirc As Object
    Friend Txt_afirsh As Object
    Friend Txt_RUIwith As Object
    Friend Txt_RUIfwith As Object
    Friend Txt_RUUwithT As Object
    Friend Txt_RUUfwithT As Object
    Friend Txt_RUIpayin As Object
    Friend Txt_RUIfpayin As Object
    Friend Txt_RUUpayinT As Object
    Friend Txt_RUUfpayinT As Object
    Friend Txt_RUIpaite As Object
    Friend Txt_RUIfpaite As Object
    Friend Txt_RUUpaiteT As Object
    Friend Txt_RUUfpaiteT As Object
    Friend Txt_R105ot As Object
    Friend Txt_Rfcurpayt As Object
    Friend Txt_R106nt As Object
    Friend Txt_paychopv As Object
    Friend Txt_paychopf As Object
    Friend Txt_paychopt As Object
    Friend Txt_proceedchov As Object
    Friend Txt_proceechopf As Object
    Friend Txt_proceechopt As Object
    Friend Txt_getinover As Object
    Friend Txt_getinofoer As Object
    Friend Txt_getinoev As Object
    Friend Txt_paintollov As Object
    Friend Txt_paintollof As Object
    Friend Txt_Reclisttermloanf As Object
    Friend Sub FoundOperationData_check(ParamArray args() As Object)
    End Sub
    Friend Txt_paintollot As Object
    Friend Txt_paydividenv As Object
    Friend Txt_paydividenf As Object
    Friend Txt_paydividenett As Object
    Friend Txt_noncontrolinter As Object
    Friend Txt_noncontrolinf As Object
    Friend cls_FnAmountFormat As Object
End Class
