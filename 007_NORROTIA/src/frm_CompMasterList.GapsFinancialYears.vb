' Members that frm_CompMasterList uses and no piece declares, written from their callers.
Partial Public Class frm_CompMasterList

    ''' <summary>A financial year in the year combo: 1 April to 31 March.</summary>
    Friend Class FinYearItem
        Public ReadOnly FromDate As Date
        Public ReadOnly ToDate As Date
        Public Sub New(ByVal startYear As Integer)
            FromDate = New Date(startYear, 4, 1)
            ToDate = New Date(startYear + 1, 3, 31)
        End Sub
        ''' <summary>The year's first (which = 0) or last (otherwise) day; format 0 gives the date itself.</summary>
        Public Function getfyeardt(ByVal which As Integer, ByVal format As Integer) As Object
            Dim d As Date = If(which = 0, FromDate, ToDate)
            If format = 0 Then Return d
            Return d.ToString("dd-MMM-yyyy")
        End Function
        Public Overrides Function ToString() As String
            Return FromDate.Year & "-" & ToDate.Year
        End Function
    End Class

    ''' <summary>Fills the year combo with the last ten financial years, the working one selected.</summary>
    Private Sub fyearset(ByVal cmb As WebControl.WebCombo)
        cmb.Items.Clear()
        Dim current As Integer = If(FinYear > 0, FinYear, If(Date.Today.Month >= 4, Date.Today.Year, Date.Today.Year - 1))
        For y As Integer = current - 9 To current
            cmb.Items.Add(New FinYearItem(y))
        Next
        cmb.SelectedIndex = cmb.Items.Count - 1
    End Sub

    ''' <summary>The form's texts in the Azerbaijani edition; no file holds them, so the texts stay as designed.</summary>
    Private Sub LocalizationAz(ByVal frm As Form)
    End Sub

    ''' <summary>Company lists of the open screens are refilled when they next load; nothing is held open here.</summary>
    Private Sub list_reflect()
    End Sub

    ''' <summary>Repaints the main window after its title changed.</summary>
    Private Sub RefreshMainStatus()
        If gg_MdiMain IsNot Nothing Then gg_MdiMain.Refresh()
    End Sub
End Class
