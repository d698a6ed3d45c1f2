Imports W23ACBLL

''' <summary>
''' Form instance state is shared by the handlers below. dtin keeps the last loaded DataSet, and
''' SelectFiles reads document bytes from it, so the list must have been filled before a document is
''' opened.
''' </summary>
Public Class Frm_worddoc
    Dim wordobject As W23ACBLL.WordDocMaster_BLL
    Dim dtin As DataSet
    Dim intusercode As Integer
    Dim webtelex As BrasatiaException.BrasatiaException
    Dim strFormType As String

    ''' <summary>
    ''' Must be called before the form is used. It sets the form type and user code that FillGrid
    ''' passes to GetData, then loads the list.
    ''' </summary>
    Public Sub SendOption(ByVal FrmType As String)
        FormController.AppInstance.[New](Me)
        Me.strFormType = FrmType
        intusercode = GLOBALUSERCODE
        FillGrid()
    End Sub
    ''' <summary>
    ''' Disposing here releases the designer components as soon as the form closes, whether by
    ''' Escape, Close or the window.
    ''' </summary>
    Private Sub Frm_worddoc_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose(True)
    End Sub

    Private Sub Frm_worddoc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.FormCaption1.Text = "Label3"
    End Sub
    ''' <summary>
    ''' Clears and re-queries on every call, so it also serves as the refresh after an upload or
    ''' delete. If the DataSet or its table is Nothing, the list stays empty but ChkListView still
    ''' runs.
    ''' </summary>
    Private Sub FillGrid()
        Lst_Doc.Items.Clear()
        wordobject = New W23ACBLL.WordDocMaster_BLL
        dtin = wordobject.GetData(strFormType, intusercode, CURRENTLOCATION)
        Dim item As ListViewItem
        If dtin IsNot Nothing Then
            If dtin.Tables(m_TBL01) IsNot Nothing Then

                ' Each row becomes an item with empty text. Sub-item 1 holds the Name_of_Document
                ' column, and sub-item 2 holds CheckValue of the m_Name_of_Document column; the
                ' open and delete code later read these positions.
                For Each dr As DataRow In dtin.Tables(m_TBL01).Rows
                    item = Lst_Doc.Items.Add("")
                    item.SubItems.Add(dr("Name_of_Document"))
                    item.SubItems.Add(CheckValue(dr(m_Name_of_Document)))
                Next
            End If
        End If
        wordobject = Nothing
        ChkListView(Lst_Doc)
    End Sub
   
    ''' <summary>
    ''' Nothing happens unless the user confirms the dialog. The text from the last m_AddDoc to the
    ''' end of the file name is compared, upper-cased, against m_DOCS and m_DOCX before any bytes
    ''' are read.
    ''' </summary>
    Private Sub btn_upload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_upload.Click
        Try
            Dim OpenFile1 As New System.Windows.Forms.OpenFileDialog()
            Dim Str_Path As String = ""
            Dim str1 As String = ""
            OpenFile1.InitialDirectory = m_withlv
            OpenFile1.Title = M_SELECTDOC
            OpenFile1.Filter = M_DOC

            If OpenFile1.ShowDialog() = DialogResult.OK Then
                webtelex = BrasatiaException.BrasatiaException.getNewObject
                Str_Path = OpenFile1.FileName
                txt_doc.Text = Str_Path
                Dim str As String
                ' The length argument makes the substring run to the end. For a 15-character name
                ' with m_AddDoc at index 10, Substring(10, 5) takes the last five characters.
                str = OpenFile1.FileName.Substring(OpenFile1.FileName.LastIndexOf(m_AddDoc), OpenFile1.FileName.Length - OpenFile1.FileName.LastIndexOf(m_AddDoc))
                If UCase(str) = m_DOCS Or UCase(str) = m_DOCX Then
                    ' The whole file is read into memory and stored with the record, alongside the
                    ' full path, the name after the last m_Check, the user code in FYear and the
                    ' form type in FlagC1.
                    Dim filereader As Byte() = GetFileBytes(New System.IO.FileInfo(Str_Path))
                    wordobject = New W23ACBLL.WordDocMaster_BLL
                    wordobject.Data_WordDocMaster.DocFullPath = Str_Path
                    wordobject.Data_WordDocMaster.DocName = Str_Path.Substring(Str_Path.LastIndexOf(m_Check) + 1)
                    wordobject.Data_WordDocMaster.Document = filereader
                    wordobject.Data_WordDocMaster.FYear = intusercode
                    wordobject.Data_WordDocMaster.FlagC1 = strFormType
                    wordobject.AddWordDocMaster()
                    ' On success the list is reloaded before the message so the new row is already
                    ' visible. On failure the error text filled into webtelex by Insert is shown.
                    If wordobject.Insert(CURRENTLOCATION, webtelex) Then
                        FillGrid()
                        Dim Res As DialogResult
                        Res = MessageBox.Show(M_NEW_WORDDOC_ADDED, W2Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(webtelex.DatabaseError, W2Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim Res As DialogResult
                    Res = MessageBox.Show(M_NOT_WORDDOC, W2Caption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, W2Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Lst_Doc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lst_Doc.KeyDown
        Try
            If Lst_Doc.SelectedItems.Count > 0 Then
                ' Both shortcuts act only when an item is selected. Alt+D deletes it and Enter
                ' opens it, the same as double-click.
                If e.Alt = True And e.KeyCode = Keys.D Then
                    DeleteWordDocument()
                ElseIf e.KeyCode = Keys.Enter = True Then
                    SelectFiles()
                End If
            End If

        Catch ex As Exception
            ReleaseCursorLayout()
            MessageBox.Show(ex.Message, W2Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub SelectFiles()
        Dim Frmwordinstance As Frm_Word
        If Lst_Doc.SelectedItems.Count > 0 Then
            ConnectLoadingControl()
            AssignLaws(M_OPEN_DOCUMENT_FILE)
            ' The row is looked up in the cached DataSet by appending sub-item 1's text to m_Sidc
            ' as a Select filter.
            Dim dr() As DataRow = dtin.Tables(m_TBL01).Select(m_Sidc + Lst_Doc.SelectedItems(0).SubItems(1).Text)
            If dr.Length > 0 Then
                AssignLaws(M_PROCESSING)
                ' FileMode.Create overwrites any earlier copy in the startup folder. The stored
                ' bytes are written out so the editor can open a real file.
                Dim fws As New IO.FileStream(Application.StartupPath & m_Check & dr(0)(m_Name_of_Document) & m_Contents, IO.FileMode.Create)
                Dim filerd As Byte() = dr(0)(m_Document)
                fws.Write(filerd, 0, filerd.Length)
                fws.Close()
                Dim tempfilepath As String = GetFilePath(New System.IO.FileInfo(Application.StartupPath & m_Check & dr(0)(m_Name_of_Document) & m_Contents))
                ' Hiding and pumping messages lets the screen repaint before the editor window is
                ' built. Only the m_DOC21 form type opens Frm_Word, passing the path, the value of
                ' sub-item 2 and the data row.
                Me.Hide()
                Application.DoEvents()
                If strFormType = m_DOC21 Then
                    Frmwordinstance = New Frm_Word
                    Frmwordinstance.MdiParent = FrmInstance
                    Frmwordinstance.SendOption1(strFormType, tempfilepath, Val(Lst_Doc.SelectedItems(0).SubItems(2).Text), dr(0))
                    AssignLaws(M_INITIATE_DOCUMENT_OPEN)
                    Frmwordinstance.Show()
                End If
            End If
            ' The cursor set by ConnectLoadingControl is released and the form closes whenever an
            ' item was selected, even if no row matched.
            ReleaseCursorLayout()
            Me.Close()
        End If
    End Sub

    Private Sub Lst_Doc_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lst_Doc.MouseDoubleClick
        SelectFiles()
    End Sub

    Private Sub Frm_worddoc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Lst_Doc_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lst_Doc.MouseClick
        ' The menu is placed at the click point, which is relative to the list control.
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            ContextMenuStrip1.Show(Lst_Doc, e.Location)
        End If
    End Sub
    ''' <summary>
    ''' Shared by the Alt+D shortcut and the context menu. The id comes from Val of sub-item 1, so
    ''' text that does not start with a number gives 0.
    ''' </summary>
    Private Sub DeleteWordDocument()
        Try

            If Lst_Doc.SelectedItems.Count > 0 Then
                Dim Docid As Double = Val(Lst_Doc.SelectedItems(0).SubItems(1).Text)
                Dim Ans1 As DialogResult
                Ans1 = MessageBox.Show(M_DELETECONFIRM_WORDDOC, W2Caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If Ans1 = Windows.Forms.DialogResult.Yes Then
                    webtelex = BrasatiaException.BrasatiaException.getNewObject
                    wordobject = New W23ACBLL.WordDocMaster_BLL
                    ' The list is refreshed only after a successful delete; on failure it keeps
                    ' showing the row and the database error is shown.
                    If Not wordobject.DeleteDocument(Docid, webtelex, CURRENTLOCATION) Then
                        Dim Res As DialogResult
                        Res = MessageBox.Show(webtelex.DatabaseError, W2Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Else
                        FillGrid()
                        Dim Res As DialogResult
                        Res = MessageBox.Show(M_DELETED_WORDDOC, W2Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, W2Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DeleteDesignationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteDesignationToolStripMenuItem.Click
        DeleteWordDocument()
    End Sub
End Class
