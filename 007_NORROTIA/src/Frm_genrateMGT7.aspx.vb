Option Explicit On


Partial Public Class Frm_genrateMGT7
    Inherits System.Windows.Forms.Form

#Region "Public Declaration of Variable"

    ''' <summary>
    ''' Used only in the message text of the three validation-sheet checks, as grcRow - 1;
    ''' ValidateSheets never changes it, so those messages show whatever value it already holds.
    ''' </summary>
    Dim grcRow As Integer
    ''' <summary>
    ''' The four counters are reset to zero at the start of ValidateSheets and raised by one for
    ''' each row whose first read cell trims to non-blank. Because a failure jumps out early, they
    ''' then hold only the rows counted before the failing row.
    ''' </summary>
    Dim grcFirstSheet As Integer
    Dim grcSecondSheet As Integer
    Dim grcDirector As Integer
    Dim grcThirdSheet As Integer
    ''' <summary>
    ''' Last worksheet row checked on all three validation sheets. Their loops start at row 2, so a
    ''' value below 2 means no rows are read and the counters stay at zero.
    ''' </summary>
    Dim intValidationSheetRowsCount As Integer
    ''' <summary>
    ''' Last row checked on the director sheet. As with the validation sheets, the loop starts at
    ''' row 2 and a value below 2 skips the sheet.
    ''' </summary>
    Dim intDirectorSheetRowsCount As Integer
    ''' <summary>
    ''' Lookup data for GetRoleComboBoxCell; while it is Nothing, every role cell built from it has
    ''' no items.
    ''' </summary>
    Dim dsComboRoleType As DataSet
#End Region

    ''' <summary>
    ''' The four spreadsheet controls are read row by row in ValidateSheets, and the offending cell
    ''' is selected when a check fails.
    ''' </summary>
    Friend WithEvents sprSheetOne As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents sprSheetTwo As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents sprSheetThree As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents sprDirectorSheet As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents dgvDirectorDetails As System.Windows.Forms.DataGridView
    Friend WithEvents dgvGoodwillValidationSheet As System.Windows.Forms.DataGridView
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tpDirectors As System.Windows.Forms.TabPage
    Friend WithEvents tpValidation As System.Windows.Forms.TabPage

#Region "Document Validation Functions"
    ''' <summary>
    ''' Returns True only when every loop runs to its end. The first failing sheet check switches to
    ''' the right tab, shows a message, selects the cell and jumps to ProcessComleted, so the result
    ''' stays False and later rows and sheets go unchecked.
    ''' </summary>
    Private Function ValidateSheets() As Boolean
        Dim lblstatus As Boolean = False
        grcFirstSheet = 0
        grcSecondSheet = 0
        grcThirdSheet = 0
        grcDirector = 0
        ' Each sheet's active-sheet range is selected before any of its rows are read.
        sprSheetOne.ActiveSheet("").Select()
        sprSheetTwo.ActiveSheet("").Select()
        sprSheetThree.ActiveSheet("").Select()
        Dim intBaseIndex As Integer = 0
        ' Each detail-grid row must have column 3 between 0 and 100 inclusive (for example, 120 or
        ' -5 is reported). A failure here switches tab, shows a message, focuses the grid and
        ' ends validation with False.
        For intForDirectoryGrid = intBaseIndex To dgvDirectorDetails.Rows.Count - 1 Step 1
            If NullToValue(dgvDirectorDetails.Rows(intForDirectoryGrid).Cells(3).Value, 0) > 100 OrElse NullToValue(dgvDirectorDetails.Rows(intForDirectoryGrid).Cells(3).Value, 0) < 0 Then
                tabMain.SelectedTab = tpDirectors
                Dim lifinalresult As System.Windows.Forms.DialogResult
                lifinalresult = MessageBox.Show("", MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                dgvDirectorDetails.Focus()
                GoTo ProcessComleted
            End If
        Next

        ' The director sheet's range is selected before its rows are read.
        sprDirectorSheet.ActiveSheet("").Select()

        Dim intBaseIndex2 As Integer = 2
        ' Rows run from 2 up to intDirectorSheetRowsCount inclusive; with a count of 5, rows 2 to
        ' 5 are read.
        For rowcount = intBaseIndex2 To intDirectorSheetRowsCount Step 1
            If Object2String(CType(sprDirectorSheet.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value).Trim.Length > 0 Then
                grcDirector = grcDirector + 1
            End If

            ' Any exception while checking a row is caught and ignored, so the rest of that row's
            ' checks are skipped and the loop moves to the next row without failing.
            Try
                ' The checks below apply only to rows with a non-blank first cell, so empty rows
                ' pass silently.
                If Object2String(CType(sprDirectorSheet.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value).Trim.Length > 0 Then
                    If Object2String(CType(sprDirectorSheet.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value).Trim.Length > 0 Then
                        ' When all four tested values are non-blank, the row is reported, selected
                        ' and validation stops with False.
                        If (NullToValue(CType(sprDirectorSheet.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value, "").ToString.Trim = "") = False And (NullToValue(CType(sprDirectorSheet.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value, "").ToString.Trim = "") = False And (NullToValue(CType(sprDirectorSheet.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value, "").ToString.Trim = "") = False And (NullToValue(CType(sprDirectorSheet.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value, "").ToString.Trim = "") = False Then
                            tabMain.SelectedTab = tpDirectors
                            MessageBox.Show("", MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            sprDirectorSheet.ActiveSheet("" & rowcount).Select()
                            GoTo ProcessComleted
                        End If
                    Else
                        tabMain.SelectedTab = tpDirectors
                        MessageBox.Show("", MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        sprDirectorSheet.ActiveSheet("" & rowcount).Select()
                        GoTo ProcessComleted
                    End If

                    ' The number check runs only for non-Nothing values. The message shows
                    ' grcDirector - 1: if rows 2 and 3 are filled and row 3 fails, grcDirector is
                    ' 2 and the message shows 1.
                    If CType(sprDirectorSheet.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value IsNot Nothing Then
                        If Not ValidateNumber(CStr(CType(sprDirectorSheet.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value)) Then
                            tabMain.SelectedTab = tpDirectors
                            Dim lifinalresult As System.Windows.Forms.DialogResult
                            lifinalresult = MessageBox.Show("" & CStr(grcDirector - 1), MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            sprDirectorSheet.ActiveSheet("" & rowcount).Select()
                            GoTo ProcessComleted
                        End If
                    End If

                    ' The value must lie between 0 and 100 inclusive, the same range the detail
                    ' grid is held to.
                    If CType(sprDirectorSheet.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value IsNot Nothing Then
                        If NullToValue(CType(sprDirectorSheet.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value, "") > 100 OrElse NullToValue(CType(sprDirectorSheet.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value, "") < 0 Then
                            tabMain.SelectedTab = tpDirectors
                            Dim lifinalresult As System.Windows.Forms.DialogResult
                            lifinalresult = MessageBox.Show("", MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            sprDirectorSheet.ActiveSheet("" & rowcount).Select()
                            GoTo ProcessComleted
                        End If
                    End If
                End If
            Catch ex As Exception
            End Try
        Next

        ' The first validation sheet gets the most checks per row: a text check, two entry checks
        ' and a number check. Each sits in its own Try, so an exception in one still lets the next
        ' run.
        Dim intBaseIndex3 As Integer = 2
        For rowcount = intBaseIndex3 To intValidationSheetRowsCount Step 1
            If Object2String(CType(sprSheetOne.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value).Trim.Length > 0 Then
                grcFirstSheet = grcFirstSheet + 1
            End If

            ' The text check is guarded against Nothing. The entry and number checks below have no
            ' such guard, so they also see empty cells.
            Try
                If CType(sprSheetOne.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value IsNot Nothing Then
                    If Not ValidateText(CStr(NullToValue(CType(sprSheetOne.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value, ""))) Then
                        tabMain.SelectedTab = tpValidation
                        Dim lifinalresult As System.Windows.Forms.DialogResult
                        lifinalresult = MessageBox.Show("" & CStr(grcRow - 1), MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        sprSheetOne.ActiveSheet("" & rowcount).Select()
                        GoTo ProcessComleted
                    End If
                End If
            Catch ex As Exception
            End Try

            Try
                If Not ValidateEntry(CStr(CType(sprSheetOne.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value)) Then
                    tabMain.SelectedTab = tpValidation
                    Dim lifinalresult As System.Windows.Forms.DialogResult
                    lifinalresult = MessageBox.Show("" & CStr(grcRow - 1), MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    sprSheetOne.ActiveSheet("" & rowcount).Select()
                    GoTo ProcessComleted
                End If
            Catch ex As Exception
            End Try

            Try
                If Not ValidateEntry(CStr(CType(sprSheetOne.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value)) Then
                    tabMain.SelectedTab = tpValidation
                    Dim lifinalresult As System.Windows.Forms.DialogResult
                    lifinalresult = MessageBox.Show("" & CStr(grcRow - 1), MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    sprSheetOne.ActiveSheet("" & rowcount).Select()
                    GoTo ProcessComleted
                End If
            Catch ex As Exception
            End Try

            ' A value that ValidateNumber rejects ends validation, with the cell selected on the
            ' validation tab.
            Try
                If Not ValidateNumber(CStr(CType(sprSheetOne.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value)) Then
                    tabMain.SelectedTab = tpValidation
                    MessageBox.Show("" & CStr(grcRow - 1), MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    sprSheetOne.ActiveSheet("" & rowcount).Select()
                    GoTo ProcessComleted
                End If
            Catch ex As Exception
            End Try
        Next

        ' On the second validation sheet each row gets only the text check, and only when its
        ' value is not Nothing.
        Dim intBaseIndex4 As Integer = 2
        For rowcount = intBaseIndex4 To intValidationSheetRowsCount Step 1
            If Object2String(CType(sprSheetTwo.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value).Trim.Length > 0 Then
                grcSecondSheet = grcSecondSheet + 1
            End If

            Try
                If CType(sprSheetTwo.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value IsNot Nothing Then
                    If Not ValidateText(CStr(NullToValue(CType(sprSheetTwo.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value, ""))) Then
                        tabMain.SelectedTab = tpValidation
                        Dim lifinalresult As System.Windows.Forms.DialogResult
                        lifinalresult = MessageBox.Show("" & CStr(grcRow - 1), MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        sprSheetTwo.ActiveSheet("" & rowcount).Select()
                        GoTo ProcessComleted
                    End If
                End If
            Catch ex As Exception
            End Try
        Next

        ' The third validation sheet gets a text check and then a number check. The number check
        ' passes the value through Object2String rather than CStr.
        Dim intBaseIndex5 As Integer = 2
        For rowcount = intBaseIndex5 To intValidationSheetRowsCount Step 1
            If Object2String(CType(sprSheetThree.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value).Trim.Length > 0 Then
                grcThirdSheet = grcThirdSheet + 1
            End If

            Try
                If CType(sprSheetThree.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value IsNot Nothing Then
                    If Not ValidateText(CStr(NullToValue(CType(sprSheetThree.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value, ""))) Then
                        tabMain.SelectedTab = tpValidation
                        Dim lifinalresult As System.Windows.Forms.DialogResult
                        lifinalresult = MessageBox.Show("" & CStr(grcRow - 1), MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        sprSheetThree.ActiveSheet("" & rowcount).Select()
                        GoTo ProcessComleted
                    End If
                End If
            Catch ex As Exception
            End Try

            Try
                ' Because this check has no Nothing guard, a blank cell reaches ValidateNumber as
                ' well.
                If Not ValidateNumber(Object2String(CType(sprSheetThree.ActiveSheet("" & rowcount), Microsoft.Office.Interop.Owc11._Range).Value)) Then
                    tabMain.SelectedTab = tpValidation
                    Dim lifinalresult As System.Windows.Forms.DialogResult
                    lifinalresult = MessageBox.Show("" & CStr(grcRow - 1), MessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    sprSheetThree.ActiveSheet("" & rowcount).Select()
                    GoTo ProcessComleted
                End If
            Catch ex As Exception
            End Try
        Next

        ' Reached only when no check jumped to the label, so True means every sheet loop ran to
        ' its end.
        lblstatus = True
' Every failing check jumps here with lblstatus still False.
ProcessComleted:
        Return lblstatus
    End Function
#End Region

#Region "GoodWill Change Method"

    ''' <summary>
    ''' Commits the edit as soon as a cell becomes dirty, so changes such as a combo box selection
    ''' reach the underlying value at once instead of waiting for the user to leave the cell.
    ''' </summary>
    Private Sub dgvGoodwillValidationSheet_CurrentCellDirtyStateChanged(ByVal Sender As Object, ByVal e As EventArgs) Handles dgvGoodwillValidationSheet.CurrentCellDirtyStateChanged
        If dgvGoodwillValidationSheet.IsCurrentCellDirty Then
            Dim dis As Boolean
            dis = dgvGoodwillValidationSheet.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Because a DataError handler exists, the grid does not show its default error dialog when a
    ''' value can't be formatted or parsed.
    ''' </summary>
    Private Sub dgvGoodwillValidationSheet_DataError(ByVal Sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgvGoodwillValidationSheet.DataError
        e.Cancel = False
    End Sub
    ''' <summary>
    ''' Same immediate commit as the goodwill grid. It makes CellValueChanged fire right after a
    ''' choice in column 1, so column 2 is rebuilt without the user leaving the cell.
    ''' </summary>
    Private Sub dgvDirectorDetails_CurrentCellDirtyStateChanged(ByVal Sender As Object, ByVal e As EventArgs) Handles dgvDirectorDetails.CurrentCellDirtyStateChanged
        If dgvDirectorDetails.IsCurrentCellDirty Then
            Dim dis As Boolean
            dis = dgvDirectorDetails.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    Private Sub dgvDirectorDetails_DataError(ByVal Sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgvDirectorDetails.DataError
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only for grids it is attached to at run time.
    ''' </summary>
    Private Sub Grid_DataError(ByVal Sender As Object, ByVal e As DataGridViewDataErrorEventArgs)
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' A change in column 1 replaces the column 2 cell with a freshly built combo cell. Any earlier
    ''' choice in column 2 is therefore dropped. A negative RowIndex is ignored.
    ''' </summary>
    Private Sub dgvDirectorDetails_CellValueChanged(ByVal Sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvDirectorDetails.CellValueChanged
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = 1 Then
                dgvDirectorDetails.Rows(e.RowIndex).Cells(2) = GetRoleComboBoxCell(Object2String(dgvDirectorDetails.Rows(e.RowIndex).Cells(1).Value))
            End If
        End If
    End Sub

#Region "Custom Combobox Setting"
    ''' <summary>
    ''' Builds the choices in two lookups. The first Select uses fdretrive and takes LValue from the
    ''' first matching row. The second Select uses that LValue, and each matching row's ArticleName
    ''' becomes an item. If the dataset, table or first match is missing, an empty cell is returned.
    ''' </summary>
    Private Function GetRoleComboBoxCell(ByVal fdretrive As String) As System.Windows.Forms.DataGridViewComboBoxCell
        'Create new ComboBoxCell Object
        Dim liavc As New System.Windows.Forms.DataGridViewComboBoxCell

        'Remove previous items from combobox cell
        liavc.Items.Clear()
        If dsComboRoleType Is Nothing Then

        Else
            If dsComboRoleType.Tables("") Is Nothing Then
            Else
                'Select data from datatable
                Dim liadr() As System.Data.DataRow
                ' Only the first matching row's LValue is used; any further matches are ignored.
                liadr = dsComboRoleType.Tables("").Select("" & fdretrive & "'")
                If liadr.Length > 0 Then
                    Dim strSheetFieldId As String
                    strSheetFieldId = Object2String(liadr(0).Item("LValue"))
                    If dsComboRoleType.Tables("") Is Nothing Then
                    Else
                        'Select data from datatable
                        Dim dr As DataRow
                        Dim l As Integer
                        Dim liadrdata() As System.Data.DataRow
                        liadrdata = dsComboRoleType.Tables("").Select("" & strSheetFieldId & "'")

                        ' Items are added in the order Select returns the rows, and duplicate
                        ' names are added as they are.
                        For l = 0 To liadrdata.Length - 1 Step 1
                            dr = liadrdata(l)
                            liavc.Items.Add(Object2String(dr.Item("ArticleName")))

                        Next
                    End If
                End If

            End If

        End If
        Return liavc

    End Function
#End Region

    ''' <summary>
    ''' Runs on the background worker's thread. When a cross-thread call is needed, Invoke runs
    ''' AddControlsForModelsheet on the form's UI thread and blocks until it ends. Otherwise
    ''' BeginInvoke queues it without waiting. Any exception, including one passed back through
    ''' Invoke, is swallowed.
    ''' </summary>
    Private Sub bgwModelSheet_DoWork(ByVal Sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwModelSheet.DoWork, __n6d2bae4fd9f6892ec95bdbc8.DoWork

        Try
            If Me.InvokeRequired Then
                Dim d As New AddControlsDelegateForModelsheet(AddressOf AddControlsForModelsheet)
                Me.Invoke(d)
            Else
                Dim result As IAsyncResult = Me.BeginInvoke(New AddControlsDelegateForModelsheet(AddressOf AddControlsForModelsheet))

            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
