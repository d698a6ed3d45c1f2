Namespace WebControl
    ''' <summary>
    ''' The values paired with a combo's items, one per item in the same order (VB6's ItemData). The
    ''' screens read ItemData(SelectedIndex); with nothing selected (-1) or past the end that gives
    ''' Nothing, which the callers turn into their default.
    ''' </summary>
    <Serializable()> _
    Public Class ItemDataList
        Inherits ArrayList

        Default Public Overrides Property Item(ByVal index As Integer) As Object
            Get
                If index < 0 OrElse index >= Me.Count Then Return Nothing
                Return MyBase.Item(index)
            End Get
            Set(ByVal value As Object)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The combo box of the screens: ItemData and ItemData1 hold the values paired with the items,
    ''' Enter/Leave colors as in WebTextBox, and Left/Right moving the focus when asked.
    ''' </summary>
    Public Class WebCombo
        Inherits ComboBox

        Private ReadOnly m_ItemData As New ItemDataList
        Private ReadOnly m_ItemData1 As New ItemDataList

        ''' <summary>The value paired with each item (ItemData(i) belongs to Items(i)).</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property ItemData() As ItemDataList
            Get
                Return m_ItemData
            End Get
        End Property

        ''' <summary>A second value paired with each item.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property ItemData1() As ItemDataList
            Get
                Return m_ItemData1
            End Get
        End Property

        Public Property BaloonToolTip() As CBalloonToolTip
        Public Property EnterColor() As Color = Color.White
        Public Property EnterForeColor() As Color = Color.Black
        Public Property LeaveColor() As Color = Color.White
        Public Property LeaveForeColor() As Color = Color.Black
        ''' <summary>When set, Left at the start and Right at the end of the text move the focus.</summary>
        Public Property OnLeftRightMoveFocus() As Boolean

        ''' <summary>
        ''' The selected item. The screens select their first item right after filling the list, also when
        ''' the list stayed empty (no rows): an empty list then keeps nothing selected (-1).
        ''' </summary>
        Public Overrides Property SelectedIndex() As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                If Items.Count = 0 Then value = -1
                MyBase.SelectedIndex = value
            End Set
        End Property

        ''' <summary>The index of the first item whose paired value equals the value given (compared as text), or -1.</summary>
        Public Function FindItemData(ByVal value As Object) As Integer
            Dim s As String = Convert.ToString(value)
            For i As Integer = 0 To m_ItemData.Count - 1
                If Convert.ToString(m_ItemData(i)) = s Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            Me.BackColor = EnterColor
            Me.ForeColor = EnterForeColor
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            Me.BackColor = LeaveColor
            Me.ForeColor = LeaveForeColor
            If BaloonToolTip IsNot Nothing Then BaloonToolTip.Destroy()
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Not OnLeftRightMoveFocus OrElse Me.DroppedDown Then Exit Sub
            Dim atStart As Boolean = (Me.DropDownStyle = ComboBoxStyle.DropDownList) OrElse (Me.SelectionStart = 0 AndAlso Me.SelectionLength = 0)
            Dim atEnd As Boolean = (Me.DropDownStyle = ComboBoxStyle.DropDownList) OrElse (Me.SelectionStart = If(Me.Text, "").Length AndAlso Me.SelectionLength = 0)
            If e.KeyCode = Keys.Left AndAlso atStart Then
                e.Handled = True
                Me.Parent?.SelectNextControl(Me, False, True, True, True)
            ElseIf e.KeyCode = Keys.Right AndAlso atEnd Then
                e.Handled = True
                Me.Parent?.SelectNextControl(Me, True, True, True, True)
            End If
        End Sub
    End Class

    ''' <summary>The same combo under the name some screens use.</summary>
    Public Class WebComboBox
        Inherits WebCombo
    End Class
End Namespace
