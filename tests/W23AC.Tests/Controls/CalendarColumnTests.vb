' Checks the grid's calendar column. Its cell template must be a Date-typed calendar cell that
' refuses any other cell type. Editing a cell must open a date picker, and the date picked there
' must be written back to the cell when the edit ends.
Imports System.Windows.Forms
Imports Xunit
Imports Grid = GenericDataGridView.GenericDataGridView

Namespace Controls
    Public Class CalendarColumnTests

        <Fact>
        Public Sub TemplateMustBeACalendarCell()
            ' The column is taken from a different namespace than Grid, yet its template must
            ' still be Grid's own CalendarCell.
            Dim col As New WebControlCS.GroupDataGridView.CalendarColumn
            Assert.IsType(Of Grid.CalendarCell)(col.CellTemplate)
            Assert.Equal(GetType(Date), col.CellTemplate.ValueType)
            Assert.Throws(Of InvalidCastException)(Sub() col.CellTemplate = New DataGridViewTextBoxCell())
        End Sub

        <Fact>
        Public Sub CellIsEditedWithADatePicker()
            Using f As New Form
                Dim g As New Grid With {.Dock = DockStyle.Fill}
                g.Columns.Add(New Grid.CalendarColumn With {.Name = "Dated"})
                f.Controls.Add(g)
                ' The form is shown so the grid is created and can host an editing control before
                ' BeginEdit is called.
                f.Show()
                g.Rows.Add(New Date(2021, 4, 15))
                g.CurrentCell = g.Rows(0).Cells(0)
                Assert.True(g.BeginEdit(True))
                Dim picker = Assert.IsType(Of Grid.CalendarEditingControl)(g.EditingControl)
                Assert.Equal(New Date(2021, 4, 15), picker.Value.Date)
                picker.Value = New Date(2022, 1, 31)
                g.EndEdit()
                Assert.Equal(New Date(2022, 1, 31), CDate(g.Rows(0).Cells(0).Value).Date)
            End Using
        End Sub
    End Class
End Namespace
