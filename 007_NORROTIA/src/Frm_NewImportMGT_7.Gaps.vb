' Members that the pieces of Frm_NewImportMGT_7 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_NewImportMGT_7
    ''' <summary>The value, or the default when it is Nothing or DBNull.</summary>
    Private Function DefaultValue(ByVal p1 As Object, ByVal p2 As Object) As Object
        If p1 Is Nothing OrElse IsDBNull(p1) Then Return p2
        Return p1
    End Function
    Private clsCFX As Object
End Class
