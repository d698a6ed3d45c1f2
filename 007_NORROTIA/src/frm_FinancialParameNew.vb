Imports W23ACBLL

Imports System.Windows.Forms

Imports WebUtil23AC

Imports W23ACEntity

Partial Public Class frm_FinancialParameNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label whose Tag supplies the TagName key that FillControl looks up to fill Txt_unchanged.
    ''' </summary>
    Friend WithEvents lbl_unchangerd As System.Windows.Forms.Label
    Friend WithEvents Txt_unchanged As WebControl.WebTextBox

    ''' <summary>
    ''' Wait form is created, shown and disposed around each reload started from the Show button.
    ''' </summary>
    Dim frm_wait As frm_wait
    ''' <summary>
    ''' Fiscal year captured in sendoption; it filters the GetData query and is written as Fyear on
    ''' every saved parameter.
    ''' </summary>
    Dim vlfyear As Integer
    ''' <summary>
    ''' FillControl creates this object and sets it to Nothing right after GetData, but the Add
    ''' helpers dereference it, so it must hold an instance whenever one of them runs.
    ''' </summary>
    Dim objFinParam As FinancialParameter_BLL
    ''' <summary>
    ''' Dataset returned by GetData, whose FinancialParameter, CompanyInfo and TBRP tables feed
    ''' FillControl, CheckDbt and the Found helpers; FillControl sets it to Nothing once it has
    ''' finished.
    ''' </summary>
    Dim DSFinancialParameter As DataSet
    ''' <summary>
    ''' Form type passed to sendoption; it is sent to GetData as the filter and written as FlagC2 on
    ''' every saved parameter.
    ''' </summary>
    Dim FlagC2 As String
    ''' <summary>
    ''' Report amount for RPTyID 1156, multiplied by 10 raised to the absolute value of vind;
    ''' vlDblbefor, w2, vlDbltax and betweentax hold 1159, 1161, 1163 and 1206 the same way.
    ''' </summary>
    Dim vlDbl As Double
    Dim vlDblbefor As Double
    Dim w2 As Double
    ''' <summary>
    ''' Scale exponent, set to 3 for the matched company types; when no type matches it keeps its
    ''' previous value, which starts at 0 and gives a factor of 1.
    ''' </summary>
    Dim vind As Integer
    Dim vlDbltax As Double
    Dim betweentax As Double
    ''' <summary>
    ''' Dataset read by check and FoundOepartionAccountName in place of DSFinancialParameter.
    ''' </summary>
    Dim vldsgr As DataSet

    ''' <summary>
    ''' Stores the fiscal year and form type that FillControl reads, so it has to run before the
    ''' form loads or the Show button is clicked; otherwise GetData receives 0 and Nothing.
    ''' </summary>
    Public Sub sendoption(ByVal Frmtype As String)
        ObJc.Show(Me)
        vlfyear = Ctrl.Fiscal_Year
        FlagC2 = Frmtype
        ' Confirm button is hidden from fiscal year 2014 onward: 2013 shows it, while 2014 and
        ' later hide it.
        If Ctrl.Fiscal_Year >= 2014 Then
            Me.btn_confirm.Visible = False
        Else
            Me.btn_confirm.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Reloads on demand; the DoEvents calls let the wait form paint and close, because FillControl
    ''' runs synchronously on the UI thread.
    ''' </summary>
    Private Sub btn_Show_Click() Handles btn_Show.Click, __n3b1b07a15d2ef91320f5ba77.Click
        frm_wait = New frm_wait()
        frm_wait.Show()
        Application.DoEvents()

        FillControl()

        frm_wait.Close()
        Application.DoEvents()
        frm_wait.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Runs on Load and from the Show button. It fetches one dataset and fills each text box by
    ''' looking up the TagName held in its paired control's Tag. When the table has no rows the
    ''' boxes keep their old text, but CheckDbt still runs whenever a dataset came back.
    ''' </summary>
    Sub FillControl() Handles MyBase.Load

        objFinParam = New FinancialParameter_BLL

        DSFinancialParameter = objFinParam.GetData(FlagC2, vlfyear, Ctrl.vCtrlID)
        ' The business object is released immediately after the fetch, so nothing later in this
        ' method saves through it.
        objFinParam = Nothing

        If DSFinancialParameter IsNot Nothing Then
            If DSFinancialParameter.Tables(cls_FnTable.FinancialParameter) IsNot Nothing Then
                If DSFinancialParameter.Tables(cls_FnTable.FinancialParameter).Rows.Count > 0 Then
                    ' Each call pairs a control whose Tag is the stored TagName with the text box
                    ' that receives the formatted amount; the box's Tag then holds the row ID used
                    ' as the key when saving.
                    FoundOperationData(rdo_resnew_A.Tag.ToString, Text_resnew_A)
                    FoundOperationData(rdo_resnew_D.Tag.ToString, Text_resnew_D)
                    FoundOperationData(rdo_resnew_B.Tag.ToString, Text_resnew_B)
                    FoundOperationData(rdo_resnew_C.Tag.ToString, Text_resnew_C)
                    FoundOperationData(rd_lastyear_c.Tag.ToString, Txt_lastyear_c)
                    FoundOperationData(rd_lastyear_G.Tag.ToString, Txt_lastyear_G)
                    FoundOperationData(rd_lastyear_D.Tag.ToString, Txt_lastyear_D)
                    FoundOperationData(rd_lastyear_E.Tag.ToString, Txt_lastyear_E)
                    FoundOperationData(rdo_afem5.Tag.ToString, Txt_afem5)
                    FoundOperationData(rdo_afir5.Tag.ToString, Txt_afir5)
                    FoundOperationData(rdo_afem.Tag.ToString, Txt_afem)
                    FoundOperationData(rdo_afir.Tag.ToString, Txt_afir)
                    FoundOperationData(rdo_afire.Tag.ToString, Txt_afire)
                    FoundOperationData(rdo_afirc.Tag.ToString, Txt_afirc)
                    FoundOperationData(rdo_afirsh.Tag.ToString, Txt_afirsh)

                    '--------------
                    FoundOperationData(rdo_RUIwith.Tag.ToString, Txt_RUIwith)
                    FoundOperationData(rdo_RUIfwith.Tag.ToString, Txt_RUIfwith)

                    FoundOperationData(rdo_RUUwithT.Tag.ToString, Txt_RUUwithT)
                    FoundOperationData(rdo_RUUfwithT.Tag.ToString, Txt_RUUfwithT)
                    '------------------
                    FoundOperationData(rdo_RUIpayin.Tag.ToString, Txt_RUIpayin)
                    FoundOperationData(rdo_RUIfpayin.Tag.ToString, Txt_RUIfpayin)

                    FoundOperationData(rdo_RUUpayinT.Tag.ToString, Txt_RUUpayinT)
                    FoundOperationData(rdo_RUUfpayinT.Tag.ToString, Txt_RUUfpayinT)

                    '-------------
                    FoundOperationData(rdo_RUIpaite.Tag.ToString, Txt_RUIpaite)
                    FoundOperationData(rdo_RUIfpaite.Tag.ToString, Txt_RUIfpaite)

                    FoundOperationData(rdo_RUUpaiteT.Tag.ToString, Txt_RUUpaiteT)
                    FoundOperationData(rdo_RUUfpaiteT.Tag.ToString, Txt_RUUfpaiteT)
                    '------------------
                    FoundOperationData(rdo_R105ot.Tag.ToString, Txt_R105ot)
                    FoundOperationData(rdo_Rfcurpayt.Tag.ToString, Txt_Rfcurpayt)

                    '10-R106 Non-controlling interestT
                    FoundOperationData(rdo_R106nt.Tag.ToString, Txt_R106nt)

                    '------------------
                    FoundOperationData(rdo_paychopv.Tag.ToString, Txt_paychopv)
                    FoundOperationData(rdo_paychopf.Tag.ToString, Txt_paychopf)
                    FoundOperationData(rdo_paychopt.Tag.ToString, Txt_paychopt)


                    FoundOperationData(rdo_proceedchov.Tag.ToString, Txt_proceedchov)
                    FoundOperationData(rdo_proceechopf.Tag.ToString, Txt_proceechopf)
                    FoundOperationData(rdo_proceechopt.Tag.ToString, Txt_proceechopt)

                    'getinover
                    FoundOperationData(rdo_getinover.Tag.ToString, Txt_getinover)
                    FoundOperationData(rdo_getinofoer.Tag.ToString, Txt_getinofoer)
                    FoundOperationData(rdo_getinoev.Tag.ToString, Txt_getinoev)

                    'paintollov
                    FoundOperationData(rdo_paintollov.Tag.ToString, Txt_paintollov)
                    FoundOperationData(rdo_paintollof.Tag.ToString, Txt_paintollof)
                    ' Fills this box from the RPTyName column rather than with a formatted amount,
                    ' and matches on RPTyName instead of TagName.
                    FoundOperationData_checkint(rdo_Reclisttermloanf.Tag.ToString, Txt_Reclisttermloanf)
                    ' A radio button, rd_lastyear_F, is passed here instead of a text box.
                    FoundOperationData_check(rdolastreclisttermloan.Tag.ToString, rd_lastyear_F)
                    FoundOperationData(rdo_paintollot.Tag.ToString, Txt_paintollot)

                    'paydividenv
                    FoundOperationData(rdo_paydividenv.Tag.ToString, Txt_paydividenv)
                    FoundOperationData(rdo_paydividenf.Tag.ToString, Txt_paydividenf)
                    FoundOperationData(rdo_paydividenett.Tag.ToString, Txt_paydividenett)

                    'noncontrolinter
                    FoundOperationData(rdo_noncontrolinter.Tag.ToString, Txt_noncontrolinter)
                    FoundOperationData(rdo_noncontrolinf.Tag.ToString, Txt_noncontrolinf)
                    FoundOperationData(lbl_unchangerd.Tag.ToString, Txt_unchanged)

                End If
            End If
            'Debit
            CheckDbt()
        End If

        DSFinancialParameter = Nothing

    End Sub
    ''' <summary>
    ''' Performs the same scaling and lookups as CheckDbt, but reads vldsgr. For example, a company
    ''' type of 7 sets vind to 3, so a stored 125.5 becomes 125500.
    ''' </summary>
    Sub check() Handles btn_check.Click, __n320e5e302b7c4c1bca978524.Click
        If vldsgr.Tables(cls_FnTable.CompanyInfo) IsNot Nothing Then
            If vldsgr.Tables(cls_FnTable.CompanyInfo).Rows.Count > 0 Then
                ' Row 11 is read only when the table holds it.
                If (ctrl.CmpTypeName(vldsgr.Tables(cls_FnTable.CompanyInfo).Rows(0)(cls_FnField.TagName)) = 6 OrElse (vldsgr.Tables(cls_FnTable.CompanyInfo).Rows.Count > 11 AndAlso ctrl.CmpTypeName(vldsgr.Tables(cls_FnTable.CompanyInfo).Rows(11)(cls_FnField.TagName)) = 18)) Then
                    vind = 3
                ElseIf ctrl.CmpTypeName(vldsgr.Tables(cls_FnTable.CompanyInfo).Rows(0)(cls_FnField.TagName)) = 7 Then
                    vind = 3
                ElseIf ctrl.CmpTypeName(vldsgr.Tables(cls_FnTable.CompanyInfo).Rows(0)(cls_FnField.TagName)) = 8 Then
                    vind = 3
                ElseIf ctrl.CmpTypeName(vldsgr.Tables(cls_FnTable.CompanyInfo).Rows(0)(cls_FnField.TagName)) = 9 Then
                    vind = 3
                ElseIf ctrl.CmpTypeName(vldsgr.Tables(cls_FnTable.CompanyInfo).Rows(0)(cls_FnField.TagName)) = 10 Then
                    vind = 3
                ElseIf ctrl.CmpTypeName(vldsgr.Tables(cls_FnTable.CompanyInfo).Rows(0)(cls_FnField.TagName)) = 11 Then
                    vind = 3
                End If
            End If
        End If

        If vldsgr.Tables(cls_FnTable.TBRP) IsNot Nothing Then
            If vldsgr.Tables(cls_FnTable.TBRP).Rows.Count > 0 Then
                Dim drr As DataRow()
                ' The filter compares RPTyID with a quoted string literal; only the first matching
                ' row is used, and when nothing matches the field keeps its earlier value.
                drr = vldsgr.Tables(cls_FnTable.TBRP).Select(cls_FnField.RPTyID & " = '1156'")

                ' DbReadeNull's result is multiplied before CDbl converts it; with vind = 0 the
                ' factor is 10^0 = 1, so the amount is unchanged.
                If drr.Length > 0 Then vlDbl = CDbl(ctrl.DbReadeNull(drr(0)(cls_FnTBRP.Amnt)) * (10 ^ Math.Abs(vind)))

                Dim drr1 As DataRow()
                drr1 = vldsgr.Tables(cls_FnTable.TBRP).Select(cls_FnField.RPTyID & " = '1159'")


                If drr1.Length > 0 Then vlDblbefor = CDbl(ctrl.DbReadeNull(drr1(0)(cls_FnTBRP.Amnt)) * (10 ^ Math.Abs(vind)))


                Dim drr2 As DataRow()
                drr2 = vldsgr.Tables(cls_FnTable.TBRP).Select(cls_FnField.RPTyID & " = '1161'")
                If drr2.Length > 0 Then w2 = CDbl(ctrl.DbReadeNull(drr2(0)(cls_FnTBRP.Amnt)) * (10 ^ Math.Abs(vind)))

                Dim drr3 As DataRow()
                drr3 = vldsgr.Tables(cls_FnTable.TBRP).Select(cls_FnField.RPTyID & " = '1163'")
                If drr3.Length > 0 Then vlDbltax = CDbl(ctrl.DbReadeNull(drr3(0)(cls_FnTBRP.Amnt)) * (10 ^ Math.Abs(vind)))

                Dim drr8 As DataRow()
                drr8 = vldsgr.Tables(cls_FnTable.TBRP).Select(cls_FnField.RPTyID & " = '1206'")
                If drr8.Length > 0 Then betweentax = CDbl(ctrl.DbReadeNull(drr8(0)(cls_FnTBRP.Amnt)) * (10 ^ Math.Abs(vind)))


            End If
        End If

    End Sub
    ''' <summary>
    ''' Same computation as check, taken from DSFinancialParameter; it runs at the end of
    ''' FillControl and again whenever rd_lastyear_F changes its checked state.
    ''' </summary>
    Sub CheckDbt() Handles rd_lastyear_F.CheckedChanged
        If DSFinancialParameter.Tables(cls_FnTable.CompanyInfo) IsNot Nothing Then
            If DSFinancialParameter.Tables(cls_FnTable.CompanyInfo).Rows.Count > 0 Then
                If (ctrl.CmpTypeName(DSFinancialParameter.Tables(cls_FnTable.CompanyInfo).Rows(0)(cls_FnField.TagName)) = 6 OrElse (DSFinancialParameter.Tables(cls_FnTable.CompanyInfo).Rows.Count > 11 AndAlso ctrl.CmpTypeName(DSFinancialParameter.Tables(cls_FnTable.CompanyInfo).Rows(11)(cls_FnField.TagName)) = 18)) Then
                    vind = 3
                ElseIf ctrl.CmpTypeName(DSFinancialParameter.Tables(cls_FnTable.CompanyInfo).Rows(0)(cls_FnField.TagName)) = 7 Then
                    vind = 3
                ElseIf ctrl.CmpTypeName(DSFinancialParameter.Tables(cls_FnTable.CompanyInfo).Rows(0)(cls_FnField.TagName)) = 8 Then
                    vind = 3
                ElseIf ctrl.CmpTypeName(DSFinancialParameter.Tables(cls_FnTable.CompanyInfo).Rows(0)(cls_FnField.TagName)) = 9 Then
                    vind = 3
                ElseIf ctrl.CmpTypeName(DSFinancialParameter.Tables(cls_FnTable.CompanyInfo).Rows(0)(cls_FnField.TagName)) = 10 Then
                    vind = 3
                ElseIf ctrl.CmpTypeName(DSFinancialParameter.Tables(cls_FnTable.CompanyInfo).Rows(0)(cls_FnField.TagName)) = 11 Then
                    vind = 3
                End If
            End If
        End If

        If DSFinancialParameter.Tables(cls_FnTable.TBRP) IsNot Nothing Then
            If DSFinancialParameter.Tables(cls_FnTable.TBRP).Rows.Count > 0 Then

                Dim drr As DataRow()
                drr = DSFinancialParameter.Tables(cls_FnTable.TBRP).Select(cls_FnField.RPTyID & " = '1156'")
                If drr.Length > 0 Then vlDbl = CDbl(ctrl.DbReadeNull(drr(0)(cls_FnTBRP.Amnt)) * (10 ^ Math.Abs(vind)))

                Dim drr1 As DataRow()
                drr1 = DSFinancialParameter.Tables(cls_FnTable.TBRP).Select(cls_FnField.RPTyID & " = '1159'")
                If drr1.Length > 0 Then vlDblbefor = CDbl(ctrl.DbReadeNull(drr1(0)(cls_FnTBRP.Amnt)) * (10 ^ Math.Abs(vind)))

                Dim drr2 As DataRow()
                drr2 = DSFinancialParameter.Tables(cls_FnTable.TBRP).Select(cls_FnField.RPTyID & " = '1161'")
                If drr2.Length > 0 Then w2 = CDbl(ctrl.DbReadeNull(drr2(0)(cls_FnTBRP.Amnt)) * (10 ^ Math.Abs(vind)))

                Dim drr3 As DataRow()
                drr3 = DSFinancialParameter.Tables(cls_FnTable.TBRP).Select(cls_FnField.RPTyID & " = '1163'")
                If drr3.Length > 0 Then vlDbltax = CDbl(ctrl.DbReadeNull(drr3(0)(cls_FnTBRP.Amnt)) * (10 ^ Math.Abs(vind)))


                Dim drr8 As DataRow()
                drr8 = DSFinancialParameter.Tables(cls_FnTable.TBRP).Select(cls_FnField.RPTyID & " = '1206'")
                If drr8.Length > 0 Then betweentax = CDbl(ctrl.DbReadeNull(drr8(0)(cls_FnTBRP.Amnt)) * (10 ^ Math.Abs(vind)))

            End If
        End If

    End Sub
    ''' <summary>
    ''' Clicking btn_close closes the form through this handler; the same method is also attached to
    ''' FormClosing and BackgroundWorker1.DoWork.
    ''' </summary>
    Private Sub frm_FinancialParameNew_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing, btn_close.Click, BackgroundWorker1.DoWork, __nf54b6bd467e5893e66a69e5e.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' A form's KeyDown sees keys pressed while a child control has focus only when KeyPreview is
    ''' on.
    ''' </summary>
    Private Sub frm_FinancialParameNew_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    ''' <summary>
    ''' Saves a text box's amount under the row ID stored in its Tag by FoundOperationData. Val
    ''' reads only the leading number: "12abc" gives 12, an empty box gives 0, and "1,250.00" gives
    ''' 1 because the comma ends the parse.
    ''' </summary>
    Private Sub AddFinancialParameican(ByVal vlTag As String, ByVal txt As TextBox)
        objFinParam.Data_FinancialParameters.ID = ctrl.CmpTypeName(txt.Tag)
        objFinParam.Data_FinancialParameters.Fyear = vlfyear
        objFinParam.Data_FinancialParameters.Amount = Val(txt.Text)
        objFinParam.Data_FinancialParameters.FlagC2 = FlagC2
        objFinParam.Data_FinancialParameters.TagName = vlTag
        objFinParam.AddFinancialParameter()
    End Sub
    ''' <summary>
    ''' Text overload: it stores the trimmed text in FlagC1 and never assigns Amount.
    ''' </summary>
    Private Sub AddFinancialParameter_check(ByVal vlTag As String, ByVal txt As TextBox)
        objFinParam.Data_FinancialParameters.ID = ctrl.CmpTypeName(txt.Tag)
        objFinParam.Data_FinancialParameters.Fyear = vlfyear
        objFinParam.Data_FinancialParameters.FlagC1 = txt.Text.Trim
        objFinParam.Data_FinancialParameters.TagName = vlTag
        objFinParam.Data_FinancialParameters.FlagC2 = FlagC2
        objFinParam.AddFinancialParameter()


    End Sub

    ''' <summary>
    ''' Radio overload: it saves 1 or 0 based on rd_lastyear_F.Checked, not on the Checked state of
    ''' the button it receives.
    ''' </summary>
    Private Sub AddFinancialParameter_check(ByVal vlTag As String, ByVal txt As RadioButton)
        objFinParam.Data_FinancialParameters.ID = ctrl.CmpTypeName(txt.Tag)
        objFinParam.Data_FinancialParameters.Fyear = vlfyear
        If rd_lastyear_F.Checked Then
            objFinParam.Data_FinancialParameters.Amount = 1
        Else
            objFinParam.Data_FinancialParameters.Amount = 0
        End If
        objFinParam.Data_FinancialParameters.TagName = vlTag
        objFinParam.Data_FinancialParameters.FlagC2 = FlagC2
        objFinParam.AddFinancialParameter()
    End Sub

    ''' <summary>
    ''' Looks up one stored parameter by TagName and shows it; the local vlDbl hides the field of
    ''' the same name, so the scaled report values are left untouched.
    ''' </summary>
    Private Sub FoundOperationData(ByVal vlTag As String, ByVal txt As TextBox)
        Dim vlDbl As Double
        Dim drr As DataRow()
        ' The tag is trimmed and inserted between quotes in the filter; when several rows match,
        ' only the first one is used.
        drr = DSFinancialParameter.Tables(cls_FnTable.FinancialParameter).Select(cls_FnField.TagName & "= '" & vlTag.Trim & "'")
        vlDbl = 0
        Dim vlint As Integer = 0
        ' With no match the box shows 0 in the amount format and its Tag becomes 0, so a later
        ' save uses ID 0.
        If drr.Length > 0 Then
            vlDbl = CDbl(ctrl.DbReadeNull(drr(0)(cls_FnField.Amnt)))
            vlint = CInt(ctrl.CmpTypeName(drr(0)(cls_FnField.ID)))
        End If

        ' Uses cls_FnAmountFormat as the display format; Val must be able to parse this text when
        ' it is saved back.
        txt.Text = vlDbl.ToString(cls_FnAmountFormat)
        txt.Tag = vlint

    End Sub
    ''' <summary>
    ''' Looks a row up in vldsgr by RPTyName and writes the trimmed name into the box with a Tag of
    ''' 2014; with no match the box is left unchanged.
    ''' </summary>
    Private Sub FoundOepartionAccountName(ByVal vlTag As String, ByVal txt As TextBox)
        Dim drr As DataRow()
        drr = vldsgr.Tables(cls_FnTable.FinancialParameter).Select(cls_FnField.RPTyName & "= '" & vlTag.Trim & "'")
        If drr.Length > 0 Then
            txt.Text = ctrl.DbReadeNull(drr(0)(cls_FnTBRP.RPTyName)).Trim
            txt.Tag = 2014

        End If

    End Sub

    ''' <summary>
    ''' Reads DSFinancialParameter and stores the row ID in the box's Tag; unlike
    ''' FoundOperationData, a missing row leaves the box's text and Tag as they were.
    ''' </summary>
    Private Sub FoundOperationData_checkint(ByVal vlTag As String, ByVal txt As TextBox)
        Dim drr As DataRow()
        drr = DSFinancialParameter.Tables(cls_FnTable.FinancialParameter).Select(cls_FnField.RPTyName & "= '" & vlTag.Trim & "'")
        If drr.Length > 0 Then
            txt.Text = ctrl.DbReadeNull(drr(0)(cls_FnTBRP.RPTyName)).Trim
            txt.Tag = ctrl.CmpTypeName(drr(0)(cls_FnField.ID))

        End If

    End Sub

End Class
