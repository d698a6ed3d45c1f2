Namespace WebControl
    ''' <summary>
    ''' The list view of the screens. When EditableColumn is a column index (0 the item's own text)
    ''' and TextBox holds a text box, a double-click on an item puts that text box over the cell to
    ''' edit it; Enter or leaving the box writes the text back, Escape drops it.
    ''' </summary>
    Public Class WebListView
        Inherits ListView

        Private WithEvents m_Editor As TextBox
        Private m_EditItem As ListViewItem

        Public Property BaloonToolTip() As CBalloonToolTip
        Public Property EditableColumn() As Integer = -1

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public Property TextBox() As TextBox
            Get
                Return m_Editor
            End Get
            Set(ByVal value As TextBox)
                m_Editor = value
            End Set
        End Property

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If m_Editor Is Nothing OrElse EditableColumn < 0 OrElse Me.SelectedItems.Count = 0 Then Exit Sub
            m_EditItem = Me.SelectedItems(0)
            If EditableColumn >= m_EditItem.SubItems.Count Then m_EditItem = Nothing : Exit Sub
            Dim bounds As Rectangle = m_EditItem.SubItems(EditableColumn).Bounds
            If EditableColumn = 0 AndAlso Me.Columns.Count > 0 Then bounds.Width = Me.Columns(0).Width
            If m_Editor.Parent IsNot Me Then Me.Controls.Add(m_Editor)
            m_Editor.Bounds = bounds
            m_Editor.Text = m_EditItem.SubItems(EditableColumn).Text
            m_Editor.Visible = True
            m_Editor.BringToFront()
            m_Editor.Focus()
        End Sub

        Private Sub EndEdit(ByVal keep As Boolean)
            If m_EditItem Is Nothing OrElse m_Editor Is Nothing Then Exit Sub
            If keep Then m_EditItem.SubItems(EditableColumn).Text = m_Editor.Text
            m_EditItem = Nothing
            m_Editor.Visible = False
        End Sub

        Private Sub m_Editor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles m_Editor.KeyDown
            If e.KeyCode = Keys.Enter Then
                EndEdit(True) : e.Handled = True
            ElseIf e.KeyCode = Keys.Escape Then
                EndEdit(False) : e.Handled = True
            End If
        End Sub

        Private Sub m_Editor_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles m_Editor.Leave
            EndEdit(True)
        End Sub
    End Class

    ''' <summary>Component that a screen holds to show work in progress; it needs nothing the screens set.</summary>
    Public Class ProcessAnimation
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class
End Namespace

Namespace W23ACWebControl
    ''' <summary>Helpers that read grid cells and values for the screens.</summary>
    Public NotInheritable Class FormUtility
        Private Sub New()
        End Sub

        ''' <summary>Nothing or DBNull gives ""; anything else its text.</summary>
        Public Shared Function convertNullToEmptyString(ByVal value As Object) As String
            Return convertNullToValue(value, "")
        End Function

        ''' <summary>Nothing, DBNull or empty text gives the default; anything else its text.</summary>
        Public Shared Function convertNullToValue(ByVal value As Object, ByVal defaultValue As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return Convert.ToString(defaultValue)
            Dim s As String = Convert.ToString(value)
            If s.Length = 0 Then Return Convert.ToString(defaultValue)
            Return s
        End Function

        ''' <summary>Doubles single quotes so the text can stand inside a quoted SQL or XPath literal.</summary>
        Public Shared Function replaceQuote(ByVal value As String) As String
            If value Is Nothing Then Return ""
            Return value.Replace("'", "''")
        End Function
    End Class
End Namespace
