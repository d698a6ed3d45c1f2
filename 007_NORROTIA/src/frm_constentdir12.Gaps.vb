' Members that the pieces of frm_constentdir12 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_constentdir12
    ' The format choices offered beside each entry: the cases GetDesigdata applies to a text, and the
    ' date patterns (the item's data) it writes a date in, ItemData1(0) 1 for a short, 2 for a long date.
    Friend NotInheritable Class CLSColor
        Public Shared Sub WebCombo_TextChange(ByVal cmb As WebControl.WebCombo)
            cmb.Items.AddRange({"Upper Case", "Lower Case", "Proper Case"})
        End Sub
        Public Shared Sub WebCombo_DateChange(ByVal cmb As WebControl.WebCombo)
            AddDates(cmb, 1, {"dd/MM/yyyy", "dd-MM-yyyy", "dd.MM.yyyy"})
        End Sub
        Public Shared Sub WebCombo_LongDateChange(ByVal cmb As WebControl.WebCombo)
            AddDates(cmb, 2, {"MMMM dd, yyyy", "dd MMMM yyyy"})
        End Sub
        Private Shared Sub AddDates(ByVal cmb As WebControl.WebCombo, ByVal kind As Integer, ByVal patterns As String())
            If cmb.ItemData1.Count = 0 Then cmb.ItemData1.Add(kind) Else cmb.ItemData1(0) = kind
            For Each pattern As String In patterns
                cmb.Items.Add(Date.Today.ToString(pattern, New System.Globalization.CultureInfo("en-US")))
                cmb.ItemData.Add(pattern)
            Next
        End Sub
    End Class
    Private CNCODE As Object
End Class
