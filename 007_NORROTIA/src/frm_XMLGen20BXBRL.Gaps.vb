' Members that frm_XMLGen20BXBRL.vb (a piece of frm_XMLGen20B) uses and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_XMLGen20B
    Friend Sub Store_value(ParamArray args() As Object)
    End Sub
    Friend Sub Store_Option(ParamArray args() As Object)
    End Sub
    Friend Function CvNum(ParamArray args() As Object) As Double
        ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
        ' an amount in brackets is negative.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
        Dim s As String = CStr(args(0)).Replace(",", "").Trim
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
        Return Val(s)
    End Function
    ' The financial year chosen at start.
    Friend ReadOnly Property strfinyear As Object
        Get
            Return FinYear
        End Get
    End Property
    Friend Function CvStr(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    Friend Function fnRevConvertAliasNameTo_IsinSeries(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function fnRevConvertNameTo_ISIN(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function Without_Minus_With_ParanationSymbol(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub storecombo(ParamArray args() As Object)
    End Sub
    Friend Sub storecombo_CP(ParamArray args() As Object)
    End Sub
    Friend Sub ThisFormSettings(ParamArray args() As Object)
    End Sub
    Friend Sub Fill_Designation(ParamArray args() As Object)
    End Sub
    Friend Sub btn_tag_Click(ParamArray args() As Object)
    End Sub
End Class

Partial Class frm_XMLGen20B
    ' Controls that frm_XMLGen20BXBRL.vb reads and writes and the designer does not create.
    Friend Lbl_district As New Label
    Friend Lbl_whthr_resdnt As New Label
    Friend cb_advanceloanno As New CheckBox
    Friend cb_advanceloanyes As New CheckBox
    Friend lbl_Dateestablishment As New Label
    Friend lbl_ITNo As New Label
    Friend lbl_Organi As New Label
    Friend lbl_Pres_bal_sheet_dt As New Label
    Friend lbl_advanceloan As New Label
    Friend lbl_empfrmalpha As New Label
    Friend lbl_empfrmnume As New Label
    Friend lbl_enddate As New Label
    Friend lbl_firmname As New Label
    Friend lbl_frmid As New Label
    Friend lbl_legalstatus As New Label
    Friend lbl_nubru As New Label
    Friend lbl_prev_bal_sheet_dt As New Label
    Friend lbl_securiti As New Label
    Friend lbl_start_date As New Label
    Friend lbl_yearcessation As New Label
    Friend rb_Organi_No As New RadioButton
    Friend rb_nubru_No As New RadioButton
    Friend rb_securiti_No As New RadioButton
    Friend rb_securiti_Yes As New RadioButton
    Friend txn_empfrmalpha As New TextBox
    Friend txn_empfrmnume As New TextBox
    Friend txt_Dateestablishment As New TextBox
    Friend txt_ITNo As New TextBox
    Friend txt_Pres_bal_sheet_dt As New TextBox
    Friend txt_accptnoteno As New TextBox
    Friend txt_firmname As New TextBox
    Friend txt_frmid As New TextBox
    Friend txt_legalstatus As New TextBox
    Friend txt_yearcessation As New TextBox

    ' The date part of a date (the end date is set from the start date plus eleven months).
    Friend Function fmtdate(ByVal value As Date) As Date
        Return value.Date
    End Function
End Class
