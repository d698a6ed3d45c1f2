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

End Class
