' Members that the pieces of frm_CapitalStructure use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_CapitalStructure
    ' Stages one field of the grid for the save: the element name (the cell's Tag) with the amount
    ' in the linked text member and the Id that member keeps in its Tag.
    Friend Sub ExcelToFormControlLink(ByVal elName As String, ByVal box As Control)
        bllObj.Data_CapStruct.Id = CInt(Val(NullToString(box.Tag)))
        bllObj.Data_CapStruct.Amount = Val(box.Text.Replace(",", ""))
        bllObj.Data_CapStruct.ElementName = elName
        bllObj.Data_CapStruct.Fyear = FYear
        bllObj.Data_CapStruct.FrmType = FormType
        bllObj.AddCapStructList()
    End Sub
    Friend appMssg As Object
    Friend UltraTabPageControl2 As Object
    Friend UltraTabPageControl1 As Object
    Friend NotInheritable Class ResX_Forms
        Public Shared Function ApplyResource(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class Fields
        Public Shared Id As Object
        Public Shared Amount As Object
    End Class
    Friend NotInheritable Class WinFormUtil
        Public Shared Function Translator(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    ' The year chosen and the company worked on (GetData's company id).
    Friend ReadOnly Property MainFYear As Integer
        Get
            Return Brasatia.Web.WebUtil23AC.FinancialYear
        End Get
    End Property
    Friend ReadOnly Property MainUserId As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend UltraTabPageControl4 As Object
    Friend WithEvents UltraTextMember8 As New WebControl.WebTextBox
    Friend WithEvents UltraTextMember32 As New WebControl.WebTextBox
    Friend WithEvents UltraTextMember33 As New WebControl.WebTextBox
    Friend WithEvents UltraTextMember35 As New WebControl.WebTextBox
    Friend WithEvents UltraTextMember36 As New WebControl.WebTextBox
    Friend WithEvents UltraTextMember38 As New WebControl.WebTextBox
    Friend WithEvents UltraTextMember39 As New WebControl.WebTextBox
    ' Passed where Insert takes the company id: the company worked on.
    Friend ReadOnly Property sqlControlsSaveCollection As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend Sub TotSubscribedAmtCalc(ParamArray args() As Object)
    End Sub
    Friend Sub AmountCalc(ParamArray args() As Object)
    End Sub
End Class

Partial Class frm_CapitalStructure
    Private Delegate Sub DelegateSetControlValue()

    ' DataSave run through the delegate from the worker: the same as pressing Save.
    Private Sub DataSave()
        DataSave(Nothing, EventArgs.Empty)
    End Sub

    ' The amount boxes of the save (UltraTextMember1..40) by number, and the cell of each: the save
    ' keys box 2n-3 on E_r_c_a__n and box 2n-2 on G_r_c_a__n (rows 2 to 21).
    Private Function AmountBox(ByVal n As Integer) As TextBox
        Return BoxNamed("UltraTextMember" & n)
    End Function
    Private Function CellBox(ByVal n As Integer) As TextBox
        Return BoxNamed(If(n Mod 2 = 1, "E", "G") & "_r_c_a__" & ((n + 3) \ 2))
    End Function
    Private Function BoxNamed(ByVal name As String) As TextBox
        Return CType(Me.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(Me), TextBox)
    End Function

    ' One set of controls for the user, the save and the load: each cell box carries its cell name
    ' (E2, G2 ... G21) as the element name the save writes and the load looks up, and shows it beside
    ' the amount box the user fills, two cells a row; the save and close buttons go below them, inside
    ' the window, which scrolls when it is made smaller.
    Private Sub PlaceSaveRows()
        For n As Integer = 1 To 40
            Dim cell As TextBox = CellBox(n), box As TextBox = AmountBox(n), x As Integer = If(n Mod 2 = 1, 10, 260), y As Integer = 130 + ((n - 1) \ 2) * 26
            cell.Tag = If(n Mod 2 = 1, "E", "G") & ((n + 3) \ 2) : cell.Text = CStr(cell.Tag) : cell.ReadOnly = True
            cell.SetBounds(x, y, 60, 22) : box.SetBounds(x + 65, y, 160, 22)
            Controls.Add(box) : cell.BringToFront() : box.BringToFront()
        Next
        bndSave.SetBounds(10, 130 + 20 * 26 + 10, 90, 26) : bndClose.SetBounds(110, bndSave.Top, 90, 26)
        bndSave.Text = "Save" : bndClose.Text = "Close" : bndSave.BringToFront() : bndClose.BringToFront()
        ClientSize = New Drawing.Size(480, bndSave.Bottom + 10) : AutoScroll = True
    End Sub

    ' The worker the Load starts fills the screen once it is done.
    Private Sub FillWhenOpened(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkw_filldata.RunWorkerCompleted
        FillCapStructData()
    End Sub
End Class
