' Members that the pieces of frm_MGT7_NewOrUpdate use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_MGT7_NewOrUpdate
    Private lvs As System.Windows.Forms.ListViewItem.ListViewSubItem
    Private mdiGlobalVariables As Object
End Class
