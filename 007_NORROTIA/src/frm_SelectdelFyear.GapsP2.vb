' Members that frm_SelectdelFyear uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_SelectdelFyear
    ' Stands for both the theme and the caption: Nothing gives the default theme and no caption.
    Private ReadOnly Var_c As Object = Nothing
    Private Const Var_sUserID1 As Integer = 0

    ''' <summary>The financial years (named by their first year, as the year screen lists them),
    ''' newest first; a year's id is the year itself, as DeleteExcelTemplete takes it.</summary>
    Private Sub FillYears(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim current As Integer = If(Date.Today.Month >= 4, Date.Today.Year, Date.Today.Year - 1)
        cmb_fyear.Items.Clear()
        For y As Integer = current To 2014 Step -1
            cmb_fyear.Items.Add(New YearItem(y))
        Next
        RestoreComboSelect(cmb_fyear)
    End Sub

    Private NotInheritable Class YearItem
        Private ReadOnly _year As Integer
        Public Sub New(ByVal year As Integer)
            _year = year
        End Sub
        Public Function GetEntityID(ByVal index As Integer) As Object
            Return _year
        End Function
        Public Overrides Function ToString() As String
            Return _year & "-" & (_year + 1)
        End Function
    End Class
End Class
