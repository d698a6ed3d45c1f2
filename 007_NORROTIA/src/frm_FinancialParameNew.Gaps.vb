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
    ' The set-up sendoption starts with (ObJc.Show(Me)): the screen placed in the middle of the main
    ' window, as the other screens' sendoption places itself (center_form, CenterForm).
    Private NotInheritable Class ObJc
        Public Shared Sub Show(ByVal frm As Form)
            CenterForm(frm)
        End Sub
    End Class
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
    ' Passed where Insert takes the company id: the company worked on.
    Friend ReadOnly Property userid As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    ' Run on the UI thread by bgw_FinancialParameterNew: reads the parameters the save wrote for the
    ' form type and year into the boxes the save reads, with their row ids (the refresh button's
    ' getdatabarefortransfer brings another year's values over instead).
    Friend Sub loadfinancialdata()
        Dim ds As DataSet = New W23ACBLL.FinancialParameter_BLL().GetData(FlagC2, vlfyear, Ctrl.vCtrlID)
        If ds Is Nothing OrElse ds.Tables("data") Is Nothing Then Exit Sub
        For Each field In SavedFields()
            Dim rows() As DataRow = ds.Tables("data").Select("TagName = '" & CStr(field.Key.Tag) & "'")
            If rows.Length = 0 Then Continue For
            field.Value.Tag = rows(0)("ID")
            If field.Value Is rb_con_issue_biz Then
                rb_con_issue_biz.Checked = Val(rows(0)("Amount")) = 1 : rb_not_con_issue_biz.Checked = Not rb_con_issue_biz.Checked
            ElseIf field.Value Is reg23aaa_con_issue_biz Then
                reg23aaa_con_issue_biz.Text = NullToString(rows(0)("FlagC1"))
            Else
                field.Value.Text = CStr(rows(0)("Amount"))
            End If
        Next
    End Sub

    ' The labels and fields the save reads, in its order.
    Private Function SavedFields() As List(Of KeyValuePair(Of Control, Control))
        Dim fields As New List(Of KeyValuePair(Of Control, Control))
        Dim add = Sub(label As Control, box As Control) fields.Add(New KeyValuePair(Of Control, Control)(label, box))
        For n As Integer = 1 To 45
            Dim name As String = "bs" & n.ToString("00")
            add(CType(Me.GetType().GetProperty("lbl_" & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Me), Control), CType(Me.GetType().GetField("tb_" & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Me), Control))
        Next
        add(lbl_con_issue_biz_remarks, reg23aaa_con_issue_biz) : add(lbl_con_issue_biz, rb_con_issue_biz)
        add(lbl_totalassets, ptotalassets_End) : add(lbl_totalliabilities, ptotalliabilities_End) : add(lbl_orig_sum_liabilities, p_orig_sum_liabilities_End)
        Return fields
    End Function

    ' One set of controls for the user, the save and the load: each label the save reads carries its
    ' tag (its own name: bs01 ...), shown beside the field the user fills, two a row; OK goes below.
    Private Sub PlaceSavedFields()
        Dim i As Integer = 0
        For Each field In SavedFields()
            field.Key.Tag = If(field.Key Is lbl_con_issue_biz_remarks, "con_issue_biz_remarks", If(field.Key Is lbl_con_issue_biz, "con_issue_biz", If(field.Key Is lbl_totalassets, "totalassets", If(field.Key Is lbl_totalliabilities, "totalliabilities", If(field.Key Is lbl_orig_sum_liabilities, "orig_sum_liabilities", "bs" & (i + 1).ToString("00"))))))
            field.Key.Text = CStr(field.Key.Tag)
            field.Key.SetBounds(If(i Mod 2 = 0, 10, 420), 40 + (i \ 2) * 24, 150, 20) : field.Value.SetBounds(field.Key.Left + 155, field.Key.Top, 220, 20)
            Controls.Add(field.Value) : field.Key.BringToFront() : field.Value.BringToFront()
            i += 1
        Next
        rb_con_issue_biz.Text = "Yes" : rb_con_issue_biz.Width = 60
        rb_not_con_issue_biz.Text = "No" : rb_not_con_issue_biz.SetBounds(rb_con_issue_biz.Right + 10, rb_con_issue_biz.Top, 60, 20) : rb_not_con_issue_biz.BringToFront()
        ok_button.SetBounds(10, 40 + 26 * 24, 90, 26) : ok_button.Text = "OK" : ok_button.BringToFront()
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
