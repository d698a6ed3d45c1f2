Imports System.IO
Imports W23ACBLL
Imports W23ACEntity

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    Dim data_WordDocMaster As WordDocMaster_BLL
    Dim bll_finTag As FinancialTag_BLL
    ''' <summary>
    ''' FyearMaster is the year for current-year tag records and the key for document lookup and
    ''' insert; FyearTotal is the year for previous-year tag records.
    ''' </summary>
    Dim FyearMaster As Integer
    Dim FyearTotal As Integer
    Dim frmwait As frm_wait
    Dim flagAccountHead As Boolean
    ''' <summary>
    ''' Column read for the account head when flagAccountHead is set.
    ''' </summary>
    Dim intAccountHeadColumn As Integer
    Dim strDocName As String
    Dim strDocFullPath As String
    ''' <summary>
    ''' Index of the loaded document record, taken from its IndexNumber column; it prefixes every
    ''' cell id so each tag points at this document.
    ''' </summary>
    Dim intId As Integer
    Dim dsMasterData As DataSet
    ''' <summary>
    ''' Column offset from a current-year amount cell to its previous-year cell on the same row.
    ''' </summary>
    Dim intcolId As Integer
    Dim flagN2 As Integer


    ''' <summary>
    ''' e is the selected Owc11 Range, and nothing happens when it is Nothing. The node amounts are
    ''' added to rather than replaced, so tagging several cells to one element builds a total. For
    ''' example, a node showing 150 and a cell giving 25 ends at 175. Val treats an empty node cell
    ''' as 0.
    ''' </summary>
    Private Sub TaggedNetProfitValue(ByVal childnode As AdvancedDataGridView.TreeGridNode, ByVal e As Object)
        If Not e Is Nothing Then
            Dim strData As List(Of String)
            ' The account head and role come from the row of the spreadsheet's active cell, not
            ' from e.
            strData = getAccountPolicyName()
            childnode.Cells(e_AccountPolicyGridIndex.CurrentYearAmount).Value = Val(clsCommon.getString(childnode.Cells(e_AccountPolicyGridIndex.CurrentYearAmount).Value)) + Val(getAmountTagged(e))
            TaggedasUsers(getCurrentCellId(e))
            childnode.Cells(e_AccountPolicyGridIndex.PreviousYearAmount).Value = Val(clsCommon.getString(childnode.Cells(e_AccountPolicyGridIndex.PreviousYearAmount).Value)) + Val(getAmountTagged2008(e))
            TaggedasUsers(getCurrentCellId2008(e))
            ' One Data_finTag object is reused for both records, so each field is set again before
            ' the second AddfinTag. FlagN2 is assigned only before the second call.
            bll_finTag.Data_finTag.ID = CellsMasterId
            ' The amount is read again from the sheet, so each record holds this cell's own amount
            ' and not the node's running total.
            bll_finTag.Data_finTag.Amount = Val(getAmountTagged(e))
            bll_finTag.Data_finTag.FYear = FyearMaster
            bll_finTag.Data_finTag.ParentElementName = getCurrentCellId(e)
            bll_finTag.Data_finTag.AccountName = strData(e_AccountPolicyHeaderIndex.AccountHead)
            bll_finTag.Data_finTag.RoleName = strData(e_AccountPolicyHeaderIndex.HeaderName)
            bll_finTag.Data_finTag.ElementName = clsCommon.getString(childnode.Cells(e_AccountPolicyGridIndex.ElementName).Value)
            bll_finTag.AddfinTag()
            bll_finTag.Data_finTag.ID = CellsMasterId
            bll_finTag.Data_finTag.Amount = Val(getAmountTagged2008(e))
            bll_finTag.Data_finTag.FYear = FyearTotal
            bll_finTag.Data_finTag.ParentElementName = getCurrentCellId2008(e)
            bll_finTag.Data_finTag.AccountName = strData(e_AccountPolicyHeaderIndex.AccountHead)
            bll_finTag.Data_finTag.RoleName = strData(e_AccountPolicyHeaderIndex.HeaderName)
            bll_finTag.Data_finTag.ElementName = CStr(childnode.Cells(e_AccountPolicyGridIndex.ElementName).Value)
            bll_finTag.Data_finTag.FlagN2 = flagN2
            bll_finTag.AddfinTag()
        End If
    End Sub

    ''' <summary>
    ''' Builds the id as intId, CELLID marker, row, cellcolumnname marker, column, SHEETINDEX marker
    ''' and sheet index. For intId 5 at row 12, column 3 on sheet 1, it gives "5", CELLID, "12",
    ''' cellcolumnname, "3", SHEETINDEX, "1". The parsers depend on the markers appearing in this
    ''' order.
    ''' </summary>
    Private Function getCurrentCellId(ByVal e As Object) As String
        Dim currentId As String = ""
        currentId = String.Concat(intId.ToString, e_admin.CELLID,
                                    CType(e, Microsoft.Office.Interop.Owc11.Range).Row.ToString,
                                    e_admin.cellcolumnname, CType(e, Microsoft.Office.Interop.Owc11.Range).Column.ToString,
                                    e_admin.SHEETINDEX, AxSpreadsheet1.ActiveSheet.Index.ToString)
        Return currentId
    End Function

    ''' <summary>
    ''' Same id as getCurrentCellId with the column shifted by intcolId. Column 3 with intcolId 2
    ''' gives column 5, the previous-year cell.
    ''' </summary>
    Private Function getCurrentCellId2008(ByVal e As Object) As String
        Dim currentId As String = ""
        currentId = String.Concat(intId.ToString, e_admin.CELLID,
                                    CType(e, Microsoft.Office.Interop.Owc11.Range).Row.ToString,
                                    e_admin.cellcolumnname, (CType(e, Microsoft.Office.Interop.Owc11.Range).Column + intcolId).ToString,
                                    e_admin.SHEETINDEX, AxSpreadsheet1.ActiveSheet.Index.ToString)
        Return currentId
    End Function

    ''' <summary>
    ''' Reads the displayed Text of the previous-year cell, trims it and removes the cellcolumnname
    ''' marker. It then swaps openingbract for the negation sign and passes the result to
    ''' getDoubleValue.
    ''' </summary>
    Private Function getAmountTagged2008(ByVal e As Object) As String
        Dim currentId As String = ""

        currentId = CStr(getDoubleValue(clsCommon.getString(AxSpreadsheet1.ActiveSheet.Cells(CType(e, Microsoft.Office.Interop.Owc11.Range).Row, Val(CType(e, Microsoft.Office.Interop.Owc11.Range).Column) + intcolId).Text).Trim().Replace(e_admin.cellcolumnname, "").Replace(e_admin.openingbract, e_admin.replacenegationsign).Replace(e_admin.openingbract, "")))

        Return currentId
    End Function

    ''' <summary>
    ''' Works like getAmountTagged2008, but on e's own Text and without trimming. The result is
    ''' returned as a string and callers apply Val again.
    ''' </summary>
    Private Function getAmountTagged(ByVal e As Object) As String
        Dim currentId As String = ""

        currentId = CStr(getDoubleValue(clsCommon.getString(CType(e, Microsoft.Office.Interop.Owc11.Range).Text).Replace(e_admin.cellcolumnname, "").Replace(e_admin.openingbract, e_admin.replacenegationsign).Replace(e_admin.openingbract, "")))
        Return currentId
    End Function

    ''' <summary>
    ''' Scales Val of the text by ConversionUnit and, when the scaled text contains commanFromat2,
    ''' rebuilds the value from the parts around the last separator before dividing by tendefault.
    ''' Text without the separator is simply scaled and divided by tendefault.
    ''' </summary>
    Private Function getDoubleValue(ByVal s1 As String) As Double
        s1 = CStr(Val(s1) * e_admin.ConversionUnit)
        If s1.Contains(e_admin.commanFromat2) Then
            Dim strValue2 As String
            ' Both branches take Val of the text before the last separator. If Val of the trailing
            ' part, separator included, reaches starttwodigit, todefault is added (above
            ' startfourdigit) or tenDefault2 is subtracted (below it) before dividing.
            If Val(s1) >= e_admin.startfourdigit Then
                strValue2 = s1.Substring(s1.LastIndexOf(e_admin.commanFromat2))
                If Val(strValue2) >= e_admin.starttwodigit Then
                    Return (Val(s1.Substring(e_admin.startindex, s1.LastIndexOf(e_admin.commanFromat2))) + e_admin.todefault) / e_admin.tendefault
                Else
                    Return Val(s1.Substring(e_admin.startindex, s1.LastIndexOf(e_admin.commanFromat2))) / e_admin.tendefault
                End If
            Else
                Dim strvalue3 As String = s1.Substring(s1.LastIndexOf(e_admin.commanFromat2))
                If Val(strvalue3) >= e_admin.starttwodigit Then
                    Return (Val(s1.Substring(e_admin.startindex, s1.LastIndexOf(e_admin.commanFromat2))) - e_admin.tenDefault2) / e_admin.tendefault
                Else
                    Return Val(s1.Substring(e_admin.startindex, s1.LastIndexOf(e_admin.commanFromat2))) / e_admin.tendefault
                End If
            End If
        End If
        Return Val(s1) / e_admin.tendefault
    End Function

    ''' <summary>
    ''' Parses the id back into sheet, row and column, makes the sheet font bold and fills the cell
    ''' light green. Any failure, including a badly formed id, is swallowed, so tagging goes on
    ''' without the highlight.
    ''' </summary>
    Private Sub TaggedasUsers(ByVal strId As String)
        Dim IntMasterCellsRow As Integer
        Dim IntMasterCellscolumn As Integer
        Dim IntMasterCellsIndex As Integer
        Try
            IntMasterCellsIndex = getSheetIndex(strId)

            IntMasterCellsRow = getCellRow(strId)
            IntMasterCellscolumn = getCellColumnName(strId)
            AxSpreadsheet1.Sheets(IntMasterCellsIndex).font.Bold = True
            AxSpreadsheet1.Sheets(IntMasterCellsIndex).cells(IntMasterCellsRow, IntMasterCellscolumn).interior.color = Color.LightGreen
            AxSpreadsheet1.Sheets(IntMasterCellsIndex).font.Bold = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Takes the text from t1 past the cellcolumnname marker up to the last SHEETINDEX marker. If
    ''' an exception is thrown, the function returns its default 0.
    ''' </summary>
    Private Function getCellColumnName(ByVal strId As String) As Integer
        Try
            getCellColumnName = CInt(Val(strId.Substring(strId.IndexOf(e_admin.cellcolumnname) + e_admin.t1, strId.LastIndexOf(e_admin.SHEETINDEX) - (strId.IndexOf(e_admin.cellcolumnname) + e_admin.t1))))
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Takes everything from t1 past the last SHEETINDEX marker. Val ignores anything after the
    ''' leading digits.
    ''' </summary>
    Private Function getSheetIndex(ByVal strId As String) As Integer
        Try
            getSheetIndex = CInt(Val(strId.Substring(strId.LastIndexOf(e_admin.SHEETINDEX) + e_admin.t1)))
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Starts t1 past the CELLID marker. Val reads only the leading digits, so for "12" followed by
    ''' the column marker and more text it yields 12. If an exception is thrown, it returns 0.
    ''' </summary>
    Private Function getCellRow(ByVal strId As String) As Integer
        Try
            getCellRow = CInt(Val(strId.Substring(strId.IndexOf(e_admin.CELLID) + e_admin.t1, strId.IndexOf(e_admin.cellcolumnname))))
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Returns the account head text followed by its position as row, cellcolumnname marker,
    ''' column, SHEETINDEX marker and sheet index, without the intId prefix used in cell ids.
    ''' Callers read the two entries through e_AccountPolicyHeaderIndex.
    ''' </summary>
    Private Function getAccountPolicyName() As List(Of String)
        Dim lstsearch As New List(Of String)
        Try
            If flagAccountHead Then

                If clsCommon.getString(AxSpreadsheet1.ActiveSheet.Cells(AxSpreadsheet1.ActiveCell.Row, intAccountHeadColumn).Value).Trim <> "" Then
                    lstsearch.Add(AxSpreadsheet1.ActiveSheet.Cells(AxSpreadsheet1.ActiveCell.Row, intAccountHeadColumn).Value.ToString.Trim)
                    lstsearch.Add(String.Concat(AxSpreadsheet1.ActiveCell.Row.ToString,
                                                e_admin.cellcolumnname,
                                                intAccountHeadColumn.ToString,
                                                e_admin.SHEETINDEX,
                                                AxSpreadsheet1.ActiveSheet.Index.ToString))

                    Return lstsearch
                Else
                    ' With no head in the fixed column, the first non-blank cell from colorcheck
                    ' up to defaultaccountheadpresentlimit columns before the active cell is used.
                    ' If none is found, it falls through to the empty pair.
                    For i As Integer = e_admin.colorcheck To AxSpreadsheet1.ActiveCell.Column - e_admin.defaultaccountheadpresentlimit
                        If clsCommon.getString(AxSpreadsheet1.ActiveSheet.Cells(AxSpreadsheet1.ActiveCell.Row, i).Value).Trim <> "" Then
                            lstsearch.Add(AxSpreadsheet1.ActiveSheet.Cells(AxSpreadsheet1.ActiveCell.Row, i).Value.ToString.Trim)
                            lstsearch.Add(String.Concat(AxSpreadsheet1.ActiveCell.Row.ToString,
                                                        e_admin.cellcolumnname,
                                                        i.ToString,
                                                        e_admin.SHEETINDEX,
                                                        AxSpreadsheet1.ActiveSheet.Index.ToString))


                            Return lstsearch
                        End If
                    Next
                End If
            End If
            lstsearch.Add("")
            lstsearch.Add("")
        Catch ex As Exception
            ' On an exception, accountheadMissing takes the place of the head name.
            lstsearch.Add(e_admin.accountheadMissing)
            lstsearch.Add("")
        End Try
        Return lstsearch
    End Function

    ''' <summary>
    ''' Returns True only when the chosen file has the Excel or PDF extension and the insert
    ''' succeeds; a cancelled dialog returns the default False. The extension runs from the last
    ''' commanFromat2 to the end and is compared case-insensitively. On failure frmwait is closed,
    ''' so it must exist before this is called.
    ''' </summary>
    Private Function selectDocumentFile() As Boolean
        Dim OPDlg As New OpenFileDialog
        Dim strFilepath As String = ""
        Dim docPath As String = ""
        OPDlg.InitialDirectory = e_admin.DirectoryName
        OPDlg.Title = e_admin.SelectFile
        OPDlg.Filter = e_admin.FilterOption

        If OPDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Repaints the form after the dialog closes and before the file read runs on the UI
            ' thread.
            Application.DoEvents()
            Me.Refresh()
            Application.DoEvents()
            objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
            strFilepath = OPDlg.FileName
            Dim Extn As String = OPDlg.FileName.Substring(OPDlg.FileName.LastIndexOf(e_admin.commanFromat2),
                                                          OPDlg.FileName.Length - OPDlg.FileName.LastIndexOf(e_admin.commanFromat2))
            If UCase(Extn) = e_admin.ExcelFile.ToUpper Or UCase(Extn) = e_admin.PDFFIle.ToUpper Then
                Dim arr_Byte As Byte()
                arr_Byte = clsCommon.ReadFile(New IO.FileInfo(strFilepath))
                data_WordDocMaster = New WordDocMaster_BLL
                data_WordDocMaster.Data_WordDocMaster.DocFullPath = strFilepath
                ' The stored name is the part of the path after the last filenamestartindex.
                data_WordDocMaster.Data_WordDocMaster.DocName = strFilepath.Substring(strFilepath.LastIndexOf(e_admin.filenamestartindex) + e_admin.t1)

                data_WordDocMaster.Data_WordDocMaster.Document = arr_Byte
                data_WordDocMaster.Data_WordDocMaster.FYear = FyearMaster
                ' FYear and FlagC1 carry the same FyearMaster and strDocName that checkDocName
                ' passes to GetData, so the re-query can find this record.
                data_WordDocMaster.Data_WordDocMaster.FlagC1 = strDocName
                data_WordDocMaster.Data_WordDocMaster.Id = intId

                data_WordDocMaster.AddWordDocMaster()
                If data_WordDocMaster.Insert(CLSCompny.c_CompId, objBrasatiaException) Then
                    selectDocumentFile = True
                Else
                    selectDocumentFile = False
                    Call frmwait.Close()
                    frmwait.Refresh()
                    Application.DoEvents()
                    Dim dlgresult As DialogResult = MessageBox.Show(objBrasatiaException.DatabaseError,
                                                                    e_admin.MessageBoxHeading,
                                                                    MessageBoxButtons.OK,
                                                                    MessageBoxIcon.Exclamation)
                End If
            Else
                selectDocumentFile = False
                Call frmwait.Close()
                frmwait.Refresh()
                Application.DoEvents()
                Dim dlgresult As DialogResult = MessageBox.Show(e_admin.MessageSelectExcelFile,
                                                                e_admin.MessageBoxHeading,
                                                                MessageBoxButtons.OK,
                                                                MessageBoxIcon.Error)
            End If
        End If
    End Function

    ''' <summary>
    ''' Runs from the load button. It first uses a stored document for strDocName and FyearMaster.
    ''' If none is usable it prompts for a file, stores it and reads it back, so the sheet always
    ''' loads from a local copy of the database record.
    ''' </summary>
    Private Sub checkDocName() Handles btnLoadDocument.Click, Button3.Click

        strDocFullPath = ""
        data_WordDocMaster = New WordDocMaster_BLL
        dsMasterData = data_WordDocMaster.GetData(strDocName, FyearMaster, CLSCompny.c_CompId)

        If Not dsMasterData Is Nothing Then
            If Not dsMasterData.Tables(e_admin.TableName_WordDocMaster) Is Nothing Then
                If dsMasterData.Tables(e_admin.TableName_WordDocMaster).Rows.Count > e_admin.novalue Then

                    ' Each copy goes under DocumentFolder in the startup folder, named from the
                    ' stored file name plus a new GUID and ExcelExtension, so repeated loads never
                    ' overwrite earlier copies. The stream is created before the document column
                    ' is checked for DBNull.
                    Dim path As New FileStream(Application.StartupPath & e_admin.DocumentFolder & dsMasterData.Tables(e_admin.TableName_WordDocMaster).Rows(e_admin.novalue).Item(e_admin.FileName) & System.Guid.NewGuid().ToString() & e_admin.ExcelExtension, FileMode.Create)
                    Dim arrbyte As Byte()
                    If Not IsDBNull(dsMasterData.Tables(e_admin.TableName_WordDocMaster).Rows(e_admin.novalue).Item(e_admin.documentIndex)) Then


                        arrbyte = DirectCast(dsMasterData.Tables(e_admin.TableName_WordDocMaster).Rows(e_admin.novalue).Item(e_admin.documentIndex), Byte())
                        path.Write(arrbyte, e_admin.novalue, arrbyte.Length)
                        path.Close()

                        Try
                            strDocFullPath = clsCommon.getFilePath(New FileInfo(path.Name))
                        Catch ex As Exception

                        End Try
                    Else
                        path.Close()
                    End If
                    ' intId is set whenever a row exists, even when the stored document is null
                    ' and the user is then asked for a file.
                    intId = CInt(clsCommon.getString(dsMasterData.Tables(e_admin.TableName_WordDocMaster).Rows(e_admin.novalue).Item(e_admin.IndexNumber), e_admin.DefaultIndexValue))
                End If
            End If
        End If

        ' An empty path covers no record, a null document, or getFilePath failing. In all three
        ' cases the user is asked for a file.
        If strDocFullPath.Trim.Length = e_admin.novalue Then
            If selectDocumentFile() Then
                data_WordDocMaster = New WordDocMaster_BLL
                ' Reads the just-inserted row back so the local copy and intId match the database
                ' record.
                dsMasterData = data_WordDocMaster.GetData(strDocName, FyearMaster, CLSCompny.c_CompId)

                If Not dsMasterData Is Nothing Then
                    If Not dsMasterData.Tables(e_admin.TableName_WordDocMaster) Is Nothing Then
                        If dsMasterData.Tables(e_admin.TableName_WordDocMaster).Rows.Count > e_admin.novalue Then

                            Dim path As New FileStream(Application.StartupPath & e_admin.DocumentFolder & dsMasterData.Tables(e_admin.TableName_WordDocMaster).Rows(e_admin.novalue).Item(e_admin.FileName) & System.Guid.NewGuid().ToString() & e_admin.ExcelExtension, FileMode.Create)
                            Dim arrbyte As Byte()


                            arrbyte = DirectCast(dsMasterData.Tables(e_admin.TableName_WordDocMaster).Rows(e_admin.novalue).Item(e_admin.documentIndex), Byte())
                            path.Write(arrbyte, e_admin.novalue, arrbyte.Length)
                            path.Close()

                            Try
                                strDocFullPath = clsCommon.getFilePath(New FileInfo(path.Name))
                                intId = CInt(clsCommon.getString(dsMasterData.Tables(e_admin.TableName_WordDocMaster).Rows(e_admin.novalue).Item(e_admin.IndexNumber), e_admin.DefaultIndexValue))
                            Catch ex As Exception

                            End Try
                            ' The sheet loads only when the re-query finds a row. A cancelled or
                            ' failed selection leaves nothing loaded.
                            LoadDocumentIntoSheet()

                        End If
                    End If
                End If
            End If
        Else
            LoadDocumentIntoSheet()
        End If
    End Sub
End Class
