' Members that the pieces of frm_VariableFormatSetting use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_VariableFormatSetting
    ' The text cases offered; the item's data is the FormatFor code FillFormatSetting reads back
    ' (0 upper, 1 lower, 2 camel case).
    Private Sub FillStringFormatCombo(ByVal p1 As Object)
        p1.Items.Clear()
        p1.ItemData.Clear()
        p1.Items.Add("Upper Case")
        p1.ItemData.Add(0)
        p1.Items.Add("Lower Case")
        p1.ItemData.Add(1)
        p1.Items.Add("Camel Case")
        p1.ItemData.Add(2)
    End Sub
    ' Time patterns offered for the documents' times.
    Private ReadOnly TimePatterns As String() = {"hh:mm tt", "hh:mm:ss tt", "HH:mm", "HH:mm:ss"}

    ' Each pattern shown as the time now written in it (as FillFormatSetting shows the saved one);
    ' the pattern is the item's data.
    Private Sub FillTimeFormatCombo(ByVal p1 As Object)
        p1.Items.Clear()
        p1.ItemData.Clear()
        For Each pattern As String In TimePatterns
            p1.Items.Add(Date.Now.ToString(pattern, New System.Globalization.CultureInfo("en-US")))
            p1.ItemData.Add(pattern)
        Next
    End Sub
    ' The value CheckDBNull gives for a missing field, by the type read.
    Private NotInheritable Class enumObjectType
        Public Const IntType As Integer = 0
        Public Const StrType As String = ""
    End Class
    Private gStrMessageBoxCaption As Object
End Class
