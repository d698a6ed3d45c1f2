' Members that the pieces of frm_Form2 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_Form2
    Friend Function F2DE0CB(ParamArray args() As Object) As Object
        ' Value converted to the kind the second argument names ("String"/"c" for text, else a
        ' number); Nothing and DBNull give "" or 0.
        Dim value As Object = If(args.Length > 0, args(0), Nothing)
        Dim kind As String = If(args.Length > 1 AndAlso args(1) IsNot Nothing, CStr(args(1)), "String").Trim.ToLower
        Dim asText As Boolean = (kind = "string" OrElse kind = "c" OrElse kind = "str" OrElse kind = "text")
        If value Is Nothing OrElse IsDBNull(value) Then Return If(asText, CObj(""), CObj(0))
        If asText Then Return CStr(value)
        If TypeOf value Is Date Then Return value
        Return Val(CStr(value).Replace(",", ""))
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
    Friend lblCheck As New Label
    Friend NotInheritable Class CommonFunc
        Public Shared Function NzValue(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Function GetMsgFromResource(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend dtMain As DataSet
    Friend lblGroupA As New Label
    Friend lblGroupB As New Label
    Friend lblGroupC As New Label
    Friend lblGroupD As New Label
    Friend lblGroupE As New Label
    Friend lblGroupF As New Label
    Friend lblGroupG As New Label
    Friend NotInheritable Class cn
        Public Shared YES As Object
        Public Shared NO As Object
    End Class
    Friend lblGroupH As New Label
    Friend lblGroupJ As New Label
    Friend __nba2aef4e8af127c8f0356848 As Object
    Friend __n7a4f21b2c6b9c69afb76b227 As Object
    Friend Form2_BLLMgr As W23ACBLL.Form2_BLL
    Friend DESIGNATION_DTLS_TABLE As String = ""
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
    ' The form's checks (aarv) return True when one fails.
    Friend ReadOnly Property ValidateControlsData As Boolean
        Get
            Return Not aarv()
        End Get
    End Property
    ' The form's save routine.
    Friend Sub btnForm2Save(ParamArray args() As Object)
        ClickSaveButton()
    End Sub
    Friend Sub SetWindowState(ParamArray args() As Object)
    End Sub
    Friend Function GetKEYID(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend CONST_ADD_NOTEAPPLICABLE_ID As Object
    Friend Sub SetDefault(ParamArray args() As Object)
    End Sub
    Friend lblDate1 As New Label
    Friend lblDate2 As New Label
    Friend lblDate3 As New Label
    Friend lblOption As New Label
    Friend optOption As New RadioButton
    Friend chkItem3 As New CheckBox
    Friend chkItem4 As New CheckBox
    Friend chkItem9 As New CheckBox
    Friend chkItem10 As New CheckBox
    Friend chkItem11 As New CheckBox
    Friend chkItem12 As New CheckBox
    Friend lblDetail1 As New Label
    Friend ctlDetail1 As New WebControl.WebCombo
    Friend lblDetail2 As New Label
    Friend ctlDetail2 As New WebControl.WebCombo
    Friend lblCombo As New Label
    Friend cmbCombo As New WebControl.WebCombo
    Friend txtText4 As New TextBox
    Friend txtGroupA2 As New TextBox
    Friend txtGroupA3 As New TextBox
    Friend txtGroupA4 As New TextBox
    Friend txtGroupB2 As New TextBox
    Friend txtGroupB3 As New TextBox
    Friend txtGroupB4 As New TextBox
    Friend txtGroupC1 As New TextBox
    Friend txtGroupC2 As New TextBox
    Friend txtGroupC3 As New TextBox
    Friend txtGroupC4 As New TextBox
    Friend txtGroupD2 As New TextBox
    Friend txtGroupD3 As New TextBox
    Friend txtGroupD4 As New TextBox
    Friend txtGroupE2 As New TextBox
    Friend txtGroupE3 As New TextBox
    Friend txtGroupE4 As New TextBox
    Friend txtGroupF1 As New TextBox
    Friend txtGroupF2 As New TextBox
    Friend txtGroupF3 As New TextBox
    Friend txtGroupF4 As New TextBox
    Friend txtText5 As New TextBox
    Friend txtText6 As New TextBox
    Friend txtGroupG1 As New TextBox
    Friend txtGroupG2 As New TextBox
    Friend txtGroupG3 As New TextBox
    Friend txtGroupG4 As New TextBox
    Friend txtGroupH1 As New TextBox
    Friend txtGroupH2 As New TextBox
    Friend txtGroupH3 As New TextBox
    Friend lblGroupI As New Label
    Friend txtGroupI1 As New TextBox
    Friend txtGroupJ1 As New TextBox
    Friend txtGroupJ2 As New TextBox
    Friend txtGroupJ3 As New TextBox
    ' The cash and non-cash allotment rows go to the business object of the save (the grid readers of frm_Form2.6.vb).
    Friend Sub AddForm2_2(ParamArray args() As Object)
        Form2_BLLObj = bll
        GetDataFromGridcntrl_Shares()
    End Sub
    Friend Sub AddForm2_3(ParamArray args() As Object)
        Form2_BLLObj = bll
        GetDataFromGridcntrl_NonCashShares()
    End Sub
    ' Form2_BLL holds no further list (header, cash, non-cash and second table only): nothing more is staged.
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
    ' After a save the form works on the record saved: the next save updates it and the XML is
    ' generated for it.
    Friend Sub MoveForm(ParamArray args() As Object)
        mFormYear = CInt(args(0))
        isFromOpen = mFormYear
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

Partial Class frm_Form2
    ' The three-string kuw: the display text of a looked-up row, its non-blank parts joined by
    ' single spaces.
    Private Function kuw(ByVal first As String, ByVal second As String, ByVal third As String) As String
        Dim parts As New List(Of String)
        For Each part As String In New String() {first, second, third}
            If part IsNot Nothing AndAlso part.Trim <> "" Then parts.Add(part.Trim)
        Next
        Return String.Join(" ", parts)
    End Function
End Class
