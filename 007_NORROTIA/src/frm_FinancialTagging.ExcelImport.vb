Imports Excel = Microsoft.Office.Interop.Excel
Imports AdvancedDataGridView

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' obj_FinTag and obj_Footnote are recreated on each RemoveFinancial_Footnotes call, and one
    ''' instance is reused for every row in that call, with only ID and the delete flag set per row.
    ''' </summary>
    Dim obj_FinTag As W23ACBLL.FinancialTag_BLL
    Dim obj_Footnote As W23ACBLL.FootNotes_BLL
    ''' <summary>
    ''' StrData is the workbook source passed to Workbooks.Add; From_Excel changes nothing unless
    ''' its trimmed length exceeds 20000 characters.
    ''' </summary>
    Dim StrData As String
    ''' <summary>
    ''' Table 0 of Ds_FinTag and of Ds_FootNote is filtered by ReportItemID against a node's cell 0;
    ''' if a DataSet is Nothing, its part of the removal is skipped.
    ''' </summary>
    Dim Ds_FinTag As DataSet
    Dim Ds_FootNote As DataSet
    ''' <summary>
    ''' Keys are compared with the trimmed text of cell 0 when Enter is pressed; a match unlocks
    ''' cells 1 and 3 instead of cells 5 and 8.
    ''' </summary>
    Dim UnDeletedTypes As Hashtable

    ''' <summary>
    ''' The fast path opens StrData in Excel, saves it as an .xls file in a temp folder and loads
    ''' that file's text into XMLData; any failure falls back to copying each sheet's used range
    ''' through the clipboard into the grid's own sheets.
    ''' </summary>
    Private Sub From_Excel()


        If StrData.Trim.Length > 20000 Then
            Dim xlApp As Object
            Dim xlWB As Object
            Dim xls As Excel.Worksheet
            Dim tempfilepath As String
            ' Temp files go in a "temp" folder beside the executable.
            tempfilepath = Application.StartupPath & "\temp"

            Dim filepath As String
            Dim excelBefore As New System.Collections.Generic.List(Of Int32)
            For Each prcBefore As Process In System.Diagnostics.Process.GetProcessesByName("EXCEL")
                excelBefore.Add(prcBefore.Id)
            Next

            Try
                ' If creation fails, xlApp stays Nothing, so the first call on it throws into the
                ' fallback handler.
                xlApp = CreateObject("Excel.Application")
            Catch ex As Exception

            End Try

            Try

                ' The grid is unprotected while it loads and is protected again after the outer
                ' Try, whichever path ran.
                GetActiveGrid.ActiveSheet.Protection.Enabled = False


                xlWB = xlApp.Workbooks.Add(StrData)
                ' The name carries a number taken from the current time, and any file already at
                ' that path is deleted before saving.
                filepath = tempfilepath & "\XBRLTagging_" & WebControlCS.UtilHelper.DateTimeToNumber(Date.Now).ToString & ".xls"


                Try
                    If Not (System.IO.Directory.Exists(tempfilepath)) Then
                        System.IO.Directory.CreateDirectory(tempfilepath)
                    End If

                    If System.IO.File.Exists(filepath) Then System.IO.File.Delete(filepath)
                Catch ex As Exception
                End Try

                ' The grid receives whatever text this saved file contains.
                xlWB.SaveAs(filepath, FileFormat:=Excel.XlFileFormat.xlXMLSpreadsheet)
                xlWB.Close()
                xlApp.Quit()


                Dim g As Int32 = System.Runtime.InteropServices.Marshal.ReleaseComObject(xlWB)
                Dim x As Int32 = System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
                xlWB = Nothing
                xlApp = Nothing

                ' The file is read only after the workbook is closed and Excel has quit.
                Dim strS As String = System.IO.File.ReadAllText(filepath)
                GetActiveGrid.XMLData = strS

                Try
                    ' A failed delete only shows a message, because the grid has already been
                    ' loaded.
                    System.IO.File.Delete(filepath)
                Catch exs As Exception
                    MessageBox.Show("ohps!" & exs.Message)
                End Try

            Catch ex1 As Exception
                Try
                    Try
                        ' Half-built objects from the fast path are torn down here, and errors are
                        ' ignored because either object may be Nothing.
                        xlWB.Close()
                        xlApp.Quit()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlWB)
                        Dim x2 As Int32 = System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
                        xlWB = Nothing
                        xlApp = Nothing

                    Catch e As Exception
                    End Try

                    Dim clsid As Guid
                    clsid = New Guid("00024500-0000-0000-C000-000000000046")
                    ' A new instance is created from the fixed class id and cast to
                    ' Excel.Application.
                    xlApp = CType(Activator.CreateInstance(System.Type.GetTypeFromCLSID(clsid)), Excel.Application)
                    Try
                        xlWB = xlApp.Workbooks.Add(StrData)
                    Catch ex As Exception
                        ' If Add fails, only a message is shown; the next call on xlWB then throws
                        ' into the last Catch, which kills the Excel processes.
                        MessageBox.Show("Invalid Financial Tagging Information.")

                    End Try

                    Dim xlss As Object = xlWB.Sheets

                    Dim strshtname As String = ""
                    ' setonce is the 1-based index of the grid sheet that receives the current
                    ' workbook sheet; for example, the third workbook sheet causes grid sheet 3 to
                    ' be added after sheet 2.
                    Dim setonce As Int32 = 1
                    Dim xlsh As Excel.Worksheet
                    For Each xlsh In xlss

                        xls = xlsh
                        Try
                            xlApp.Visible = True
                            xlApp.ActiveWorkbook.Windows(1).Visible = True

                        Catch ex As Exception

                            Dim dr As DialogResult = MessageBox.Show(ex.Message)

                        End Try
                        Dim xluse As Excel.Range = xls.UsedRange
                        ' Copy puts the used range on the clipboard, and the Paste at cell 1,1
                        ' below reads it from there, so this Copy must come first.
                        Dim uuu = xluse.Cells.Copy
                        If setonce > 1 Then
                            ' The first workbook sheet reuses grid sheet 1; each later one gets a
                            ' new sheet placed after the previous one, so the order matches the
                            ' workbook.
                            Dim Addd = GetActiveGrid.Sheets.Add(After:=GetActiveGrid.Sheets(setonce - 1))
                        End If

                        Dim i As Integer

                        Try
                            GetActiveGrid.Sheets(setonce).Name = xls.Name
                            GetActiveGrid.Sheets(setonce).Cells(1, 1).Select()
                            GetActiveGrid.Sheets(setonce).Cells(1, 1).Paste()
                            GetActiveGrid.Sheets(setonce).Cells(1, 1).Select()
                            GetActiveGrid.Sheets(setonce).Protection.Enabled = False

                            ' Columns(i) counts from the used range, not from column A; for a used
                            ' range of B2:D10, grid columns 1 to 3 get the widths of B, C and D,
                            ' matching the paste at A1.
                            For i = 1 To xluse.Columns.Count
                                GetActiveGrid.Sheets(setonce).Columns(i).ColumnWidth = xluse.Columns(i, Reflection.Missing.Value).ColumnWidth
                            Next
                        Catch ex As Exception

                        End Try

                        ' The sheet is protected again even if naming, pasting or copying the
                        ' widths failed.
                        GetActiveGrid.Sheets(setonce).Protection.Enabled = True
                        setonce = setonce + 1
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(xls)


                    Next


                    ' Close(True) saves the workbook as it closes.
                    xlWB.Close(True)
                    xlApp.Quit()
                    Dim g As Int32 = System.Runtime.InteropServices.Marshal.ReleaseComObject(xlss)
                    Dim x As Int32 = System.Runtime.InteropServices.Marshal.ReleaseComObject(xlWB)
                    Dim k As Int32 = System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
                    xlWB = Nothing
                    xlApp = Nothing

                Catch ex As Exception
                    ' As a last resort this kills the processes named EXCEL that were not running
                    ' before this method started.
                    For Each prc As Process In System.Diagnostics.Process.GetProcessesByName("EXCEL")
                        If Not excelBefore.Contains(prc.Id) Then prc.Kill()
                    Next
                    xlWB = Nothing
                    xlApp = Nothing
                End Try

            End Try
            ' After either path, the active sheet is protected, and formatting of its columns and
            ' rows is blocked.
            GetActiveGrid.ActiveSheet.Protection.Enabled = True
            GetActiveGrid.ActiveSheet.Protection.AllowFormattingColumns = False
            GetActiveGrid.ActiveSheet.Protection.AllowFormattingRows = False

            ' Forcing a collection lets any remaining runtime wrappers for the Excel objects be
            ' finalized.
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Only direct children of the expanding node are styled, just before they are shown; cells 1
    ''' to 3 of those flagged IsHead22AC = 1 get the RGB 172,177,195 background.
    ''' </summary>
    Private Sub tgvw_NodeExpanding(ByVal sender As Object, ByVal e As AdvancedDataGridView.ExpandingEventArgs) Handles tgvw.NodeExpanding

        For Each node As TreeGridNode In e.Node.Nodes

            If W23ACEntity.CommonHelper.vxv(CType(node.Tag, Object)("IsHead22AC"), "0") = 1 Then

                node.Cells(1).Style.BackColor = Color.FromArgb(172, 177, 195)
                node.Cells(2).Style.BackColor = Color.FromArgb(172, 177, 195)
                node.Cells(3).Style.BackColor = Color.FromArgb(172, 177, 195)
            End If
        Next
    End Sub

    Private Sub tgvw_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tgvw.KeyDown
        If e.Control And CInt(e.KeyCode) = Keys.Z Then
            Redo_Undo()
        ElseIf e.Control And e.Shift And CInt(e.KeyCode) = Keys.T Then

        ElseIf CInt(e.KeyCode) = Keys.Delete Then
            Delete()
        ElseIf CInt(e.KeyCode) = Keys.Oemplus Then

        ElseIf e.Control And CInt(e.KeyCode) = Keys.A Then

        ElseIf CInt(e.KeyCode) = Keys.Enter Then
            If Not tgvw.CurrentNode Is Nothing Then
                ' Heading rows (cell 2 containing "Notes -" or "Table Heading") and types in
                ' UnDeletedTypes get cells 1 and 3 editable, and every other row gets cells 5 and
                ' 8; nothing here makes them read-only again.
                If W23ACEntity.CommonHelper.aazp(tgvw.CurrentNode.Cells(2).Value).Trim.Contains("Notes -") Or W23ACEntity.CommonHelper.aazp(tgvw.CurrentNode.Cells(2).Value).Trim.Contains("Table Heading") Or UnDeletedTypes.Contains(W23ACEntity.CommonHelper.aazp(tgvw.CurrentNode.Cells(0).Value).Trim) Then
                    tgvw.CurrentNode.Cells(1).ReadOnly = False
                    tgvw.CurrentNode.Cells(3).ReadOnly = False
                Else
                    tgvw.CurrentNode.Cells(5).ReadOnly = False
                    tgvw.CurrentNode.Cells(8).ReadOnly = False
                End If

            End If
        ElseIf CInt(e.KeyCode) = Keys.Space And tgvw.CurrentNode Is Nothing Then

        ElseIf CInt(e.KeyCode) = Keys.PageUp And Not tgvw.CurrentNode Is Nothing Then
            ' The current cell moves to cell 1 of the node before the key string is sent.
            tgvw.CurrentCell = tgvw.CurrentNode.Cells(1)
            SendKeys.Send("{MOVETOWINDOWTOP}")
        ElseIf e.Control And CInt(e.KeyCode) = 89 Then
            If Not tgvw.CurrentNode Is Nothing Then
                Add_onHead(tgvw.CurrentNode)
            End If

        ElseIf e.Control And CInt(e.KeyCode) = 88 Then
            Redo_Undo()
        ElseIf CInt(e.KeyCode) = Keys.Delete Then
            Cut()
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each financial tag and footnote row for the node's report item is sent back by ID with its
    ''' delete flag set, and its color tag is removed; the node's display cells and flags are then
    ''' cleared, but the rows stay in the DataSets.
    ''' </summary>
    Private Sub RemoveFinancial_Footnotes(ByVal nde As TreeGridNode)
        obj_FinTag = New W23ACBLL.FinancialTag_BLL
        obj_Footnote = New W23ACBLL.FootNotes_BLL

        'Remove Financial Tagging
        If Ds_FinTag IsNot Nothing Then
            If Ds_FinTag.Tables(0) IsNot Nothing Then
                ' The filter quotes the value of cell 0 after aazw; if no rows match, nothing is
                ' sent.
                Dim dRows() As DataRow = Ds_FinTag.Tables(0).Select("ReportItemID='" & W23ACEntity.CommonHelper.aazw(nde.Cells(0).Value) & "'")
                If dRows.Length > 0 Then
                    Dim dRow As DataRow
                    For Each dRow In dRows
                        ' RemoveColor runs only for rows whose ColorTag is not blank.
                        If W23ACEntity.CommonHelper.aazp(dRow("ColorTag")).Trim <> "" Then
                            RemoveColor(W23ACEntity.CommonHelper.aazp(dRow("ColorTag")))
                        End If

                        obj_FinTag.Data_finTag.ID = CInt(W23ACEntity.CommonHelper.vxv(dRow("ID"), "0"))
                        obj_FinTag.Data_finTag.FlagN1 = True
                        obj_FinTag.AddfinTag()
                    Next
                End If
            End If
        End If

        'Remove FootNotes
        If Ds_FootNote IsNot Nothing Then
            If Ds_FootNote.Tables(0) IsNot Nothing Then
                ' Unlike the tag filter, this key goes through aazp, then aazw, and is then
                ' trimmed.
                Dim dRows() As DataRow = Ds_FootNote.Tables(0).Select("ReportItemID='" & W23ACEntity.CommonHelper.aazw(W23ACEntity.CommonHelper.aazp(nde.Cells(0).Value)).Trim & "'")

                Dim dRow As DataRow
                For Each dRow In dRows
                    obj_Footnote.Data_footNote.ID = CInt(W23ACEntity.CommonHelper.vxv(dRow("ID"), "0"))
                    obj_Footnote.Data_footNote.DelFlag = True
                    obj_Footnote.AddfootNote()

                Next
            End If
        End If

        ' Cells 7 and 9 are cleared, with their Tag reset to 0, even when no rows matched.
        nde.Cells(7).Tag = 0
        nde.Cells(7).Value = ""
        nde.Cells(9).Tag = 0
        nde.Cells(9).Value = ""

        ''Clear IsFinTag and IsFootNote
        CType(nde.Tag, Object)("IsFinTag") = ""
        ' nde.Tag is read late-bound by string key, the same way NodeExpanding reads IsHead22AC.
        CType(nde.Tag, Object)("IsFootNote") = ""


    End Sub

End Class
