''' <summary>
''' The financial-year choice of the year-selection screen, and bringing a screen to the front
''' (010 holds its own modPublic with Focusform for the screens it compiles in).
''' </summary>
Public Module modPublic

    ' The Companies Act 2013 e-forms (AOC-4, MGT-7 ...) are filed for financial years from 2014-15 on.
    Private Const FirstFinancialYear As Integer = 2014

    ''' <summary>A year of the list: Key.Key is the text shown ("2023-2024"), Key.Value the year (2023).</summary>
    Public NotInheritable Class FinancialYearItem
        Public ReadOnly Key As KeyValuePair(Of String, Integer)

        Public Sub New(ByVal year As Integer)
            Key = New KeyValuePair(Of String, Integer)(year & "-" & (year + 1), year)
        End Sub

        ' The year's id, as frm_SelectdelFyear reads it.
        Public Function GetEntityID(ByVal index As Integer) As Object
            Return Key.Value
        End Function

        Public Overrides Function ToString() As String
            Return Key.Key
        End Function
    End Class

    ''' <summary>
    ''' The financial years (April to March, named by their first year) from 2014 to the one today
    ''' falls in, newest first; the year worked on is chosen, else the newest.
    ''' </summary>
    Public Sub FillCombo(ByVal cmb As ComboBox)
        Dim current As Integer = If(Date.Today.Month >= 4, Date.Today.Year, Date.Today.Year - 1)
        cmb.Items.Clear()
        For year As Integer = current To FirstFinancialYear Step -1
            Dim index As Integer = cmb.Items.Add(New FinancialYearItem(year))
            If year = Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear Then cmb.SelectedIndex = index
        Next
        If cmb.SelectedIndex < 0 AndAlso cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
    End Sub

    ''' <summary>The chosen financial year becomes the one the program works on.</summary>
    Public Sub FillMaincombo(ByVal fyear As Integer)
        Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = fyear
    End Sub

    Public Sub Focusform(ByVal frm As Form)
        frm.WindowState = FormWindowState.Normal
        frm.BringToFront()
    End Sub

End Module
