' Members that the pieces of frm_VariableFormatSetting use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_VariableFormatSetting
    Private Sub FillStringFormatCombo(ByVal p1 As Object)
    End Sub
    Private Sub FillTimeFormatCombo(ByVal p1 As Object)
    End Sub
    Private enumObjectType As Object
    Private gStrMessageBoxCaption As Object
End Class
