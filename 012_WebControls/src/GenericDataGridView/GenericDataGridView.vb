' Extends the WinForms DataGridView in two ways: the Enter key can walk along a row, and a date
' column paints its cells as text and edits them with a DateTimePicker. Enter can reach the grid
' through either key override, so both check ChangeEscape before calling MoveToNextCell.
' CalendarColumn uses a CalendarCell as its template, and that cell names CalendarEditingControl
' as its EditType. When editing starts, InitializeEditingControl loads the picker through ToDate
' and falls back to today. The picker's OnValueChanged then marks the cell dirty so the grid
' commits the new date, and GroupDataGridView offers the same grid and column under WebControlCS.
Namespace GenericDataGridView
    ''' <summary>
    ''' The grid of the screens. With ChangeEscape set, Enter moves to the next cell along the row
    ''' (and on to the next row) instead of down. DataColumns, DataColumnsTable and DataConnection
    ''' hold what a screen binds it to. CalendarColumn is a column whose cells are edited with a
    ''' date picker.
    ''' </summary>
    Public Class GenericDataGridView
        Inherits DataGridView

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            ' Adds the grid to the designer container so it is disposed with the form's other
            ' components; a Nothing container is skipped.
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' Defaults to False, so Enter keeps the base grid behaviour until a screen turns this on.
        ''' </summary>
        Public Property ChangeEscape() As Boolean
        ''' <summary>
        ''' This class only stores these three values and never reads them itself.
        ''' </summary>
        Public Property DataColumns() As String()
        Public Property DataColumnsTable() As DataTable
        Public Property DataConnection() As IDbConnection

        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            ' Returning MoveToNextCell's result marks the key as handled, so the base never moves
            ' the selection down a row.
            If ChangeEscape AndAlso keyData = Keys.Enter Then Return MoveToNextCell()
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
            ' The same check as in ProcessDialogKey, for Enter that comes in while the grid itself
            ' has focus rather than a cell editor.
            If ChangeEscape AndAlso e.KeyData = Keys.Enter Then Return MoveToNextCell()
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

        ''' <summary>Commits the edit and makes the next visible cell of the row (or the first of the next row) current.</summary>
        Public Function MoveToNextCell() As Boolean
            ' With no current cell, for example on an empty grid, there is nothing to move from
            ' and the key is reported as unhandled.
            If Me.CurrentCell Is Nothing Then Return False
            ' The edit is ended before the scan, so the typed value is committed to the cell it
            ' was typed in before the current cell changes.
            If Me.IsCurrentCellInEditMode Then Me.EndEdit()
            Dim row As Integer = Me.CurrentCell.RowIndex
            Dim col As Integer = Me.CurrentCell.ColumnIndex
            ' Example with 4 columns, column 2 hidden, current cell at row 0 column 1: col becomes
            ' 2, which is hidden, so the loop runs again; col becomes 3, which is visible, and
            ' that cell becomes current. From column 3, col wraps to 0 and row to 1.
            Do
                col += 1
                If col >= Me.ColumnCount Then col = 0 : row += 1
                ' Past the last row the current cell stays put but True is still returned, so
                ' Enter on the last cell is swallowed. If no column is visible, the loop keeps
                ' wrapping rows until it leaves here.
                If row >= Me.RowCount Then Return True
            Loop Until Me.Columns(col).Visible
            ' Setting CurrentCell also scrolls the new cell into view.
            Me.CurrentCell = Me.Rows(row).Cells(col)
            Return True
        End Function

        ''' <summary>A column of date cells, edited with a date picker.</summary>
        Public Class CalendarColumn
            Inherits DataGridViewColumn

            Public Sub New()
                ' The CalendarCell passed here becomes the template, so every new row of this
                ' column gets a CalendarCell.
                MyBase.New(New CalendarCell())
            End Sub

            Public Overrides Property CellTemplate() As DataGridViewCell
                Get
                    Return MyBase.CellTemplate
                End Get
                Set(ByVal value As DataGridViewCell)
                    ' Nothing is allowed so the template can be cleared. Any other cell type is
                    ' refused because the column depends on CalendarCell's date editing.
                    If value IsNot Nothing AndAlso Not TypeOf value Is CalendarCell Then
                        Throw New InvalidCastException("Must be a CalendarCell")
                    End If
                    MyBase.CellTemplate = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' A cell holding a date, shown in short date format. It derives from DataGridViewCell
        ''' itself: Mono's text box cell puts its own text box in as editor during
        ''' InitializeEditingControl, which would replace the date picker.
        ''' </summary>
        Public Class CalendarCell
            Inherits DataGridViewCell

            Public Sub New()
                ' "d" is the current culture's short date pattern. ValueType Date tells the grid
                ' which type to parse committed text into.
                Me.Style.Format = "d"
                Me.ValueType = GetType(Date)
            End Sub

            ''' <summary>Copies the cell as a CalendarCell.</summary>
            Public Overrides Function Clone() As Object
                ' If the base copy is already a CalendarCell it is returned as is. Otherwise a new
                ' CalendarCell gets the style, tag, tooltip and context menu copied by hand, so a
                ' cloned template always yields a CalendarCell.
                Dim copy As Object = MyBase.Clone()
                If TypeOf copy Is CalendarCell Then Return copy
                Dim c As New CalendarCell()
                c.Style = Me.Style.Clone()
                c.Tag = Me.Tag
                c.ToolTipText = Me.ToolTipText
                c.ContextMenuStrip = Me.ContextMenuStrip
                Return c
            End Function

            Public Overrides ReadOnly Property FormattedValueType() As Type
                Get
                    ' The grid formats the value to text for this cell; Paint draws that text and
                    ' the editor hands back text in the same form.
                    Return GetType(String)
                End Get
            End Property

            Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal cellState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
                ' Everything the base would paint is passed on except ContentForeground, which is
                ' drawn below as plain text.
                MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ContentForeground)
                ' No text is drawn while the cell is in edit mode, since the editing control shows
                ' the date then, nor when there is no formatted value.
                If (paintParts And DataGridViewPaintParts.ContentForeground) = 0 OrElse Me.IsInEditMode OrElse formattedValue Is Nothing Then Exit Sub
                Dim selected As Boolean = (cellState And DataGridViewElementStates.Selected) <> 0
                ' The text box is inset 2 pixels on each side and 1 at the bottom, never below 0:
                ' a 100x22 cell draws its text in 96x21.
                Dim r As New Rectangle(cellBounds.X + 2, cellBounds.Y, Math.Max(0, cellBounds.Width - 4), Math.Max(0, cellBounds.Height - 1))
                TextRenderer.DrawText(graphics, formattedValue.ToString(), cellStyle.Font, r, If(selected, cellStyle.SelectionForeColor, cellStyle.ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            End Sub

            ''' <summary>The date the cell's value stands for: a Date, or text that reads as one; Nothing when it holds none.</summary>
            Public Shared Function ToDate(ByVal value As Object) As Date?
                ' DBNull covers cells bound to a DataTable field that holds null.
                If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
                If TypeOf value Is Date Then Return CDate(value)
                Dim s As String = Convert.ToString(value).Trim()
                ' Blank or unreadable text, such as "abc", gives Nothing instead of throwing. Text
                ' IsDate accepts is converted by CDate in the current culture.
                If s.Length = 0 OrElse Not IsDate(s) Then Return Nothing
                Return CDate(s)
            End Function

            Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
                ' After the base call, the grid's EditingControl is the picker this cell asked for
                ' through EditType; any other control is left alone.
                MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
                Dim ctl As CalendarEditingControl = TryCast(DataGridView.EditingControl, CalendarEditingControl)
                If ctl Is Nothing Then Exit Sub
                Dim d As Date? = ToDate(Me.Value)
                ' A cell without a readable date opens the picker on DefaultNewRowValue, which is
                ' today.
                ctl.Value = If(d.HasValue, d.Value, CDate(Me.DefaultNewRowValue))
            End Sub

            Public Overrides ReadOnly Property EditType() As Type
                Get
                    Return GetType(CalendarEditingControl)
                End Get
            End Property

            Public Overrides ReadOnly Property DefaultNewRowValue() As Object
                Get
                    ' Read again on each use, so a row gets the date of the day it is created or
                    ' edited, not the day the program started.
                    Return Date.Today
                End Get
            End Property
        End Class

        ''' <summary>The date picker that edits a CalendarCell.</summary>
        Public Class CalendarEditingControl
            Inherits DateTimePicker
            Implements IDataGridViewEditingControl

            Private m_Grid As DataGridView
            Private m_Changed As Boolean
            Private m_RowIndex As Integer

            Public Sub New()
                ' The short format matches the "d" format the cell displays.
                Me.Format = DateTimePickerFormat.Short
            End Sub

            Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
                Get
                    ' Returns short date text, matching the cell's String FormattedValueType, so
                    ' the grid parses it back into the Date ValueType when committing.
                    Return Me.Value.ToShortDateString()
                End Get
                Set(ByVal value As Object)
                    ' Text that is not a date is ignored and the picker keeps its current value.
                    Dim d As Date? = CalendarCell.ToDate(value)
                    If d.HasValue Then Me.Value = d.Value
                End Set
            End Property

            Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
                Return EditingControlFormattedValue
            End Function

            Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
                ' The font and colors come from the cell style, so the calendar drop-down matches
                ' the cell being edited.
                Me.Font = dataGridViewCellStyle.Font
                Me.CalendarForeColor = dataGridViewCellStyle.ForeColor
                Me.CalendarMonthBackground = dataGridViewCellStyle.BackColor
            End Sub

            Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
                Get
                    Return m_RowIndex
                End Get
                Set(ByVal value As Integer)
                    m_RowIndex = value
                End Set
            End Property

            ''' <summary>The picker keeps the arrow, paging and Home/End keys; others go to the grid.</summary>
            Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
                ' Masking with KeyCode drops the modifier bits, so Shift+Left or Ctrl+End also
                ' stay with the picker.
                Select Case key And Keys.KeyCode
                    Case Keys.Left, Keys.Up, Keys.Down, Keys.Right, Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                        Return True
                    Case Else
                        ' Any other key goes to the picker only when the grid does not claim it.
                        Return Not dataGridViewWantsInputKey
                End Select
            End Function

            Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
            End Sub

            Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
                Get
                    ' False: the picker keeps its position and size when the date changes.
                    Return False
                End Get
            End Property

            Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
                Get
                    Return m_Grid
                End Get
                Set(ByVal value As DataGridView)
                    m_Grid = value
                End Set
            End Property

            Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
                Get
                    Return m_Changed
                End Get
                Set(ByVal value As Boolean)
                    m_Changed = value
                End Set
            End Property

            Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
                Get
                    Return MyBase.Cursor
                End Get
            End Property

            Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
                ' Tell the grid the cell is dirty so the new date is committed.
                m_Changed = True
                ' The grid sets m_Grid while it hosts the picker; outside a grid only the changed
                ' flag is set.
                If m_Grid IsNot Nothing Then m_Grid.NotifyCurrentCellDirty(True)
                MyBase.OnValueChanged(eventargs)
            End Sub
        End Class
    End Class
End Namespace

Namespace WebControlCS
    ''' <summary>The grouping grid of WebControlCS; the screens use its CalendarColumn.</summary>
    Public Class GroupDataGridView
        Inherits Global.GenericDataGridView.GenericDataGridView

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            ' Passes the container on so the base grid registers itself with it.
            MyBase.New(container)
        End Sub

        ''' <summary>A column of date cells, edited with a date picker.</summary>
        Public Shadows Class CalendarColumn
            Inherits Global.GenericDataGridView.GenericDataGridView.CalendarColumn
        End Class
    End Class
End Namespace
