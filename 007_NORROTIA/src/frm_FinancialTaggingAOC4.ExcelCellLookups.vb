Imports BrasatiaException
Imports W23ACBLL
Imports Excel = Microsoft.Office.Interop.Owc11
Partial Public Class frm_FinancialTaggingAOC4
    Inherits Form
    Dim objException As BrasatiaException.BrasatiaException
    Dim objWordDocMaster_BLL As WordDocMaster_BLL
    Dim objFinancialTagbll As FinancialTag_BLL
    ''' <summary>
    ''' Financial year stored on the current-year tag record and on the uploaded Word document, and
    ''' used as the key for fetching that document.
    ''' </summary>
    Private mFinanyear As Integer
    ''' <summary>
    ''' Year stored on the previous-year tag record (ID 17).
    ''' </summary>
    Dim mFinanyear2 As Integer
    ''' <summary>
    ''' When True, GetAccountRoleName looks for an account name in the active row; when False it
    ''' returns two empty strings.
    ''' </summary>
    Private mshow As Boolean
    ''' <summary>
    ''' Column read first by GetAccountRoleName for the account name.
    ''' </summary>
    Dim mAccountColumn As Integer
    ''' <summary>
    ''' Stored as FlagC1 on the uploaded document and passed to GetData to find it again.
    ''' </summary>
    Dim mRecordId As String
    Dim mFileName As String
    ''' <summary>
    ''' Prefix of every element path and Id of the uploaded document; LoadfileandOpenWord replaces
    ''' it with the decrypted ID of the stored document.
    ''' </summary>
    Dim mID As Integer
    Dim dsdocuments As DataSet
    ''' <summary>
    ''' Column offset from a tagged current-year cell to its previous-year cell, used by
    ''' GetParentElementPath2 and GetCellValueFromExcel1.
    ''' </summary>
    Dim StartCell As Integer
    ''' <summary>
    ''' Copied only onto the previous-year tag record.
    ''' </summary>
    Dim FlagN2 As Integer
    ''' <summary>
    ''' Adds the amounts of one tagged spreadsheet cell and of its previous-year cell StartCell
    ''' columns to the right onto the node's Current and Previous values. It paints both cells green
    ''' and saves two tag records: ID 16 for mFinanyear and ID 17 for mFinanyear2. Nothing happens
    ''' when iRowIdx is Nothing; iRowIdx is the tagged Excel range, not a number.
    ''' </summary>
    Private Sub CopyToElement(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal iRowIdx As Object)
        Dim AccRol As List(Of String)
        If iRowIdx IsNot Nothing Then
            ' GetAccountRoleName returns at least two entries, so AccRol(0) and AccRol(1) can be
            ' read even when no account name was found.
            AccRol = GetAccountRoleName()
            e.Cells("Current").Value = Val(RemoveSplCharsFromAmount(e.Cells("Current").Value)) + Val(GetCellValueFromExcel(iRowIdx))
            Saveas(GetParentElementPath1(iRowIdx))
            e.Cells("Previous").Value = Val(RemoveSplCharsFromAmount(e.Cells("Previous").Value)) + Val(GetCellValueFromExcel1(iRowIdx))
            Saveas(GetParentElementPath2(iRowIdx))
            ' The same Data_finTag object is refilled for the second record, so every field the
            ' first record set must be set again before the second AddfinTag.
            objFinancialTagbll.Data_finTag.ID = 16
            objFinancialTagbll.Data_finTag.Amount = Val(GetCellValueFromExcel(iRowIdx))
            objFinancialTagbll.Data_finTag.FYear = mFinanyear
            objFinancialTagbll.Data_finTag.ParentElementName = GetParentElementPath1(iRowIdx)
            objFinancialTagbll.Data_finTag.AccountName = AccRol(0)
            objFinancialTagbll.Data_finTag.RoleName = AccRol(1)
            objFinancialTagbll.Data_finTag.ElementName = RemoveSplCharsFromAmount(e.Cells("Elements").Value)
            objFinancialTagbll.AddfinTag()
            objFinancialTagbll.Data_finTag.ID = 17
            objFinancialTagbll.Data_finTag.Amount = Val(GetCellValueFromExcel1(iRowIdx))
            objFinancialTagbll.Data_finTag.FYear = mFinanyear2
            objFinancialTagbll.Data_finTag.ParentElementName = GetParentElementPath2(iRowIdx)
            objFinancialTagbll.Data_finTag.AccountName = AccRol(0)
            objFinancialTagbll.Data_finTag.RoleName = AccRol(1)
            objFinancialTagbll.Data_finTag.ElementName = e.Cells("Elements1").Value
            objFinancialTagbll.Data_finTag.FlagN2 = FlagN2
            objFinancialTagbll.AddfinTag()
        End If
    End Sub
    ''' <summary>
    ''' With mID 5, a tagged cell at row 10 column 2 on sheet 6 and StartCell 1, the result is
    ''' "5:10|3^6", which points at the previous-year cell.
    ''' </summary>
    Private Function GetParentElementPath2(ByVal e As Object) As String
        'Gets the parent element in this format Id:cellRow|cellColumn^WorksheetIndex Ex: 5:10|2^6
        Dim str As String = ""
        str = mID.ToString & ":" & CType(e, Excel.Range).Row.ToString & "|" & (CType(e, Excel.Range).Column + StartCell).ToString & "^" & GetWorksheet.ActiveSheet.Index.ToString
        Return str
    End Function
    Private Function GetCellValueFromExcel1(ByVal e As Object) As String
        Dim str As String = ""
        ' Reads the cell on the same row as the tagged range, StartCell columns to its right,
        ' using its displayed Text rather than its raw value.
        str = GetAmountValue(RemoveSplCharsFromAmount(GetWorksheet.ActiveSheet.Cells(CType(e, Excel.Range).Row, Val(CType(e, Excel.Range).Column) + StartCell).Text).Trim.Replace("|", "").Replace("(", "-").Replace("(", ""))
        Return str
    End Function
    Private Function GetParentElementPath1(ByVal e As Object) As String
        'Gets the parent element in this format Id:cellRow|cellColumn^WorksheetIndex Ex: 5:10|2^6
        Dim str As String = ""
        ' Same format as GetParentElementPath2 but for the tagged cell itself, so the example cell
        ' gives "5:10|2^6".
        str = mID.ToString & ":" & CType(e, Excel.Range).Row.ToString & "|" & (CType(e, Excel.Range).Column).ToString & "^" & GetWorksheet.ActiveSheet.Index.ToString
        Return str
    End Function
    Private Function GetCellValueFromExcel(ByVal e As Object) As String
        Dim str As String = ""
        ' Any opening parenthesis left after RemoveSplCharsFromAmount becomes a minus sign, so
        ' "(100)" reaches Val as "-100)" and reads as -100.
        str = GetAmountValue(RemoveSplCharsFromAmount(CType(e, Excel.Range).Text).Replace("|", "").Replace("(", "-").Replace("(", ""))
        Return str
    End Function
    ''' <summary>
    ''' Amounts containing a decimal point are scaled down by ten after the fraction is replaced by
    ''' 0.05 in the direction of the sign. Whole amounts come back unchanged: "500" gives 500.
    ''' </summary>
    Private Function GetAmountValue(ByVal e As String) As Double
        ' Passing the text through Val rewrites it in plain numeric form, so "0012.50" becomes
        ' "12.5" before the decimal point is looked for.
        e = Val(e) * 1
        If e.Contains(".") Then
            Dim mainString As String = ""
            mainString = e
            Dim recstring As String = ""
            If Val(mainString) >= 0 Then

                recstring = ""
                ' The fraction kept here starts with the point, as in ".56" from "1234.56".
                recstring = mainString.Substring(mainString.LastIndexOf("."))
                If Val(recstring) >= 0 Then
                    Dim finalstring As String = mainString.Substring(0, mainString.LastIndexOf("."))
                    ' For "1234.56" this gives (1234 + 0.05) / 10 = 123.405.
                    Return (Val(finalstring) + 0.05) / 10
                Else
                    Dim finalstring As String = mainString.Substring(0, mainString.LastIndexOf("."))
                    Return Val(finalstring) / 10
                End If
            Else

                recstring = ""
                recstring = mainString.Substring(mainString.LastIndexOf("."))

                If Val(recstring) >= 0 Then
                    Dim finalstring As String = mainString.Substring(0, mainString.LastIndexOf("."))
                    ' For "-12.5" this gives (-12 - 0.05) / 10 = -1.205.
                    Return (Val(finalstring) - 0.05) / 10
                Else
                    Dim finalstring As String = mainString.Substring(0, mainString.LastIndexOf("."))
                    Return Val(finalstring) / 10
                End If
            End If
        Else
            Return Val(e) / 1
        End If
    End Function
    ''' <summary>
    ''' Turns an element path into a sheet, row and column, then paints that cell light green.
    ''' Protection is lifted only for the paint and turned back on afterwards. Any failure is
    ''' ignored, so a bad path just leaves the cell unpainted.
    ''' </summary>
    Private Sub Saveas(ByVal e As String)
        Try
            Dim iSheetIdx As Integer
            Dim iRowIdx As Integer
            Dim iColIdx As Integer
            iSheetIdx = getSheetIndex(e)
            iRowIdx = GetRowIndex(e)
            iColIdx = getColumnIndex(e)

            GetWorksheet.Sheets(iSheetIdx).Protection.Enabled = False


            GetWorksheet.Sheets(iSheetIdx).Cells(iRowIdx, iColIdx).Interior.Color = Color.LightGreen
            GetWorksheet.Sheets(iSheetIdx).Protection.Enabled = True



        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Takes the text between "|" and the last "^", so "5:10|2^6" gives 2. It returns 0 when the
    ''' markers are missing.
    ''' </summary>
    Private Function getColumnIndex(ByVal i As String) As Integer
        Try
            Return Val(i.Substring(i.IndexOf("|") + 1, i.LastIndexOf("^") - (i.IndexOf("|") + 1)))
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Takes the text after the last "^", so "5:10|2^6" gives 6.
    ''' </summary>
    Private Function getSheetIndex(ByVal i As String) As Integer
        Try
            Return Val(i.Substring(i.LastIndexOf("^") + 1))
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Takes the text between ":" and "|", so "5:10|2^6" gives 10.
    ''' </summary>
    Private Function GetRowIndex(ByVal i As String) As Integer
        Try
            Return Val(i.Substring(i.IndexOf(":") + 1, i.IndexOf("|") - (i.IndexOf(":") + 1)))
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Returns the account name and a role string "row|column^sheet" for the active row, without
    ''' the mID prefix. With an account in column 3 of row 10 on sheet 6, the role is "10|3^6".
    ''' </summary>
    Private Function GetAccountRoleName() As List(Of String)

        Dim arrListAccRol As New List(Of String)()
        Try
            If mshow = True Then
                If RemoveSplCharsFromAmount(GetWorksheet.ActiveSheet.Cells(GetWorksheet.ActiveCell.Row, mAccountColumn).Value).Trim <> "" Then
                    arrListAccRol.Add(GetWorksheet.ActiveSheet.Cells(GetWorksheet.ActiveCell.Row, mAccountColumn).Value.ToString.Trim)
                    arrListAccRol.Add(GetWorksheet.ActiveCell.Row.ToString & "|" & mAccountColumn.ToString & "^" & GetWorksheet.ActiveSheet.Index.ToString)
                    Return arrListAccRol
                Else
                    ' If the account column is blank, columns are scanned left to right from 12 up
                    ' to just before the active cell, and the first non-blank one is used.
                    For i As Integer = 12 To GetWorksheet.ActiveCell.Column - 1
                        If RemoveSplCharsFromAmount(GetWorksheet.ActiveSheet.Cells(GetWorksheet.ActiveCell.Row, i).Value).Trim <> "" Then
                            arrListAccRol.Add(GetWorksheet.ActiveSheet.Cells(GetWorksheet.ActiveCell.Row, i).Value.ToString.Trim)
                            arrListAccRol.Add(GetWorksheet.ActiveCell.Row.ToString & "|" & i.ToString & "^" & GetWorksheet.ActiveSheet.Index.ToString)
                            Return arrListAccRol
                        End If
                    Next
                End If
            End If
            ' No account was found, or mshow is False: two empty entries keep the list readable by
            ' index.
            arrListAccRol.Add("")
            arrListAccRol.Add("")
        Catch ex As Exception
            arrListAccRol.Add("")
            arrListAccRol.Add("")
        End Try
        Return arrListAccRol
    End Function
    ''' <summary>
    ''' Asks for a Word file, reads its bytes and inserts them as the document for mFinanyear,
    ''' mRecordId and mID. It returns True only when the insert succeeds and False on cancel,
    ''' failure or a wrong extension.
    ''' </summary>
    Private Function ShowFile() As Boolean
        Dim Browseforfile As New OpenFileDialog()
        Dim FilepdfPath As String = ""
        Dim Filedocfolder As String = ""
        Browseforfile.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Browseforfile.Title = "Select Document folder"
        Browseforfile.Filter = "Doc files (*.doc,*.docx)|*.doc*"
        If Browseforfile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Application.DoEvents()
            Me.Refresh()
            Application.DoEvents()
            objException = BrasatiaException.BrasatiaException.getNewObject()
            FilepdfPath = Browseforfile.FileName
            Dim ext As String
            ext = Browseforfile.FileName.Substring(Browseforfile.FileName.LastIndexOf("."), Browseforfile.FileName.Length - (Browseforfile.FileName.LastIndexOf(".")))
            ' The dialog filter "*.doc*" also admits other extensions, so only .doc and .docx, in
            ' any letter case, go on to be stored.
            If UCase(ext) = ".DOC" Or UCase(ext) = ".DOCX" Then
                Dim filebytes() As Byte = FileToByteArray(New System.IO.FileInfo(FilepdfPath))
                objWordDocMaster_BLL = New WordDocMaster_BLL()
                objWordDocMaster_BLL.Data_WordDocMaster.DocFullPath = FilepdfPath
                objWordDocMaster_BLL.Data_WordDocMaster.DocName = FilepdfPath.Substring(FilepdfPath.LastIndexOf("\") + 1)
                objWordDocMaster_BLL.Data_WordDocMaster.Document = filebytes
                objWordDocMaster_BLL.Data_WordDocMaster.FYear = mFinanyear
                objWordDocMaster_BLL.Data_WordDocMaster.FlagC1 = mRecordId
                objWordDocMaster_BLL.Data_WordDocMaster.Id = mID
                objWordDocMaster_BLL.AddWordDocMaster()
                If objWordDocMaster_BLL.Insert(Ent_ACVariables.UserId, objException) Then
                    ShowFile = True
                Else
                    ShowFile = False
                    mfrm_wait.Close()
                    mfrm_wait.Refresh()
                    Application.DoEvents()
                    Dim btn = MessageBox.Show(objException.DatabaseError, Ent_ACVariables.ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
            Else
                ShowFile = False
                mfrm_wait.Close()
                mfrm_wait.Refresh()
                Application.DoEvents()
                Dim btn = MessageBox.Show("There are no files with .DOC or .DOCX extensions", Ent_ACVariables.ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
        End If
    End Function
    ''' <summary>
    ''' Opens the stored Word document for this record and year. If none can be loaded, it makes the
    ''' user upload one through ShowFile, reads it back from the database and opens it.
    ''' </summary>
    Private Sub LoadfileandOpenWord() Handles btnLoadWordDoc.Click
        mFileName = ""
        objWordDocMaster_BLL = New WordDocMaster_BLL()
        dsdocuments = objWordDocMaster_BLL.GetData(mRecordId, mFinanyear, Ent_ACVariables.UserId)
        Dim Stream As System.IO.FileStream
        Dim myByteArray1() As Byte
        If dsdocuments IsNot Nothing Then
            If dsdocuments.Tables("WordDocMaster") IsNot Nothing Then
                If dsdocuments.Tables("WordDocMaster").Rows.Count > 0 Then
                    ' A new GUID is appended to the stored name, so each open writes a fresh file
                    ' in the startup folder instead of overwriting an earlier copy.
                    Stream = New IO.FileStream(Application.StartupPath & "\" & dsdocuments.Tables("WordDocMaster").Rows(0).Item("DocName") & Guid.NewGuid.ToString & ".docx", IO.FileMode.Create)
                    Try
                        If Not IsDBNull(dsdocuments.Tables("WordDocMaster").Rows(0).Item("Document")) Then
                            myByteArray1 = dsdocuments.Tables("WordDocMaster").Rows(0).Item("Document")
                            Stream.Write(myByteArray1, 0, myByteArray1.Length)
                            Stream.Close()
                            Try
                                mFileName = FileToByteArrayString(New IO.FileInfo(Stream.Name))
                            Catch ex As Exception
                            End Try
                        Else
                            Stream.Close()
                            IO.File.Delete(Stream.Name)
                        End If
                    Finally
                        Stream.Close()
                    End Try
                    ' mID is taken from the stored row whenever a row exists, even if its document
                    ' bytes are null.
                    mID = CInt(Decrypt(dsdocuments.Tables("WordDocMaster").Rows(0).Item("ID"), "<DECRYPTION_KEY>"))
                End If
            End If
        End If
        ' mFileName stays empty when no row was found, the stored bytes were null or
        ' FileToByteArrayString failed; each of these leads to the upload path.
        If mFileName.Trim.Length = 0 Then
            If ShowFile() = True Then
                objWordDocMaster_BLL = New WordDocMaster_BLL()
                ' The document is read back from the database rather than from the chosen file, so
                ' the control shows exactly what was stored.
                dsdocuments = objWordDocMaster_BLL.GetData(mRecordId, mFinanyear, Ent_ACVariables.UserId)
                If dsdocuments IsNot Nothing Then
                    If dsdocuments.Tables("WordDocMaster") IsNot Nothing Then
                        If dsdocuments.Tables("WordDocMaster").Rows.Count > 0 Then
                            Dim Stream1 As New IO.FileStream(Application.StartupPath & "\" & dsdocuments.Tables("WordDocMaster").Rows(0).Item("DocName") & Guid.NewGuid.ToString & ".docx", IO.FileMode.Create)
                            Dim myByteArray2() As Byte = CType(dsdocuments.Tables("WordDocMaster").Rows(0).Item("Document"), Byte())
                            Stream1.Write(myByteArray2, 0, myByteArray2.Length)
                            Stream1.Close()
                            Try
                                mFileName = FileToByteArrayString(New IO.FileInfo(Stream1.Name))
                                mID = CInt(Decrypt(dsdocuments.Tables("WordDocMaster").Rows(0).Item("ID"), "<DECRYPTION_KEY>"))
                            Catch ex As Exception
                            End Try
                            LoadfileInWebBrowserControl()
                        End If
                    End If
                End If
            End If
        Else
            LoadfileInWebBrowserControl()
        End If
    End Sub
End Class
