Option Strict Off

Imports WebWinFormsUI.Docking

Imports System.ComponentModel

Imports System.Windows.Forms

Imports W23ACEntity
Imports W23ACBLL
Imports W23ACBLL.frmAudtReportLetter
Imports BrasatiaException

Imports WebUtilCs
Imports System.Diagnostics
Imports System.IO
Imports System.Xml

Partial Public Class Frm_Word
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Taxonomy rows looked up by bookmark id, in the form _Year, connector, bookmark name; other
    ''' methods look in table GC.DtTaxonomy.
    ''' </summary>
    Private _Ds_Taxonomy As DataSet
    ''' <summary>
    ''' Year prefix used to build bookmark ids and to check a node's cell 6 prefix; _NYear is what
    ''' gets written to the database records.
    ''' </summary>
    Private _Year As Integer
    Private _wordFilePath As String
    Private _NewNotesTagging_BLL As NewNotesTagging_BLL
    Private _WordDocMaster_BLL As WordDocMaster_BLL
    Private _waitForm As frm_wait
    Private _NYear As Integer
    Private _BrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Report-letter row that supplies the id, path and name written with every document save.
    ''' </summary>
    Private _drReportLetterBll As System.Data.DataRow
    ''' <summary>
    ''' Written as FlagC1 on the document record and as Flag_S2 on tagging records.
    ''' </summary>
    Private _Flag_C1 As String


    ''' <summary>
    ''' Saves the embedded document to _wordFilePath, copies it into the temp folder under the
    ''' startup path, stores the copy's bytes as a WordDocMaster record, then deletes the copy. For
    ''' "C:\docs\r.docx" the Substring keeps the leading backslash, so xFile ends in "\r.docx". A
    ''' path without a backslash makes LastIndexOf return -1, and Substring then throws into the
    ''' outer handler.
    ''' </summary>
    Private Sub saveDocumentWord()
        Try
            DocumentContainer1.document.SaveAs(_wordFilePath)
            Dim xFile As String = System.Windows.Forms.Application.StartupPath & GC.ChrExternalToolTempFolder & _wordFilePath.Substring(_wordFilePath.LastIndexOf("\"))
            ' A failed copy shows a message and ends the save before the read step.
            Try
                File.Copy(_wordFilePath, xFile, True)
            Catch ex As Exception
                Dim tb As DialogResult = MessageBox.Show("Error : " & ex.Message)
                Return
            End Try

            Dim yTempByte As Byte() = fxFileToByte(New System.IO.FileInfo(xFile))

            ' A new exception holder and BLL object are created for each save, so no record data
            ' carries over from an earlier call.
            _BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
            _WordDocMaster_BLL = New WordDocMaster_BLL
            _WordDocMaster_BLL.Data_WordDocMaster.Id = _drReportLetterBll(FieldName.cId_Taxonomy)
            _WordDocMaster_BLL.Data_WordDocMaster.DocFullPath = _drReportLetterBll(FieldName.cDocFullPath)
            _WordDocMaster_BLL.Data_WordDocMaster.DocName = _drReportLetterBll(FieldName.cDocName)
            _WordDocMaster_BLL.Data_WordDocMaster.Document = yTempByte
            _WordDocMaster_BLL.Data_WordDocMaster.FYear = _NYear
            _WordDocMaster_BLL.Data_WordDocMaster.FlagC1 = _Flag_C1
            _WordDocMaster_BLL.AddWordDocMaster()
            _WordDocMaster_BLL.Insert(CmdType.TrxId, _BrasatiaException)
            _WordDocMaster_BLL = Nothing

            ' If the temp copy is still locked, processes named "msoia" are killed and the delete
            ' is tried once more; a second failure only shows a message.
            Try
                If (System.IO.File.Exists(xFile)) Then
                    System.IO.File.Delete(xFile)
                End If
            Catch ex As Exception
                Try
                    For Each pProcess As Process In Process.GetProcessesByName("msoia")
                        pProcess.Kill()
                    Next

                    If (System.IO.File.Exists(xFile)) Then
                        System.IO.File.Delete(xFile)
                    End If
                Catch bx As Exception
                    MessageBox.Show("Error :" & ex.Message)
                End Try

            End Try

        Catch ex As Exception
            Dim tb As DialogResult = MessageBox.Show("Error :" & ex.Message)
        End Try
    End Sub

    Private Sub BtnSaveByword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveByword.Click
        ' Acts only when the current node has a value in cell 4; the cleaned editor HTML goes into
        ' cell 9 and is passed on with the node and its cell 6 value.
        If dbgetNURLEditControl(UltraTreeWhere.CurrentNode.Cells(4).Value).Trim.Length > 0 Then
            Dim html As String = fxCleanHtml(dbgetNURLEditControl(HTMLEditorControl1.BodyHtml).Trim)
            UltraTreeWhere.CurrentNode.Cells(9).Value = html

            UpdateDataFromTagging(UltraTreeWhere.CurrentNode, html, UltraTreeWhere.CurrentNode.Cells(6).Value)

        End If
    End Sub

    ''' <summary>
    ''' Deletes every bookmark from index 25 onward whose id has no row in the taxonomy table;
    ''' bookmarks 1 to 24 are never checked.
    ''' </summary>
    Private Sub saveDocumentforDttagging()
        Dim _bbok As Integer
        Try
            If _Ds_Taxonomy IsNot Nothing Then
                If _Ds_Taxonomy.Tables(GC.DtTaxonomy) IsNot Nothing Then
                    ' Matches are collected first and deleted after the loop, because deleting
                    ' inside the indexed loop would shift later bookmarks down and skip some.
                    Dim _delBookmarks As New ArrayList
                    For _bbok = 25 To DocumentContainer1.document.Bookmarks.Count
                        If _Ds_Taxonomy.Tables(GC.DtTaxonomy).Select(GC.cId_Taxonomy & "=" & dbReplaceQuote(_Year & GC.ChrExternalToolConnectionAccount & DocumentContainer1.document.Bookmarks.Item(_bbok).Name) & "'").Length <= 0 Then
                            _delBookmarks.Add(DocumentContainer1.document.Bookmarks.Item(_bbok))
                        End If
                    Next
                    For Each _bookmark As Object In _delBookmarks
                        _bookmark.Delete()
                    Next
                End If
            End If
        Catch ex As Exception
            Dim lok As DialogResult = MessageBox.Show(GC.messdelName)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the Update-from-Word button and walks bookmarks from index 25 onward. For each
    ''' bookmark whose name contains the connector and maps to a taxonomy row, it copies the
    ''' bookmark text into the tree node named by column 21 of that row. It then records that text
    ''' through UpdateDataFromWord. Any exception ends the whole loop and shows its message, so later bookmarks
    ''' are left unprocessed.
    ''' </summary>
    Private Sub UpdateDataFromTagging(ByVal e As Object, ByVal e1 As System.EventArgs) Handles btnUpdateFromWord.Click

        Dim _bbok As Integer
        Dim _accountName As String = ""
        Try

            For _bbok = 25 To DocumentContainer1.document.Bookmarks.Count
                If dbgetNURLEditControl(DocumentContainer1.document.Bookmarks.Item(_bbok).Name).Trim <> "" And dbgetNURLEditControl(DocumentContainer1.document.Bookmarks.Item(_bbok).Name).Trim.Contains(GC.ChrExternalToolConnectionAccount) Then

                    _accountName = ""
                    Dim xrow As AdvancedDataGridView.TreeGridNode

                    If _Ds_Taxonomy.Tables(GC.DtTaxonomy).Select(GC.cId_Taxonomy & "=" & _Year & GC.ChrExternalToolConnectionAccount & dbgetNURLEditControl(DocumentContainer1.document.Bookmarks.Item(_bbok).Name).Trim & "'").Length > 0 Then
                        ' Column 21 of the first matching taxonomy row holds the element name that
                        ' getNodeValueOption searches for.
                        _accountName = _Ds_Taxonomy.Tables(GC.DtTaxonomy).Select(GC.cId_Taxonomy & "=" & _Year & GC.ChrExternalToolConnectionAccount & dbgetNURLEditControl(DocumentContainer1.document.Bookmarks.Item(_bbok).Name).Trim & "'")(0)(21)
                        If _accountName.Trim <> "" Then
                            xrow = getNodeValueOption(_accountName)
                            If xrow IsNot Nothing Then
                                Dim html As String = ""

                                ' The bookmark range goes through the clipboard. For nodes whose
                                ' Option tag is "file", it is pasted into the editor so formatting
                                ' is kept; for other nodes only the plain text is kept.
                                DocumentContainer1.document.Bookmarks.Item(_bbok).Range.Copy()
                                HTMLEditorControl1.BodyHtml = ""
                                If CStr(xrow.Tag("Option")) = "file" Then

                                    If dbgetNURLEditControl(Clipboard.GetText).Trim <> "" Then
                                        HTMLEditorControl1.BodyHtml = ""
                                        HTMLEditorControl1.Focus()
                                        HTMLEditorControl1._factoryBtnPaste.PerformClick()
                                        html = dbgetNURLEditControl(HTMLEditorControl1.BodyHtml).Trim
                                    Else
                                        ' An empty clipboard ends the whole method here, not just
                                        ' this bookmark, so no later bookmark is processed.
                                        Return
                                    End If
                                Else
                                    html = fxCleanHtml(dbgetNURLEditControl(Clipboard.GetText).Trim)
                                    HTMLEditorControl1.BodyHtml = html
                                End If
                                ' The clipboard is cleared after each bookmark, so an empty text
                                ' check on the next bookmark cannot see stale content.
                                Clipboard.Clear()
                                xrow.Cells(4).Value = html
                                UpdateDataFromWord(xrow, html, _Year & GC.ChrExternalToolConnectionAccount & DocumentContainer1.document.Bookmarks.Item(_bbok).Name)
                            End If
                        End If
                    End If
                End If

            Next
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the text before the first connector, or "" when there is none. For
    ''' "2023&lt;connector&gt;Notes" it returns "2023".
    ''' </summary>
    Private Function _fxAccountName(ByVal pValue As String) As String
        Dim _hs As String = ""

        If pValue.Contains(GC.ChrExternalToolConnectionAccount) Then
            _hs = pValue.Substring(0, pValue.IndexOf(GC.ChrExternalToolConnectionAccount))
        Else
            _hs = ""
        End If

        Return _hs
    End Function

    ''' <summary>
    ''' Searches only the direct children of the first grandchild node, so deeper nodes are never
    ''' matched. Returns the first node whose trimmed ElementName tag equals the trimmed value, or
    ''' Nothing if none does. It throws if the tree lacks that first grandchild, and the caller's
    ''' handler catches it.
    ''' </summary>
    Private Function getNodeValueOption(ByVal pValue As String) As AdvancedDataGridView.TreeGridNode
        Dim rowIndex As AdvancedDataGridView.TreeGridNode = Nothing
        For Each rownode As AdvancedDataGridView.TreeGridNode In UltraTreeWhere.Nodes(0).Nodes(0).Nodes

            If rownode.Tag("ElementName").ToString.Trim = pValue.Trim Then
                rowIndex = rownode
                Exit For
            End If
        Next
        Return rowIndex

    End Function

    Private Sub UltraTreeWhere_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraTreeWhere.KeyDown

        ' Keys 83, 69 and 68 are S, E and D; only S needs Ctrl, while E and D act with or without
        ' modifiers.
        If e.Control And e.KeyCode = 83 Then

            Dim _docYear As Integer
            Try

                ' Val reads the year prefix of cell 6; no connector gives "", and Val("") is 0, so
                ' the check fails unless _Year is 0.
                _docYear = Val(_fxAccountName(dbgetNURLEditControl(UltraTreeWhere.CurrentNode.Cells(6).Value).ToString))

                If _docYear <> _Year Then
                    Dim sh As DialogResult = MessageBox.Show(GC.messchosedocument)
                    Return
                End If


                Dim _bbok As Integer
                ' Selects the first bookmark whose lowercased id occurs inside the lowercased cell
                ' 4 text, then brings Word forward and stops.
                For _bbok = 25 To DocumentContainer1.document.Bookmarks.Count
                    Dim _name As String = dbgetNURLEditControl(UltraTreeWhere.CurrentNode.Cells(4).Value).ToString.ToLower
                    If _name.Contains(_Year & GC.ChrExternalToolConnectionAccount & dbgetNURLEditControl(DocumentContainer1.document.Bookmarks.Item(_bbok).Name).Trim.ToLower) Then
                        DocumentContainer1.document.Range(DocumentContainer1.document.Bookmarks.Item(_bbok).Range.Start, DocumentContainer1.document.Bookmarks.Item(_bbok).Range.End).Select()
                        DocumentContainer1.document.Application.Activate()
                        Exit Sub
                    End If

                Next
            Catch ex As Exception
            End Try

        ElseIf e.KeyCode = 69 Then
            ' Untagging runs before the tag record and cell values are cleared.
            uniniTagging(UltraTreeWhere.CurrentNode)
            deleteOneBookMark(UltraTreeWhere.CurrentNode)
        ElseIf e.KeyCode = 68 Then
            ClearDataRows()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the tag record whose id comes from cell 7. The document is saved again only when
    ''' that delete reports success. The node's cells 6 and 4, its cell 2 flag and the editor are
    ''' cleared in every case, even when the id is not above GC.N0.
    ''' </summary>
    Private Sub deleteOneBookMark(ByRef xrow As AdvancedDataGridView.TreeGridNode)
        Try
            Dim _Id As Integer = dbgetNURLEditControl(xrow.Cells(7).Value, GC.ChrExternalToolConnectionAccount)
            If _Id > GC.N0 Then
                _BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
                _NewNotesTagging_BLL = New NewNotesTagging_BLL
                If _NewNotesTagging_BLL.DeleteTag(_Id, _BrasatiaException, CmdType.TrxId) Then
                    saveDocumentWord()
                End If
            End If
            xrow.Cells(6).Value = ""
            xrow.Cells(2).Value = GC.N0
            HTMLEditorControl1.BodyHtml = ""
            xrow.Cells(4).Value = ""
        Catch ex As Exception

        End Try

    End Sub

    Private Sub UltraTreeWhere_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraTreeWhere.MouseDown
        ' Dragging starts only when the current node is drawn green, and the payload comes from
        ' the current node's cell 0 tag, not from the row under the pointer.
        If UltraTreeWhere.CurrentNode.DefaultCellStyle.ForeColor = Color.Green Then
            Dim hitInfo As DataGridView.HitTestInfo = UltraTreeWhere.HitTest(e.X, e.Y)
            If hitInfo.RowIndex >= 0 Then
                Dim rowView As DataRowView = CType(UltraTreeWhere.Rows(hitInfo.RowIndex).DataBoundItem, DataRowView)
                Dim dropEffect As DragDropEffects = UltraTreeWhere.DoDragDrop("" & dbgetNURLEditControl(UltraTreeWhere.CurrentNode.Cells(0).Tag).Trim.Replace("", GC.ChrExternalToolConnectionAccount) & "", DragDropEffects.Copy)
            End If
        End If
    End Sub

    Private Sub UltraTreeWhere_RowEnter(ByVal sender As Object, ByVal e As Windows.Forms.DataGridViewCellEventArgs) Handles UltraTreeWhere.RowEnter
        Try


            ' The editor is emptied first, so if reading cell 9 throws, it is left blank rather
            ' than showing the previous row.
            HTMLEditorControl1.BodyHtml = ""
            HTMLEditorControl1.BodyHtml = dbgetNURLEditControl(UltraTreeWhere.GetNodeForRow(e.RowIndex).Cells(9).Value).ToString

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Runs on SplitContainer1 splitter moves and makes the document control re-lay itself out to
    ''' the new panel size.
    ''' </summary>
    Private Sub DocumentContainer1_DocumentSave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        Try
            DocumentContainer1.OnResize()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub UltraTreeWhere_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer2.SplitterMoved

        Try
            DocumentContainer1.OnResize()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        Try


            ' The document control is closed before the form.
            DocumentContainer1.CloseControl()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Delegate Sub _Saveall()
    Private Delegate Sub _sendoption()

    ''' <summary>
    ''' DoWork runs on a worker thread, so Invoke normally runs Close1 on the UI thread and waits
    ''' for it to finish. The BeginInvoke branch queues it without waiting.
    ''' </summary>
    Private Sub Close1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwClose.DoWork
        Try
            If Me.InvokeRequired Then
                Dim _f As Object = Me.Invoke(New _Saveall(AddressOf Close1))
            Else
                Dim _f As IAsyncResult = Me.BeginInvoke(New _Saveall(AddressOf Close1))
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same marshalling as Close1_DoWork, applied to sendoption.
    ''' </summary>
    Private Sub bgwSend_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwSend.DoWork
        Try
            If Me.InvokeRequired Then
                Dim _f As Object = Me.Invoke(New _sendoption(AddressOf sendoption))
            Else
                Dim _f As IAsyncResult = Me.BeginInvoke(New _sendoption(AddressOf sendoption))
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Imports tag data from Taxonomy.xml in the temp folder. For each top-level node with a cell 4
    ''' value, the first XML element named by cell 6 supplies the data for cell 9 and a tagging
    ''' record. All records are inserted in one call, then account values, the taxonomy grid and
    ''' unmapped bookmarks are refreshed. If the file is missing, the user is told to import first.
    ''' </summary>
    Private Sub btnExportAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportAll.Click

        Dim _files As String = System.Windows.Forms.Application.StartupPath & GC.ChrExternalToolTempFolder & "\Taxonomy.xml"
        If File.Exists(_files) Then

            Dim _Doc As New XmlDocument
            ' With no resolver, external resources referenced by the XML are not fetched during
            ' Load.
            _Doc.XmlResolver = Nothing
            Dim myXmlNodeList As XmlNodeList
            Try
                _Doc.Load(_files)

                If UltraTreeWhere.Nodes(0) IsNot Nothing Then
                    If UltraTreeWhere.Nodes(0).Nodes.Count > 0 Then
                        Dim _flgShowDlg As Boolean
                        _waitForm = New frm_wait
                        _waitForm.Show()
                        ' DoEvents lets the wait form paint before the loop keeps the UI thread
                        ' busy.
                        Application.DoEvents()
                        _flgShowDlg = False

                        _BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
                        _NewNotesTagging_BLL = New NewNotesTagging_BLL
                        For Each xrow As AdvancedDataGridView.TreeGridNode In UltraTreeWhere.Nodes(0).Nodes

                            If dbgetNURLEditControl(xrow.Cells(4).Value).Trim.Length > 0 Then

                                myXmlNodeList = _Doc.GetElementsByTagName(dbgetNURLEditControl(xrow.Cells(6).Value).Trim)

                                If myXmlNodeList.Count > 0 Then
                                    xrow.Cells(9).Value = dbgetNURLEditControl(myXmlNodeList.Item(0).InnerText).Trim
                                    ' Cell 7 gives the record id, the same id that
                                    ' deleteOneBookMark deletes by; cell 4 becomes ElementName and
                                    ' cell 6 ParentElementName.
                                    _NewNotesTagging_BLL.Data_NewNotesTagging.Id = dbgetNURLEditControl(xrow.Cells(7).Value, GC.ChrExternalToolConnectionAccount)
                                    _NewNotesTagging_BLL.Data_NewNotesTagging.AccountName = ""
                                    _NewNotesTagging_BLL.Data_NewNotesTagging.ElementName = dbgetNURLEditControl(xrow.Cells(4).Value).Trim
                                    _NewNotesTagging_BLL.Data_NewNotesTagging.ParentElementName = dbgetNURLEditControl(xrow.Cells(6).Value).Trim
                                    _NewNotesTagging_BLL.Data_NewNotesTagging.Data = dbgetNURLEditControl(myXmlNodeList.Item(0).InnerText).Trim
                                    _NewNotesTagging_BLL.Data_NewNotesTagging.YYear = _NYear
                                    _NewNotesTagging_BLL.Data_NewNotesTagging.Flag_S2 = _Flag_C1
                                    _NewNotesTagging_BLL.AddNewNotesTagging()
                                    _flgShowDlg = True
                                End If

                            End If
                        Next
                        ' Insert runs only if at least one row matched an XML element; otherwise
                        ' only the wait form is closed.
                        If _flgShowDlg Then
                            Dim _xRet As Integer = _NewNotesTagging_BLL.Insert(CmdType.TrxId, _BrasatiaException)

                            ' A nonzero return is treated as success. Bookmark pruning runs after
                            ' FillTaxonomyNew, so it checks against the refreshed taxonomy table.
                            If _xRet <> 0 Then

                                dbUpdateAccountValue()
                                FillTaxonomyNew()
                                saveDocumentforDttagging()
                                _waitForm.Close()
                                Application.DoEvents()
                                MessageBox.Show(GC.messsaveok, GC.ChrProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                            Else
                                _waitForm.Close()
                                Application.DoEvents()
                                Dim Timg As DialogResult = MessageBox.Show(_BrasatiaException.DatabaseError, GC.ChrProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If

                        Else
                            _waitForm.Close()
                            Application.DoEvents()
                        End If
                    End If
                End If

            Catch ex As Exception
                If _waitForm IsNot Nothing AndAlso Not _waitForm.IsDisposed Then
                    _waitForm.Close()
                End If
                MessageBox.Show("Error : " & ex.Message)
            End Try

            _Doc = Nothing
            myXmlNodeList = Nothing

        Else
            MessageBox.Show(GC.messimportfirst, GC.ChrProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    Private Sub btnAddComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddComment.Click
        ' Keeps a single comments form: a new one is created when none exists or the old one is
        ' disposed, and an open one only gets focus.
        If gSF.FormAudtComments Is Nothing Then
            gSF.FormAudtComments = New AudtComments
            gSF.FormAudtComments.MdiParent = gSF.MainForm
            gSF.FormAudtComments.SendOption()
            gSF.FormAudtComments.Show()
        ElseIf gSF.FormAudtComments.IsDisposed Then
            gSF.FormAudtComments = New AudtComments
            gSF.FormAudtComments.MdiParent = gSF.MainForm
            gSF.FormAudtComments.SendOption()
            gSF.FormAudtComments.Show()
        Else
            gSF.FormAudtComments.Focus()
        End If
    End Sub

End Class
