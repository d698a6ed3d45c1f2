' Members that the pieces of frm_Form2 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_Form2
    ''' <summary>
    ''' Worked examples: F2DE0CB("1,234.5", "n") returns the Double 1234.5; F2DE0CB(Nothing) returns
    ''' "" because the kind defaults to text; F2DE0CB(DBNull.Value, "n") returns 0; F2DE0CB("12abc",
    ''' "n") returns 12 because Val stops at the first character that is not part of a number.
    ''' </summary>
    Friend Function F2DE0CB(ParamArray args() As Object) As Object
        ' Value converted to the kind the second argument names ("String"/"c" for text, else a
        ' number); Nothing and DBNull give "" or 0.
        Dim value As Object = If(args.Length > 0, args(0), Nothing)
        ' A missing or Nothing second argument counts as "String", and the kind is trimmed and
        ' lower-cased, so " C " and "TEXT" both choose text.
        Dim kind As String = If(args.Length > 1 AndAlso args(1) IsNot Nothing, CStr(args(1)), "String").Trim.ToLower
        ' Only these four spellings mean text; any other kind, including "" or "n", converts to a
        ' number.
        Dim asText As Boolean = (kind = "string" OrElse kind = "c" OrElse kind = "str" OrElse kind = "text")
        ' The empty test runs before any conversion so neither CStr nor Val meets DBNull, which
        ' CStr cannot convert; CObj gives both branches the type Object so If can return either ""
        ' or 0.
        If value Is Nothing OrElse IsDBNull(value) Then Return If(asText, CObj(""), CObj(0))
        If asText Then Return CStr(value)
        ' In number mode a Date is returned unchanged, since passing its text through Val would
        ' keep only the digits before the first separator.
        If TypeOf value Is Date Then Return value
        ' Commas are removed before Val, so "1,234.50" becomes "1234.50" and gives 1234.5 as a
        ' Double; text that does not start with a number gives 0.
        Return Val(CStr(value).Replace(",", ""))
    End Function
    Friend dp_listview_Form2_SecuritiesAllottedCash As Object
    Friend NotInheritable Class glb
        ''' <summary>
        ''' A Shared field with no initializer: it starts as Nothing and holds one value for every
        ''' instance of the form.
        ''' </summary>
        Public Shared MSG As Object
    End Class
    Friend NotInheritable Class Cmn
        ' A value, or the default given when it is empty (Nothing, DBNull or blank text).
        Public Shared Function NZ(ByVal value As Object, ByVal defaultValue As Object) As Object
            ' Nothing and DBNull are tested first, and OrElse stops there, so CStr only ever sees
            ' a value it can convert; text of spaces only, such as "   ", also gives the default,
            ' while any other value comes back untrimmed, for example "  x " returns "  x ".
            If value Is Nothing OrElse IsDBNull(value) OrElse CStr(value).Trim = "" Then Return defaultValue
            Return value
        End Function
    End Class
    ''' <summary>
    ''' Created with New at declaration so the control exists before the Load handler PlaceFields
    ''' lays it out with the check boxes.
    ''' </summary>
    Friend lblCheck As New Label
    Friend NotInheritable Class CommonFunc
        ''' <summary>
        ''' With no arguments the result is Nothing; any arguments after the first are ignored.
        ''' </summary>
        Public Shared Function NzValue(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Function GetMsgFromResource(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ''' <summary>
    ''' No initializer, so this is Nothing until something assigns a DataSet to it.
    ''' </summary>
    Friend dtMain As DataSet
    Friend lblGroupA As New Label
    Friend lblGroupB As New Label
    Friend lblGroupC As New Label
    Friend lblGroupD As New Label
    Friend lblGroupE As New Label
    Friend lblGroupF As New Label
    Friend lblGroupG As New Label
    Friend NotInheritable Class cn
        ''' <summary>
        ''' Both Shared fields start as Nothing and are shared by every instance of the form.
        ''' </summary>
        Public Shared YES As Object
        Public Shared NO As Object
    End Class
    Friend lblGroupH As New Label
    Friend lblGroupJ As New Label
    Friend __nba2aef4e8af127c8f0356848 As Object
    Friend __n7a4f21b2c6b9c69afb76b227 As Object
    ''' <summary>
    ''' Declared without New: the field stays Nothing until a business object is assigned to it.
    ''' </summary>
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
            ' aarv runs again on every read of this property, and the Not turns its result around,
            ' so True here means every check passed.
            Return Not aarv()
        End Get
    End Property
    ' The form's save routine.
    Friend Sub btnForm2Save(ParamArray args() As Object)
        ' The arguments are ignored; each call runs the full save routine once.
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
    ''' <summary>
    ''' Each of these controls is created at declaration and placed by PlaceFields in the row of its
    ''' label.
    ''' </summary>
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
    ' The cash and non-cash allotment rows go to the business object of the save (the grid readers of frm_Form2.GridReading.vb).
    Friend Sub AddForm2_2(ParamArray args() As Object)
        ' Form2_BLLObj is set to bll before the grid reader runs, so the reader finds it already
        ' set; AddForm2_2 and AddForm2_3 both set it, so they can be called in either order.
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
        ' The first argument is required: a call without one raises IndexOutOfRangeException, and
        ' text that is not a number makes CInt throw; MoveForm(57) sets both mFormYear and
        ' isFromOpen to 57.
        mFormYear = CInt(args(0))
        isFromOpen = mFormYear
    End Sub
    Friend NotInheritable Class er
        ' The text of a message by its number (the save's 1048, as its caller notes).
        Public Shared Function getEr(ByVal number As Integer) As String
            ' Only 1048 has a message text; any other number comes back as its digits, so getEr(5)
            ' returns "5".
            If number = 1048 Then Return "Data Already Save."
            Return CStr(number)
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
    ' The designer gives the form's controls no place: the fields its checks (aarv) read, then those
    ' its save stages (AddForm2) beside their labels, are set in rows under Save, Generate and Close.
    Private Sub PlaceFields(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' This handles the form's Load event, so it runs once before the form is first shown; a
        ' field appears on the screen only if it is listed in one of these inner arrays, and its
        ' row follows the order of the arrays.
        WebUtil.PlaceRows(Me, {New Control() {btnSave, CommandButton4861, btnClose}, New Control() {chk_MFSONLN, text7, text3, txt_mas211},
            New Control() {chk_0073, txt_mas011}, New Control() {chk_0077, chk_0091, chk_0092, chk_0093, chk_0094, chk_0095, chk_0096, chk_0097},
            New Control() {txt_ValueA1, txt_DetailA1, txt_SubValueA1}, New Control() {txt_ValueB1, txt_DetailB1, txt_SubValueB1},
            New Control() {txt_Code1, txt_CodeDetail1, txt_Required1}, New Control() {txt_ValueA2, txt_DetailA2, txt_SubValueA2},
            New Control() {txt_ValueB2, txt_DetailB2, txt_SubValueB2}, New Control() {txt_ValueA3, txt_DetailA3, txt_SubValueA3},
            New Control() {txt_ValueB3, txt_DetailB3, txt_SubValueB3}, New Control() {txt_Required2, txt_Required3}, New Control() {txt_ValueA4, txt_DetailA4, txt_SubValueA4},
            New Control() {txt_ValueB4, txt_DetailB4, txt_SubValueB4}, New Control() {txt_TotalValue, txt_Required4, txt_Required5},
            New Control() {txt_Required6, txt_Required7, txt_Required8}, New Control() {txt_Required9, txt_Required10},
            New Control() {rdo_Type1, rdo_Type2, chk_Confirm, txt_DecisionNo}, New Control() {cbo_Manager, cbo_IssuingAuthority, cbo_TechnicalOffice},
            New Control() {lblDate1, dtpDate1}, New Control() {lblDate2, dtpDate2}, New Control() {lblDate3, dtpDate3}, New Control() {lblOption, optOption},
            New Control() {lblCheck, chkItem1, chkItem2, chkItem3, chkItem4, chkItem5, chkItem6, chkItem7, chkItem8, chkItem9, chkItem10, chkItem11, chkItem12},
            New Control() {lblDetail1, ctlDetail1}, New Control() {lblDetail2, ctlDetail2}, New Control() {lblCombo, cmbCombo},
            New Control() {lblText1, txtText1}, New Control() {lblText2, txtText2}, New Control() {lblText3, txtText3}, New Control() {lblText4, txtText4},
            New Control() {lblGroupA, txtGroupA1, txtGroupA2, txtGroupA3, txtGroupA4}, New Control() {lblGroupB, txtGroupB1, txtGroupB2, txtGroupB3, txtGroupB4},
            New Control() {lblGroupC, txtGroupC1, txtGroupC2, txtGroupC3, txtGroupC4}, New Control() {lblGroupD, txtGroupD1, txtGroupD2, txtGroupD3, txtGroupD4},
            New Control() {lblGroupE, txtGroupE1, txtGroupE2, txtGroupE3, txtGroupE4}, New Control() {lblGroupF, txtGroupF1, txtGroupF2, txtGroupF3, txtGroupF4},
            New Control() {lblText5, txtText5}, New Control() {lblText6, txtText6},
            New Control() {lblGroupG, txtGroupG1, txtGroupG2, txtGroupG3, txtGroupG4}, New Control() {lblGroupH, txtGroupH1, txtGroupH2, txtGroupH3},
            New Control() {lblGroupI, txtGroupI1}, New Control() {lblGroupJ, txtGroupJ1, txtGroupJ2, txtGroupJ3}, New Control() {lblText7, txtText7}})
    End Sub
    ' The three-string kuw: the display text of a looked-up row, its non-blank parts joined by
    ' single spaces.
    Private Function kuw(ByVal first As String, ByVal second As String, ByVal third As String) As String
        ' Example: kuw(" A ", Nothing, "B") gives "A B", and three blank parts give "".
        Dim parts As New List(Of String)
        For Each part As String In New String() {first, second, third}
            ' Nothing and blank parts are dropped, and each kept part is trimmed, so no doubled or
            ' trailing spaces remain.
            If part IsNot Nothing AndAlso part.Trim <> "" Then parts.Add(part.Trim)
        Next
        ' String.Join puts one space only between the parts that were kept.
        Return String.Join(" ", parts)
    End Function
End Class
