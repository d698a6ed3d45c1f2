Imports System.Runtime.InteropServices
Imports WebControl
Imports W23ACBLL
Imports DRAVETOEntity
Imports Word = Microsoft.Office.Interop.Word

Imports WeifenLuo.WinFormsUI
Public Class frm_Panelmain

#Region "Global Declaration"

    Dim dsTemplateDetailList As DataSet
    Dim objWordUtility_BLL As WordUtility_BLL
    Dim tnSelected As TreeNode
    ''' <summary>
    ''' Designer field definitions loaded by LoadDataDesigner. MoveBookmarkToHashTable reads its
    ''' "DesignerFields" table, matching rows by BookmarkName and branching on ControlType and
    ''' DataType. It stays Nothing until SendOption has run, and then no bookmark values are built.
    ''' </summary>
    Friend dsDesignerData As DataSet
    ''' <summary>
    ''' Company data for CompanyId, loaded by LoadDataCompany. MoveBookmarkToHashTable reads the
    ''' CompanyDetail, CompanyAddress and CompanyCorrespondenceAddress tables, and SelectedNotinList
    ''' reads CompanyContacts. Any of these tables may be absent, and each use checks for that
    ''' first.
    ''' </summary>
    Dim dsCompany As DataSet

    ''' <summary>
    ''' Working alias for the template editor. AddNewDocument points it at axFrameDManProcess1_edit,
    ''' and almost every template method goes through it, so those methods fail until AddNewDocument
    ''' has run.
    ''' </summary>
    Dim axFrameDManProcess1 As AxDSOFramer.AxFramerControl
    ''' <summary>
    ''' Working alias for the preview editor. AddNewDocumentPreview points it at
    ''' axFrameDManProcess2_edit. ClearWordDocumentPreview, OpenDocumentPreview and AddHeader need
    ''' it set first.
    ''' </summary>
    Dim axFrameDManProcess3 As AxDSOFramer.AxFramerControl

    ''' <summary>
    ''' Mode set by SendOption. Values 1, 2 and 3 take the template path, using PropSet and bookmark
    ''' insertion. Any other value makes the mouse hook look at PropSetList, and it disables the
    ''' key-driven search in doWorkSearchitem.
    ''' </summary>
    Dim intTypeOfProcess As Integer
#End Region

