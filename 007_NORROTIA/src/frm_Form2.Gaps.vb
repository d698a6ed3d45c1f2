' Members that the pieces of frm_Form2 use and no piece declares, written from their callers.
Partial Class frm_Form2
    Friend Function F2DE0CB(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend dp_listview_Form2_SecuritiesAllottedCash As Object
    Friend NotInheritable Class glb
        Public Shared MSG As Object
    End Class
    Friend NotInheritable Class Cmn
        Public Shared Function NZ(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend lblCheck As Object
    Friend NotInheritable Class CommonFunc
        Public Shared Function NzValue(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Function GetMsgFromResource(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend dtMain As DataSet
    Friend lblGroupA As Object
    Friend lblGroupB As Object
    Friend lblGroupC As Object
    Friend lblGroupD As Object
    Friend lblGroupE As Object
    Friend lblGroupF As Object
    Friend lblGroupG As Object
    Friend NotInheritable Class cn
        Public Shared YES As Object
        Public Shared NO As Object
    End Class
    Friend lblGroupH As Object
    Friend lblGroupJ As Object
    Friend __nba2aef4e8af127c8f0356848 As Object
    Friend __n7a4f21b2c6b9c69afb76b227 As Object
    Friend Form2_BLLMgr As W23ACBLL.Form2_BLL
    Friend DESIGNATION_DTLS_TABLE As Object
    Friend LBL_APP_TITLE As Object
    Friend Function getValueFromMRM(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend CONST_MISSING_VALUE_NOTIFCATION As Object
    Friend ADD_NEW_FORM_L4 As Object
    Friend gv_StrApplicationName As Object
    Friend gv_bdemo_version As Object
    Friend gv_StrProviderCode As Object
    Friend Sub SetValueOnApplicationTip(ParamArray args() As Object)
    End Sub
    Friend ValidateControlsData As Object
    Friend Sub btnForm2Save(ParamArray args() As Object)
    End Sub
    Friend Sub SetWindowState(ParamArray args() As Object)
    End Sub
    Friend Function GetKEYID(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend CONST_ADD_NOTEAPPLICABLE_ID As Object
    Friend Sub SetDefault(ParamArray args() As Object)
    End Sub
    Friend lblDate1 As Object
    Friend lblDate2 As Object
    Friend lblDate3 As Object
    Friend lblOption As Object
    Friend optOption As Object
    Friend chkItem3 As Object
    Friend chkItem4 As Object
    Friend chkItem9 As Object
    Friend chkItem10 As Object
    Friend chkItem11 As Object
    Friend chkItem12 As Object
    Friend lblDetail1 As Object
    Friend ctlDetail1 As Object
    Friend lblDetail2 As Object
    Friend ctlDetail2 As Object
    Friend lblCombo As Object
    Friend cmbCombo As Object
    Friend txtText4 As Object
    Friend txtGroupA2 As Object
    Friend txtGroupA3 As Object
    Friend txtGroupA4 As Object
    Friend txtGroupB2 As Object
    Friend txtGroupB3 As Object
    Friend txtGroupB4 As Object
    Friend txtGroupC1 As Object
    Friend txtGroupC2 As Object
    Friend txtGroupC3 As Object
    Friend txtGroupC4 As Object
    Friend txtGroupD2 As Object
    Friend txtGroupD3 As Object
    Friend txtGroupD4 As Object
    Friend txtGroupE2 As Object
    Friend txtGroupE3 As Object
    Friend txtGroupE4 As Object
    Friend txtGroupF1 As Object
    Friend txtGroupF2 As Object
    Friend txtGroupF3 As Object
    Friend txtGroupF4 As Object
    Friend txtText5 As Object
    Friend txtText6 As Object
    Friend txtGroupG1 As Object
    Friend txtGroupG2 As Object
    Friend txtGroupG3 As Object
    Friend txtGroupG4 As Object
    Friend txtGroupH1 As Object
    Friend txtGroupH2 As Object
    Friend txtGroupH3 As Object
    Friend lblGroupI As Object
    Friend txtGroupI1 As Object
    Friend txtGroupJ1 As Object
    Friend txtGroupJ2 As Object
    Friend txtGroupJ3 As Object
    Friend Sub AddForm2_2(ParamArray args() As Object)
    End Sub
    Friend Sub AddForm2_3(ParamArray args() As Object)
    End Sub
    Friend Sub AddForm2_4(ParamArray args() As Object)
    End Sub
    Friend Sub AddForm2_5(ParamArray args() As Object)
    End Sub
    Friend Sub AddForm2_6(ParamArray args() As Object)
    End Sub
    Friend Sub AddForm2_7(ParamArray args() As Object)
    End Sub
    Friend Sub AddForm2_8(ParamArray args() As Object)
    End Sub
    Friend Sub AddForm2_9(ParamArray args() As Object)
    End Sub
    Friend Sub AddForm2_10(ParamArray args() As Object)
    End Sub
    Friend Sub AddFileAttach(ParamArray args() As Object)
    End Sub
    Friend Sub MoveForm(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class er
        Public Shared Function getEr(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend gstrCIN As Object
    Friend Sub BindDataToControl(ParamArray args() As Object)
    End Sub
    Friend __nd41ab920863795a707bd1797 As Object
    Friend __n97593e9d571686f39790eeee As Object
    Friend __na5d1bfc41f7c667e3904d7c6 As Object
    Friend __n7f5465b4bea12e7c94f8ff2e As Object
    Friend __n92eba72bd612cf1d4846597b As Object
    Friend __n60f36778672960a29dea1793 As Object
    Friend __n3c71c1a61228bd976f7a3e0f As Object
    Friend __n27e585329a694b76ebd58676 As Object
    Friend Sub kvi(ParamArray args() As Object)
    End Sub
    Friend Sub kvj(ParamArray args() As Object)
    End Sub
    Friend __ncbc2e44043c8b5adad4fc1a9 As Object
    Friend __n4c989e7b0bdd8d9c81d6e18d As Object
    Friend __n2bc88c94aea0ca2beb655111 As Object
    Friend __n57bfd1cb0adda3d94315053f As Object
    Friend __nd8f7d74ec3a8f99d48818dd8 As Object
    Friend __nbea0b72e71bfe7f15a88c253 As Object
    Friend __nb4cc09a903fa62a167ff8ad0 As Object
    Friend __ne52a17ac92fe77c8d553d5a4 As Object
    Friend __n2ecc640698d4b261e06ed01d As Object
    Friend _vvs As Object
    Friend _CASHNO As Object
    Friend CompID As Object
End Class
