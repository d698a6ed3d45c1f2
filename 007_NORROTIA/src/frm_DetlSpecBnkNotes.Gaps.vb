' Members that the pieces of frm_DetlSpecBnkNotes use and no piece declares, written from their callers.
Partial Class frm_DetlSpecBnkNotes
    Friend Const Col_Data As String = "Data"
    Friend Const Col_ID As String = "ID"
    Friend Function cstr_d(ByVal arg1 As Object, ByVal arg2 As Object) As Object
        Return Nothing
    End Function
    Friend WithEvents gb_Archive As New GroupBox
    Friend Const GC_COL_ELEMENTNAME As String = ""
    Friend Const GC_MSG_ENTER_DATA As String = ""
    Friend Const GC_MSG_RCD_SAVED As String = ""
    Friend Const GC_MSG_TITLE_ERROR As String = ""
    Friend Const GC_TABLE_DATA As String = ""
    Friend NotInheritable Class ModulMain
        Public Const gfrm_Main As String = ""
    End Class
    Public ResDialog As System.Windows.Forms.DialogResult
    Friend Sub SetFormHelp(ByVal arg1 As Object)
    End Sub
    Friend NotInheritable Class Variables
        Public Const gn_fy As String = ""
        Public Const gs_ConnectionString As String = ""
    End Class
End Class
