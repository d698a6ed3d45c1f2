Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.Threading
Imports W23ACBLL
Imports WebControl

Public Class frm_ADTRpt
    Private sentanceNo As Integer = 0
    ''' <summary>
    ''' Raised from MouseHookProc on a qualifying left click and handled by PNLDIS_Click, which
    ''' moves the drop work off the hook callback.
    ''' </summary>
    Public Shared Event MousekDown()
    ''' <summary>
    ''' Layout used to read the hook's lParam; only pt is used afterwards, as the screen point
    ''' passed to RangeFromPoint.
    ''' </summary>
    Public Structure MouseHookStruct
        Public pt As Point
        Public hwnd As Integer
        Public wHitTestCode As Integer
        Public dwExtraInfo As Integer
    End Structure
    ''' <summary>
    ''' Two 32-bit integers so the marshalled layout matches a Win32 POINT, which
    ''' System.Drawing.Point would not guarantee.
    ''' </summary>
    Public Structure Point
        Public x As Integer
        Public y As Integer
    End Structure
    ''' <summary>
    ''' Raised by the keyboard hook procedure with the virtual-key code of a key-down; the
    ''' same-class handler starts the sentence capture.
    ''' </summary>
    Public Shared Event docKeyDown(ByVal Key As Keys)
#Region "Events"
    Private Shared mouseHookType As Integer
    ''' <summary>
    ''' 14 is the Win32 WH_MOUSE_LL id, a low-level hook that sees mouse input for the whole
    ''' desktop, not only this form.
    ''' </summary>
    Private WH_MOUSE_LL As Integer = 14
    ''' <summary>
    ''' Handle returned by SetWindowsHookEx; CallNextHookEx receives it, and vwDoc_OnDocumentClosed
    ''' uses it to unhook. Zero means no hook is installed.
    ''' </summary>
    Private hookID As Integer = 0
    ''' <summary>
    ''' Kept in a field so the delegate handed to unmanaged code stays reachable; if it were
    ''' collected while the hook is live, the next callback would hit a freed thunk.
    ''' </summary>
    Private mouseProcedureHandle As MouseProc = New MouseProc(AddressOf MouseHookProc)
    ''' <summary>
    ''' Written by MouseHookProc just before MousekDown is raised and read by ProceddMousedown on
    ''' the worker thread, so the worker sees the coordinates of the click that triggered it.
    ''' </summary>
    Private mHS As New MouseHookStruct()
    ''' <summary>
    ''' Thread started by PNLDIS_Click; a new thread replaces this reference on every qualifying
    ''' click.
    ''' </summary>
    Private worker1 As System.Threading.Thread

    Private Delegate Function MouseProc(ByVal nCode As Integer,
                                       ByVal wParam As IntPtr,
                                       ByVal lParam As IntPtr) As Integer
    Private Delegate Function KeyProc(ByVal nCode As Integer,
                                     ByVal wParam As IntPtr,
                                     ByVal lParam As IntPtr) As Integer
    Private Delegate Sub SearchDelegate()
    Private Delegate Sub RefreshDelegate()

    ''' <summary>
    ''' Matches the Win32 KBDLLHOOKSTRUCT layout; vkCode comes first, which is the only field read.
    ''' </summary>
    Private Structure KeyHookStruct
        Public vkCode As UInteger
        Public scanCode As UInteger
        Public flags As KeyHookFlags
        Public time As UInteger
        Public dwExtraInfo As UIntPtr
    End Structure

    ''' <summary>
    ''' Win32 LLKHF_ flag bits that describe how a low-level key event was produced.
    ''' </summary>
    <Flags()> _
    Private Enum KeyHookFlags As UInteger
        LLKHF_EXTENDED = &H1
        LLKHF_INJECTED = &H10
        LLKHF_ALTDOWN = &H20
        LLKHF_UP = &H80
    End Enum

    Private Declare Auto Function GetModuleHandle Lib "kernel32.dll" (ByVal lpModuleName As String) As Integer

    ''' <summary>
    ''' Two overloads of the same export differ only in delegate type, so the mouse and keyboard
    ''' procedures can each be passed without a cast.
    ''' </summary>
    <DllImport("User32.dll", EntryPoint:="SetWindowsHookEx", CharSet:=CharSet.Auto, CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Function SetWindowsHookEx(ByVal idHook As Integer, ByVal lpfn As KeyProc,
                                             ByVal hInstance As IntPtr, ByVal threadID As Integer) As Integer
    End Function

    <DllImport("User32.dll", EntryPoint:="SetWindowsHookEx", CharSet:=CharSet.Auto, CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Function SetWindowsHookEx(ByVal idHook As Integer, ByVal lpfn As MouseProc,
                                             ByVal hInstance As IntPtr, ByVal threadID As Integer) As Integer
    End Function

    <DllImport("User32.dll", EntryPoint:="CallNextHookEx", CharSet:=CharSet.Auto, CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Function CallNextHookEx(ByVal idHook As Integer, ByVal nCode As Integer,
                                           ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
    End Function

    <DllImport("User32.dll", EntryPoint:="UnhookWindowsHookEx", CharSet:=CharSet.Auto, CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Function UnhookWindowsHookEx(ByVal idHook As Integer) As Boolean
    End Function

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Low-level mouse hook procedure. Negative codes must be passed straight on, and every path
    ''' ends in CallNextHookEx so other hooks in the chain still run.
    ''' </summary>
    Private Function MouseHookProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
        If nCode < 0 Then
            Return CallNextHookEx(hookID, nCode, wParam, lParam)
        End If
        If nCode = 0 Then
            ' &H201 is WM_LBUTTONDOWN; every other mouse message is only passed down the chain.
            If wParam = CType(&H201, IntPtr) Then
                ' Copies the unmanaged event data into mHS so the click point survives after the
                ' callback returns.
                mHS = CType(Marshal.PtrToStructure(lParam, mHS.GetType()), MouseHookStruct)
                ' Modes 1–3 take items from objBookmarkList, and every other mode takes them from
                ' objDropList. The drag flag and a non-blank display text must both be set;
                ' clearing the flag afterwards means one drag yields one drop, however many clicks
                ' follow.
                If bookmarkcheck = 1 Or bookmarkcheck = 2 Or bookmarkcheck = 3 Then
                    If Not objBookmarkList Is Nothing Then
                        If objBookmarkList.IsDataDragfromList Then
                            If objBookmarkList.bookmarkdisp.Trim.Length > 0 Then
                                RaiseEvent MousekDown()
                                objBookmarkList.IsDataDragfromList = False
                            End If
                        End If
                    End If
                ElseIf Not objDropList Is Nothing AndAlso objDropList.IsDataDragfromList Then
                    If objDropList.DropItemdata.Trim.Length > 0 Then
                        RaiseEvent MousekDown()
                        objDropList.IsDataDragfromList = False
                    End If
                End If
            End If
        End If
        Return CallNextHookEx(hookID, nCode, wParam, lParam)
    End Function

    ''' <summary>
    ''' Stops handling the shared MousekDown event and puts the main form's dock panel back into
    ''' DockingWindow document style when this window closes; failures are swallowed so closing
    ''' always completes.
    ''' </summary>
    Private Sub frm_ADTRpt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler MousekDown, AddressOf PNLDIS_Click
        Try
            If Not CType(objMainForm.tbcDocsCont.DocumentStyle, WeifenLuo.WinFormsUI.DocumentStyles) = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow Then
                objMainForm.tbcDocsCont.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frm_ADTRpt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' Starts a separate, highest-priority thread so the hook callback returns quickly;
    ''' ProceddMousedown then queues the Word work onto the UI thread.
    ''' </summary>
    Private Sub PNLDIS_Click() Handles Me.MousekDown
        worker1 = New System.Threading.Thread(AddressOf ProceddMousedown)
        worker1.Priority = ThreadPriority.Highest
        worker1.Start()
    End Sub
    ''' <summary>
    ''' Performs the drop. It blanks the Word range under the click point, types the dragged display
    ''' text at the current selection, then bookmarks the typed span under a numbered name. Any
    ''' exception is swallowed, so a failed drop leaves the document as far as it got.
    ''' </summary>
    Public Sub ProceddMousedown()
        If Me.InvokeRequired Then
            Me.BeginInvoke(New RefreshDelegate(AddressOf ProceddMousedown))
            Return
        End If
        Try
            Dim objDoc As Word.Document = FrmOI.ActiveDocument
            Dim objWordApp As Word.Selection = objDoc.Application.Selection
            ' RangeFromPoint uses the screen coordinates captured by the hook, so the deleted
            ' range is whatever lies under the mouse at the click.
            Dim objWordApp1 As Word.Range = objDoc.ActiveWindow.RangeFromPoint(mHS.pt.x, mHS.pt.y)
            ' Overtype is switched off only for the deletion and then restored, so the user's
            ' Overtype setting is the same afterwards.
            If (objDoc.Application.Options.Overtype = True) Then
                objDoc.Application.Options.Overtype = False
                objWordApp1.Text = ""
                objDoc.Application.Options.Overtype = True
            Else
                objWordApp1.Text = ""
            End If
            Dim ObjWordName As String = ""
            If bookmarkcheck = 1 Or bookmarkcheck = 2 Or bookmarkcheck = 3 Then
                objWordApp.TypeText(objBookmarkList.bookmarkdisp)
                objWordApp = objDoc.Application.Selection
                ' Reconstructs the typed span from the selection end, which TypeText leaves just
                ' after the inserted text. Example: typing "Company Name" (12 characters) that
                ' ends at position 120 gives the range 108–120.
                objWordApp1 = objDoc.Range(objWordApp.Start - objBookmarkList.bookmarkdisp.Length, objWordApp.End)
                ObjWordName = objBookmarkList.bookmarkname
            Else
                objWordApp.TypeText(objDropList.DropItemdata)
            End If
            ' Probes name_1, name_2, … and stops at the first suffix not already present, for at
            ' most Count probes. Example: with Audit_1 and Audit_2 present and enough bookmarks
            ' in the document, the new bookmark is Audit_3.
            Dim bmID As Integer = 1
            If (ObjWordName.Trim.Length > 0) Then
                For I As Integer = 1 To objDoc.Bookmarks.Count
                    If (objDoc.Bookmarks.Exists(ObjWordName & "_" & (bmID))) Then
                        bmID = bmID + 1
                    Else
                        Exit For
                    End If
                Next
            End If
            'Book mark name will be unique because of cross master bookmark
            If (ObjWordName.Trim.Length > 0) Then
                objDoc.Bookmarks.Add(ObjWordName & "_" & (bmID), objWordApp1)
            End If
            ' Resets the source list's pending item so a later stray click cannot insert the same
            ' text again.
            If bookmarkcheck = 1 Or bookmarkcheck = 2 Or bookmarkcheck = 3 Then
                objBookmarkList.bookmarkdisp = ""
                objBookmarkList.bookmarkname = ""
            Else
                objDropList.DropItemdata = ""
                objDropList.DropItemdatatype = 0
            End If
            ' Releases the Range, Selection and Document wrappers this thread obtained, so Word
            ' objects are not held until garbage collection.
            Dim a As Integer = Marshal.ReleaseComObject(objWordApp1)
            Dim b As Integer = Marshal.ReleaseComObject(objWordApp)
            Dim c As Integer = Marshal.ReleaseComObject(objDoc)
            vwDoc.Select()
            Application.DoEvents()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Gives focus back to the working document control and pumps messages; errors are ignored.
    ''' </summary>
    Public Sub RefreshDoc()
        Try
            vwDoc.Select()
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "KeyDown Events"
    Private Shared keyHookType As Integer
    Private Shared keyMessage As Integer
    Private Shared mouseMessage As Integer
    ''' <summary>
    ''' Delegate for the keyboard hook procedure, held in a field for the same lifetime reason as
    ''' mouseProcedureHandle.
    ''' </summary>
    Private delKey As KeyProc = New KeyProc(AddressOf vwDoc_System_OnKeyDown)
    Private hookKeyID As IntPtr = IntPtr.Zero
    Private worker As System.Threading.Thread
    ''' <summary>
    ''' Handles docKeyDown. It starts a low-priority thread to capture the current sentence and
    ''' restarts the 500 ms timer that later triggers the search. The Key argument is not used.
    ''' </summary>
    Private Overloads Sub vwDoc_System_OnKeyDown(ByVal Key As Keys) Handles Me.docKeyDown
        worker = New System.Threading.Thread(AddressOf wdKeyPress)
        worker.Priority = ThreadPriority.Lowest
        worker.Start()
        tmr_Search.Enabled = True
    End Sub
    ''' <summary>
    ''' When the last sentence of the Word selection contains a period, it is treated as finished:
    ''' its start, end and text are stored in a new clsWord and split with SplitWord for FindText to
    ''' use. A sentence without a period leaves the previous objSeleWords in place.
    ''' </summary>
    Private Sub wdKeyPress()
        Try
            Dim objDoc As Word.Document = FrmOI.ActiveDocument
            Dim objWordApp As Word.Selection = objDoc.Application.Selection
            If objWordApp.Sentences.Last.Text.Contains(".") Then
                Dim objNewWords As New clsWord
                objNewWords.StartPos = objWordApp.Sentences.Last.Start
                objNewWords.EndPos = objWordApp.Sentences.Last.End
                objNewWords.Sentance = objWordApp.Sentences.Last.Text
                objNewWords.SplitWord()
                objSeleWords = objNewWords
            End If
            Marshal.ReleaseComObject(objWordApp)
            Dim b As Integer = Marshal.ReleaseComObject(objDoc)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Keyboard hook procedure that turns WM_KEYDOWN (&amp;H100) into a docKeyDown event carrying
    ''' the vkCode as a Keys value. Other codes and messages are passed on unchanged.
    ''' </summary>
    Private Overloads Function vwDoc_System_OnKeyDown(ByVal nCode As Integer, _
                                ByVal wParam As IntPtr, _
                                ByVal lParam As IntPtr) As Integer
        Dim hookStruct As New KeyHookStruct
        If nCode = 0 Then
            If wParam = CType(&H100, IntPtr) Then
                RaiseEvent docKeyDown(CType(CInt(CType(Marshal.PtrToStructure(lParam, hookStruct.GetType), KeyHookStruct).vkCode), Keys))
            End If
        End If
        Return CallNextHookEx(CInt(hookKeyID), nCode, wParam, lParam)
    End Function
#End Region

#Region "New Form Add"

    Private tblRptTbls As DataSet
    Private objWordUtilityBLL As WordUtility_BLL
    Private curNode As TreeNode
    ''' <summary>
    ''' Designer data loaded by FillRptTables; its tbl_DataFill table maps a Field_ID to the control
    ''' type and import settings that GetData reads.
    ''' </summary>
    Friend dsWordData As DataSet
    ''' <summary>
    ''' Company data for CompanyID loaded by BindClientCompany; GetData and FillWebcomboData read
    ''' lookup, category, instrument and corporate tables from it.
    ''' </summary>
    Private dsClientData As DataSet
    ''' <summary>
    ''' Alias of vwDoc set by AddNewDocument; every working-document method goes through it and
    ''' fails while it is still Nothing.
    ''' </summary>
    Private FrmOI As AxDSOFramer.AxFramerControl
    ''' <summary>
    ''' Alias of vwPreview set by AddNewDocumentPreview; the preview methods read and save through
    ''' it.
    ''' </summary>
    Private Preview As AxDSOFramer.AxFramerControl

    ''' <summary>
    ''' Passed unchanged to objBookmarkList.Finditem together with the captured sentence.
    ''' </summary>
    Public strsentance As String = ""
    ''' <summary>
    ''' Last finished sentence captured by wdKeyPress; FindText does nothing while it is Nothing.
    ''' </summary>
    Private objSeleWords As clsWord
    ''' <summary>
    ''' Mode from SendOption. Values 1, 2 and 3 route drops and searches through objBookmarkList,
    ''' and any other value routes drops through objDropList with no sentence search.
    ''' </summary>
    Private bookmarkcheck As Integer
    Private strBookmarkName As String = ""
    Private TemplateId As Integer = 0


    ''' <summary>
    ''' Sets the mode and template, then loads designer and company data; call it before dropping
    ''' items or filling bookmarks, because GetData returns an empty table while dsWordData is
    ''' Nothing.
    ''' </summary>
    Public Sub SendOption(ByVal FileType As Integer, ByVal TemplateId As Integer)
        bookmarkcheck = FileType
        Me.TemplateId = TemplateId
        FillRptTables()
        BindClientCompany()
    End Sub

    Private Sub FillRptTables()
        objWordUtilityBLL = New WordUtility_BLL
        dsWordData = objWordUtilityBLL.GetDesignerData
        objWordUtilityBLL = Nothing
    End Sub

    ''' <summary>
    ''' Loads the company detail set for CompanyID into dsClientData, replacing any earlier set.
    ''' </summary>
    Private Sub BindClientCompany()
        Dim objClient As New CompanyMaster
        dsClientData = objClient.GetDataCompanyDetailWordUtil(CompanyID)
        objClient = Nothing
    End Sub

    ''' <summary>
    ''' Empties the text of every section of the working document, then returns to the Working tab.
    ''' A missing document is ignored, but the tab switch still happens.
    ''' </summary>
    Public Sub ClearWordDocument()
        Try
            Dim objDoc As Word.Document = FrmOI.ActiveDocument
            For Each aSection As Word.Section In objDoc.Sections
                aSection.Range.Text = ""
            Next
        Catch ex As Exception
        End Try
        tbcDocsCont.SelectedTab = tbDoc1
        vwDoc.Select()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Same clearing as ClearWordDocument, applied to the preview document and the preview tab.
    ''' </summary>
    Public Sub ClearWordDocumentPreview()
        Try
            Dim objDoc As Word.Document = Preview.ActiveDocument
            For Each aSection As Word.Section In objDoc.Sections
                aSection.Range.Text = ""
            Next
        Catch ex As Exception
        End Try
        tbcDocsCont.SelectedTab = tbDoc2
        vwPreview.Select()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Shows the working tab, binds FrmOI to vwDoc and creates a blank Word document. Creation
    ''' errors are swallowed, so FrmOI is bound even if no document was created.
    ''' </summary>
    Public Sub AddNewDocument()
        AddTabAndActivate()

        FrmOI = vwDoc
        Try
            FrmOI.CreateNew("Word.Document")
        Catch ex As Exception
        End Try
        vwDoc.Select()
        Application.DoEvents()
    End Sub
    Public Sub AddNewDocumentPreview()
        AddTabAndActivatePreview()

        Preview = vwPreview
        Try
            Preview.CreateNew("Word.Document")
        Catch ex As Exception
        End Try
        vwPreview.Select()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Re-adds tbDoc1, which CloseDoc removes, and renames it "Document". The control hides its
    ''' menu and title bars, raises events so OnDocumentOpened runs, and keeps Word's UI active when
    ''' the application loses focus.
    ''' </summary>
    Private Sub AddTabAndActivate()
        Dim tbnew As TabPage
        Dim vw As AxDSOFramer.AxFramerControl

        tbnew = tbDoc1
        tbnew.Text = "Document"
        tbcDocsCont.Controls.Add(tbnew)
        tbcDocsCont.SelectedTab = tbnew

        vw = vwDoc
        vw.Menubar = False
        vw.Titlebar = False
        vw.EventsEnabled = True
        vw.ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoKeepUIActiveOnAppDeactive

        vw.Select()
    End Sub
    ''' <summary>
    ''' Preview counterpart of AddTabAndActivate, applied to tbDoc2 and vwPreview.
    ''' </summary>
    Public Sub AddTabAndActivatePreview()
        Dim tbnew As TabPage
        Dim vw As AxDSOFramer.AxFramerControl

        tbnew = tbDoc2
        tbnew.Text = "WordPreview"
        tbcDocsCont.Controls.Add(tbnew)
        tbcDocsCont.SelectedTab = tbnew

        vw = vwPreview
        vw.Menubar = False
        vw.Titlebar = False
        vw.EventsEnabled = True
        vw.ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoKeepUIActiveOnAppDeactive

        vw.Select()
    End Sub
    ''' <summary>
    ''' Installs the global mouse hook each time a working document opens, with thread id 0 so
    ''' clicks anywhere on the desktop reach MouseHookProc. A zero handle raises an exception. The
    ''' view is then set to 100% print layout.
    ''' </summary>
    Private Sub vwDoc_OnDocumentOpened(ByVal sender As Object, ByVal e As AxDSOFramer._DFramerCtlEvents_OnDocumentOpenedEvent) Handles vwDoc.OnDocumentOpened
        hookID = SetWindowsHookEx(WH_MOUSE_LL, mouseProcedureHandle, _
                                   CType(GetModuleHandle( _
                                   Process.GetCurrentProcess.MainModule.ModuleName), IntPtr), 0)

        If CType(hookID, IntPtr) = IntPtr.Zero Then
            Throw New Exception("Installing hook failed")
        End If

        Dim objDoc As Word.Document = FrmOI.ActiveDocument
        objDoc.ActiveWindow.View.Zoom.Percentage = 100
        objDoc.ActiveWindow.View.Type = Word.WdViewType.wdPrintView
        Dim ret As Integer = Marshal.ReleaseComObject(objDoc)
    End Sub
    ''' <summary>
    ''' Starts from the first line and, for each "____" run that Find locates, sets the highlight to
    ''' index 0. Each successful Execute moves objRng onto the match, so the loop advances through
    ''' the document until no match remains.
    ''' </summary>
    Private Sub Singleine()
        Dim objDoc As Word.Document = FrmOI.ActiveDocument
        Dim objRng As Word.Range
        Dim objWordApp As Word.Selection = objDoc.Application.Selection
        objRng = objWordApp.Range
        objRng = objDoc.Application.Selection.GoTo(What:=Word.WdGoToItem.wdGoToLine, Which:=Word.WdGoToDirection.wdGoToFirst)
        With objRng.Find
            .ClearFormatting()
            While .Execute(FindText:="____")
                objRng.HighlightColorIndex = 0
            End While
        End With
        Dim a As Integer = Marshal.ReleaseComObject(objWordApp)
        Dim b As Integer = Marshal.ReleaseComObject(objDoc)
    End Sub


    ''' <summary>
    ''' Runs on a pool thread, where InvokeRequired is true, so FindText is queued onto the UI
    ''' thread with BeginInvoke and DoWork returns at once.
    ''' </summary>
    Private Sub bkw_Search_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_Search.DoWork
        If Me.InvokeRequired Then
            Me.BeginInvoke(New SearchDelegate(AddressOf FindText))
        Else
            FindText()
        End If
    End Sub

    Private Sub bkw_Search_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkw_Search.RunWorkerCompleted
    End Sub

    ''' <summary>
    ''' One-shot debounce: the timer stops itself and starts the search once per key burst.
    ''' RunWorkerAsync needs the worker to be idle.
    ''' </summary>
    Private Sub tmr_Search_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Search.Tick
        tmr_Search.Enabled = False
        bkw_Search.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Hands the captured sentence to objBookmarkList.Finditem in modes 1, 2 and 3 alike; any other
    ''' mode, or a missing list or sentence, does nothing.
    ''' </summary>
    Private Sub FindText()
        If Not objSeleWords Is Nothing Then
            If bookmarkcheck = 1 Then
                If Not objBookmarkList Is Nothing Then
                    objBookmarkList.Finditem(objSeleWords, strsentance)
                End If
            ElseIf bookmarkcheck = 3 Then
                If Not objBookmarkList Is Nothing Then
                    objBookmarkList.Finditem(objSeleWords, strsentance)
                End If
            ElseIf bookmarkcheck = 2 Then
                If Not objBookmarkList Is Nothing Then
                    objBookmarkList.Finditem(objSeleWords, strsentance)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Replaces the word range NewWordStartPos–NewWordEndPos with bookmarkdisp plus a period, then
    ''' bookmarks the text without the period. It assumes the Word selection sits at NewWordStartPos
    ''' once the range is emptied, since TypeText writes at the selection.
    ''' </summary>
    Public Sub ReplaceTextTemplate(ByVal objSeleWords As clsWord, ByVal bookmarkname As String, ByVal bookmarkdisp As String)
        Dim objDoc As Word.Document = FrmOI.ActiveDocument
        Dim objRng As Word.Range
        Dim objWordApp As Word.Selection = objDoc.Application.Selection
        objRng = objDoc.Range(objSeleWords.NewWordStartPos, objSeleWords.NewWordEndPos)

        If (objDoc.Application.Options.Overtype = True) Then
            objDoc.Application.Options.Overtype = False
            objRng.Text = ""
            objDoc.Application.Options.Overtype = True
        Else
            objRng.Text = ""
        End If
        objWordApp.TypeText(bookmarkdisp & ".")
        ' Example: with NewWordStartPos 200 and "Auditor Name" (12 characters), the bookmark
        ' covers 200–212 and the period at 212 stays outside it.
        objRng = objDoc.Range(objSeleWords.NewWordStartPos, objSeleWords.NewWordStartPos + bookmarkdisp.Length)
        'Book mark name will be unique because of cross master bookmark
        Dim bmID As Integer = 1
        For I As Integer = 1 To objDoc.Bookmarks.Count
            If (objDoc.Bookmarks.Exists(bookmarkname & "_" & (bmID))) Then
                bmID = bmID + 1
            Else
                Exit For
            End If
        Next
        ' A blank bookmarkname skips the bookmark but leaves the typed text in place.
        If (bookmarkname.Trim.Length > 0) Then
            objDoc.Bookmarks.Add(bookmarkname & "_" & (bmID), objRng)
        End If

        Marshal.ReleaseComObject(objRng)
        Dim a As Integer = Marshal.ReleaseComObject(objWordApp)
        Dim b As Integer = Marshal.ReleaseComObject(objDoc)
        vwDoc.Select()
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Like ReplaceTextTemplate, except that the inserted text is NewSenttoRep and the bookmark
    ''' prefix comes from BookMarkType.
    ''' </summary>
    Public Sub ReplaceText(ByVal objSeleWords As clsWord, ByVal BookMarkType As Integer)
        Dim objDoc As Word.Document = FrmOI.ActiveDocument
        Dim objRng As Word.Range
        Dim objWordApp As Word.Selection = objDoc.Application.Selection
        objRng = objDoc.Range(objSeleWords.NewWordStartPos, objSeleWords.NewWordEndPos)
        If (objDoc.Application.Options.Overtype = True) Then
            objDoc.Application.Options.Overtype = False
            objRng.Text = ""
            objDoc.Application.Options.Overtype = True
        Else
            objRng.Text = ""
        End If
        objWordApp.TypeText(objSeleWords.NewSenttoRep & ".")
        objRng = objDoc.Range(objSeleWords.NewWordStartPos, objSeleWords.NewWordStartPos + objSeleWords.NewSenttoRep.Length)
        'Book mark name will be unique because of cross master bookmark
        Dim ObjWordName As String = ""
        Dim bmID As Integer = 1
        ' Type 3 gives "Bm_ipo_", 2 gives "BM_pvo_" and 1 gives "BM_pbo_". Each prefix already
        ' ends in an underscore, so the number is appended directly; for example, if BM_pbo_1
        ' exists the next is BM_pbo_2. Any other type inserts the text with no bookmark.
        If BookMarkType = 3 Then
            ObjWordName = "Bm_ipo_"
            For I As Integer = 1 To objDoc.Bookmarks.Count
                If (objDoc.Bookmarks.Exists(ObjWordName & (bmID))) Then
                    bmID = bmID + 1
                Else
                    Exit For
                End If
            Next
        ElseIf BookMarkType = 2 Then
            ObjWordName = "BM_pvo_"
            For I As Integer = 1 To objDoc.Bookmarks.Count
                If (objDoc.Bookmarks.Exists(ObjWordName & (bmID))) Then
                    bmID = bmID + 1
                Else
                    Exit For
                End If
            Next
        ElseIf BookMarkType = 1 Then
            ObjWordName = "BM_pbo_"
            For I As Integer = 1 To objDoc.Bookmarks.Count
                If (objDoc.Bookmarks.Exists(ObjWordName & (bmID))) Then
                    bmID = bmID + 1
                Else
                    Exit For
                End If
            Next
        End If
        If (ObjWordName.Trim.Length > 0) Then
            objDoc.Bookmarks.Add(ObjWordName & (bmID), objRng)
        End If
        Dim a As Integer = Marshal.ReleaseComObject(objRng)
        Dim b As Integer = Marshal.ReleaseComObject(objWordApp)
        Dim c As Integer = Marshal.ReleaseComObject(objDoc)
        vwDoc.Select()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Removes the mouse hook installed in vwDoc_OnDocumentOpened, so clicks stop being watched
    ''' once the document closes.
    ''' </summary>
    Private Sub vwDoc_OnDocumentClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles vwDoc.OnDocumentClosed
        If CType(hookID, IntPtr) <> IntPtr.Zero Then
            Dim ret As Boolean = UnhookWindowsHookEx(hookID)
        End If
    End Sub

    Private Sub frm_ADTRpt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        tbcDocsCont.SelectedTab = tbDoc1
        vwDoc.Select()
    End Sub

    ''' <summary>
    ''' Closes the working document and removes its tab; AddTabAndActivate is what brings the tab
    ''' back.
    ''' </summary>
    Public Sub CloseDoc()
        Try
            FrmOI.Close()
            tbcDocsCont.Controls.Remove(tbDoc1)
            tbcDocsCont.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub vwDoc_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vwDoc.VisibleChanged
        Try
            vwDoc.Select()
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the working document to docfilename, passing False as the second Save argument, then
    ''' closes it; any error is passed on to the caller.
    ''' </summary>
    Public Sub SaveDocument(ByVal docfilename As String)
        Try
            Dim misValue As Object
            misValue = Type.Missing
            FrmOI.Save(docfilename, False, misValue, misValue)
            FrmOI.Close()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Saves to docfilename with True as the second Save argument and leaves the document open.
    ''' </summary>
    Public Sub SaveDocumentResolutionMaster(ByVal docfilename As String)
        Try
            Dim misValue As Object
            misValue = Type.Missing
            FrmOI.Save(docfilename, True, misValue, misValue)

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub SaveDocumentResolutionMasterPreview(ByVal docfilename As String)
        Try
            Dim misValue As Object
            misValue = Type.Missing
            Preview.Save(docfilename, True, misValue, misValue)

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Loads docfilename into the working control with layout suspended, then shows the Working
    ''' tab. Open errors are swallowed.
    ''' </summary>
    Public Sub OpenDocument(ByVal docfilename As String)
        Try
            FrmOI.SuspendLayout()
            FrmOI.Open(docfilename)
            FrmOI.ResumeLayout()
            tbcDocsCont.SelectedTab = tbDoc1
            vwDoc.Select()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub OpenDocumentBMPreview(ByVal docfilename As String)
        Try
            Preview.SuspendLayout()
            Preview.Open(docfilename)
            Preview.ResumeLayout()
            tbcDocsCont.SelectedTab = tbDoc2
            vwPreview.Select()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Inserts docfilename at the preview selection instead of replacing the document, so repeated
    ''' calls append files one after another.
    ''' </summary>
    Public Sub OpenDocumentPreview(ByVal docfilename As String)
        Try
            Dim objDoc As Word.Document = Preview.ActiveDocument
            objDoc.Application.Selection.InsertFile(docfilename)
            Dim a As Integer = Marshal.ReleaseComObject(objDoc)
            tbcDocsCont.SelectedTab = tbDoc2
            vwPreview.Select()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Despite the name, writes to each section's primary footer (index 1): the whole footer text
    ''' becomes "CONFIDENTIAL" in blue, 28 pt, replacing anything already there.
    ''' </summary>
    Public Sub AddHeader()
        Dim rngHeadFoot As Word.Range
        Dim docActive As Word.Document = Preview.ActiveDocument
        For Each aSection As Word.Section In docActive.Sections
            'Set the footer text
            rngHeadFoot = aSection.Footers(1).Range
            rngHeadFoot.Font.ColorIndex = Word.WdColorIndex.wdBlue
            rngHeadFoot.Font.Size = 28
            rngHeadFoot.Text = "CONFIDENTIAL"
        Next
        Dim a As Integer = Marshal.ReleaseComObject(docActive)
    End Sub

    ''' <summary>
    ''' Selects the named bookmark's range in the working document; an unknown name changes nothing.
    ''' </summary>
    Public Sub ShowBookMarkSelection(ByVal Bookmarkname As String)
        Try
            Dim objDoc As Word.Document = FrmOI.ActiveDocument
            Dim arrBMs As Word.Bookmarks = objDoc.Bookmarks
            If arrBMs.Exists(Bookmarkname) Then
                arrBMs.Item(Bookmarkname).Range.Select()
            End If
            Marshal.ReleaseComObject(objDoc)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Copies bookmarks into an ArrayList and bubble-sorts them by Range.Start, so the earliest
    ''' position in the document comes first.
    ''' </summary>
    Private Function GetSortedClientBookmark(ByVal myBKMarks As Word.Bookmarks) As ArrayList
        'Add it in ArrayList
        Dim colBk As New ArrayList
        For I As Integer = 1 To myBKMarks.Count - 1
            colBk.Add(myBKMarks.Item(I))
        Next

        'Sort the bookmark acc to their postion
        Dim temp As Word.Bookmark
        For I As Integer = 1 To colBk.Count
            For J As Integer = 0 To colBk.Count - I - 1
                If (colBk(J).Range.Start > colBk(J + 1).Range.Start) Then
                    temp = colBk(J)
                    colBk(J) = colBk(J + 1)
                    colBk(J + 1) = temp
                End If
            Next
        Next
        Return colBk
    End Function
    ''' <summary>
    ''' In-place Hoare-style quicksort by Range.Start with a middle pivot. Example: starts
    ''' [50,10,30] give pivot 10, one swap yields [10,50,30], the right part recurses with pivot 50
    ''' and swaps to [10,30,50].
    ''' </summary>
    Private Sub QSort(ByVal list As List(Of Word.Bookmark), ByVal left As Integer, ByVal right As Integer)
        'remember these two
        Dim lft As Integer = left
        Dim rgt As Integer = right

        'obtain the pivot element
        Dim pivot As Word.Bookmark = list(((left + right) \ 2))

        Do
            'find the values which need to be swap
            While list(lft).Range.Start < pivot.Range.Start
                lft += 1
            End While

            While pivot.Range.Start < list(rgt).Range.Start
                rgt -= 1
            End While
            'swap them
            If lft <= rgt Then
                Dim tmp As Word.Bookmark = list(lft)
                list(lft) = list(rgt)
                list(rgt) = tmp

                'mark new pointers
                lft += 1
                rgt -= 1
            End If
        Loop While lft <= rgt
        'recursion call
        If left < rgt Then
            QSort(list, left, rgt)
        End If

        If lft < right Then
            QSort(list, lft, right)
        End If
    End Sub
    ''' <summary>
    ''' Holds the list most recently built by GetClientBookmarkwithpos.
    ''' </summary>
    Dim DocBookMarks As List(Of Word.Bookmark)

    ''' <summary>
    ''' Keeps only bookmarks whose text is not blank and orders them by document position, so
    ''' GetData lays out dialog fields in reading order.
    ''' </summary>
    Private Function GetClientBookmarkwithpos(ByVal bookmarkarray As Word.Bookmarks) As List(Of Word.Bookmark)
        DocBookMarks = New List(Of Word.Bookmark)
        For I As Integer = 1 To bookmarkarray.Count
            If bookmarkarray.Item(I).Range.Text.Trim.Length > 0 Then
                DocBookMarks.Add(bookmarkarray.Item(I))
            End If
        Next
        ' put sort code
        QSort(DocBookMarks, 0, DocBookMarks.Count - 1)
        Return DocBookMarks
    End Function

    ''' <summary>
    ''' Fills every non-blank bookmark whose name GetData resolves with the resolved value plus a
    ''' period. An empty or cancelled result leaves the document untouched. Returns the flag GetData
    ''' sets through its ByRef argument.
    ''' </summary>
    Public Function ReplaceDocument() As Boolean
        Dim Ifexists As Boolean = False
        Try
            Dim objDoc As Word.Document = FrmOI.ActiveDocument
            Dim bookmarkarray As Word.Bookmarks = objDoc.Bookmarks
            Dim a As Integer = Marshal.ReleaseComObject(objDoc)
            Dim htdata As Hashtable = GetData(GetClientBookmarkwithpos(bookmarkarray), Ifexists)
            If Not htdata Is Nothing Then
                If htdata.Count > 0 Then
                    objDoc = FrmOI.ActiveDocument
                    For Each objBookMark As Word.Bookmark In New List(Of Word.Bookmark)(objDoc.Bookmarks.Cast(Of Word.Bookmark)())
                        If (objBookMark.Range.Text.Trim.Length > 0) Then
                            If (htdata.Contains(objBookMark.Name)) Then
                                Dim bkName As String = objBookMark.Name
                                Dim bkRange As Word.Range = objBookMark.Range
                                bkRange.Text = htdata(bkName.Trim) & "."
                                objDoc.Bookmarks.Add(bkName, bkRange)
                            End If
                        End If
                    Next
                    Marshal.ReleaseComObject(objDoc)
                End If
            End If
        Catch ex As Exception
        End Try

        Return Ifexists
    End Function
    ''' <summary>
    ''' Same replacement rule as ReplaceDocument, but the caller supplies the name-to-value table
    ''' instead of GetData.
    ''' </summary>
    Public Sub ReplaceDocumentwithBM(ByVal bookmarkwithdata As Hashtable)
        Try
            Dim objDoc As Word.Document = FrmOI.ActiveDocument
            Dim bookmarkarray As Word.Bookmarks = objDoc.Bookmarks
            Marshal.ReleaseComObject(objDoc)
            If Not bookmarkwithdata Is Nothing Then
                If bookmarkwithdata.Count > 0 Then
                    objDoc = FrmOI.ActiveDocument
                    For Each objBookMark As Word.Bookmark In New List(Of Word.Bookmark)(objDoc.Bookmarks.Cast(Of Word.Bookmark)())
                        If (objBookMark.Range.Text.Trim.Length > 0) Then
                            If (bookmarkwithdata.Contains(objBookMark.Name)) Then
                                Dim bkName As String = objBookMark.Name
                                Dim bkRange As Word.Range = objBookMark.Range
                                bkRange.Text = bookmarkwithdata(bkName.Trim) & "."
                                objDoc.Bookmarks.Add(bkName, bkRange)
                            End If
                        End If
                    Next
                    Dim a As Integer = Marshal.ReleaseComObject(objDoc)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the table cell marked by the "directorsproudpreparing" bookmark from late-bound items
    ''' exposing DataName, DataValue and DataType. Only items named "DirectorName" count, and
    ''' _ifcell limits the row insertion to the first matching bookmark.
    ''' </summary>
    Public Sub ReplaceDocumentwithDP(ByVal tblDirPre As Object)
        Try
            Dim objDoc As Word.Document = FrmOI.ActiveDocument
            Dim bookmarkarray As Word.Bookmarks = objDoc.Bookmarks
            Dim a As Integer = Marshal.ReleaseComObject(objDoc)
            objDoc = FrmOI.ActiveDocument
            Dim _ifcell As Boolean = False
            Dim _NoRow As Integer = 1
            For Each objBookMark As Word.Bookmark In objDoc.Bookmarks
                If objBookMark.Name.Trim.ToLower = "directorsproudpreparing" Then
                    Dim objTable As Word.Table = objBookMark.Range.Tables.Item(1)
                    Dim rowNum As Integer = objBookMark.Range.Cells.Item(1).RowIndex
                    Dim colNum As Integer = objBookMark.Range.Cells.Item(1).ColumnIndex
                    If Not _ifcell Then
                        ' Each director reserves three rows. Example: two directors give _NoRow 5,
                        ' so four rows are inserted below the bookmark row, and names go to rows r
                        ' and r+3, with DataType in the next column.
                        For Each ritem As Object In tblDirPre
                            If ritem.DataName = "DirectorName" Then _NoRow = _NoRow + 2
                        Next
                        For i As Integer = _NoRow - 1 To 1 Step -1
                            _ifcell = True
                            objBookMark.Range.Rows.Select()
                            objBookMark.Application.Selection.InsertRowsBelow()
                        Next
                        Dim currR As Integer = rowNum
                        For Each ritem As Object In tblDirPre
                            If ritem.DataName = "DirectorName" Then
                                objTable.Cell(currR, colNum).Range.Text = ConvertCase(CheckStr(ritem.DataValue).Trim)
                                objTable.Cell(currR, colNum + 1).Range.Text = ConvertCase(CheckStr(ritem.DataType).Trim)
                                currR = currR + 3
                            End If
                        Next
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' DataTable counterpart for the "directorsauditcommittee" bookmark, reading the DirectorName
    ''' and Designation columns.
    ''' </summary>
    Public Sub ReplaceDocumentwithOI(ByVal tblDirPre As System.Data.DataTable)
        Try
            Dim objDoc As Word.Document = FrmOI.ActiveDocument
            Dim bookmarkarray As Word.Bookmarks = objDoc.Bookmarks
            Dim a As Integer = Marshal.ReleaseComObject(objDoc)

            objDoc = FrmOI.ActiveDocument
            Dim _ifcell As Boolean = False
            Dim _NoRow As Integer = 1
            For Each objBookMark As Word.Bookmark In objDoc.Bookmarks
                If objBookMark.Name.Trim.ToLower = "directorsauditcommittee" Then
                    Dim objTable As Word.Table = objBookMark.Range.Tables.Item(1)
                    Dim rowNum As Integer = objBookMark.Range.Cells.Item(1).RowIndex
                    Dim colNum As Integer = objBookMark.Range.Cells.Item(1).ColumnIndex
                    If Not _ifcell Then
                        ' Inserts three rows per director after the first, as writes go to every third
                        ' row. Example: three rows insert six table rows and write at r, r+3 and r+6.
                        _NoRow = tblDirPre.Rows.Count * 3 - 2
                        For i As Integer = _NoRow - 1 To 1 Step -1
                            _ifcell = True
                            objBookMark.Range.Rows.Select()
                            objBookMark.Application.Selection.InsertRowsBelow()
                        Next
                        Dim currR As Integer = rowNum
                        For Each ritem As DataRow In tblDirPre.Rows
                            objTable.Cell(currR, colNum).Range.Text = ConvertCase(CheckStr(ritem.Item("DirectorName")).Trim)
                            objTable.Cell(currR, colNum + 1).Range.Text = ConvertCase(CheckStr(ritem.Item("Designation")).Trim)
                            currR = currR + 3
                        Next
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same fill as ReplaceDocument without returning the flag.
    ''' </summary>
    Public Sub GetDocumentBookmark()
        Dim Ifexists As Boolean = False
        Try
            Dim objDoc As Word.Document = FrmOI.ActiveDocument
            Dim bookmarkarray As Word.Bookmarks = objDoc.Bookmarks
            Dim a As Integer = Marshal.ReleaseComObject(objDoc)
            Dim htdata As Hashtable = GetData(GetClientBookmarkwithpos(bookmarkarray), Ifexists)
            If Not htdata Is Nothing Then
                If htdata.Count > 0 Then
                    objDoc = FrmOI.ActiveDocument
                    For Each objBookMark As Word.Bookmark In New List(Of Word.Bookmark)(objDoc.Bookmarks.Cast(Of Word.Bookmark)())
                        If (objBookMark.Range.Text.Trim.Length > 0) Then
                            If (htdata.Contains(objBookMark.Name)) Then
                                Dim bkName As String = objBookMark.Name
                                Dim bkRange As Word.Range = objBookMark.Range
                                bkRange.Text = htdata(bkName.Trim) & "."
                                objDoc.Bookmarks.Add(bkName, bkRange)
                            End If
                        End If
                    Next
                    Dim b As Integer = Marshal.ReleaseComObject(objDoc)
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Type 3 (default) gives proper case, 2 lowercase and 1 uppercase; any other type returns
    ''' Nothing. Example: "JOHN SMITH" becomes "John Smith".
    ''' </summary>
    Private Function ConvertCase(ByVal _str As String, Optional ByVal _type As Integer = 3) As String
        Select Case _type
            Case 3
                ConvertCase = StrConv(_str, VbStrConv.ProperCase)
            Case 2
                ConvertCase = StrConv(_str, VbStrConv.Lowercase)
            Case 1
                ConvertCase = StrConv(_str, VbStrConv.Uppercase)
        End Select
    End Function

#End Region

#Region "General Functions"
    ''' <summary>
    ''' Builds a bookmark-name-to-text table. Fields matched under the "No" branch are filled
    ''' directly from company data; the other fields get a label, input and text combo on a runtime
    ''' dialog, and what the user confirms there is merged in. Cancelling the dialog discards
    ''' everything and returns an empty table.
    ''' </summary>
    Private Function GetData(ByVal BookMarkList As List(Of Word.Bookmark), ByRef boolExists As Boolean) As Hashtable
        Dim _direxp As frm_RuntimeformBM
        boolExists = False
        Dim _hstdata As New Hashtable
        Dim _bmname As String = ""
        If Not dsWordData Is Nothing Then
            If Not dsWordData.Tables(TWordUtilitySM.tbl_DataFill) Is Nothing Then
                _direxp = New frm_RuntimeformBM
                ' _rx counts the controls added, starting at 3; each dialog field adds three, so a
                ' value above 3 means the dialog has something to show.
                Dim _rx As Integer = 3
                Dim _ptX1 As Drawing.Point
                Dim _ptx2 As Drawing.Point
                Dim _pttextX As Drawing.Point

                ' Column layout: labels start at (10,15) and move down 25; inputs start at (15,55)
                ' and text combos at (33,15), each moving down 30.
                _ptX1 = New Drawing.Point(10, 15)
                _ptx2 = New Drawing.Point(15, 55)
                _pttextX = New Drawing.Point(33, 15)
                _direxp.ControlHash = New Hashtable
                For Each BM As Word.Bookmark In BookMarkList
                    Try
                        ' Field_ID is the text between the fifth character and the last
                        ' underscore. Example: "ABC_Field1_2" gives "Field1". A name with no such
                        ' underscore makes Substring throw, and the Catch skips only that
                        ' bookmark.
                        _bmname = BM.Name.Substring(4, BM.Name.LastIndexOf("_") - 4)
                        Dim dr() As DataRow = dsWordData.Tables(TWordUtilitySM.tbl_DataFill).Select("Field_ID ='" & _bmname & "' ")
                        If dr.Length > 0 Then
                            ' Rows for which CompInt matches Disp_Import against "No" are resolved
                            ' here without the dialog; every other row goes to the
                            ' control-building branch below.
                            If CompInt(CheckStr(dr(0)("Disp_Import")), "No") Then
                                Dim lookType As Object = CheckStr(dr(0)("Control_Type"))
                                If lookType = "Entry Box" Then
                                    If Not _hstdata.Contains(BM.Name) Then
                                        _hstdata.Add(BM.Name, ConvertCase(DispCaption))
                                    End If

                                ElseIf lookType = "Lookup" Then
                                    If Not dsClientData Is Nothing Then
                                        If Not dsClientData.Tables(TWordUtilitySM.tbl_LookupData) Is Nothing Then
                                            If dsClientData.Tables(TWordUtilitySM.tbl_LookupData).Rows.Count > 0 Then
                                                If Not _hstdata.Contains(BM.Name) Then
                                                    ' Lookup fields always take Apval1 from the first
                                                    ' lookup row, so every such bookmark receives the
                                                    ' same value.
                                                    _hstdata.Add(BM.Name, CheckStr(dsClientData.Tables(TWordUtilitySM.tbl_LookupData).Rows(0)(TFields_Map.Apval1)))
                                                End If
                                            End If
                                        End If
                                    End If
                                ElseIf lookType = "Table" Then
                                    If Not dsClientData Is Nothing Then
                                        If Not dsClientData.Tables(TWordUtilitySM.tbl_LookupCatTbl) Is Nothing Then
                                            If dsClientData.Tables(TWordUtilitySM.tbl_LookupCatTbl).Rows.Count > 0 Then
                                                ' Table fields join the non-blank col1–col4 values,
                                                ' each followed by a period, then the GetDate1 text,
                                                ' the GetNumberFormat text and col7, and put the
                                                ' result in proper case.
                                                Dim _dr() As DataRow = dsClientData.Tables(TWordUtilitySM.tbl_LookupLinkTbl).Select(Quote & dsClientData.Tables(TWordUtilitySM.tbl_LookupData).Rows(0)(TFields.Data_Category) & Quote)
                                                If _dr.Length > 0 Then
                                                    Dim _str As String = ""
                                                    If CheckStr(_dr(0)(TTabl_Map.col1_name)).Trim.Length > 0 Then
                                                        _str = CheckStr(_dr(0)(TTabl_Map.col1_name)).Trim & "."
                                                    End If
                                                    If CheckStr(_dr(0)(TTabl_Map.col2_name)).Trim.Length > 0 Then
                                                        _str = _str & CheckStr(_dr(0)(TTabl_Map.col2_name)).Trim & "."
                                                    End If
                                                    If CheckStr(_dr(0)(TTabl_Map.col3_name)).Trim.Length > 0 Then
                                                        _str = _str & CheckStr(_dr(0)(TTabl_Map.col3_name)).Trim & "."
                                                    End If

                                                    If CheckStr(_dr(0)(TTabl_Map.col4_name)).Trim.Length > 0 Then
                                                        _str = _str & CheckStr(_dr(0)(TTabl_Map.col4_name)).Trim & "."
                                                    End If
                                                    _str = _str & GetDate1(CInt(CheckStr(_dr(0)(TTabl_Map.col5_dtype)))).Trim & "."
                                                    _str = _str & GetNumberFormat(CInt((CheckStr(_dr(0)(TTabl_Map.col6_dtype))))).Trim
                                                    _str = _str & CheckStr(_dr(0)(TTabl_Map.col7_name)).Trim & "."
                                                    If Not _hstdata.Contains(BM.Name) Then
                                                        _hstdata.Add(BM.Name, ConvertCase(_str))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                ElseIf lookType = "Query" Then
                                    If Not dsClientData Is Nothing Then
                                        If Not dsClientData.Tables(TWordUtilitySM.tbl_InstrumentTbl) Is Nothing Then
                                            If dsClientData.Tables(TWordUtilitySM.tbl_InstrumentTbl).Rows.Count > 0 Then
                                                ' Query fields find the instrument row whose
                                                ' InstrumentID matches the first category row, then
                                                ' join its label, numbers, date, formatted
                                                ' denomination and name in the same way as the Table
                                                ' case.
                                                Dim _dr() As DataRow = dsClientData.Tables(TWordUtilitySM.tbl_InstrumentDataLookup).Select("InstrumentID = '" & dsClientData.Tables(TWordUtilitySM.tbl_LookupCatTbl).Rows(0)("InstrumentID") & "'")
                                                If _dr.Length > 0 Then
                                                    Dim _str As String = ""
                                                    If CheckStr(_dr(0)(TFields_InstrumentMaster.InstroLabel)).Trim.Length > 0 Then
                                                        _str = CheckStr(_dr(0)(TFields_InstrumentMaster.InstroLabel)).Trim & "."
                                                    End If
                                                    If CheckStr(_dr(0)("InstrumentNumber")).Trim.Length > 0 Then
                                                        _str = _str & CheckStr(_dr(0)("InstrumentNumber")).Trim & "."
                                                    End If
                                                    If CheckStr(_dr(0)("SeriseNumber")).Trim.Length > 0 Then
                                                        _str = _str & CheckStr(_dr(0)("SeriseNumber")).Trim & "."
                                                    End If

                                                    If CheckStr(_dr(0)("DenominationValue")).Trim.Length > 0 Then
                                                        _str = _str & CheckStr(_dr(0)("DenominationValue")).Trim & "."
                                                    End If
                                                    _str = _str & GetDate1(CInt(CheckStr(_dr(0)(TFields.ExpiryDate)))).Trim & "."
                                                    _str = _str & GetNumberFormat(CInt((CheckStr(_dr(0)(TFields.Denomination))))).Trim
                                                    _str = _str & CheckStr(_dr(0)(TFields_InstrumentMaster.InstrumentName)).Trim
                                                    If Not _hstdata.Contains(BM.Name) Then
                                                        _hstdata.Add(BM.Name, ConvertCase(_str))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                ' A check box field appears only when its DefaultValue is "1" or
                                ' "True"; otherwise the bookmark gets no control and no value.
                                If CheckStr(dr(0)("Control_Type")) = "Check Box" Then
                                    If (CheckStr(dr(0)("DefaultValue")) = "1") Or CheckStr(dr(0)("DefaultValue")) = "True" Then
                                        Dim labelControlDemo As New Label()
                                        labelControlDemo.AutoSize = True
                                        labelControlDemo.Name = "lblNum" & _rx
                                        labelControlDemo.Location = _ptX1
                                        labelControlDemo.Text = CheckStr(dr(0)("Field_Label"))
                                        labelControlDemo.Size = New Drawing.Size(340, 15)
                                        _direxp.tbDoc4.Controls.Add(labelControlDemo)
                                        _ptX1.Y = _ptX1.Y + 25
                                        _rx = _rx + 1

                                        Dim txtControlDemo As New WebControl.WebCombo
                                        txtControlDemo.Location = _ptx2
                                        txtControlDemo.Name = "lblNum" & _rx
                                        txtControlDemo.FormattingEnabled = True
                                        txtControlDemo.Tag = BM.Name
                                        txtControlDemo.Size = New Drawing.Size(280, 21)
                                        _direxp.tbDoc4.Controls.Add(txtControlDemo)
                                        _rx = _rx + 1
                                        _ptx2.Y = _ptx2.Y + 30


                                        ' The first combo lists corporate entries from
                                        ' FillWebcomboData and carries the converted default in
                                        ' ItemData1; the "Text" combo registered in ControlHash is
                                        ' the one keyed to the bookmark.
                                        txtControlDemo.ItemData1.Add(ConvertYNTopOpt(CheckStr(dr(0)("DefaultValue"))))
                                        FillWebcomboData(txtControlDemo)

                                        Dim txtControlDemo1 As New WebControl.WebCombo
                                        txtControlDemo1.Location = _pttextX
                                        txtControlDemo1.Name = "lblNum" & _rx
                                        txtControlDemo1.FormattingEnabled = True
                                        txtControlDemo1.Tag = "Text"
                                        txtControlDemo1.Size = New Drawing.Size(280, 21)
                                        _direxp.tbDoc4.Controls.Add(txtControlDemo1)
                                        _rx = _rx + 1
                                        _pttextX.Y = _pttextX.Y + 30
                                        clsManipulation.FillWebcomboCtrlData(txtControlDemo1)
                                        _direxp.ControlHash.Add(BM.Name, txtControlDemo1)

                                    End If
                                ElseIf CheckStr(dr(0)("Control_Type")) = "Date Box" Then
                                    Dim labelControlDemo As New Label()
                                    labelControlDemo.AutoSize = True
                                    labelControlDemo.Name = "lblNum" & _rx
                                    labelControlDemo.Location = _ptX1
                                    labelControlDemo.Text = CheckStr(dr(0)("Field_Label"))
                                    labelControlDemo.Size = New Drawing.Size(340, 15)
                                    _direxp.tbDoc4.Controls.Add(labelControlDemo)
                                    _ptX1.Y = _ptX1.Y + 25
                                    _rx = _rx + 1

                                    ' Starts unchecked with a checkbox shown, so an untouched date
                                    ' can be told apart from a chosen one.
                                    Dim txtControlDemo As New DateTimePicker
                                    txtControlDemo.Checked = False
                                    txtControlDemo.Format = DateTimePickerFormat.Custom
                                    txtControlDemo.Location = _ptx2
                                    txtControlDemo.Name = "dtpNum" & _rx
                                    txtControlDemo.ShowCheckBox = True
                                    txtControlDemo.Tag = BM.Name
                                    txtControlDemo.Size = New Drawing.Size(280, 21)
                                    _direxp.tbDoc4.Controls.Add(txtControlDemo)
                                    _rx = _rx + 1
                                    _ptx2.Y = _ptx2.Y + 30

                                    Dim txtControlDemo1 As New WebControl.WebCombo
                                    txtControlDemo1.Location = _pttextX
                                    txtControlDemo1.Name = "lblNum" & _rx
                                    txtControlDemo1.FormattingEnabled = True
                                    txtControlDemo1.Tag = "Text"
                                    txtControlDemo1.ItemData1.Add(0)
                                    txtControlDemo1.Size = New Drawing.Size(280, 21)
                                    _direxp.tbDoc4.Controls.Add(txtControlDemo1)
                                    _rx = _rx + 1
                                    _pttextX.Y = _pttextX.Y + 30
                                    clsManipulation.FillWebcomboDateCtrlData(txtControlDemo1)
                                    _direxp.ControlHash.Add(BM.Name, txtControlDemo1)


                                ElseIf CheckStr(dr(0)("Control_Type")) = "Date Time" Then
                                    Dim labelControlDemo As New Label()
                                    labelControlDemo.AutoSize = True
                                    labelControlDemo.Name = "lblNum" & _rx
                                    labelControlDemo.Location = _ptX1
                                    labelControlDemo.Text = CheckStr(dr(0)("Field_Label"))
                                    labelControlDemo.Size = New Drawing.Size(340, 15)
                                    _direxp.tbDoc4.Controls.Add(labelControlDemo)
                                    _ptX1.Y = _ptX1.Y + 25
                                    _rx = _rx + 1


                                    Dim txtControlDemo As New DateTimePicker
                                    txtControlDemo.Checked = False
                                    txtControlDemo.Format = DateTimePickerFormat.Custom
                                    ' Date-time fields use an up-down picker showing day,
                                    ' abbreviated month, year and 12-hour time.
                                    txtControlDemo.CustomFormat = "dd-MMM-yyyy hh:mm"
                                    txtControlDemo.Location = _ptx2
                                    txtControlDemo.Name = "dtpNum" & _rx
                                    txtControlDemo.ShowCheckBox = True
                                    txtControlDemo.ShowUpDown = True
                                    txtControlDemo.Size = New Drawing.Size(280, 21)
                                    txtControlDemo.Tag = BM.Name
                                    _direxp.tbDoc4.Controls.Add(txtControlDemo)
                                    _rx = _rx + 1
                                    _ptx2.Y = _ptx2.Y + 30

                                    Dim txtControlDemo1 As New WebControl.WebCombo
                                    txtControlDemo1.Location = _pttextX
                                    txtControlDemo1.Name = "lblNum" & _rx
                                    txtControlDemo1.FormattingEnabled = True
                                    txtControlDemo1.Tag = "Text"
                                    txtControlDemo1.ItemData1.Add(0)
                                    txtControlDemo1.Size = New Drawing.Size(280, 21)
                                    _direxp.tbDoc4.Controls.Add(txtControlDemo1)
                                    _rx = _rx + 1
                                    _pttextX.Y = _pttextX.Y + 30
                                    clsManipulation.FillWebcomboDateTimeCtrlData(txtControlDemo1)
                                    _direxp.ControlHash.Add(BM.Name, txtControlDemo1)

                                ElseIf CheckStr(dr(0)("Control_Type")) = "Entry Box" Then
                                    Dim labelControlDemo As New Label()
                                    labelControlDemo.AutoSize = True
                                    labelControlDemo.Name = "lblNum" & _rx
                                    labelControlDemo.Location = _ptX1
                                    labelControlDemo.Text = CheckStr(dr(0)("Field_Label"))
                                    labelControlDemo.Size = New Drawing.Size(340, 15)
                                    _direxp.tbDoc4.Controls.Add(labelControlDemo)
                                    _ptX1.Y = _ptX1.Y + 25
                                    _rx = _rx + 1

                                    ' Free-text input tagged with the bookmark name, paired like
                                    ' the other fields with a "Text" combo in ControlHash.
                                    Dim txtControlDemo As New TextBox
                                    txtControlDemo.Location = _ptx2
                                    txtControlDemo.Name = "txtNum" & _rx
                                    txtControlDemo.Size = New Drawing.Size(280, 21)
                                    txtControlDemo.Tag = BM.Name
                                    _direxp.tbDoc4.Controls.Add(txtControlDemo)
                                    _rx = _rx + 1
                                    _ptx2.Y = _ptx2.Y + 30

                                    Dim txtControlDemo1 As New WebControl.WebCombo
                                    txtControlDemo1.Location = _pttextX
                                    txtControlDemo1.Name = "lblNum" & _rx
                                    txtControlDemo1.FormattingEnabled = True
                                    txtControlDemo1.Tag = "Text"
                                    txtControlDemo1.ItemData1.Add(0)
                                    txtControlDemo1.Size = New Drawing.Size(280, 21)
                                    _direxp.tbDoc4.Controls.Add(txtControlDemo1)
                                    _rx = _rx + 1
                                    _pttextX.Y = _pttextX.Y + 30
                                    clsManipulation.FillWebcomboCtrlData(txtControlDemo1)
                                    _direxp.ControlHash.Add(BM.Name, txtControlDemo1)
                                End If
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                Next
                ' The dialog opens only if at least one field was built. On confirm, dialog values
                ' are added only for names not already resolved, so direct company values win over
                ' entries typed in the dialog.
                If _rx > 3 Then
                    _direxp.ShowDialog()
                    If _direxp.boolflagconfirm Then
                        For Each _field As Object In _direxp.myHash.Keys
                            If Not _hstdata.Contains(_field.ToString) Then
                                _hstdata.Add(_field.ToString, _direxp.myHash.Item(_field.ToString))
                            End If
                        Next
                    Else
                        boolExists = False
                        _hstdata = New Hashtable
                    End If
                End If
                _direxp.Dispose()

            End If
        End If
        boolExists = _hstdata.Count > 0
        Return _hstdata
    End Function
    ''' <summary>
    ''' Rebuilds the combo from the corporate table: each item shows external name, registered
    ''' office and top office joined by periods, and ItemData receives LU at the same index, so the
    ''' two lists stay aligned. A missing table leaves the combo empty.
    ''' </summary>
    Private Sub FillWebcomboData(ByRef ctrl As WebCombo)
        ctrl.ItemData.Clear()
        CType(ctrl, ComboBox).Items.Clear()

        If Not dsClientData Is Nothing Then
            If Not dsClientData.Tables(TWordUtilitySM.tbl_CorporateData) Is Nothing Then
                For Each rs As DataRow In dsClientData.Tables(TWordUtilitySM.tbl_CorporateData).Rows
                    CType(ctrl, ComboBox).Items.Add(CheckStr(rs(TCompany_M.extern_name)).Trim & "." & CheckStr(rs(TCompany_M.El_registeroffc)).Trim & "." & CheckStr(rs(TCompany_M.top_office)).Trim)
                    Dim idx As Integer = ctrl.ItemData.Add(CheckStr(rs(TCompany_M.LU)).Trim)
                Next
            End If
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Sets the preview to 100% print layout on open; unlike the working document, no mouse hook is
    ''' installed here.
    ''' </summary>
    Private Sub vwPreview_OnDocumentOpened(ByVal sender As Object, ByVal e As AxDSOFramer._DFramerCtlEvents_OnDocumentOpenedEvent) Handles vwPreview.OnDocumentOpened
        Dim objDoc As Word.Document = Preview.ActiveDocument
        objDoc.ActiveWindow.View.Zoom.Percentage = 100
        objDoc.ActiveWindow.View.Type = Word.WdViewType.wdPrintView
        Dim ret As Integer = Marshal.ReleaseComObject(objDoc)
    End Sub
End Class
