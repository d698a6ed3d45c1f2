Partial Friend NotInheritable Class ListViewItemComparer
    Implements IComparer

    ''' <summary>
    ''' Any integer is accepted; it is not checked against the ListView's column count.
    ''' </summary>
    Private m_SortColumn As Integer

    Public Property SortColumn() As Integer
        Get
            Return m_SortColumn
        End Get
        Set(ByVal value As Integer)
            m_SortColumn = value
        End Set
    End Property

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Return String.Compare(CType(x, ListViewItem).SubItems(m_SortColumn).Text, CType(y, ListViewItem).SubItems(m_SortColumn).Text)
    End Function
End Class
