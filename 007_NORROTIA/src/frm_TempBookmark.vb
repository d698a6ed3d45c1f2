Imports WeifenLuo.WinFormsUI
Imports System.Windows.Forms
Imports System.IO
Imports W23ACEntity
Imports WebUtilCs.DataSetCodec
Imports NORROTIA.clsWord
Imports WebControlCS

''' <summary>
''' Holds the state for one editing session: SendOption sets the mode, Finditem stores the user's
''' matched phrase, and AddToDocument, drag, Save and closing each branch on that stored state. The
''' public bookmark fields are set here for frm_mainAC.vso to read.
''' </summary>
Public Class frm_TempBookmark
    Inherits DockContent

    Dim objwordexception As BrasatiaException.BrasatiaException
    Dim objWordBLL As W23ACBLL.WordUtility_BLL
    ''' <summary>
    ''' Set only by Finditem. While it is Nothing, AddToDocument takes the insert path instead of
    ''' the replace path.
    ''' </summary>
    Dim bm_objwordds As clsWord
    Dim SelString As String
    ''' <summary>
    ''' Set to True by ItemDrag and by the insert path of AddToDocument, together with bookmarkname
    ''' and bookmarkdisp. Nothing in this class sets it back to False.
    ''' </summary>
    Public IsDataDragfromList As Boolean = False
    Public bookmarkname As String = ""
    Public bookmarkdisp As String = ""
    Public compadd As String
    Friend Dictemp As DataSet
    ''' <summary>
    ''' Chooses the branch in SendOption, btn_Save_Click and FormClosing. Any value other than
    ''' ResolutionMaster or Resolution leaves both buttons hidden, and Save and Close then do
    ''' nothing.
    ''' </summary>
    Dim CurrentFormType As Integer
    ''' <summary>
    ''' ResolutionMasId, ResMasTypeId and ResMasterName are filled by SendOption and OpenMaster.
    ''' btn_Save_Click writes them back, so the record is saved under the same ID, name and type.
    ''' </summary>
    Private ResolutionMasId As Integer
    Private ResMasTypeId As Integer
    Dim ResMasterName As String

    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Must be called once after New and before the panel is used. The list is bound before the
    ''' stored master is opened, so it is filled even when opening fails. ResolutionMasterId matters
    ''' only in ResolutionMaster mode.
    ''' </summary>
    Public Sub SendOption(ByVal FrmType As Integer, Optional ByVal ResolutionMasterId As Integer = 0)
        CurrentFormType = FrmType
        ResolutionMasId = ResolutionMasterId
        Directory.CreateDirectory(Application.StartupPath & FilePath.ResolutionMasTempStoragePath)
        BindBookmarks()
        If CurrentFormType = enmFromType.ResolutionMaster Then
            OpenMaster()
            Me.btn_Save.Visible = True
            Me.btn_close.Visible = True
        ElseIf CurrentFormType = enmFromType.Resolution Then
            Me.btn_close.Visible = True
            Me.btn_Save.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Reads only the first row of the master table. Every failure after the row check is caught
    ''' and reported, and saving is disabled so the stored master is not overwritten.
    ''' </summary>
    Private Sub OpenMaster()
        objWordBLL = New W23ACBLL.WordUtility_BLL
        Dim ds As DataSet = objWordBLL.GetResolutionMasById(ResolutionMasId)
        objWordBLL = Nothing
        If ds IsNot Nothing Then
            If ds.Tables(TableNames.Resolution_Mas) IsNot Nothing Then
                If ds.Tables(TableNames.Resolution_Mas).Rows.Count > 0 Then
                    Try

                        ' A fresh GUID file name under the startup folder keeps each open from
                        ' overwriting another session's temporary document.
                        Dim resFilePath As String = Application.StartupPath & FilePath.ResolutionMasTempStoragePath & Guid.NewGuid().ToString & FilePath.Ext_doc

                        ResMasterName = GetString(ds.Tables(TableNames.Resolution_Mas).Rows(0)(FieldNames.ResName))
                        ResMasTypeId = GetInteger(ds.Tables(TableNames.Resolution_Mas).Rows(0)(FieldNames.TypeMasId), ResolutionMasType.Bookmarks)
                        ' If the name already exists, a second GUID is tried. If that also exists,
                        ' the code tries to delete the file, and if the delete fails it picks a
                        ' third name.
                        If System.IO.File.Exists(resFilePath) Then
                            resFilePath = Application.StartupPath & FilePath.ResolutionMasTempStoragePath & Guid.NewGuid().ToString & FilePath.Ext_doc

                        End If


                        If System.IO.File.Exists(resFilePath) Then
                            Try
                                System.IO.File.Delete(resFilePath)
                            Catch ex As Exception
                                resFilePath = Application.StartupPath & FilePath.ResolutionMasTempStoragePath & Guid.NewGuid().ToString & FilePath.Ext_doc

                            End Try

                        End If

                        ' The stored ResData bytes are decompressed and written as a .doc file.
                        ' The editor opens that file only if frm_mainAC.vso exists.
                        System.IO.File.WriteAllBytes(resFilePath, DecompressByte(ds.Tables(TableNames.Resolution_Mas).Rows(0)(FieldNames.ResData)))
                        If frm_mainAC.vso IsNot Nothing Then
                            frm_mainAC.vso.OpenDocument(resFilePath)
                        End If
                    Catch ex As Exception
                        Me.btn_Save.Enabled = False
                        MessageBox.Show(ex.Message, W23ACCommonConst.MessageHeading, W23ACCommonConst.OkbuttonMessage, W23ACCommonConst.ErrorMessage)
                    End Try
                End If
            End If
        End If
        ds = Nothing


    End Sub


    ''' <summary>
    ''' Clears the list first so that binding again does not add duplicate rows. Column order is
    ''' fixed: Text = TagName, 1 = BrasatiaString prefix + TagName, 2 = Bookmark Name (the only
    ''' visible column), 3 = Tag_DetailId, 4 = ColumnDisp. AddToDocument and Finditem rely on
    ''' indexes 1 and 2.
    ''' </summary>
    Private Sub BindBookmarks()
        Me.lvw_Diclist.Items.Clear()
        objWordBLL = New W23ACBLL.WordUtility_BLL
        Dictemp = objWordBLL.GetDesignerData

        objWordBLL = Nothing
        If Dictemp IsNot Nothing Then
            If Dictemp.Tables(TableNames.DesignerDictionary) IsNot Nothing Then
                Dim item As ListViewItem
                For Each itemData As DataRow In Dictemp.Tables(TableNames.DesignerDictionary).Rows
                    item = lvw_Diclist.Items.Add(GetString(itemData(FieldNames.TagName)))
                    ' For example, if the prefix is P and TagName is "Amt", SubItems(1) becomes
                    ' "PAmt". This prefixed name is what gets passed to the editor as the bookmark
                    ' name.
                    Dim sub4 As ListViewItem.ListViewSubItem = item.SubItems.Add(ColumnNames.BrasatiaString & GetString(itemData(FieldNames.TagName)))
                    Dim subTab As ListViewItem.ListViewSubItem = item.SubItems.Add(GetString(itemData("Bookmark Name")))
                    Dim subDetail As ListViewItem.ListViewSubItem = item.SubItems.Add(GetString(itemData(FieldNames.Tag_DetailId)))
                    Dim sub1 As ListViewItem.ListViewSubItem = item.SubItems.Add(GetString(itemData("ColumnDisp")))
                Next itemData

            End If
        End If

    End Sub
    ''' <summary>
    ''' Searches backwards through the words of sentac, making the phrase one word longer each time,
    ''' and stops at the first list item whose display text starts with that phrase (case ignored).
    ''' For ["the","net","profit"] it tries "profit", then "net profit", then "the net profit".
    ''' Exceptions are ignored.
    ''' </summary>
    Public Sub Finditem(ByVal objSeleWords As clsWord, ByVal sentac As String)
        bm_objwordds = objSeleWords.CreateDeepCopy(objSeleWords)

        bm_objwordds.Sentance = sentac
        bm_objwordds.SplitWord()
        Dim finded As Boolean = False
        ' Clears the previous highlight so that only the new match is marked.
        HighlightText()
        Dim i As Int16
        Try
            SelString = ""
            For i = bm_objwordds.WordList.Count - 1 To 0 Step -1
                ' This check sits before the inner loop, because Exit For leaves only the inner
                ' loop.
                If finded = True Then Return
                SelString = bm_objwordds.WordList(i).Trim & Chr(32) & SelString
                ' A blank word would give an empty phrase. Left of length 0 is an empty string,
                ' which would match every item, so such steps are skipped.
                If SelString.Trim.Length = 0 Then
                    Continue For
                End If
                Dim J As Integer
                For J = 0 To Me.lvw_Diclist.Items.Count - 1
                    If UCase(Microsoft.VisualBasic.Left(lvw_Diclist.Items(J).SubItems(2).Text, Len(SelString.Trim()))) = UCase(SelString.Trim()) Then
                        Me.lvw_Diclist.Items(J).Selected = True
                        Me.lvw_Diclist.Items(J).BackColor = Drawing.Color.Blue
                        Me.lvw_Diclist.Items(J).ForeColor = Drawing.Color.White
                        Me.lvw_Diclist.Items(J).EnsureVisible()
                        ' Stores the matched phrase and the item text. AddToDocument compares
                        ' against NewSenttoRep to see whether the user picked a different item.
                        bm_objwordds.OldSenttoRep = SelString.Trim()
                        bm_objwordds.NewSenttoRep = Me.lvw_Diclist.Items(J).Text
                        finded = True
                        Exit For

                    End If
                Next
            Next
        Catch ex As Exception

        End Try
        If Not finded Then bm_objwordds = Nothing

    End Sub

    ''' <summary>
    ''' Puts every row back to unselected black on white, then redraws the list. It runs before each
    ''' search and after each replacement.
    ''' </summary>
    Private Sub HighlightText()
        If Me.lvw_Diclist Is Nothing Then Return
        If Me.lvw_Diclist.Items.Count <= 0 Then Return
        Dim i As Integer
        For i = 0 To Me.lvw_Diclist.Items.Count - 1

            Me.lvw_Diclist.Items(i).Selected = False
            Me.lvw_Diclist.Items(i).BackColor = Drawing.Color.White
            Me.lvw_Diclist.Items(i).ForeColor = Drawing.Color.Black

        Next
        RefreshListView(lvw_Diclist)
    End Sub


    Private Sub lvw_Diclist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_Diclist.MouseDoubleClick
        AddToDocument()
    End Sub

    Private Sub lvw_Diclist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_Diclist.KeyDown
        If e.KeyCode = Keys.Enter Then
            AddToDocument()
        End If
    End Sub
    ''' <summary>
    ''' With a stored match, the phrase is replaced in the document. If the user chose a different
    ''' item than Finditem matched, NewSenttoRep is changed to that item first. With no match, it
    ''' sets the same fields as ItemDrag and then calls ProceddMousedown.
    ''' </summary>
    Private Sub AddToDocument()
        If lvw_Diclist.SelectedItems.Count <= 0 Then Return
        If bm_objwordds IsNot Nothing Then
            If bm_objwordds.NewSenttoRep = lvw_Diclist.SelectedItems(0).Text Then
                ' SetNewReplacePos is called after NewSenttoRep has its final value and before
                ' ReplaceTextTemplate. The prefixed name (SubItems 1) and the display text
                ' (SubItems 2) are passed along.
                bm_objwordds.SetNewReplacePos()

                frm_mainAC.vso.ReplaceTextTemplate(bm_objwordds, lvw_Diclist.SelectedItems(0).SubItems(1).Text, lvw_Diclist.SelectedItems(0).SubItems(2).Text)
                HighlightText()
            Else
                bm_objwordds.NewSenttoRep = lvw_Diclist.SelectedItems(0).Text
                bm_objwordds.SetNewReplacePos()
                frm_mainAC.vso.ReplaceTextTemplate(bm_objwordds, lvw_Diclist.SelectedItems(0).SubItems(1).Text, lvw_Diclist.SelectedItems(0).SubItems(2).Text)
                HighlightText()
            End If
        Else
            bookmarkname = lvw_Diclist.SelectedItems(0).SubItems(1).Text
            ' A space is appended to the display text, so "Net Profit" becomes "Net Profit ".
            bookmarkdisp = lvw_Diclist.SelectedItems(0).SubItems(2).Text & Microsoft.VisualBasic.Chr(32)
            IsDataDragfromList = True
            frm_mainAC.vso.ProceddMousedown()
        End If
    End Sub
    ''' <summary>
    ''' Calls no DoDragDrop. It only records the selected bookmark and raises the flag.
    ''' </summary>
    Private Sub lvw_Diclist_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lvw_Diclist.ItemDrag
        If lvw_Diclist.SelectedItems.Count <= 0 Then Return
        bookmarkname = lvw_Diclist.SelectedItems(0).SubItems(1).Text
        bookmarkdisp = lvw_Diclist.SelectedItems(0).SubItems(2).Text & Microsoft.VisualBasic.Chr(32)
        IsDataDragfromList = True
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which opens the next dialog.
    ''' </summary>
    Private Sub Close_Temp(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Hide()
        Me.Close()

    End Sub

    ''' <summary>
    ''' In ResolutionMaster mode, the editor saves to one temporary file and that file is copied to
    ''' a second one. The copy is read, compressed into ResData and saved under the stored ID. If
    ''' the editor wrote no file, ResData is left as it was. Resolution mode only calls
    ''' vsq.SaveNodeData.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Try
            If CurrentFormType = enmFromType.ResolutionMaster Then
                objwordexception = BrasatiaException.BrasatiaException.getNewObject
                objWordBLL = New W23ACBLL.WordUtility_BLL
                objWordBLL.Data_ResolutionMas.ID = ResolutionMasId
                objWordBLL.Data_ResolutionMas.ResName = ResMasterName
                objWordBLL.Data_ResolutionMas.TypeMasId = ResMasTypeId
                Dim resFilePath As String = Application.StartupPath & FilePath.ResolutionMasTempStoragePath & Guid.NewGuid().ToString & FilePath.Ext_doc
                Dim resTempFilePath As String = Application.StartupPath & FilePath.ResolutionMasTempStoragePath & Guid.NewGuid().ToString & FilePath.Ext_doc


                If frm_mainAC.vso IsNot Nothing Then
                    frm_mainAC.vso.SaveDocumentResolutionMaster(resFilePath)
                End If


                If System.IO.File.Exists(resFilePath) Then
                    If System.IO.File.Exists(resTempFilePath) Then
                        resTempFilePath = Application.StartupPath & FilePath.ResolutionMasTempStoragePath & Guid.NewGuid().ToString & FilePath.Ext_doc

                    End If
                    System.IO.File.Copy(resFilePath, resTempFilePath)
                    objWordBLL.Data_ResolutionMas.ResData = CompressByte(System.IO.File.ReadAllBytes(resTempFilePath))
                End If

                objWordBLL.AddResolutionMas()

                ' A non-zero result counts as success. On zero, the message shown is the
                ' DatabaseError filled in on objwordexception.
                If objWordBLL.InsertResolutionMas(objwordexception) <> 0 Then
                    Dim result As DialogResult = MessageBox.Show("Congratulations, resolution master updated successfully.", W23ACCommonConst.MessageHeading, W23ACCommonConst.OkbuttonMessage, W23ACCommonConst.InformationMessage)
                Else
                    MessageBox.Show(objwordexception.DatabaseError, W23ACCommonConst.MessageHeading, W23ACCommonConst.OkbuttonMessage, W23ACCommonConst.ErrorMessage)
                End If
                ' Both temporary files are removed whether or not the save succeeded. Delete
                ' errors are ignored.
                Try
                    If System.IO.File.Exists(resFilePath) Then
                        System.IO.File.Delete(resFilePath)
                    End If
                Catch ex As Exception

                End Try
                Try
                    If System.IO.File.Exists(resTempFilePath) Then
                        System.IO.File.Delete(resTempFilePath)
                    End If

                Catch ex As Exception

                End Try
            ElseIf CurrentFormType = enmFromType.Resolution Then
                If frm_mainAC.vsq IsNot Nothing Then
                    frm_mainAC.vsq.SaveNodeData()

                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, W23ACCommonConst.MessageHeading, W23ACCommonConst.OkbuttonMessage, W23ACCommonConst.ErrorMessage)
        End Try

    End Sub

    ''' <summary>
    ''' Closes the editor windows for the current mode and sets the docking style back to
    ''' DockingWindow. Then the next screen is shown modally, so this handler, and the close itself,
    ''' does not finish until that dialog is dismissed.
    ''' </summary>
    Private Sub frm_TempBookmark_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If CurrentFormType = enmFromType.ResolutionMaster Then
            If frm_mainAC.vso IsNot Nothing Then
                frm_mainAC.vso.Close()
            End If
            Try
                frm_mainAC.mdimain.GradientPanel2.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow
            Catch ex As Exception

            End Try

            ' After editing a master, the app returns to the master form.
            Dim resmas As frm_ResolMaster = New frm_ResolMaster
            resmas.SendOption()
            resmas.ShowDialog

        ElseIf CurrentFormType = enmFromType.Resolution Then
            If frm_mainAC.vsq IsNot Nothing Then
                frm_mainAC.vsq.Close()
            End If
            If frm_mainAC.vso IsNot Nothing Then
                frm_mainAC.vso.Close()
            End If

            Try
                frm_mainAC.mdimain.GradientPanel2.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow
            Catch ex As Exception

            End Try

            ' After a resolution, the list form is shown, using ResolutionMaster as its option.
            Dim frmresmas As frm_TempMaslist = New frm_TempMaslist
            frmresmas.SendOption(ResolutionMaster)
            frmresmas.ShowDialog

        End If
        Application.DoEvents()
    End Sub


End Class
