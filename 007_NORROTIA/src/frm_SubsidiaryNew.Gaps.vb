' Members that the pieces of frm_SubsidiaryNew use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_SubsidiaryNew
    Private CheckNew As Object
    Private DeleteMSg As Object
    Private DeleteSuccessMsg As Object
    Private Function ExtractString(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private FieldName_CIN As Object
    Private FieldName_CompName As Object
    Private Sub ResizeAllForms(ByVal p1 As Object)
    End Sub
    Private Sub ResizeListView(ByVal p1 As Object)
    End Sub
    Private SubsidiaryCoId As Object
    Private dbTableNameSubsidiaryComp As Object
    Private dlr As System.Windows.Forms.DialogResult
    Private fld_S_section As Object
    Private gblPRODUCT_NAME As Object
    Private sqlConnectionString As Object
End Class
