' Members that the pieces of frm_SubsidiaryNew use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_SubsidiaryNew
    ' The Id a new entry carries: SubsidiaryComp_DALC.Insert inserts Id 0 and updates any other.
    Private Const CheckNew As Integer = 0
    Private DeleteMSg As Object
    Private DeleteSuccessMsg As Object
    ' The stored text, or "" for a null.
    Private Function ExtractString(ByVal p1 As Object) As Object
        Return NullToString(p1)
    End Function
    ' The table SubsidiaryComp_DALC.FillData names and its columns.
    Private Const FieldName_CIN As String = "CIN"
    Private Const FieldName_CompName As String = "S_SName"
    Private Sub ResizeAllForms(ByVal p1 As Object)
    End Sub
    Private Sub ResizeListView(ByVal p1 As Object)
    End Sub
    Private Const SubsidiaryCoId As Integer = CheckNew
    Private Const dbTableNameSubsidiaryComp As String = "SubsidiaryComp"
    Private dlr As System.Windows.Forms.DialogResult
    Private Const fld_S_section As String = "S_Section"
    Private gblPRODUCT_NAME As Object
    ' Passed where the BLL takes the company id.
    Private ReadOnly Property sqlConnectionString As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
End Class
