' Members that the pieces of frm_ACCADT use and no piece declares, written from their callers.
Partial Class frm_ACCADT
    Friend Sub FillCaseCombo(ByVal arg1 As Object)
    End Sub
    Friend Sub FillMonthFormatCombo(ByVal arg1 As Object)
    End Sub
    Friend G_Compid As Object
    Friend G_MDIParent As Object
    Friend Const G_MsgTitle As String = ""
    Friend Function NzDefault(ByVal arg1 As Object, ByVal arg2 As Object) As String
        Return ""
    End Function
End Class
