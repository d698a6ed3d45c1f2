' Members that the pieces of Frm_NewImportMGT_7 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_NewImportMGT_7
    Private Function DefaultValue(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
    Private clsCFX As Object
End Class
