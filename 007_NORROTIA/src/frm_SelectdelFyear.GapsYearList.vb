' Members that frm_SelectdelFyear uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_SelectdelFyear
    ' Stands for both the theme and the caption: Nothing gives the default theme and no caption.
    Private ReadOnly Var_c As Object = Nothing
    ' The company whose year is deleted: the company worked on.
    Private ReadOnly Property Var_sUserID1 As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property

    ''' <summary>The financial years (named by their first year, as the year screen lists them),
    ''' newest first; a year's id is the year itself, as DeleteExcelTemplete takes it.</summary>
    Private Sub FillYears(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        modPublic.FillCombo(cmb_fyear)
        RestoreComboSelect(cmb_fyear)
    End Sub
End Class
