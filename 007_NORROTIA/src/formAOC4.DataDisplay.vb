Imports WebControlCS
Imports W23ACBLL

Partial Public Class formAOC4
    Inherits Form

    ''' <summary>
    ''' Last sheet row, inclusive, summed by the exlOpr totals loop; rows from 80 up to this value
    ''' are added, so any value below 80 leaves the totals untouched.
    ''' </summary>
    Private totalColumn As Integer
    ''' <summary>
    ''' Last row, inclusive, imported from exlOpr1, starting at row 85.
    ''' </summary>
    Private totalRows As Integer
    ''' <summary>
    ''' Last row, inclusive, imported from exlOpr2, starting at row 98.
    ''' </summary>
    Private firstRows As Integer
    ''' <summary>
    ''' Copied into FlagN2 of every record added by both import loops, so all rows from one import
    ''' carry the same flag.
    ''' </summary>
    Private flagtabele As Integer
    ''' <summary>
    ''' Holds the two reusable records that the import loops fill, plus the methods that add them.
    ''' </summary>
    Private aoc4BLL As AOC4_BLL

    ''' <summary>
    ''' Runs when exlOpr loses focus, so the totals refresh after each edit. The text boxes are
    ''' rewritten on every pass, so after the loop they show the sum over all rows; for example,
    ''' L80..L82 holding 10, 20 and 5 leaves TextBox271 at 35.
    ''' </summary>
    Private Sub Button14_Click() Handles exlOpr.Leave
        Dim total_ As Double = 0
        Dim total_1 As Double = 0
        Dim total_2 As Double = 0
        For i As Integer = 80 To totalColumn
            total_ = total_ + Me.exlOpr.ActiveSheet.Range("L" & i).Value
            TextBox271.Text = total_.ToString()
            total_1 = total_1 + Me.exlOpr.ActiveSheet.Range("O" & i).Value
            TextBox272.Text = total_1.ToString()
            total_2 = total_2 + Me.exlOpr.ActiveSheet.Range("C" & i).Value
            TextBox273.Text = total_2.ToString()
        Next
    End Sub
    ''' <summary>
    ''' Runs on every change to TextBox274's text, and each run adds one record per sheet row, so
    ''' the same rows are added again on every change.
    ''' </summary>
    Private Sub Button16_Click() Handles TextBox274.TextChanged
        For i As Integer = 85 To totalRows
            ' The single Data_frmAoc4Ex object is refilled for each row and then handed to
            ' AddFrmAoc4Ex.
            aoc4BLL.Data_frmAoc4Ex.Id = CLng(Me.exlOpr1.ActiveSheet.Range("C" & i).Value)
            aoc4BLL.Data_frmAoc4Ex.PartyName = CStr(Me.exlOpr1.ActiveSheet.Range("B" & i).Value)
            aoc4BLL.Data_frmAoc4Ex.Relationship = CStr(Me.exlOpr1.ActiveSheet.Range("A" & i).Value)
            aoc4BLL.Data_frmAoc4Ex.contract = CStr(Me.exlOpr1.ActiveSheet.Range("H" & i).Value)
            aoc4BLL.Data_frmAoc4Ex.Duration = CStr(Me.exlOpr1.ActiveSheet.Range("D" & i).Value)
            ' An empty cell compares equal to the empty string here, so CDate is not attempted; in
            ' that case DateApprobal is not assigned for this row.
            If Not (Me.exlOpr1.ActiveSheet.Range("G" & i).Value = "") Then
                ' The date is stored as a number through UtilHelper.DateToNumber. NumberToDate in
                ' the date display helper reads that form back.
                aoc4BLL.Data_frmAoc4Ex.DateApprobal = UtilHelper.DateToNumber(CDate(Me.exlOpr1.ActiveSheet.Range("G" & i).Value))
            End If
            ' Unlike the dates, the amount has no empty check; CDbl turns an empty cell into 0.
            aoc4BLL.Data_frmAoc4Ex.Amountpaid = CDbl(Me.exlOpr1.ActiveSheet.Range("L" & i).Value)
            If Not (Me.exlOpr1.ActiveSheet.Range("O" & i).Value = "") Then
                aoc4BLL.Data_frmAoc4Ex.specialdate = UtilHelper.DateToNumber(CDate(Me.exlOpr1.ActiveSheet.Range("O" & i).Value))
            End If
            aoc4BLL.Data_frmAoc4Ex.FlagN2 = flagtabele
            aoc4BLL.AddFrmAoc4Ex()
        Next
    End Sub
    ''' <summary>
    ''' Mirrors the exlOpr1 import for exlOpr2 and runs on every change to TextBox275, but takes Id
    ''' from column O instead of C and sets no specialdate.
    ''' </summary>
    Private Sub Button17_Click() Handles TextBox275.TextChanged
        For i As Integer = 98 To firstRows
            aoc4BLL.Data_frmAoc4Ex1.Id = CLng(Me.exlOpr2.ActiveSheet.Range("O" & i).Value)
            aoc4BLL.Data_frmAoc4Ex1.PartyName = CStr(Me.exlOpr2.ActiveSheet.Range("B" & i).Value)
            aoc4BLL.Data_frmAoc4Ex1.Relationship = CStr(Me.exlOpr2.ActiveSheet.Range("A" & i).Value)
            aoc4BLL.Data_frmAoc4Ex1.contract = CStr(Me.exlOpr2.ActiveSheet.Range("H" & i).Value)
            aoc4BLL.Data_frmAoc4Ex1.Duration = CStr(Me.exlOpr2.ActiveSheet.Range("D" & i).Value)
            If Not (Me.exlOpr2.ActiveSheet.Range("G" & i).Value = "") Then
                aoc4BLL.Data_frmAoc4Ex1.DateApprobal = UtilHelper.DateToNumber(CDate(Me.exlOpr2.ActiveSheet.Range("G" & i).Value))
            End If
            aoc4BLL.Data_frmAoc4Ex1.Amountpaid = CDbl(Me.exlOpr2.ActiveSheet.Range("L" & i).Value)
            aoc4BLL.Data_frmAoc4Ex1.FlagN2 = flagtabele
            aoc4BLL.AddFrmAoc4Ex1()
        Next
    End Sub
    ''' <summary>
    ''' Fills the controls from ds only when the table exists and has at least one row; the helpers
    ''' check ds and the table again themselves.
    ''' </summary>
    Private Sub DisplayItems() Handles Button15.Click
        If Not ds Is Nothing Then
            If Not ds.Tables(DataTableName) Is Nothing Then
                If ds.Tables(DataTableName).Rows.Count > 0 Then
                    DisplayItems(label477, TextBox274)
                    DisplayItems(label478, TextBox275)
                    DisplayItems(label479, TextBox276)
                    DisplayItems1(label480, TextBox295)
                    DisplayFromDataSet(label481, opLeaseAgreement1, opLeaseAgreement2)
                    DisplayItems(label486, TextBox282)
                    DisplayItems(label487, TextBox277)
                    DisplayItems(label488, TextBox278)
                    ' DisplayLabel matches on the second label's Name, so the shared label484 does
                    ' not affect which rows these three calls find.
                    DisplayLabel(label484, Label675)
                    DisplayLabel(label484, Label482)
                    DisplayLabel(label484, Label612)
                    ' The same labels are matched again by Name, now through ColumnCodeName1,
                    ' which fills TextBox279 to TextBox281.
                    DisplayItems(label484, Label675, TextBox279)
                    DisplayItems(label484, Label482, TextBox280)
                    DisplayItems(label484, Label612, TextBox281)
                    ' The same label names matched through ColumnCodeName2 pick different rows,
                    ' which fill TextBox284 to TextBox286.
                    DisplayItems2(label493, Label675, TextBox284)
                    DisplayItems2(label493, Label482, TextBox285)
                    DisplayItems2(label493, Label612, TextBox286)
                    DisplayItems(label495, ComboBox2)
                    DisplayFromDataSet(label494, opLeaseAgreement9, opLeaseAgreement10)
                    DisplayItems(label485, TextBox290)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps a saved 1 to the first button and 0 to the second; any other value leaves both as they
    ''' were. Only the first button receives the row ID.
    ''' </summary>
    Private Sub DisplayFromDataSet(ByVal label As Label, ByVal radioButtonDa As RadioButton, ByVal radioButtonNu As RadioButton)
        If Not ds Is Nothing Then
            If Not ds.Tables(DataTableName) Is Nothing Then
                ' The filter adds only a closing quote after the tag, so ColumnCodeName must
                ' supply the column name, the operator and the opening quote. Only the first
                ' matching row is used.
                Dim stuff As DataRow() = ds.Tables(DataTableName).Select(ColumnCodeName & label.Tag & "'")
                If stuff.Length > 0 Then
                    If stuff(0)(Column_Value) = 1 Then
                        radioButtonDa.Checked = True
                    ElseIf stuff(0)(Column_Value) = 0 Then
                        radioButtonNu.Checked = True
                    End If
                    radioButtonDa.Tag = stuff(0)(ColumnID)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns the saved number back into a date. A blank or whitespace value unchecks the picker and
    ''' leaves its Value unchanged.
    ''' </summary>
    Private Sub DisplayFromDataSet(ByVal label As Label, ByVal textBox As DateTimePicker)
        If Not ds Is Nothing Then
            If Not ds.Tables(DataTableName) Is Nothing Then
                Dim stuff As DataRow() = ds.Tables(DataTableName).Select(ColumnCodeName & label.Tag & "'")
                If stuff.Length > 0 Then
                    If CStr(stuff(0)(Column_Value)).Trim.Length = 0 Then
                        textBox.Checked = False
                    Else
                        ' Any value that is not blank must convert to Decimal; otherwise CDec
                        ' throws before the picker is set.
                        Dim tmp As Decimal = CDec(stuff(0)(Column_Value))
                        textBox.Value = UtilHelper.NumberToDate(tmp)
                        textBox.Checked = True
                    End If
                    textBox.Tag = stuff(0)(ColumnID)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the trimmed value of the first row whose code matches label.Tag into the text box,
    ''' and stores that row's ID in the box's Tag. If no row matches, the box keeps its text and
    ''' Tag.
    ''' </summary>
    Private Sub DisplayItems(ByVal label As Label, ByVal textBox As TextBox)
        If Not ds Is Nothing Then
            If Not ds.Tables(DataTableName) Is Nothing Then
                Dim stuff As DataRow() = ds.Tables(DataTableName).Select(ColumnCodeName & label.Tag & "'")
                If stuff.Length > 0 Then
                    textBox.Text = CStr(stuff(0)(Column_Value)).Trim
                    textBox.Tag = stuff(0)(ColumnID)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works like the text box version, but writes the value and ID onto label2 itself and builds
    ''' the key from label2.Name instead of a Tag.
    ''' </summary>
    Private Sub DisplayLabel(ByVal label1 As Label, ByVal label2 As Label)
        If Not ds Is Nothing Then
            If Not ds.Tables(DataTableName) Is Nothing Then
                Dim stuff As DataRow() = ds.Tables(DataTableName).Select(ColumnCodeName & label2.Name & "'")
                If stuff.Length > 0 Then
                    label2.Text = CStr(stuff(0)(Column_Value)).Trim
                    label2.Tag = stuff(0)(ColumnID)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses ColumnCodeName1 with label2.Name as the key, so one label can feed a different text box
    ''' than the ColumnCodeName2 lookup does.
    ''' </summary>
    Private Sub DisplayItems(ByVal label1 As Label, ByVal label2 As Label, ByVal textBox As TextBox)
        If Not ds Is Nothing Then
            If Not ds.Tables(DataTableName) Is Nothing Then
                Dim stuff As DataRow() = ds.Tables(DataTableName).Select(ColumnCodeName1 & label2.Name & "'")
                If stuff.Length > 0 Then
                    textBox.Text = CStr(stuff(0)(Column_Value)).Trim
                    textBox.Tag = stuff(0)(ColumnID)
                End If
            End If
        End If
    End Sub
    Private Sub DisplayItems2(ByVal label1 As Label, ByVal label2 As Label, ByVal textBox As TextBox)
        If Not ds Is Nothing Then
            If Not ds.Tables(DataTableName) Is Nothing Then
                Dim stuff As DataRow() = ds.Tables(DataTableName).Select(ColumnCodeName2 & label2.Name & "'")
                If stuff.Length > 0 Then
                    textBox.Text = CStr(stuff(0)(Column_Value)).Trim
                    textBox.Tag = stuff(0)(ColumnID)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The saved value goes through GetLocalizedString without trimming before it becomes the
    ''' combo's text.
    ''' </summary>
    Private Sub DisplayItems(ByVal label As Label, ByRef textBox As WebControl.WebCombo)
        If Not ds Is Nothing Then
            If Not ds.Tables(DataTableName) Is Nothing Then
                Dim stuff As DataRow() = ds.Tables(DataTableName).Select(ColumnCodeName & label.Tag & "'")
                If stuff.Length > 0 Then
                    textBox.Text = GetLocalizedString(CStr(stuff(0)(Column_Value)))
                    textBox.Tag = stuff(0)(ColumnID)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same lookup and assignment as DisplayItems(Label, TextBox), keyed on label.Tag with
    ''' ColumnCodeName.
    ''' </summary>
    Private Sub DisplayItems1(ByVal label As Label, ByVal textBox As TextBox)
        If Not ds Is Nothing Then
            If Not ds.Tables(DataTableName) Is Nothing Then
                Dim stuff As DataRow() = ds.Tables(DataTableName).Select(ColumnCodeName & label.Tag & "'")
                If stuff.Length > 0 Then
                    textBox.Text = CStr(stuff(0)(Column_Value)).Trim
                    textBox.Tag = stuff(0)(ColumnID)
                End If
            End If
        End If
    End Sub
End Class
