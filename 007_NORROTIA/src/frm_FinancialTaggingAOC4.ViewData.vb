Imports W23ACBLL
Imports W23ACEntity
Imports System.Xml
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports WebControlCS.UtilHelper
Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    Friend WithEvents Financial_tag_sheet2 As AxOWC11.AxSpreadsheet
    Friend WithEvents AdvancedDataGridView1 As AdvancedDataGridView.TreeGridView
    Dim ms_Customer_BLL As FinancialTag_BLL
    Dim ms_FootNotes_BLL As FootNotes_BLL
    ''' <summary>
    ''' Holds the workbook path that GetViewData opens with Excel; paths of 30 characters or fewer
    ''' after trimming are not loaded at all.
    ''' </summary>
    Dim lbl_str As String
    ''' <summary>
    ''' Table strTable_name of this data set is searched by cm_Dele_Click for the tag rows that
    ''' belong to a tree row.
    ''' </summary>
    Dim Mds_Financial_Tag As DataSet
    Dim Mds_FootNote As DataSet
    ''' <summary>
    ''' Its keys are row captions; on F2 a row whose trimmed first cell is a key gets editable cells
    ''' 1 and 2.
    ''' </summary>
    Dim MDTH As Hashtable
    ''' <summary>
    ''' Loads lbl_str into the spreadsheet control in one of two ways. First Excel saves the
    ''' workbook as an XML spreadsheet, and that text is assigned to XMLData. If any step of that
    ''' throws, a second Excel copies each sheet through the clipboard. If that also throws, every
    ''' process named Excel is killed.
    ''' </summary>
    Private Sub GetViewData()
        Dim excel_Application As Object
        Dim Workbook As Object
        If lbl_str.Trim.Length > 30 Then
            Dim sheets As Object
            Dim folder As String = Application.StartupPath & "\TempFile\"
            Dim str_path As String
            ' A failure here is swallowed, so excel_Application stays Nothing and the Open call
            ' below throws into the copy-sheet fallback.
            Try
                excel_Application = CreateObject("Excel.Application")
            Catch ex As Exception
            End Try
            Try
                ' Protection is lifted before XMLData replaces the sheet contents.
                Me.Financial_tag_sheet2.ActiveSheet.Protection.Enabled = False

                Workbook = excel_Application.Workbooks.Open(lbl_str)

                ' The temporary XML file sits under TempFile in the startup folder, and its name
                ' is built from the current time.
                str_path = folder & "Temp" & DateTimeToNumber(Date.Now).ToString & ".xml"
                Try
                    If (Not System.IO.Directory.Exists(folder)) Then
                        System.IO.Directory.CreateDirectory(folder)
                    End If
                    ' Any leftover file with the same name is removed first so SaveAs writes a
                    ' fresh file; errors from creating the folder or deleting the file are
                    ' ignored.
                    If File.Exists(str_path) Then
                        File.Delete(str_path)
                    End If
                Catch ex As Exception
                End Try
                Workbook.SaveAs(str_path, fileformat:=Excel.XlFileFormat.xlXMLSpreadsheet)
                Workbook.Close()
                excel_Application.Quit()
                ' The COM references are released so the Excel process started above can exit once
                ' Quit has run.
                Marshal.ReleaseComObject(Workbook)
                Marshal.ReleaseComObject(excel_Application)
                Workbook = Nothing
                excel_Application = Nothing
                Dim XMLData As String
                XMLData = File.ReadAllText(str_path)
                Me.Financial_tag_sheet2.XMLData = XMLData
                Try
                    ' Only the temporary file's deletion is reported to the user; a failure here
                    ' does not fall into the fallback.
                    File.Delete(str_path)
                Catch ex As Exception
                    Dim nmbr1 As DialogResult = MessageBox.Show("File is not deleted by some reason. Error: " & ex.Message)
                End Try
            Catch ex As Exception
                Try
                    ' Whatever the first attempt opened is closed here. If Excel was never started,
                    ' the error is swallowed.
                    Try
                        If Workbook IsNot Nothing Then Workbook.Close()
                        excel_Application.Quit()
                        If Workbook IsNot Nothing Then Marshal.ReleaseComObject(Workbook)
                        Marshal.ReleaseComObject(excel_Application)
                        Workbook = Nothing
                        excel_Application = Nothing
                    Catch ex1 As Exception
                    End Try
                    excel_Application = New Excel.Application
                    Try
                        ' If this open fails, the message is shown and the next line throws on
                        ' Nothing, which moves control to the ex5 handler.
                        Workbook = excel_Application.Workbooks.Open(lbl_str)
                    Catch ex2 As Exception
                        MessageBox.Show("Unable to open the Excel file.")
                    End Try
                    sheets = Workbook.Worksheets
                    Dim sheetIndex As Integer = 1
                    ' Sheets map by position. For a three-sheet workbook, sheet 1 pastes into the
                    ' control's existing first sheet, then sheet 2 is added after 1 and sheet 3
                    ' after 2.
                    For Each ws As Excel.Worksheet In sheets
                        Try
                            excel_Application.Visible = False
                            excel_Application.ActiveWorkbook.Windows(1).Visible = False
                        Catch ex3 As Exception
                            MessageBox.Show(ex3.Message)
                        End Try
                        Dim usedRange As Excel.Range = ws.UsedRange
                        ' The used range goes through the clipboard, so the paste below reads
                        ' whatever this copy left there.
                        usedRange.Cells.Copy()
                        If sheetIndex > 1 Then
                            Me.Financial_tag_sheet2.Sheets.Add(, Me.Financial_tag_sheet2.Sheets(sheetIndex - 1))
                        End If
                        Try
                            Me.Financial_tag_sheet2.Sheets(sheetIndex).Name = ws.Name
                            ' A1 is selected before pasting so the copied block lands at the
                            ' top-left corner.
                            Me.Financial_tag_sheet2.Sheets(sheetIndex).Cells(1, 1).Select()
                            Me.Financial_tag_sheet2.Sheets(sheetIndex).Cells(1, 1).Paste()
                            Me.Financial_tag_sheet2.Sheets(sheetIndex).Cells(1, 1).Select()
                            Me.Financial_tag_sheet2.Sheets(sheetIndex).Protection.Enabled = False
                            ' Column widths are set one column at a time for as many columns as
                            ' the source's used range has.
                            Dim columnCount As Integer = usedRange.Columns.Count
                            For col As Integer = 1 To columnCount
                                Me.Financial_tag_sheet2.Sheets(sheetIndex).Columns(col).ColumnWidth = usedRange.Columns(col).ColumnWidth
                            Next
                        Catch ex4 As Exception
                        End Try
                        ' This sits outside the inner Try, so the sheet is protected again even
                        ' when renaming, pasting or sizing failed.
                        Me.Financial_tag_sheet2.Sheets(sheetIndex).Protection.Enabled = True
                        sheetIndex += 1
                        ' Each worksheet wrapper is released inside the loop rather than after it.
                        Marshal.ReleaseComObject(ws)
                    Next
                    Workbook.Close(False)
                    excel_Application.Quit()
                    Marshal.ReleaseComObject(sheets)
                    Marshal.ReleaseComObject(Workbook)
                    Marshal.ReleaseComObject(excel_Application)
                    Workbook = Nothing
                    excel_Application = Nothing
                Catch ex5 As Exception
                    Dim arrProcess As Process() = Process.GetProcessesByName("Excel")
                    Dim excelPid As Integer = 0
                    Try
                        GetWindowThreadProcessId(New IntPtr(CInt(excel_Application.Hwnd)), excelPid)
                    Catch ex6 As Exception
                    End Try
                    For Each p As Process In arrProcess
                        If excelPid <> 0 AndAlso p.Id = excelPid Then p.Kill()
                    Next
                    Workbook = Nothing
                    excel_Application = Nothing
                End Try
            End Try
            ' Both paths end here: the active sheet is left unprotected, with column and row
            ' formatting disallowed.
            Me.Financial_tag_sheet2.ActiveSheet.Protection.Enabled = False
            Me.Financial_tag_sheet2.ActiveSheet.Protection.AllowFormattingColumns = False
            Me.Financial_tag_sheet2.ActiveSheet.Protection.AllowFormattingRows = False
            ' A forced collection lets any remaining runtime wrappers around Excel objects be
            ' finalized.
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Only the direct children being expanded are coloured, and only those whose converted Tag(1)
    ''' equals C. Cells 0 and 1 share one colour and cell 2 gets another.
    ''' </summary>
    Private Sub advancedDataGridView1_NodeExpanding(sender As Object, e As AdvancedDataGridView.ExpandingEventArgs) Handles AdvancedDataGridView1.NodeExpanding
        For Each node As AdvancedDataGridView.TreeGridNode In e.Node.Nodes
            If zz_mas_convert_dk_en(node.Tag(1), ) = "C" Then
                node.Cells(0).Style.BackColor = Drawing.Color.FromArgb(255, 199, 206)
                node.Cells(1).Style.BackColor = Drawing.Color.FromArgb(255, 199, 206)
                node.Cells(2).Style.BackColor = Drawing.Color.FromArgb(255, 253, 169)
            End If
        Next
    End Sub
    Private Sub advancedDataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles AdvancedDataGridView1.KeyDown
        ' Ctrl+V and Ctrl+S both run cm_save_Click_2. Both branches below are then skipped.
        If e.Control And (e.KeyCode = Keys.V Or e.KeyCode = Keys.S) Then 'add save
            cm_save_Click_2()
        Else
            If e.Control And e.Shift And e.KeyCode = Keys.K Then



            ElseIf e.KeyCode = Keys.F6 Then
                m_f6()

            ElseIf e.KeyCode = Keys.F7 Then

            ElseIf e.Control And e.KeyCode = Keys.W Then

            ElseIf e.KeyCode = Keys.F2 Then
                If (Me.AdvancedDataGridView1.CurrentNode IsNot Nothing) Then
                    ' F2 unlocks cells 1 and 2 only for rows whose caption contains EXISTING - POB
                    ' or PROPOSED, or is a key in MDTH. Every other row is made read-only again.
                    If CStr(Me.AdvancedDataGridView1.CurrentNode.Cells(0).Value).Trim.Contains("EXISTING - POB") Or CStr(Me.AdvancedDataGridView1.CurrentNode.Cells(0).Value).Trim.Contains("PROPOSED") Or MDTH.Contains(CStr(Me.AdvancedDataGridView1.CurrentNode.Cells(0).Value).Trim) Then
                        Me.AdvancedDataGridView1.CurrentNode.Cells(1).ReadOnly = False
                        Me.AdvancedDataGridView1.CurrentNode.Cells(2).ReadOnly = False
                    Else
                        Me.AdvancedDataGridView1.CurrentNode.Cells(1).ReadOnly = True
                        Me.AdvancedDataGridView1.CurrentNode.Cells(2).ReadOnly = True
                    End If

                End If
            ElseIf e.KeyCode = Keys.F5 And Me.AdvancedDataGridView1.CurrentNode Is Nothing Then
                Exit Sub
            ElseIf e.KeyCode = Keys.F7 And Me.AdvancedDataGridView1.CurrentNode Is Nothing Then
                Me.AdvancedDataGridView1.CurrentCell = Me.AdvancedDataGridView1.CurrentNode.Cells(3)
                SendKeys.Send("{F7}")
            ElseIf e.Control And e.KeyCode = Keys.E Then
                If Me.AdvancedDataGridView1.CurrentNode IsNot Nothing Then
                    Me.DeleteNodeTag(Me.AdvancedDataGridView1.CurrentNode)
                End If
            ElseIf e.Control And e.KeyCode = Keys.M Then
                cm_save_Click_2()
            ElseIf e.KeyCode = Keys.F8 Then
                m_f8()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Marks the tag rows and footnotes that match the row's cell 4 value with X flags through the
    ''' BLL objects, then blanks the row's tag cells and autocite entries.
    ''' </summary>
    Private Sub cm_Dele_Click(ByVal mRow As AdvancedDataGridView.TreeGridNode)
        Dim rowArr() As DataRow
        Dim Row As DataRow
        Dim rowArr_fn() As DataRow
        Dim Row_fn As DataRow
        ' Fresh BLL instances replace the shared fields on every call.
        ms_Customer_BLL = New W23ACBLL.FinancialTag_BLL
        ms_FootNotes_BLL = New W23ACBLL.FootNotes_BLL
        If Mds_Financial_Tag IsNot Nothing Then
            If Mds_Financial_Tag.Tables(strTable_name) IsNot Nothing Then
                ' The filter compares strTagMapID with cell 4 after zz_mas_Rpl_Unicode, with
                ' the_Fields appended to finish the expression.
                rowArr = Mds_Financial_Tag.Tables(strTable_name).Select(strTagMapID & "='" & zz_mas_Rpl_Unicode(mRow.Cells(4).Value) & the_Fields)
                If (rowArr.Length > 0) Then
                    For Each Row In rowArr
                        ' RemoveColor runs only for rows whose CMas_validate value is not blank
                        ' after trimming.
                        If CStr(Row.Item(CMas_validate)).Trim() <> "" Then
                            RemoveColor(CStr(Row.Item(CMas_validate)))
                        End If
                        ms_Customer_BLL.Data_finTag.ID = zz_mas_convert_dk_en(Row.Item(CMas_ID), )
                        ms_Customer_BLL.Data_finTag.FlagN1 = "X"
                        ' Each matching row's ID is sent back through AddfinTag with FlagN1 set to
                        ' X.
                        ms_Customer_BLL.AddfinTag()
                    Next
                End If
            End If
        End If
        If Mds_FootNote IsNot Nothing Then
            If Mds_FootNote.Tables(strTable_name_f) IsNot Nothing Then
                ' Footnotes match on strPOB against the same cell 4 value, trimmed here. Each one
                ' is resent through AddfootNote with DelFlag set to X.
                rowArr_fn = Mds_FootNote.Tables(strTable_name_f).Select(strPOB & "='" & zz_mas_Rpl_Unicode(CStr(mRow.Cells(4).Value)).Trim() & "'")
                For Each Row_fn In rowArr_fn
                    ms_FootNotes_BLL.Data_footNote.ID = zz_mas_convert_dk_en(Row_fn.Item(CMas_ID), )
                    ms_FootNotes_BLL.Data_footNote.DelFlag = "X"
                    ms_FootNotes_BLL.AddfootNote()
                Next
            End If
        End If
        ' Cells 4 and 5 get Tag -1 and an empty value. This runs even when neither data set held a
        ' match.
        mRow.Cells(4).Tag = -1
        mRow.Cells(4).Value = ""
        mRow.Cells(5).Tag = -1
        mRow.Cells(5).Value = ""
        ' The row's Tag is indexed late-bound by AutociteColumn and strAutocite_tagmapid_dk, and
        ' both entries are set to empty strings.
        CType(mRow, DataGridViewRow).Tag(AutociteColumn) = ""
        CType(mRow, DataGridViewRow).Tag(strAutocite_tagmapid_dk) = ""
    End Sub
    Private Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        Close()
    End Sub
End Class
