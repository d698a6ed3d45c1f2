' Members that the pieces of FormGNL2 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_FormGNL2
    Private gApplicationName As Object
    Private gChinese As Object
    Private gUtente As Object
    Private Function getval(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object) As Object
        Return Nothing
    End Function
    ' The loading job the worker runs on the form's thread: master data, then the record chosen.
    Private Sub jobSelectSub()
        Load_Data()
        LoadFormData()
    End Sub
End Class
