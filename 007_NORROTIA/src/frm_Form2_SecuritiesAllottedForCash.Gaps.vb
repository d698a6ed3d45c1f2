' Members that the pieces of frm_Form2_SecuritiesAllottedForCash use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form2_SecuritiesAllottedForCash
    Friend NotInheritable Class CalculateChanges
        Public Shared Function Return_Lib_Math(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private Sub ClearForm()
    End Sub
    Friend NotInheritable Class ConstantDeclaration
        Public Shared yes As Object
        Public Shared no As Object
    End Class
    Private Function Data_RealValue(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
    Private Sub Fillform2Class()
    End Sub
    Private Sub FillxiceEquityClass()
    End Sub
    Private Sub FillxivCashClass()
    End Sub
    Private Sub FillxvEquityClass()
    End Sub
    Private Sub FillxviceBondClass()
    End Sub
    Private Sub FillxviceCashClass()
    End Sub
    ' Message texts by id are values the code hides: a plain stand-in that returns "".
    Private Function GetLocalResourceObject(ByVal p1 As Object) As Object
        Return ""
    End Function
    Private Sub SetDoubleBuffered()
    End Sub
    Private __n34d9ef9208d1b26bc3c7c614 As Object
    Private __n83891d7fe85c33e52c8b4e58 As Object
    Private __n951a5261ad98036aba4de65a As Object
    Private __nc555eab45d08845ae9f10d45 As Object
    Private __nee9040f65c341855e070ff43 As Object
    Private __nf299791cddd3d6664f667084 As Object
    Private cPART As Object
    Private Sub filldebentureBondClass()
    End Sub
    Private Sub filldebentureCashClass()
    End Sub
    Private Sub gv_Form2_SecuritiesAllottedsh_RowClick(ByVal p1 As Object)
    End Sub
    Private lbp As Object
    Private lbq As Object
    Private Sub lcc()
    End Sub
    Private Sub reviseData()
    End Sub
    Private validateform2allotted As Object
End Class
Partial Class frm_Form2_SecuritiesAllottedForCash
    ' The handler is also run directly, with no sender.
    Private Sub lbw()
        lbw(Nothing, EventArgs.Empty)
    End Sub
End Class
Partial Class frm_Form2_SecuritiesAllottedForCash
    ' Called by name from the process button; no piece holds its steps.
    Private Sub ProcessData()
    End Sub
End Class
