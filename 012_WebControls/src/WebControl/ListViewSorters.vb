''' <summary>
''' Sorts the rows of a list view by one column when the user clicks its header. The screens set the
''' column (under the names their code uses) and the list view's Sorting gives the order. Numbers
''' and dates compare as such, other text without regard to case.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer

    Public Property SortColumn As Integer

    Public Sub SortByColumn(ByVal column As Integer)
        SortColumn = column
    End Sub

    Public Sub Set_Column1(ByVal column As Integer)
        SortColumn = column
    End Sub

    Public Sub SetColumnClicked(ByVal column As Integer)
        SortColumn = column
    End Sub

    Public Sub SetSortColumn(ByVal column As Integer)
        SortColumn = column
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim a = DirectCast(x, ListViewItem)
        Dim b = DirectCast(y, ListViewItem)
        Dim result As Integer = CompareTexts(CellText(a, SortColumn), CellText(b, SortColumn))
        If a.ListView IsNot Nothing AndAlso a.ListView.Sorting = SortOrder.Descending Then Return -result
        Return result
    End Function

    Private Shared Function CellText(ByVal item As ListViewItem, ByVal column As Integer) As String
        If column < 0 OrElse column >= item.SubItems.Count Then Return ""
        Return item.SubItems(column).Text
    End Function

    Friend Shared Function CompareTexts(ByVal a As String, ByVal b As String) As Integer
        Dim da, db As Double
        If Double.TryParse(a, da) AndAlso Double.TryParse(b, db) Then Return da.CompareTo(db)
        Dim ta, tb As Date
        If Date.TryParse(a, ta) AndAlso Date.TryParse(b, tb) Then Return ta.CompareTo(tb)
        Return String.Compare(a, b, StringComparison.CurrentCultureIgnoreCase)
    End Function
End Class

''' <summary>The same sorter under the name the designation screen uses.</summary>
Public Class WebLVSort
    Inherits ListViewColumnSorter

    Public Sub SetColumnToSort(ByVal column As Integer)
        SortColumn = column
    End Sub
End Class
