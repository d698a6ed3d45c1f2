' Members that the pieces of frm_PanelmainBM use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_PanelmainBM
    Friend NotInheritable Class CDFMain
        Public Shared AxFramerControl2 As Object
    End Class
    ' The format combos that sit beside each bookmark's input control.
    Private Sub FillDateFormat(ByVal cmb As ComboBox)
        cmb.Items.Clear()
        cmb.Items.AddRange(New Object() {"dd/MM/yyyy", "dd-MM-yyyy", "dd.MM.yyyy", "dd MMMM yyyy", "MMMM dd, yyyy"})
        cmb.SelectedIndex = 0
    End Sub
    Private Sub FillTextFormat(ByVal cmb As ComboBox)
        cmb.Items.Clear()
        cmb.Items.AddRange(New Object() {"As Entered", "UPPER CASE", "lower case", "Title Case"})
        cmb.SelectedIndex = 0
    End Sub
    Private Sub FillTimeFormat(ByVal cmb As ComboBox)
        cmb.Items.Clear()
        cmb.Items.AddRange(New Object() {"hh:mm tt", "HH:mm"})
        cmb.SelectedIndex = 0
    End Sub
    ' No city table is held by the data layer, so the address keeps no city name.
    Private Function GetCityName(ByVal cityId As Integer) As String
        Return ""
    End Function
    Private gintCompanyID As Integer
End Class