#Region "Hooking Code"
    ''' <summary>
    ''' Returns the module handle as Int32. The hook installer casts it to IntPtr to pass it as the
    ''' hook's module argument.
    ''' </summary>
    Private Declare Auto Function GetModuleHandle Lib "kernel32.dll" Alias "GetModuleHandle" (ByVal p0 As System.String) As System.Int32

    ''' <summary>
    ''' The two SetWindowsHookEx declarations differ only in the delegate type of the callback.
    ''' Either stored delegate can therefore be passed without conversion. The return value is the
    ''' hook handle, or zero on failure.
    ''' </summary>
    <DllImport("User32.dll", EntryPoint:="SetWindowsHookEx", CharSet:=CharSet.Auto, CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Function SetWindowsHookEx(ByVal p0 As System.Int32, ByVal p1 As HOOKPROC, ByVal p2 As System.IntPtr, ByVal p3 As System.Int32) As System.Int32
    End Function

    <DllImport("User32.dll", EntryPoint:="SetWindowsHookEx", CharSet:=CharSet.Auto, CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Function SetWindowsHookEx(ByVal p0 As System.Int32, ByVal p1 As keyDownDelegate, ByVal p2 As System.IntPtr, ByVal p3 As System.Int32) As System.Int32
    End Function

    ''' <summary>
    ''' Passes the current hook message on to the next hook in the chain. Both hook procedures
    ''' return its result so that other hooks and Windows still receive the event.
    ''' </summary>
    <DllImport("User32.dll", EntryPoint:="CallNextHookEx", CharSet:=CharSet.Auto, CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Function CallNextHookEx(ByVal p0 As System.Int32, ByVal p1 As System.Int32, ByVal p2 As System.IntPtr, ByVal p3 As System.IntPtr) As System.Int32
    End Function

    ''' <summary>
    ''' Removes a hook by the handle that SetWindowsHookEx returned. It is called from the template
    ''' editor's OnDocumentClosed.
    ''' </summary>
    <DllImport("User32.dll", EntryPoint:="UnhookWindowsHookEx", CharSet:=CharSet.Auto, CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Function UnhookWindowsHookEx(ByVal p0 As System.Int32) As System.Boolean
    End Function

    ''' <summary>
    ''' Unmanaged layout read from the hook's lParam. Only pt, the first field, is read later;
    ''' ProceddMousedown uses it as the point for RangeFromPoint.
    ''' </summary>
    Public Structure MouseHookStruct
        Public pt As Point
        Public hwnd As Integer
        Public wHitTestCode As Integer
        Public dwExtraInfo As Integer
    End Structure

    ''' <summary>
    ''' Callback signature shared by both hook procedures: nCode, the message in wParam, and a
    ''' pointer to the event data in lParam.
    ''' </summary>
    Private Delegate Function HOOKPROC(ByVal nCode As Integer, ByVal wParam As System.IntPtr, ByVal lParam As System.IntPtr) As Integer

    ''' <summary>
    ''' Inside this class the name Point means this structure and not System.Drawing.Point. That is
    ''' why MoveBookmarkToHashTable spells out System.Drawing.Point for its layout positions.
    ''' </summary>
    Public Structure Point
        Public x As Integer
        Public y As Integer
    End Structure

    ''' <summary>
    ''' Raised by the mouse hook when a drag from a list ends over the document. It is handled by
    ''' ProcessdMouse_activate. The event is Shared, but the handler is declared with Handles Me, so
    ''' each open form instance receives it; FormClosed removes the handler.
    ''' </summary>
    Public Delegate Sub MousekDownEventHandler()
    Public Shared Event MousekDown As MousekDownEventHandler

    Shared hMouseHook As Integer
    Shared hKeyHook As Integer
    Shared intKeyHookId As Integer
    Shared intKeyHookStatus As Integer

    Dim idhook As Integer = 13
    ''' <summary>
    ''' Hook type passed to SetWindowsHookEx in axFrameDManProcess1_OnDocumentOpened.
    ''' </summary>
    Dim indexitematcursor As Integer = 14
    ''' <summary>
    ''' Handle of the installed hook, or 0 when none is installed. It is also the first argument of
    ''' CallNextHookEx in WndProcMouse_activate. OnDocumentClosed unhooks it only when it is
    ''' nonzero.
    ''' </summary>
    Dim Hookstatus As Integer = 0
    ''' <summary>
    ''' The delegate handed to native code is held in a field. This keeps the garbage collector from
    ''' reclaiming it while Windows still calls through it. Despite its name, it wraps
    ''' WndProcMouse_activate.
    ''' </summary>
    Dim keyDownHandle As keyDownDelegate = New keyDownDelegate(AddressOf WndProcMouse_activate)
    ''' <summary>
    ''' Last event data copied by the mouse hook. The hook writes it, and ProcessdMouse_activate
    ''' copies pt from it into dropPoint when a drop is raised, so the insert uses the drop
    ''' position.
    ''' </summary>
    Dim MouseHookInfo As MouseHookStruct = New MouseHookStruct()
    ''' <summary>
    ''' Keeps a HOOKPROC delegate for WndProcKeyDown alive in the same way keyDownHandle does.
    ''' </summary>
    Dim Hookprocedure As HOOKPROC = New HOOKPROC(AddressOf WndProcKeyDown)
    Dim Mousehookvalue As IntPtr = IntPtr.Zero

    ''' <summary>
    ''' Mouse hook callback. It runs for every event the hook sees. It copies the event data, and
    ''' only when wParam is &amp;H202 and a drag from a list is pending does it raise MousekDown.
    ''' Each pending drag is consumed once by clearing its flag, so one drop inserts at most one
    ''' bookmark.
    ''' </summary>
    Private Function WndProcMouse_activate(ByVal nCode As Integer, ByVal wParam As System.IntPtr, ByVal lParam As System.IntPtr) As Integer
        ' A negative code must be passed straight on without processing the event data.
        If nCode < 0 Then
            Return CallNextHookEx(Hookstatus, nCode, wParam, lParam)
        Else
            If nCode = 0 Then
                ' The struct is copied out of unmanaged memory at once, because lParam is only
                ' valid during this call.
                Me.MouseHookInfo = CType(System.Runtime.InteropServices.Marshal.PtrToStructure(lParam, MouseHookInfo.GetType), MouseHookStruct)
                Select Case wParam
                    Case CType(&H202, IntPtr)
                        ' Template modes read the drag state from PropSet. Every other mode falls
                        ' through to PropSetList.
                        If intTypeOfProcess = 1 Or intTypeOfProcess = 2 Or intTypeOfProcess = 3 Then
                            If Not PropSet Is Nothing Then
                                If PropSet.IsDataDragfromList Then
                                    ' A drag with empty display text raises nothing, and its flag
                                    ' is left set.
                                    If PropSet.bookmarkdisp.Trim.Length > 0 Then
                                        RaiseEvent MousekDown()
                                        ' The flag is cleared right after raising the event, so
                                        ' later events with the same wParam do not insert again
                                        ' until a new drag starts.
                                        PropSet.IsDataDragfromList = False
                                    End If
                                End If
                            End If
                        ElseIf Not PropSetList Is Nothing AndAlso PropSetList.IsDataDragfromList Then
                            If PropSetList.DropItemdata.Trim.Length > 0 Then
                                RaiseEvent MousekDown()
                                PropSetList.IsDataDragfromList = False
                            End If
                        End If
                End Select
            End If
        End If
        ' Every path that does not return early ends here, so the event always continues down the
        ' hook chain.
        Return CallNextHookEx(Hookstatus, nCode, wParam, lParam)
    End Function

    ''' <summary>
    ''' When the panel closes, it stops handling MousekDown, and the main window's dock panel is put back to DockingWindow style if it
    ''' was changed. Any error is ignored.
    ''' </summary>
    Private Sub frm_Panelmain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler MousekDown, AddressOf ProcessdMouse_activate
        Try

            If frmMDIMain.dockpanel.DocumentStyle <> DocumentStyles.DockingWindow Then
                frmMDIMain.dockpanel.DocumentStyle = DocumentStyles.DockingWindow
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub frm_Panelmain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Keeps the drop point and posts the Word insertion to the UI thread, so the hook callback
    ''' that raised the event returns without waiting for the Word work.
    ''' </summary>
    Private Sub ProcessdMouse_activate() Handles Me.MousekDown
        dropPoint = MouseHookInfo.pt
        BeginInvoke(New ProcessDelegate(Sub() ProceddMousedown(True)))
    End Sub
    Dim proceswork As Threading.Thread
    Dim dropPoint As Point
    ''' <summary>
    ''' Inserts the dragged item at the mouse position. It takes the range under the point saved by
    ''' the hook and clears it. In template mode it then types PropSet.bookmarkdisp at the selection
    ''' and bookmarks the typed text under PropSet.bookmarkname plus a free numeric suffix. Finally
    ''' it resets the drag data and refocuses the editor. All errors are swallowed.
    ''' </summary>
    Public Sub ProceddMousedown(Optional ByVal atDrop As Boolean = False)
        Try

            Dim doc As Word.Document
            doc = CType(axFrameDManProcess1.ActiveDocument(), Word.Document)
            Dim WordSel As Word.Selection
            WordSel = doc.Application.Selection


            Dim WordRng As Word.Range 'Word.Range
            ' dropPoint is copied from the hook event that raised MousekDown, so the range
            ' matches the drop position.
            WordRng = doc.ActiveWindow.RangeFromPoint(dropPoint.x, dropPoint.y)

            ' Overtype is switched off for the deletion and switched back on afterwards, so the
            ' user's setting is unchanged.
            If doc.Application.Options.Overtype = True Then
                doc.Application.Options.Overtype = False
                WordRng.Text = ""
                doc.Application.Options.Overtype = True
            Else
                WordRng.Text = ""

            End If

            Dim bookamarkname As String = ""
            ' A drop types at the drop point; a call from the list types at the caret.
            If atDrop Then WordRng.Select()
            ' Only template modes choose a bookmark name. In other modes
            ' bookamarkname stays empty, and no bookmark is added below.
            If intTypeOfProcess = 1 Or intTypeOfProcess = 2 Or intTypeOfProcess = 3 Then 'Template
                WordSel.TypeText(PropSet.bookmarkdisp)
                WordSel = doc.Application.Selection
                ' After TypeText the selection ends just after the typed text. Stepping back by
                ' its length gives exactly that text. For example, if the caret is at 108 after
                ' typing "Customer" (8 characters), the range is 100 to 108.
                WordRng = doc.Range(WordSel.Start - PropSet.bookmarkdisp.Length, WordSel.End)

                bookamarkname = PropSet.bookmarkname
            Else
                WordSel.TypeText(PropSetList.DropItemdata)
            End If

            Dim i As Integer
            ' Finds the lowest suffix k, starting at 1, for which name_k does not exist yet. For
            ' example, with Client_1 and Client_2 present, k ends at 3. With Client_2 only, k is
            ' 1. The loop runs at most Bookmarks.Count times, so k never exceeds Count + 1. With
            ' no bookmarks at all, k stays 1.
            Dim k As Integer = 1 'Insert a new bookmark at a word
            If bookamarkname.Trim.Length > 0 Then
                For i = 0 To doc.Bookmarks.Count - 1
                    If Not doc.Bookmarks.Exists(bookamarkname & "_" & CType(k, String)) Then
                        Exit For
                    End If
                    k = k + 1

                Next
            End If


            If bookamarkname.Trim.Length > 0 Then
                'Add Bookmark to now Range
                Dim bkm As Word.Bookmark = doc.Bookmarks.Add(bookamarkname & "_" & CType(k, String), WordRng)

            End If

            ' Resets the drag source so that a later hook event finds no pending text.
            If intTypeOfProcess = 1 Or intTypeOfProcess = 2 Or intTypeOfProcess = 3 Then
                PropSet.bookmarkdisp = ""
                PropSet.bookmarkname = ""
            Else
                PropSetList.DropItemdata = ""
                PropSetList.DropItemdatatype = 0
            End If

            Dim ii, jj As Integer

            ' The Range, Selection and Document wrappers are released explicitly, so the Word
            ' references do not wait for garbage collection.
            ii = Runtime.InteropServices.Marshal.ReleaseComObject(WordRng)
            jj = Runtime.InteropServices.Marshal.ReleaseComObject(WordSel)
            Runtime.InteropServices.Marshal.ReleaseComObject(doc)
            ' Returns focus to the template editor, and DoEvents lets the control process the
            ' pending window messages.
            axFrameDManProcess1_edit.Select()
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refocuses the template editor and processes pending messages. Errors are ignored.
    ''' </summary>
    Public Sub RefreshDoc()
        Try
            axFrameDManProcess1_edit.Select()
            Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Raised by WndProcKeyDown with the virtual-key code of a pressed key. It is handled by
    ''' ProcessdKeyDown.
    ''' </summary>
    Public Delegate Sub docKeyDownEventHandler(ByVal Key As Keys)
    Public Shared Event docKeyDown As docKeyDownEventHandler
    Private Delegate Function keyDownDelegate(ByVal nCode As Integer, ByVal wParam As System.IntPtr, ByVal lParam As System.IntPtr) As Integer
    Private Delegate Sub Treatmentprocess()
    Private Delegate Sub ProcessDelegate()

    ''' <summary>
    ''' Bit flags matching the flags field of the keyboard hook data. The Flags attribute lets them
    ''' be combined with Or.
    ''' </summary>
    <Flags()> _
    Private Enum Flag As UInt32
        EXTENDED = &H1
        INJECTED = &H10
        ALT = &H20
        UP = &H80
    End Enum

    ''' <summary>
    ''' Unmanaged layout of the keyboard hook's lParam. WndProcKeyDown reads only vkCode from it.
    ''' </summary>
    Private Structure KeyBoardHook
        Public vkCode As UInt32
        Public scanCode As UInt32
        Public Flags As Flag
        Public time As UInt32
        Public dwExtraInfo As UIntPtr
    End Structure
    Private proceswork2 As Threading.Thread
    ''' <summary>
    ''' On each key press, OutputTag runs on a new thread and the search timer is enabled. After the
    ''' timer interval (500 ms as set in the designer), the tick runs doWorkSearchitem using the
    ''' clsWord that OutputTag captured.
    ''' </summary>
    Private Sub ProcessdKeyDown(ByVal e As Keys) Handles Me.docKeyDown
        proceswork2 = New Threading.Thread(AddressOf OutputTag)
        proceswork2.Priority = Threading.ThreadPriority.Highest
        proceswork2.Start()
        tmr_Search.Enabled = True
    End Sub
    ''' <summary>
    ''' Passed unchanged to PropSet.Finditem. Nothing in this class assigns it besides its empty
    ''' initial value.
    ''' </summary>
    Public strsentance As String = ""
    ''' <summary>
    ''' Set by OutputTag whenever the last sentence contains "#", and read by doWorkSearchitem. It
    ''' stays Nothing until the first such sentence, and until then the search does nothing.
    ''' </summary>
    Dim objclsWord As clsWord
    ''' <summary>
    ''' Captures the sentence under the cursor when it contains "#". It records the sentence's
    ''' start, end and text in a new clsWord and calls SplitWord, leaving the result in objclsWord
    ''' for the timer-driven search. Errors are ignored.
    ''' </summary>
    Private Sub OutputTag()
        Try
            Dim doc As Word.Document
            doc = CType(axFrameDManProcess1.ActiveDocument(), Word.Document)
            Dim WordSel As Word.Selection
            WordSel = doc.Application.Selection

            ' A sentence without "#" leaves objclsWord unchanged, so the next search reuses the
            ' previous capture.
            If WordSel.Sentences.Last.Text.Contains("#") Then
                'Found text for replace
                objclsWord = New clsWord
                objclsWord.StartPos = WordSel.Sentences.Last().Start
                objclsWord.EndPos = WordSel.Sentences.Last().End
                objclsWord.Sentance = WordSel.Sentences.Last().Text
                objclsWord.SplitWord()

            End If
            Dim i As Integer

            i = Runtime.InteropServices.Marshal.ReleaseComObject(WordSel)
            Runtime.InteropServices.Marshal.ReleaseComObject(doc)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keyboard hook callback. For an action code with a key-down message, it reads vkCode from the
    ''' event data and raises docKeyDown. Every call then passes the message on.
    ''' </summary>
    Private Function WndProcKeyDown(ByVal nCode As Integer, ByVal wParam As System.IntPtr, ByVal lParam As System.IntPtr) As Integer
        Dim st As KeyBoardHook
        ' Only nCode 0 carries event data. Other codes are passed along untouched.
        If nCode = 0 Then 'HC_ACTION
            Select Case wParam
                Case CType(&H100, IntPtr) 'WM_KEYDOWN
                    ' Captures the keydown action and raises the key
                    RaiseEvent docKeyDown(CType(CType(System.Runtime.InteropServices.Marshal.PtrToStructure(lParam, st.GetType), KeyBoardHook).vkCode, Keys))
            End Select
        End If
        ' Call the CallNextHookEx to handle the Keydown action
        Return CallNextHookEx(CType(Mousehookvalue, Int32), nCode, wParam, lParam)
    End Function
    Dim strFileName As String = ""
    ''' <summary>
    ''' Stored by SendOption. No other shown method reads it.
    ''' </summary>
    Dim intTemplateId As Integer = 0
    ''' <summary>
    ''' Must be called before editing. It sets the mode that the hooks and the search read, and it
    ''' loads the designer and company data that MoveBookmarkToHashTable uses to fill bookmarks.
    ''' </summary>
    Public Sub SendOption(ByVal FileType As Integer, ByVal TemplateId As Integer)
        intTypeOfProcess = FileType
        intTemplateId = TemplateId

        LoadDataDesigner()
        LoadDataCompany()
    End Sub

    ''' <summary>
    ''' Replaces dsDesignerData with fresh designer data from the business layer.
    ''' </summary>
    Private Sub LoadDataDesigner()
        objWordUtility_BLL = New WordUtility_BLL
        dsDesignerData = objWordUtility_BLL.GetDesignerData()
        objWordUtility_BLL = Nothing
    End Sub

    ''' <summary>
    ''' Loads the company data for CompanyId into dsCompany, replacing any earlier data set.
    ''' </summary>
    Private Sub LoadDataCompany()
        Dim objCpn_BLL As CompanyMaster = New CompanyMaster
        dsCompany = objCpn_BLL.GetDataCompanyDetailWordUtil(CompanyId)
        objCpn_BLL = Nothing
    End Sub

    ''' <summary>
    ''' Empties the template document by setting each section's range text to an empty string. If
    ''' this fails the error is ignored, but the template tab is still shown and focused.
    ''' MoveBookmarkToHashTable calls this when the user cancels the value form.
    ''' </summary>
    Sub ClearWordDocument()
        Try

            Dim doc As Word.Document
            doc = CType(axFrameDManProcess1.ActiveDocument(), Word.Document)
            For Each wordSection As Word.Section In doc.Sections
                wordSection.Range.Text = "" 'removes all the text from the document
            Next
        Catch ex As Exception

        End Try
        tbcDocsCont.SelectedTab = tbDoc1
        axFrameDManProcess1_edit.Select()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Same as ClearWordDocument, but for the preview document in axFrameDManProcess3 and the
    ''' tbDoc2 tab.
    ''' </summary>
    Sub ClearWordDocumentPreview()
        Try
            Dim doc As Word.Document
            doc = CType(axFrameDManProcess3.ActiveDocument(), Word.Document)
            For Each wordSection As Word.Section In doc.Sections
                wordSection.Range.Text = "" 'removes all the text from the document
            Next
        Catch ex As Exception

        End Try
        tbcDocsCont.SelectedTab = tbDoc2
        axFrameDManProcess2_edit.Select()
        Application.DoEvents()
    End Sub

#End Region


#Region "AddNewDocument"
    ''' <summary>
    ''' Starts a new blank template document. It re-adds and configures tbDoc1, binds
    ''' axFrameDManProcess1 to the edit control, and creates the document. Errors from creation are
    ''' ignored.
    ''' </summary>
    Sub AddNewDocument()
        AddTabAndActivateDoc()
        ' From here on, every method that uses axFrameDManProcess1 works on this control.
        ' AddNewDocument must therefore run before those methods.
        axFrameDManProcess1 = axFrameDManProcess1_edit
        Try
            axFrameDManProcess1.CreateNew("Word.Document")
        Catch ex As Exception

        End Try

        axFrameDManProcess1_edit.Select()

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Preview counterpart of AddNewDocument. It binds axFrameDManProcess3 and creates a blank
    ''' document in axFrameDManProcess2_edit.
    ''' </summary>
    Sub AddNewDocumentPreview()
        AddTabAndActivatePreview()
        axFrameDManProcess3 = axFrameDManProcess2_edit
        Try
            axFrameDManProcess3.CreateNew("Word.Document")
        Catch ex As Exception

        End Try

        axFrameDManProcess2_edit.Select()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Puts tbDoc1 back into the tab control and selects it. CloseDoc removes this tab, so this is
    ''' what restores it. It then sets how the template editor shows its menu bar, title bar and
    ''' events.
    ''' </summary>
    Private Sub AddTabAndActivateDoc()
        Dim tbPage As TabPage = tbDoc1
        tbPage.Text = "Microsoft Word"
        tbcDocsCont.Controls.Add(tbPage)
        tbcDocsCont.SelectedTab = tbPage
        With axFrameDManProcess1_edit
            .Menubar = True
            .Titlebar = False
            .EventsEnabled = False
            ' Keeps the embedded Word interface active while the application is in the background.
            .ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoKeepUIActiveOnAppDeactive
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Same configuration as AddTabAndActivateDoc, applied to tbDoc2 and the preview editor.
    ''' </summary>
    Sub AddTabAndActivatePreview()
        Dim tbPage As TabPage = tbDoc2
        tbPage.Text = "Microsoft Word"
        tbcDocsCont.Controls.Add(tbPage)
        tbcDocsCont.SelectedTab = tbPage
        With axFrameDManProcess2_edit
            .Menubar = True
            .Titlebar = False
            .EventsEnabled = False
            .ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoKeepUIActiveOnAppDeactive
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Runs when the template editor opens a document. It installs the hook whose callback watches
    ''' for drops, then sets the view to 100 percent zoom in print layout. If no hook handle comes
    ''' back it throws, and the view settings are then skipped.
    ''' </summary>
    Private Sub axFrameDManProcess1_OnDocumentOpened(ByVal sender As Object, ByVal e As AxDSOFramer._DFramerCtlEvents_OnDocumentOpenedEvent) Handles axFrameDManProcess1_edit.OnDocumentOpened
        'set up the hook that watches the mouse
        Hookstatus = SetWindowsHookEx(indexitematcursor, keyDownHandle, CType(GetModuleHandle(Process.GetCurrentProcess().MainModule.ModuleName), IntPtr), 0)

        If CType(Hookstatus, IntPtr) = IntPtr.Zero Then
            Throw New Exception("Unable to set the mouse hook.")
        End If


        Dim doc As Word.Document
        ' Reads the document through axFrameDManProcess1, so this handler assumes AddNewDocument
        ' has already bound that alias.
        doc = CType(axFrameDManProcess1.ActiveDocument(), Word.Document)

        doc.ActiveWindow.View.Zoom.Percentage = 100
        doc.ActiveWindow.View.Type = Word.WdViewType.wdPrintView

        Runtime.InteropServices.Marshal.ReleaseComObject(doc)
    End Sub
    Private Sub FindContent()
        Dim wDoc As Word.Document
        wDoc = CType(axFrameDManProcess1.ActiveDocument, Word.Document)

        Dim objRange As Word.Range
        Dim objWhat, objWhich As Object
        Dim objSelection As Word.Selection
        objSelection = wDoc.Application.Selection
        objRange = objSelection.Range

        objWhat = Word.WdGoToItem.wdGoToBookmark
        objWhich = Word.WdGoToDirection.wdGoToLast
        objRange = wDoc.Application.Selection.GoTo(objWhat, objWhich, Nothing, Nothing)

        With objRange.Find
            .ClearFormatting()

            ' Each successful Execute moves objRange onto the match, so the highlight applies to
            ' the found text only.
            Do While .Execute(FindText:="http://")
                objRange.HighlightColorIndex = _
                    Word.WdColorIndex.wdBrightGreen
            Loop
        End With
        Runtime.InteropServices.Marshal.ReleaseComObject(objSelection)
        Dim rel As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(wDoc)
    End Sub
    ''' <summary>
    ''' Single-shot: the timer turns itself off and starts the background worker. A further key
    ''' press is needed to arm it again.
    ''' </summary>
    Private Sub TmrSearchItem_pnMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Search.Tick
        tmr_Search.Enabled = False
        bkw_Search.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' DoWork runs off the UI thread, so InvokeRequired is true there. The search is posted to the
    ''' UI thread with BeginInvoke, and the worker finishes without waiting for it.
    ''' </summary>
    Private Sub bkwSearch_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_Search.DoWork
        If Me.InvokeRequired Then
            Dim result As IAsyncResult = BeginInvoke(New Treatmentprocess(AddressOf doWorkSearchitem))
        Else
            doWorkSearchitem()

        End If

    End Sub

    Private Sub BkwSearch_pnMain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkw_Search.RunWorkerCompleted

    End Sub

    ''' <summary>
    ''' Hands the captured clsWord and strsentance to PropSet.Finditem in modes 1 to 3. In any other
    ''' mode, or without a capture or PropSet, it does nothing.
    ''' </summary>
    Private Sub doWorkSearchitem()
        If Not objclsWord Is Nothing Then
            If intTypeOfProcess = 1 Then
                If Not PropSet Is Nothing Then
                    PropSet.Finditem(objclsWord, strsentance)
                End If
            ElseIf intTypeOfProcess = 2 Then
                If Not PropSet Is Nothing Then
                    PropSet.Finditem(objclsWord, strsentance)
                End If
            ElseIf intTypeOfProcess = 3 Then
                If Not PropSet Is Nothing Then
                    PropSet.Finditem(objclsWord, strsentance)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Replaces the word recorded in objSeleWords with bookmarkdisp plus a space. It then bookmarks
    ''' only the display text as bookmarkname followed by an underscore and the first free number.
    ''' </summary>
    Sub ReplaceTextTemplate(ByVal objSeleWords As clsWord, ByVal bookmarkname As String, ByVal bookmarkdisp As String)

        'replace text using the Range
        Dim doc As Word.Document
        doc = CType(axFrameDManProcess1.ActiveDocument(), Word.Document)

        Dim WordSel As Word.Selection
        WordSel = doc.Application.Selection

        Dim rng As Word.Range
        ' The range spans NewWordStartPos to NewWordEndPos as recorded in clsWord. The positions
        ' must still match the document, so they are only valid if no text before them changed
        ' since the capture.
        rng = doc.Range(objSeleWords.NewWordStartPos, objSeleWords.NewWordEndPos)

        ' Overtype is turned off for the deletion and restored afterwards, as in ProceddMousedown.
        If doc.Application.Options.Overtype = True Then
            doc.Application.Options.Overtype = False
            rng.Text = ""
            doc.Application.Options.Overtype = True
        Else
            rng.Text = ""

        End If
        ' TypeText writes at the current selection. The bookmark range below is computed from
        ' NewWordStartPos, so the two coincide only when the caret sits at that start after the
        ' deletion.
        WordSel.TypeText(bookmarkdisp & " ")
        ' Covers the display text without the trailing space. For example, start 200 and "Invoice
        ' No" (10 characters) give 200 to 210.
        rng = doc.Range(objSeleWords.NewWordStartPos, objSeleWords.NewWordStartPos + bookmarkdisp.Length)

        Dim i As Integer
        Dim k As Integer = 1 'Insert a new bookmark at a word
        ' Same free-suffix search as in ProceddMousedown. It runs before the empty-name check,
        ' which only guards the Add.
        For i = 0 To doc.Bookmarks.Count - 1
            If Not doc.Bookmarks.Exists(bookmarkname & "_" & CType(k, String)) Then
                Exit For
            End If
            k = k + 1

        Next

        ' An empty or blank bookmarkname inserts the text without adding a bookmark.
        If bookmarkname.Trim.Length > 0 Then
            'Add Bookmark to now Range
            Dim bkm As Word.Bookmark = doc.Bookmarks.Add(bookmarkname & "_" & CType(k, String), rng)

        End If
        Dim a, b, c As Integer

        a = Runtime.InteropServices.Marshal.ReleaseComObject(rng)
        b = Runtime.InteropServices.Marshal.ReleaseComObject(WordSel)
        c = Runtime.InteropServices.Marshal.ReleaseComObject(doc)
        axFrameDManProcess1_edit.Select()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Like ReplaceTextTemplate, but the inserted text is objSeleWords.NewSenttoRep. The bookmark
    ''' name comes from BookMarkType: 1 gives bkText, 2 gives bkDate and 3 gives bkTime, each
    ''' followed directly by a number with no underscore, such as bkDate1 or bkDate2. Any other type
    ''' adds no bookmark.
    ''' </summary>
    Sub ReplaceText(ByVal objSeleWords As clsWord, ByVal BookMarkType As Integer)  'replace text using the Range

        Dim doc As Word.Document
        doc = CType(axFrameDManProcess1.ActiveDocument(), Word.Document)

        Dim WordSel As Word.Selection
        WordSel = doc.Application.Selection

        Dim rng As Word.Range
        rng = doc.Range(objSeleWords.NewWordStartPos, objSeleWords.NewWordEndPos)

        If doc.Application.Options.Overtype = True Then
            doc.Application.Options.Overtype = False
            rng.Text = ""
            doc.Application.Options.Overtype = True
        Else
            rng.Text = ""

        End If
        ' The trailing space is typed but left outside the bookmark range computed next.
        WordSel.TypeText(objSeleWords.NewSenttoRep & " ")
        rng = doc.Range(objSeleWords.NewWordStartPos, objSeleWords.NewWordStartPos + objSeleWords.NewSenttoRep.Length)


        Dim bookmarkname As String = ""
        Dim k As Integer = 1 'Insert a new bookmark at a word
        ' Each branch searches for the first free number for its own prefix. For example, with
        ' bkText1 present, the new name is bkText2.
        If BookMarkType = 1 Then
            bookmarkname = "bkText"

            For i As Integer = 0 To doc.Bookmarks.Count - 1
                If Not doc.Bookmarks.Exists(bookmarkname & CType(k, String)) Then
                    Exit For
                End If
                k = k + 1

            Next
        ElseIf BookMarkType = 2 Then
            bookmarkname = "bkDate"

            For j As Integer = 0 To doc.Bookmarks.Count - 1
                If Not doc.Bookmarks.Exists(bookmarkname & CType(k, String)) Then
                    Exit For
                End If
                k = k + 1

            Next
        ElseIf BookMarkType = 3 Then
            bookmarkname = "bkTime"

            For m As Integer = 0 To doc.Bookmarks.Count - 1
                If Not doc.Bookmarks.Exists(bookmarkname & CType(k, String)) Then
                    Exit For
                End If
                k = k + 1

            Next
        End If

        ' With no underscore in these names, MoveBookmarkToHashTable cannot split them. Its
        ' Substring call throws, and its Catch skips these bookmarks when values are filled.
        If bookmarkname.Trim.Length > 0 Then
            'Add Bookmark to now Range
            doc.Bookmarks.Add(bookmarkname & CType(k, String), rng)

        End If
        Dim a, b As Integer

        a = Runtime.InteropServices.Marshal.ReleaseComObject(rng)
        b = Runtime.InteropServices.Marshal.ReleaseComObject(WordSel)
        Runtime.InteropServices.Marshal.ReleaseComObject(doc)

        axFrameDManProcess1_edit.Select()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Removes the hook installed on document open, if one is held.
    ''' </summary>
    Private Sub axFrameDManProcess1_OnDocumentClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles axFrameDManProcess1_edit.OnDocumentClosed
        If CType(Hookstatus, IntPtr) <> IntPtr.Zero Then

            Dim Rtnvalue As Boolean = UnhookWindowsHookEx(Hookstatus)
        End If
    End Sub

    ''' <summary>
    ''' Shows the template tab and focuses its editor as soon as the form loads.
    ''' </summary>
    Private Sub frm_Panelmain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        tbcDocsCont.SelectedTab = tbDoc1
        axFrameDManProcess1_edit.Select()
    End Sub

    ''' <summary>
    ''' Closes the template document and removes tbDoc1 from the tab control, so the tab stays
    ''' hidden until AddTabAndActivateDoc adds it back. Errors are ignored.
    ''' </summary>
    Public Sub CloseDoc()
        Try
            axFrameDManProcess1.Close()
            tbcDocsCont.Controls.Remove(tbDoc1)
            tbcDocsCont.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handles VisibleChanged: whenever the template editor's visibility
    ''' changes, it takes focus back and pumps messages.
    ''' </summary>
    Private Sub axFrameDManProcess1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles axFrameDManProcess1_edit.VisibleChanged
        Try
            axFrameDManProcess1_edit.Select()
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "SaveDocument"

    ''' <summary>
    ''' Saves the template document to the given file and closes it. Errors are passed on to the
    ''' caller.
    ''' </summary>
    Public Sub SaveDocument(ByVal docfilename As String)
        Try


            Dim missing As Object = System.Type.Missing

            ' In the DSOFramer Save call, the second argument allows overwriting an existing file.
            ' The two optional arguments after it are passed as Missing.
            axFrameDManProcess1.Save(docfilename, True, missing, missing)
            axFrameDManProcess1.Close()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Saves like SaveDocument but leaves the document open in the editor.
    ''' </summary>
    Public Sub SaveDocumentResolutionMaster(ByVal docfilename As String)
        Try

            Dim missing As Object = System.Type.Missing
            axFrameDManProcess1.Save(docfilename, True, missing, missing)

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Open Templates"

    ''' <summary>
    ''' Opens a file in the template editor, with layout suspended during the load. It then shows
    ''' and focuses the template tab. Errors are ignored.
    ''' </summary>
    Public Sub OpenDocument(ByVal docfilename As String)
        Try
            axFrameDManProcess1.SuspendLayout()

            axFrameDManProcess1.Open(docfilename)

            axFrameDManProcess1.ResumeLayout()
            tbcDocsCont.SelectedTab = tbDoc1
            axFrameDManProcess1_edit.Select()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Open preview document"

    ''' <summary>
    ''' Inserts the file's contents at the current selection of the preview document instead of
    ''' opening the file. Existing text stays, so ClearWordDocumentPreview is needed first to
    ''' replace the preview.
    ''' </summary>
    Public Sub OpenDocumentPreview(ByVal docfilename As String)
        Try
            Dim doc As Word.Document
            doc = CType(axFrameDManProcess3.ActiveDocument(), Word.Document)

            ' InsertFile goes through the Word application's selection, so the insertion point is
            ' wherever that selection currently is.
            doc.Application.Selection.InsertFile(docfilename)

            Dim i As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(doc)
            tbcDocsCont.SelectedTab = tbDoc2
            axFrameDManProcess2_edit.Select()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Add Header"
    ''' <summary>
    ''' For every section of the preview document, it sets the text of the primary footer to a space and a
    ''' line break in black 12-point type. Errors are not caught here, so they reach the caller.
    ''' </summary>
    Public Sub AddHeader()
        Dim doc As Word.Document

        doc = CType(axFrameDManProcess3.ActiveDocument(), Word.Document)

        Dim WRange As Word.Range

        Dim wSection As Word.Section

        For Each wSection In doc.Sections
            ' The font is set on the range before its text is replaced.
            WRange = wSection.Footers(1).Range

            WRange.Font.ColorIndex = Word.WdColorIndex.wdBlack
            WRange.Font.Size = 12
            WRange.Text = " " & vbCrLf

        Next
        Dim i As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(doc)

    End Sub
#End Region

    ''' <summary>
    ''' Selects the named bookmark's range in the template document. If the name does not exist, it
    ''' does nothing, and errors are ignored.
    ''' </summary>
    Public Sub ShowBookMarkSelection(ByVal Bookmarkname As String)


        Try
            Dim WordDoc As Word.Document
            WordDoc = CType(axFrameDManProcess1.ActiveDocument(), Word.Document)

            Dim booksmarks As Word.Bookmarks
            booksmarks = CType(WordDoc.Bookmarks, Word.Bookmarks)
            If booksmarks.Exists(Bookmarkname) = True Then

                booksmarks.Item(Bookmarkname).Range.Select()
            End If
            Dim i As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(WordDoc)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Copies the bookmarks into an ArrayList and bubble-sorts them by Range.Start, swapping
    ''' adjacent items that are out of order.
    ''' </summary>
    Private Function Module1(ByVal groupB As Word.Bookmarks) As ArrayList
        Dim groupBknew As New ArrayList
        Dim i As Integer
        For i = 0 To groupB.Count - 1
            groupBknew.Add(groupB.Item(i))
        Next
        Dim count As Integer
        Dim count2 As Integer
        Dim BK As Word.Bookmark

        For count = 0 To groupBknew.Count
            For count2 = 0 To groupBknew.Count - count - 1
                If groupBknew(count2).Range.Start > groupBknew(count2 + 1).Range.Start Then
                    BK = CType(groupBknew(count2), Word.Bookmark)
                    groupBknew(count2) = groupBknew(count2 + 1)
                    groupBknew(count2 + 1) = BK
                End If
            Next
        Next
        Return groupBknew
    End Function
    Dim BKList As List(Of Word.Bookmark)
    ''' <summary>
    ''' Sorts elements in place between left and right, both inclusive, in ascending order of
    ''' Range.Start. It uses the middle element as pivot and moves i and j toward each other,
    ''' swapping pairs on the wrong side. Then it recurses into both parts. For example, starts [40,
    ''' 10, 30] with pivot 10 become [10, 40, 30] after one swap. The right part then sorts to [10,
    ''' 30, 40].
    ''' </summary>
    Sub QuickSort(ByVal elements As List(Of Word.Bookmark), ByVal left As Integer, ByVal right As Integer)
        Dim i As Integer = left, j As Integer = right
        Dim temp As Word.Bookmark
        ' The pivot bookmark is fixed before partitioning, so swaps do not change the value being
        ' compared against.
        Dim pivot As Word.Bookmark = elements((left + right) \ 2)

        ' The scans stop on elements equal to the pivot. This keeps i and j inside the bounds,
        ' because the pivot itself is always in range.
        While i <= j
            While elements(i).Range.Start < pivot.Range.Start
                i += 1
            End While

            While pivot.Range.Start < elements(j).Range.Start
                j -= 1
            End While

            ' After a swap, both indexes step past the swapped pair. The loop ends once they
            ' cross.
            If i <= j Then
                ' Swap
                temp = elements(i)
                elements(i) = elements(j)
                elements(j) = temp

                i += 1
                j -= 1
            End If
        End While

        ' Recursive calls
        If left < j Then
            ' Once the indexes cross, left..j holds starts no greater than the pivot and i..right
            ' holds starts no smaller, so each part is sorted on its own.
            QuickSort(elements, left, j)
        End If

        If i < right Then
            QuickSort(elements, i, right)
        End If
    End Sub
    ''' <summary>
    ''' Builds BKList from the bookmarks whose text is not blank and sorts it by document position.
    ''' The result drives the order of the controls in the value form.
    ''' </summary>
    Private Function Module1Quick(ByVal groupB As Word.Bookmarks) As List(Of Word.Bookmark)
        BKList = New List(Of Word.Bookmark)
        Dim i As Integer

        ' The Word Bookmarks collection is indexed from 1 to Count.
        For i = 1 To groupB.Count
            Dim BK As Word.Bookmark = groupB.Item(i)
            ' Bookmarks that are empty or hold only whitespace are left out. ReplaceDocument skips
            ' the same bookmarks.
            If BK.Range.Text.Trim.Length > 0 Then
                BKList.Add(groupB.Item(i))
            End If
        Next

        ' With no qualifying bookmarks the call is QuickSort(list, 0, -1). The pivot index (0 +
        ' -1) \ 2 is 0, and reading it throws. ReplaceDocument's Catch then ends the run.
        QuickSort(BKList, 0, BKList.Count - 1)
        Return BKList
    End Function

    ''' <summary>
    ''' Fills the template's bookmarks with values. It sorts the bookmarks by position and builds a
    ''' name-to-value table through MoveBookmarkToHashTable, which may show the value form. It then
    ''' writes each value plus a space into every non-blank bookmark whose name is a key. Errors end
    ''' the run silently.
    ''' </summary>
    Public Sub ReplaceDocument()

        Dim groupBjj As Word.Bookmarks
        Dim myNewTable As Hashtable
        Dim doc As Word.Document
        Dim item As Word.Bookmark

        Try

            doc = CType(axFrameDManProcess1.ActiveDocument(), Word.Document)
            groupBjj = CType(doc.Bookmarks, Word.Bookmarks)
            ' The document wrapper is released once its Bookmarks collection has been taken, and
            ' it is fetched again below for the replacement pass.
            Runtime.InteropServices.Marshal.ReleaseComObject(doc)

            ' An empty table, for example after the user cancelled the form, skips the replacement
            ' entirely.
            myNewTable = MoveBookmarkToHashTable(Module1Quick(groupBjj))
            If Not myNewTable Is Nothing Then

                If myNewTable.Count > 0 Then


                    doc = CType(axFrameDManProcess1.ActiveDocument(), Word.Document)
                    For Each item In Module1Quick(doc.Bookmarks)
                        ' Bookmarks with blank text are skipped, matching the filter in
                        ' Module1Quick.
                        If item.Range.Text.Trim().Length > 0 Then
                            If myNewTable.Contains(item.Name) Then
                                ' The value is looked up by the trimmed name. A Nothing value
                                ' concatenated with " " writes a single space.
                                Dim bkName As String = item.Name
                                Dim bkRange As Word.Range = item.Range
                                bkRange.Text = myNewTable.Item(bkName.Trim) & " "
                                doc.Bookmarks.Add(bkName, bkRange)
                            End If
                        End If


                    Next
                    Dim rel As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(doc)

                End If
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Applies the case rule chosen by TextMaskType: upper, lower or title case. For example, "ACME
    ''' LTD" becomes "Acme Ltd" for 3. Any other value hits no Case, and the function returns
    ''' Nothing.
    ''' </summary>
    Private Function ParseStringByMask(ByVal strinput As String) As String

        Select Case TextMaskType
            Case 1 'To Upper Case
                ParseStringByMask = StrConv(strinput, VbStrConv.Uppercase, 0)
            Case 2 'To Lower Case
                ParseStringByMask = StrConv(strinput, VbStrConv.Lowercase, 0)
            Case 3 'To Title Case
                ParseStringByMask = StrConv(strinput, VbStrConv.ProperCase, 0)
        End Select
        Return ParseStringByMask
    End Function
    ''' <summary>
    ''' Builds the bookmark-to-value table. For each bookmark it looks up the designer row for the
    ''' name before its last underscore. ControlType 1 values are filled directly from fixed or
    ''' company data. ControlTypes 2 to 5 each add a row of controls to a frm_Runtimeform, and that
    ''' form is shown once at the end to collect the remaining values.
    ''' </summary>
    Private Function MoveBookmarkToHashTable(ByVal groupB As List(Of Word.Bookmark)) As Hashtable
        Dim myNewTable As New Hashtable
        Dim groupBjjdr As DataRow()
        Dim BKoriname As String = ""
        Dim stlclt As Integer
        Dim ptDate, ptComboLoad, ptname As System.Drawing.Point
        Dim mFrm As frm_Runtimeform
        Dim xitem As Word.Bookmark
        Dim groupBjjTablesdr1 As DataRow()
        Dim strAddress As String
        Dim groupBjjTablesdr As DataRow()
        Dim strAddress2 As String
        Dim cboList As WebControl.WebCombo
        Dim lblList As Label
        Dim cboListMask As WebControl.WebCombo
        Dim dtpDate As DateTimePicker
        Dim lblDate As Label
        Dim cboDateMask As WebControl.WebCombo
        Dim dtpTime As DateTimePicker
        Dim lblTime As Label
        Dim cboTimeMask As WebControl.WebCombo
        Dim txtText As TextBox
        Dim lblText As Label
        Dim cboTextMask As WebControl.WebCombo
        Dim objKey As Object

        If dsDesignerData IsNot Nothing Then
            If dsDesignerData.Tables("DesignerFields") IsNot Nothing Then
                mFrm = New frm_Runtimeform
                stlclt = 0
                ' Three layout columns: labels at x 12, inputs at x 150 and format combos at x
                ' 360. Each new row moves every column down 27 pixels. Labels start 3 pixels lower
                ' than the controls beside them.
                ptname = New System.Drawing.Point(12, 15)
                ptComboLoad = New System.Drawing.Point(150, 12)
                ptDate = New System.Drawing.Point(360, 12)

                mFrm.dctControlList = New Hashtable

                For Each xitem In groupB
                    Try
                        ' The text before the last underscore is the designer bookmark name. For
                        ' example, "ClientName_3" gives "ClientName". A name without an underscore
                        ' makes LastIndexOf return -1, and Substring throws. The Catch below then
                        ' skips that bookmark.
                        BKoriname = xitem.Name.Substring(0, xitem.Name.LastIndexOf("_"))
                        ' Only the first matching designer row is used.
                        groupBjjdr = dsDesignerData.Tables("DesignerFields").Select("BookmarkName = '" & BKoriname & "'")

                        If groupBjjdr.Length > 0 Then
                            ' ControlType 1 is filled without the form. DataType 1 is SearchFIXED,
                            ' 2 is the company name, 3 is the company address and 4 is the
                            ' correspondence address. The first value for a name wins.
                            If NullToValue(groupBjjdr(0).Item("ControlType"), "0") = 1 Then
                                Select Case NullToValue(groupBjjdr(0).Item("DataType"), "0")
                                    Case 1
                                        If Not myNewTable.Contains(xitem.Name) Then
                                            ' The fixed text goes through ParseStringByMask, so
                                            ' the current TextMaskType decides its case.
                                            myNewTable.Add(xitem.Name, ParseStringByMask(SearchFIXED))
                                        End If
                                    Case 2
                                        If Not dsCompany Is Nothing Then
                                            If Not dsCompany.Tables("CompanyDetail") Is Nothing Then
                                                If dsCompany.Tables("CompanyDetail").Rows.Count > 0 Then
                                                    If Not myNewTable.Contains(xitem.Name) Then
                                                        ' Unlike the other data types, the company name is
                                                        ' stored as is, without ParseStringByMask.
                                                        myNewTable.Add(xitem.Name, NullToString(dsCompany.Tables("CompanyDetail").Rows(0).Item("CompanyName")))
                                                    End If
                                                End If

                                            End If
                                        End If

                                    Case 3
                                        If Not dsCompany Is Nothing Then
                                            If Not dsCompany.Tables("CompanyAddress") Is Nothing Then
                                                If dsCompany.Tables("CompanyAddress").Rows.Count > 0 Then

                                                    ' The address row is chosen by the CompanyId of the
                                                    ' first CompanyDetail row. If that table is missing
                                                    ' or empty, this throws and the bookmark is skipped.
                                                    groupBjjTablesdr1 = dsCompany.Tables("CompanyAddress").Select("CompanyId = " & dsCompany.Tables("CompanyDetail").Rows(0).Item("CompanyId"))
                                                    If groupBjjTablesdr1.Length > 0 Then
                                                        strAddress = ""

                                                        If NullToString(groupBjjTablesdr1(0).Item("Address1")).Trim.Length > 0 Then
                                                            strAddress = NullToString(groupBjjTablesdr1(0).Item("Address1")).Trim & vbCrLf
                                                        End If


                                                        If NullToString(groupBjjTablesdr1(0).Item("Address2")).Trim.Length > 0 Then
                                                            strAddress &= NullToString(groupBjjTablesdr1(0).Item("Address2")).Trim & vbCrLf
                                                        End If

                                                        If NullToString(groupBjjTablesdr1(0).Item("Address3")).Trim.Length > 0 Then
                                                            strAddress &= NullToString(groupBjjTablesdr1(0).Item("Address3")).Trim & vbCrLf
                                                        End If


                                                        If NullToString(groupBjjTablesdr1(0).Item("Address4")).Trim.Length > 0 Then
                                                            strAddress &= NullToString(groupBjjTablesdr1(0).Item("Address4")).Trim & vbCrLf
                                                        End If

                                                        ' Blank address lines are left out, and each kept
                                                        ' line ends with a line break. The post code follows
                                                        ' on its own line, and the city and country are
                                                        ' appended with no separator between them. For
                                                        ' example, Address1 "1 High St", post code "AB1",
                                                        ' city "Town" and country "UK" give "1 High St",
                                                        ' "AB1" and "TownUK " on three lines. This version
                                                        ' keeps a trailing space; the correspondence version
                                                        ' does not.
                                                        strAddress &= GetPostCodeCompany(CInt(NullToValue(groupBjjTablesdr1(0).Item("PostCodeId"), "0"))).Trim & vbCrLf
                                                        strAddress &= GetCityCodeCompany(CInt(NullToValue(groupBjjTablesdr1(0).Item("CityId"), "0"))).Trim
                                                        strAddress &= NullToString(groupBjjTablesdr1(0).Item("Country")).Trim & " "

                                                        If Not myNewTable.Contains(xitem.Name) Then
                                                            myNewTable.Add(xitem.Name, ParseStringByMask(strAddress))
                                                        End If


                                                    End If
                                                End If

                                            End If
                                        End If

                                    Case 4
                                        If Not dsCompany Is Nothing Then
                                            If Not dsCompany.Tables("CompanyCorrespondenceAddress") Is Nothing Then
                                                If dsCompany.Tables("CompanyCorrespondenceAddress").Rows.Count > 0 Then

                                                    groupBjjTablesdr = dsCompany.Tables("CompanyCorrespondenceAddress").Select("CompanyId = " & dsCompany.Tables("CompanyDetail").Rows(0).Item("CompanyId"))
                                                    If groupBjjTablesdr.Length > 0 Then
                                                        strAddress2 = ""

                                                        If NullToString(groupBjjTablesdr(0).Item("Address1")).Trim.Length > 0 Then
                                                            strAddress2 = NullToString(groupBjjTablesdr(0).Item("Address1")).Trim & vbCrLf
                                                        End If

                                                        If NullToString(groupBjjTablesdr(0).Item("Address2")).Trim.Length > 0 Then
                                                            strAddress2 &= NullToString(groupBjjTablesdr(0).Item("Address2")).Trim & vbCrLf
                                                        End If

                                                        If NullToString(groupBjjTablesdr(0).Item("Address3")).Trim.Length > 0 Then
                                                            strAddress2 &= NullToString(groupBjjTablesdr(0).Item("Address3")).Trim & vbCrLf
                                                        End If

                                                        If NullToString(groupBjjTablesdr(0).Item("Address4")).Trim.Length > 0 Then
                                                            strAddress2 &= NullToString(groupBjjTablesdr(0).Item("Address4")).Trim & vbCrLf
                                                        End If

                                                        strAddress2 &= GetPostCodeCompany(CInt(NullToValue(groupBjjTablesdr(0).Item("PostCodeId"), "0"))).Trim & vbCrLf
                                                        strAddress2 &= GetCityCodeCompany(CInt(NullToValue(groupBjjTablesdr(0).Item("CityId"), "0"))).Trim
                                                        strAddress2 &= NullToString(groupBjjTablesdr(0).Item("Country")).Trim

                                                        If Not myNewTable.Contains(xitem.Name) Then
                                                            myNewTable.Add(xitem.Name, ParseStringByMask(strAddress2))
                                                        End If

                                                    End If
                                                End If

                                            End If
                                        End If
                                End Select
                            ElseIf NullToValue(groupBjjdr(0).Item("ControlType"), "0") = 2 Then
                                ' A list row is built only for DataType 1, 2 or 3. Other data
                                ' types with ControlType 2 add no controls.
                                If NullToValue(groupBjjdr(0).Item("DataType"), "0") = 1 Or NullToValue(groupBjjdr(0).Item("DataType"), "0") = 2 Or NullToValue(groupBjjdr(0).Item("DataType"), "0") = 3 Then
                                    lblList = New Label
                                    lblList.AutoSize = True
                                    ' stlclt counts every control added. Its running value makes
                                    ' each name unique, so the first row gives lbl0, cbo1 and
                                    ' cbo2, and the next row starts at lbl3.
                                    lblList.Name = "lbl" & CType(stlclt, String)
                                    lblList.Location = ptname
                                    lblList.Text = NullToString(groupBjjdr(0).Item("DisplayName"))
                                    lblList.Size = New System.Drawing.Size(120, 13)
                                    mFrm.pnlControls.Controls.Add(lblList)
                                    ptname.Y = ptname.Y + 27
                                    stlclt = stlclt + 1

                                    cboList = New WebControl.WebCombo
                                    cboList.Location = ptComboLoad
                                    cboList.Name = "cbo" & CType(stlclt, String)
                                    cboList.FormattingEnabled = True
                                    ' The input control's Tag holds the full bookmark name. This
                                    ' links a value entered in the form back to its bookmark.
                                    cboList.Tag = xitem.Name
                                    cboList.Size = New System.Drawing.Size(200, 21)
                                    mFrm.pnlControls.Controls.Add(cboList)
                                    stlclt = stlclt + 1
                                    ptComboLoad.Y = ptComboLoad.Y + 27
                                    Dim intListData As Integer = cboList.ItemData1.Add(NullToValue(groupBjjdr(0).Item("DataType"), "0"))
                                    SelectedNotinList(cboList)

                                    cboListMask = New WebControl.WebCombo
                                    cboListMask.Location = ptDate
                                    cboListMask.Name = "cbo" & CType(stlclt, String)
                                    cboListMask.FormattingEnabled = True
                                    cboListMask.Tag = "Format"
                                    cboListMask.Size = New System.Drawing.Size(150, 21)
                                    mFrm.pnlControls.Controls.Add(cboListMask)
                                    stlclt = stlclt + 1
                                    ptDate.Y = ptDate.Y + 27
                                    LoadComboTextFormat(cboListMask)
                                    ' dctControlList maps the bookmark name to the row's format
                                    ' combo, which is tagged "Format". Add throws on a repeated
                                    ' name, and the Catch then skips the rest of that bookmark's
                                    ' setup.
                                    mFrm.dctControlList.Add(xitem.Name, cboListMask)
                                End If
                            ElseIf NullToValue(groupBjjdr(0).Item("ControlType"), "0") = 3 Then
                                lblDate = New Label
                                lblDate.AutoSize = True
                                lblDate.Name = "lbl" & CType(stlclt, String)
                                lblDate.Location = ptname
                                lblDate.Text = NullToString(groupBjjdr(0).Item("DisplayName"))
                                lblDate.Size = New System.Drawing.Size(120, 13)
                                mFrm.pnlControls.Controls.Add(lblDate)
                                ptname.Y = ptname.Y + 27
                                stlclt = stlclt + 1

                                dtpDate = New DateTimePicker
                                ' The date picker starts unchecked, with a check box shown.
                                dtpDate.Checked = False
                                dtpDate.Format = DateTimePickerFormat.Short
                                dtpDate.Location = ptComboLoad
                                dtpDate.Name = "dtp" & CType(stlclt, String)
                                dtpDate.ShowCheckBox = True
                                dtpDate.Tag = xitem.Name
                                dtpDate.Size = New System.Drawing.Size(200, 20)
                                mFrm.pnlControls.Controls.Add(dtpDate)
                                stlclt = stlclt + 1
                                ptComboLoad.Y = ptComboLoad.Y + 27

                                cboDateMask = New WebControl.WebCombo
                                cboDateMask.Location = ptDate
                                cboDateMask.Name = "cbo" & CType(stlclt, String)
                                cboDateMask.FormattingEnabled = True
                                cboDateMask.Tag = "Format"
                                Dim intDateData As Integer = cboDateMask.ItemData1.Add(3)
                                cboDateMask.Size = New System.Drawing.Size(150, 21)
                                mFrm.pnlControls.Controls.Add(cboDateMask)
                                stlclt = stlclt + 1
                                ptDate.Y = ptDate.Y + 27
                                LoadComboDateFormat(cboDateMask)
                                mFrm.dctControlList.Add(xitem.Name, cboDateMask)
                            ElseIf NullToValue(groupBjjdr(0).Item("ControlType"), "0") = 4 Then
                                lblTime = New Label
                                lblTime.AutoSize = True
                                lblTime.Name = "lbl" & CType(stlclt, String)
                                lblTime.Location = ptname
                                lblTime.Text = NullToString(groupBjjdr(0).Item("DisplayName"))
                                lblTime.Size = New System.Drawing.Size(120, 13)
                                mFrm.pnlControls.Controls.Add(lblTime)
                                ptname.Y = ptname.Y + 27
                                stlclt = stlclt + 1

                                dtpTime = New DateTimePicker
                                dtpTime.Checked = False
                                dtpTime.Format = DateTimePickerFormat.Custom
                                ' The time picker shows hours and minutes only, in 24-hour form,
                                ' and uses up-down buttons instead of a calendar.
                                dtpTime.CustomFormat = "HH:mm"
                                dtpTime.Location = ptComboLoad
                                dtpTime.Name = "dtp" & CType(stlclt, String)
                                dtpTime.ShowCheckBox = True
                                dtpTime.ShowUpDown = True
                                dtpTime.Size = New System.Drawing.Size(200, 20)
                                dtpTime.Tag = xitem.Name
                                mFrm.pnlControls.Controls.Add(dtpTime)
                                stlclt = stlclt + 1
                                ptComboLoad.Y = ptComboLoad.Y + 27

                                cboTimeMask = New WebControl.WebCombo
                                cboTimeMask.Location = ptDate
                                cboTimeMask.Name = "cbo" & CType(stlclt, String)
                                cboTimeMask.FormattingEnabled = True
                                cboTimeMask.Tag = "Format"
                                Dim intTimeData As Integer = cboTimeMask.ItemData1.Add(4)
                                cboTimeMask.Size = New System.Drawing.Size(150, 21)
                                mFrm.pnlControls.Controls.Add(cboTimeMask)
                                stlclt = stlclt + 1
                                ptDate.Y = ptDate.Y + 27
                                LoadComboTimeFormat(cboTimeMask)
                                mFrm.dctControlList.Add(xitem.Name, cboTimeMask)
                            ElseIf NullToValue(groupBjjdr(0).Item("ControlType"), "0") = 5 Then
                                lblText = New Label
                                lblText.AutoSize = True
                                lblText.Name = "lbl" & CType(stlclt, String)
                                lblText.Location = ptname
                                lblText.Text = NullToString(groupBjjdr(0).Item("DisplayName"))
                                lblText.Size = New System.Drawing.Size(120, 13)
                                mFrm.pnlControls.Controls.Add(lblText)
                                ptname.Y = ptname.Y + 27
                                stlclt = stlclt + 1

                                txtText = New TextBox
                                txtText.Location = ptComboLoad
                                txtText.Name = "txt" & CType(stlclt, String)
                                txtText.Size = New System.Drawing.Size(200, 20)
                                txtText.Tag = xitem.Name
                                mFrm.pnlControls.Controls.Add(txtText)
                                stlclt = stlclt + 1
                                ptComboLoad.Y = ptComboLoad.Y + 27

                                cboTextMask = New WebControl.WebCombo
                                cboTextMask.Location = ptDate
                                cboTextMask.Name = "cbo" & CType(stlclt, String)
                                cboTextMask.FormattingEnabled = True
                                cboTextMask.Tag = "Format"
                                cboTextMask.ItemData1.Add(5)
                                cboTextMask.Size = New System.Drawing.Size(150, 21)
                                mFrm.pnlControls.Controls.Add(cboTextMask)
                                stlclt = stlclt + 1
                                ptDate.Y = ptDate.Y + 27
                                LoadComboTextFormat(cboTextMask)
                                mFrm.dctControlList.Add(xitem.Name, cboTextMask)
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                Next
                ' The form is shown only when at least one control was added. With only
                ' ControlType 1 bookmarks, the table returns without any dialog.
                If stlclt > 0 Then
                    mFrm.ShowDialog()
                    ' On save, the values the form collected in dctTextList are merged in without
                    ' overwriting keys already filled from ControlType 1.
                    If mFrm.blnSave Then
                        For Each objKey In mFrm.dctTextList.Keys
                            If Not myNewTable.Contains(objKey.ToString) Then
                                myNewTable.Add(objKey.ToString, mFrm.dctTextList.Item(objKey.ToString))
                            End If
                        Next
                    Else
                        ' On cancel, the result is an empty table, so ReplaceDocument replaces
                        ' nothing. The template is cleared, and the report tree selection goes
                        ' back to its first node.
                        myNewTable = New Hashtable
                        ClearWordDocument()
                        If Not frm_Advtree_Pnmain Is Nothing Then
                            frm_Advtree_Pnmain.axReportMenu.SelectedNode = frm_Advtree_Pnmain.axReportMenu.Nodes(0)
                        End If
                    End If
                End If
                mFrm.Dispose()

            End If
        End If
        Return myNewTable
    End Function


    ''' <summary>
    ''' Refills the combo with one entry per company contact. ItemData gets the contact Id at the
    ''' same index as the displayed name, so the two lists stay parallel. Without the
    ''' CompanyContacts table the combo is left empty.
    ''' </summary>
    Private Sub SelectedNotinList(ByRef cboCombo As WebControl.WebCombo)
        cboCombo.ItemData.Clear()
        cboCombo.Items.Clear()
        Dim rwCombo As DataRow
        If dsCompany IsNot Nothing Then
            If dsCompany.Tables("CompanyContacts") IsNot Nothing Then


                For Each rwCombo In dsCompany.Tables("CompanyContacts").Rows
                    ' The name parts are trimmed and joined with single spaces. An empty middle
                    ' name leaves two spaces, as in "Ann  Lee".
                    Dim intItem As Integer = cboCombo.Items.Add(NullToString(rwCombo("FirstName")).Trim & " " & NullToString(rwCombo("MiddleName")).Trim & " " & NullToString(rwCombo("LastName")).Trim)
                    Dim intData As Integer = cboCombo.ItemData.Add(NullToString(rwCombo("Id")).Trim)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the preview document to 100 percent zoom in print layout when it opens. It reads
    ''' through axFrameDManProcess3, so AddNewDocumentPreview must have bound it first.
    ''' </summary>
    Private Sub axFrameDManProcess2_OnDocumentOpened(ByVal sender As Object, ByVal e As AxDSOFramer._DFramerCtlEvents_OnDocumentOpenedEvent) Handles axFrameDManProcess2_edit.OnDocumentOpened
        Dim doc As Word.Document
        doc = CType(axFrameDManProcess3.ActiveDocument(), Word.Document)

        doc.ActiveWindow.View.Zoom.Percentage = 100
        doc.ActiveWindow.View.Type = Word.WdViewType.wdPrintView
        Runtime.InteropServices.Marshal.ReleaseComObject(doc)
    End Sub

End Class
