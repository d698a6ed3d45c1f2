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
    Friend MainFYear As Object
    Friend MainUserId As Object
    Friend UltraTabPageControl4 As Object
    Friend UltraTextMember8 As Object
    Friend UltraTextMember32 As Object
    Friend UltraTextMember33 As Object
    Friend UltraTextMember35 As Object
    Friend UltraTextMember36 As Object
    Friend UltraTextMember38 As Object
    Friend UltraTextMember39 As Object
    Friend sqlControlsSaveCollection As Object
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
End Class
