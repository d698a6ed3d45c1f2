' Members that the pieces of frm_FinancialParameters use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_FinancialParameters
    ' Adds one amount field to the parameters being saved (as SaveDataSub does), with the ID
    ' kept in the Tag since loading.
    Friend Sub FNZ(ByVal XbrlTagName As String, ByVal txt As TextBox)
        notFinancialParameters.Data_FinancialParameters.ID = CInt(NN(txt.Tag, 0))
        notFinancialParameters.Data_FinancialParameters.Fyear = FyearCurr
        notFinancialParameters.Data_FinancialParameters.Amount = Val(txt.Text)
        notFinancialParameters.Data_FinancialParameters.FlagC2 = ConstFlagC2
        notFinancialParameters.Data_FinancialParameters.TagName = XbrlTagName
        notFinancialParameters.AddFinancialParameter()
    End Sub

    ' A check box is saved as the amount 1 (checked) or 0; the load reads it as the yes/no
    ' rdb_Param42, which keeps its row id.
    Friend Sub FNZ(ByVal XbrlTagName As String, ByVal chk As CheckBox)
        notFinancialParameters.Data_FinancialParameters.ID = CInt(NN(rdb_Param42.Tag, 0))
        notFinancialParameters.Data_FinancialParameters.Fyear = FyearCurr
        notFinancialParameters.Data_FinancialParameters.Amount = If(chk.Checked, 1, 0)
        notFinancialParameters.Data_FinancialParameters.FlagC2 = ConstFlagC2
        notFinancialParameters.Data_FinancialParameters.TagName = XbrlTagName
        notFinancialParameters.AddFinancialParameter()
    End Sub
    Friend pub_zero As Integer = 0
    ' The table FinancialParameter_BLL.GetData gives (FinancialParameters_DALC: "data") and its
    ' columns; a yes/no is stored as 1 or 0, a missing amount or id as 0.
    Friend Const strAmount As String = "Amount"
    Friend Const str_Table2016 As String = "data"
    Friend Const Usage_Value_True As Integer = 1
    Friend Const strID As String = "ID"
    Friend txt_Param40 As New TextBox
    Friend txt_Param43 As New TextBox
    Friend txt_Param44 As New TextBox
    Friend txt_Param48 As New TextBox
    Friend Const DB_NumericDefaultValue As Double = 0
    Friend Const DB_IntDefaultValue As Integer = 0
    Friend Const Usage_Value_False As Integer = 0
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
    End Sub
    Friend frm_ACContainer As Object
    ' The text the load reads as parameter 41 is the where-condition the save writes.
    Friend ReadOnly Property txt_Param41 As TextBox
        Get
            Return txt_WhereConditionCE
        End Get
    End Property
    Private Sub TrasforXBRLLoaded() Handles rdb_Param42.CheckedChanged
        chk_TrasforXBRL.Checked = rdb_Param42.Checked
    End Sub
    ' Amounts are shown as plain numbers.
    Friend Const Str_Number_format As String = ""
    Friend Const strFlagC1 As String = "FlagC1"
    Friend tabPage_Parameters As Object
    ' Passed where GetData takes the company id: the company worked on.
    Friend ReadOnly Property language As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    ' Adds one text field (trimmed, as FlagC1) to the parameters being saved.
    Friend Sub FSD(ByVal XbrlTagName As String, ByVal txt As TextBox)
        notFinancialParameters.Data_FinancialParameters.ID = CInt(NN(txt.Tag, 0))
        notFinancialParameters.Data_FinancialParameters.Fyear = FyearCurr
        notFinancialParameters.Data_FinancialParameters.FlagC1 = txt.Text.Trim()
        notFinancialParameters.Data_FinancialParameters.TagName = XbrlTagName
        notFinancialParameters.Data_FinancialParameters.FlagC2 = ConstFlagC2
        notFinancialParameters.AddFinancialParameter()
    End Sub
    ' Passed where Insert takes the company id: the company worked on.
    Friend ReadOnly Property CurrentCompany As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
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

    ' One set of controls for the user, the save and the load: each parameter's label carries the tag
    ' the save writes and the load looks up (its own name, Param01 ...), shown beside the box the user
    ' fills, two parameters a row; the update and close buttons go below them, inside the window, which
    ' scrolls when it is made smaller.
    Private Sub PlaceParameterRows()
        Dim names() As String = Enumerable.Range(1, 48).Select(Function(n) "Param" & n.ToString("00")).ToArray()
        names(40) = "WhereConditionCE" : names(41) = "TrasforXBRL"
        For i As Integer = 0 To names.Length - 1
            Dim label As Control = ControlNamed("lbl_" & names(i))
            Dim box As Control = If(ControlNamed("txt_" & names(i)), ControlNamed("chk_" & names(i)))
            label.Tag = names(i) : label.Text = names(i)
            label.SetBounds(If(i Mod 2 = 0, 10, 420), 40 + (i \ 2) * 24, 150, 20) : box.SetBounds(label.Left + 155, label.Top, 220, 20)
            Controls.Add(box) : label.BringToFront() : box.BringToFront()
        Next
        lbl_Param41.Tag = names(40) : lbl_Param42.Tag = names(41)
        Btn_Update.SetBounds(10, 40 + 24 * 24 + 10, 90, 26) : Btn_Close.SetBounds(110, Btn_Update.Top, 90, 26)
        Btn_Update.Text = "Update" : Btn_Close.Text = "Close" : Btn_Update.BringToFront() : Btn_Close.BringToFront()
        ClientSize = New Size(805, Btn_Update.Bottom + 10) : AutoScroll = True
    End Sub
    Private Function ControlNamed(ByVal name As String) As Control
        Dim p = Me.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        Dim f = Me.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        If p IsNot Nothing Then Return CType(p.GetValue(Me), Control)
        If f IsNot Nothing Then Return CType(f.GetValue(Me), Control)
        Return Nothing
    End Function
End Class
