Imports DSOFramer
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports System.Threading
Imports W23ACBLL
Imports System.Runtime.InteropServices
Imports System.Linq
''' <summary>
''' Hosts Word documents in DSOFramer controls on tabs, turns drops and typed "#" markers into
''' numbered Word bookmarks, and fills those bookmarks and tables with company data. AddNewDocument
''' or AddNewDocumentPreview must run first, because they bind XDoc and XDocPreview, which nearly
''' every other method reads. SendOption must run before any filling, since it loads the designer
''' rows and company data that GetBookmarkData looks up. A low-level mouse hook, installed when the
''' main document opens, raises MousekDown on a left click while a drag item is pending;
''' ProceddMousedown then types the item's display text and bookmarks it. Filling runs
''' GetSortedBookmarks, then GetBookmarkData (which may show frm_RuntimeformBM for values the data
''' lacks), then overwrites the text of each non-blank bookmark.
''' </summary>
Public Class frm_PanelmainBM

  Dim _Second As Integer = 0
  ''' <summary>
  ''' Main editing control. It is assigned only in AddNewDocument and read by most methods here, so
  ''' calls made before it is set fail, most of them inside a Try that swallows the error.
  ''' </summary>
  Private XDoc As AxDSOFramer.AxFramerControl
  ''' <summary>
  ''' Preview control, bound in AddNewDocumentPreview. It is used by the Preview variants, AddHeader
  ''' and the AxFramerControl5 open handler.
  ''' </summary>
  Private XDocPreview As AxDSOFramer.AxFramerControl
  Private ds_Data As DataSet
  Dim objWordUtil As WordUtility_BLL

  Dim TreeNodeNew As TreeNode
  ''' <summary>
  ''' Designer rows loaded by FillDesignerData. GetBookmarkData reads its "Designer" table by
  ''' BookmarkName to decide how each bookmark is filled.
  ''' </summary>
  Friend tbldesigner As DataSet
  ''' <summary>
  ''' Company data set from FillDefaultCompany. GetBookmarkData and FillOfficerCombo read its
  ''' CompanyDetail, Address, CorrespondenceAddress, Registrar and Officers tables, always keyed
  ''' from row 0 of CompanyDetail.
  ''' </summary>
  Dim ds_DefaultCompany As DataSet

  ''' <summary>
  ''' Set the mouse handle to track clicks
  ''' </summary>
  ''' <remarks></remarks>
#Region "Mouse Track"
  ''' <summary>
  ''' Shared event raised from the mouse hook; Mouseclicked handles it on this instance.
  ''' </summary>
  Public Shared Event MousekDown()
  Private Delegate Function MouseHookProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
  Private Shared lngMouseHook As Integer
  ''' <summary>
  ''' Hook id 14 selects the low-level mouse hook in SetWindowsHookEx.
  ''' </summary>
  Private WH_MOUSE_LL As Integer = 14
  ''' <summary>
  ''' Handle returned by SetWindowsHookEx in Document_Open. Zero means no hook, and OnDocumentClosed
  ''' unhooks only when the handle is non-zero.
  ''' </summary>
  Private MouseHook As Integer = 0
  ''' <summary>
  ''' The delegate is held in a field so it stays reachable while Windows calls it through the hook.
  ''' A delegate local to Document_Open could be collected while the hook is still installed.
  ''' </summary>
  Private MouseHookDelegate As MouseHookProc = New MouseHookProc(AddressOf MouseHookProcCal)
  Const HC_ACTION As Integer = 0
  Const WM_MOUSEMOVE As Integer = &H200
  Const WM_LBUTTONDOWN As Integer = &H201
  Const WM_RBUTTONDOWN As Integer = &H204
  Structure Point
    Dim x As Integer
    Dim y As Integer
  End Structure
  ''' <summary>
  ''' Only pt is used. The hook copies the screen position of the click here, and ProceddMousedown
  ''' passes it to RangeFromPoint.
  ''' </summary>
  Structure MouseHookStruct
    Dim pt As Point
    Dim hwnd As Integer
    Dim wHitTestCode As Integer
    Dim dwExtraInfo As Integer
  End Structure
  ''' <summary>
  ''' Last hook data, written on the hook callback and read later by ProceddMousedown on its worker
  ''' thread. The coordinates used are therefore those of the most recent left click.
  ''' </summary>
  Dim MouseHS As MouseHookStruct = New MouseHookStruct()
  Private slaveThread As Thread
  ''' <summary>
  ''' Runs for every mouse message in the session. Negative codes are passed straight on. For a
  ''' left-button-down with a non-empty pending drag item, it raises MousekDown once and clears the
  ''' item's IsDataDragfromList flag, so later clicks do nothing until a new drag starts.
  ''' </summary>
  Private Function MouseHookProcCal(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
    If (nCode < HC_ACTION) Then Return CallNextHookEx(MouseHook, nCode, wParam, lParam)
    If nCode = HC_ACTION Then
      MouseHS = CType(Marshal.PtrToStructure(lParam, MouseHS.GetType), MouseHookStruct)
      Select Case wParam
        Case CType(WM_LBUTTONDOWN, IntPtr)
          ' These three file types use dragiteminfo and its bookmarkdisp text; every other type
          ' uses da_odberedDesignerInfo and its DropItemdata.
          If gin_FileType = FileTypeKeys.ClassManagement Or gin_FileType = FileTypeKeys.Mettings Or gin_FileType = FileTypeKeys.CSRinformation Then
            If Not frm_PanelMaintabBM.dragiteminfo Is Nothing Then
              If frm_PanelMaintabBM.dragiteminfo.IsDataDragfromList Then
                If frm_PanelMaintabBM.dragiteminfo.bookmarkdisp.Trim.Length > 0 Then
                  RaiseEvent MousekDown()
                  ' Cleared here so that one drop produces exactly one insertion.
                  frm_PanelMaintabBM.dragiteminfo.IsDataDragfromList = False
                End If
              End If
            End If
          ElseIf Not frm_PanelMaintabBM.da_odberedDesignerInfo Is Nothing Then
            If frm_PanelMaintabBM.da_odberedDesignerInfo.IsDataDragfromList Then
              If frm_PanelMaintabBM.da_odberedDesignerInfo.DropItemdata.Trim.Length > 0 Then
                RaiseEvent MousekDown()
                frm_PanelMaintabBM.da_odberedDesignerInfo.IsDataDragfromList = False
              End If
            End If
          End If
      End Select
    End If
    ' Every message is forwarded with CallNextHookEx, so other applications still receive the
    ' click.
    Return CallNextHookEx(MouseHook, nCode, wParam, lParam)
  End Function
#End Region
#Region "KeyDown"
  ''' <summary>
  ''' Supplies the module handle passed to SetWindowsHookEx when installing the mouse hook.
  ''' </summary>
  <DllImport("kernel32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
  Private Shared Function GetModuleHandle(ByVal p0 As String) As Integer
  End Function

  <DllImport("User32.dll", CharSet:=CharSet.Auto, CallingConvention:=CallingConvention.StdCall)> _
  Private Shared Function SetWindowsHookEx(ByVal p0 As Integer, ByVal p1 As LowLevelKeyboardProc, ByVal p2 As System.IntPtr, ByVal p3 As Integer) As Integer
  End Function

  ''' <summary>
  ''' Overload taking the mouse delegate. The keyboard overload above differs only in delegate type,
  ''' so each hook procedure marshals with its own signature.
  ''' </summary>
  <DllImport("User32.dll", CharSet:=CharSet.Auto, CallingConvention:=CallingConvention.StdCall)> _
  Private Shared Function SetWindowsHookEx(ByVal p0 As Integer, ByVal p1 As MouseHookProc, ByVal p2 As System.IntPtr, ByVal p3 As Integer) As Integer
  End Function

  <DllImport("User32.dll", CharSet:=CharSet.Auto, CallingConvention:=CallingConvention.StdCall)> _
  Private Shared Function CallNextHookEx(ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As System.IntPtr, ByVal p3 As System.IntPtr) As Integer
  End Function

  <DllImport("User32.dll", CharSet:=CharSet.Auto, CallingConvention:=CallingConvention.StdCall)> _
  Private Shared Function UnhookWindowsHookEx(ByVal p0 As Integer) As Boolean
  End Function

  Private Delegate Function LowLevelKeyboardProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
  Private Delegate Sub LowLevelKeyboardProcCallback()
  Private Delegate Sub SearchCallback()

  Private Shared hHook As Integer
  ''' <summary>
  ''' Keyboard hook procedure, kept in a field for the same lifetime reason as MouseHookDelegate.
  ''' </summary>
  Private xWHC_KEYBOARD_LL As LowLevelKeyboardProc = New LowLevelKeyboardProc(AddressOf HookProc)
  Const WM_KEYDOWN As Integer = &H100

  Dim ingProcessId As IntPtr = IntPtr.Zero

  ''' <summary>
  ''' Layout of the low-level keyboard data Windows passes in lParam; only vkCode is read, in
  ''' HookProc.
  ''' </summary>
  <StructLayout(LayoutKind.Sequential)> Private Structure KBDLLHOOKSTRUCT
    Public vkCode As UInt32
    Public scanCode As UInt32
    Public flags As HF
    Public time As UInt32
    Public dwExtraInfo As UIntPtr
  End Structure

  <FlagsAttribute()> _
  Private Enum HF As UInt32
    LLKHF_EXTENDED = &H1
    LLKHF_INJECTED = &H10
    LLKHF_ALTDOWN = &H20
    LLKHF_UP = &H80
  End Enum

#End Region
#Region "Variable"
  ''' <summary>
  ''' A new thread is created for each key press by objWord_worddocKeyUp to capture the current
  ''' sentence.
  ''' </summary>
  Private Thread_Search As System.Threading.Thread
  ''' <summary>
  ''' Passed by Thrd_clsword to Finditem together with the captured words.
  ''' </summary>
  Public strsentance As String = ""
  ''' <summary>
  ''' Words of the last sentence containing "#". Thrd_fill_Searchresult sets it and Thrd_clsword
  ''' consumes it; it stays Nothing until such a sentence is seen.
  ''' </summary>
  Private objSeleWords As clsWord
  ''' <summary>
  ''' Values compared against gin_FileType. ClassManagement, Mettings and CSRinformation together
  ''' select the drag-item and search paths throughout this class.
  ''' </summary>
  Public Enum FileTypeKeys
    Bylaws = 1
    Resolution = 2
    OrganizationInformation = 3
    CSRinformation = 4
    Mettings = 5
    ClassManagement = 6
    ResolutionMaster = 7
    ByLawMaster = 8
    DirectorProfile = 9
    StockBook = 10
  End Enum

  ''' <summary>
  ''' Set by SendOption. Until then it is zero, which matches no FileTypeKeys member, so the
  ''' non-drag-item branches apply.
  ''' </summary>
  Dim gin_FileType As Integer
  Dim gstr_strSearch As String = ""
  Private intTemplateId As Integer = 0

  ''' <summary>
  ''' Last list built by GetSortedBookmarks.
  ''' </summary>
  Dim arrbookmark As System.Collections.Generic.List(Of Word.Bookmark)

#End Region

  Public Sub New()
    MyBase.New()
    InitializeComponent()

  End Sub
  ''' <summary>
  ''' Installs the low-level mouse hook once the main control has a document, then sets 110 percent
  ''' zoom and print view. A zero hook handle raises an exception, so the view settings are skipped
  ''' in that case. Each open stores a new hook in MouseHook, and OnDocumentClosed removes the one
  ''' stored there.
  ''' </summary>
  Private Sub Document_Open(ByVal sender As System.Object, ByVal e As AxDSOFramer._DFramerCtlEvents_OnDocumentOpenedEvent) Handles AxFramerControl4.OnDocumentOpened
    ' Passing thread id 0 with the module handle makes the hook global, so clicks landing inside
    ' the embedded Word window reach this form.
    MouseHook = SetWindowsHookEx(WH_MOUSE_LL, MouseHookDelegate, CType(GetModuleHandle(Diagnostics.Process.GetCurrentProcess.MainModule.ModuleName), IntPtr), 0)
    If CType(MouseHook, IntPtr) = IntPtr.Zero Then
      Throw New Exception("")
    End If

    ' XDoc must already be bound to AxFramerControl4 by AddNewDocument.
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document = XDoc.ActiveDocument
    wordcurrentdoc.ActiveWindow.View.Zoom.Percentage = 110
    'cause even click at  any postion in document view automatically changes to print view.
    wordcurrentdoc.ActiveWindow.View.Type = Microsoft.Office.Interop.Word.WdViewType.wdPrintView
    ' Releases the runtime wrapper for this reference so the form does not keep holding Word's
    ' document object.
    System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
  End Sub


  ''' <summary>
  ''' HookProc raises this with the virtual-key code of each key pressed; objWord_worddocKeyUp
  ''' handles it on this instance.
  ''' </summary>
  Public Shared Event docKeyDown(ByVal Key As System.Windows.Forms.Keys)
  Private Shared gintsearchword As Integer
  ''' <summary>
  ''' Every key press starts a fresh capture thread and enables the one-second timer. The timer then
  ''' runs bkw_Search, so matching happens after the capture has had time to finish.
  ''' </summary>
  Private Sub objWord_worddocKeyUp(ByVal Key As System.Windows.Forms.Keys) Handles Me.docKeyDown
    Thread_Search = New System.Threading.Thread(AddressOf Thrd_fill_Searchresult)
    ' Highest priority lets the capture finish ahead of the timer-driven search that reads
    ' objSeleWords.
    Thread_Search.Priority = Threading.ThreadPriority.Highest
    Thread_Search.Start()
    tmr_Search.Enabled = True
  End Sub

  ''' <summary>
  ''' Runs off the UI thread. When the last sentence of the Word selection contains "#", it records
  ''' that sentence's start, end and text in a new clsWord and calls SplitWord. A sentence without
  ''' "#" leaves objSeleWords unchanged, and any COM error is swallowed, so a failed capture keeps
  ''' the previous words.
  ''' </summary>
  Private Sub Thrd_fill_Searchresult()

    Try
      Dim win32doc As Microsoft.Office.Interop.Word.Document = XDoc.ActiveDocument
      Dim win32Sel As Word.Selection = win32doc.Application.Selection()
      If win32Sel.Sentences.Last.Text.Contains("#") Then
        Dim objNewWords As clsWord = New clsWord()
        objNewWords.StartPos = win32Sel.Sentences.Last.Start
        objNewWords.EndPos = win32Sel.Sentences.Last.End
        objNewWords.Sentance = win32Sel.Sentences.Last.Text
        objNewWords.SplitWord()
        objSeleWords = objNewWords
      End If

      ' Released in reverse order of acquisition.
      System.Runtime.InteropServices.Marshal.ReleaseComObject(win32Sel)
      System.Runtime.InteropServices.Marshal.ReleaseComObject(win32doc)

    Catch ex As Exception

    End Try


  End Sub

  Private Shared LowLevelKeyboardHook As Integer
  ''' <summary>
  ''' Raises docKeyDown only for key-down messages (nCode 0 with WM_KEYDOWN); key-up and other codes
  ''' just pass through. vkCode is cast directly to Keys, so the value carries no modifier state.
  ''' </summary>
  Private Function HookProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
    Dim iinput As KBDLLHOOKSTRUCT
    If nCode = 0 Then
      Select Case wParam
        Case CType(WM_KEYDOWN, IntPtr)
          'if key is down
          RaiseEvent docKeyDown(CType(CType(Marshal.PtrToStructure(lParam, iinput.GetType), KBDLLHOOKSTRUCT).vkCode, System.Windows.Forms.Keys))
      End Select
    End If
    ' Always forwards to the next hook so other applications still see the key.
    Return CallNextHookEx(CType(ingProcessId, Integer), nCode, wParam, lParam)
  End Function

  ''' <summary>
  ''' When this panel closes, sets CDFMain.AxFramerControl2 back to the DockingWindow document
  ''' style; any failure is ignored.
  ''' </summary>
  Private Sub frm_PanelmainBM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    RemoveHandler MousekDown, AddressOf Mouseclicked
    Try
      If CDFMain.AxFramerControl2.DocumentStyle <> WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow Then
        CDFMain.AxFramerControl2.DocumentStyle = WeifenLuo.WinFormsUI.DocumentStyles.DockingWindow
      End If
    Catch ex As Exception

    End Try
  End Sub

  Private Sub frm_PanelmainBM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


  End Sub

#Region "Mouse Code"

  ''' <summary>
  ''' Handles the shared MousekDown event by starting a lowest-priority thread, so the hook
  ''' procedure returns at once instead of waiting on Word.
  ''' </summary>
  Private Sub Mouseclicked() Handles Me.MousekDown
    slaveThread = New Thread(AddressOf ProceddMousedown)
    slaveThread.Priority = ThreadPriority.Lowest
    slaveThread.Start()
  End Sub

  ''' <summary>
  ''' Inserts the pending drag item at the clicked point. It clears the text of the range under the
  ''' cursor, types the display text at the current selection, then bookmarks the typed text under a
  ''' numbered name. At the end it empties the drag item so the same text cannot be inserted twice.
  ''' Errors are swallowed, leaving the document as far as the method got.
  ''' </summary>
  Public Sub ProceddMousedown()
    Try

      Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document = XDoc.ActiveDocument
      Dim WordSelection As Word.Selection = wordcurrentdoc.Application.Selection()
      ' RangeFromPoint takes screen coordinates, which is what the low-level hook recorded.
      Dim rng As Word.Range = wordcurrentdoc.ActiveWindow.RangeFromPoint(MouseHS.pt.x, MouseHS.pt.y)
      ' Overtype is turned off while the range is cleared and then turned back on, so the user's
      ' setting survives the edit.
      If wordcurrentdoc.Application.Options.Overtype Then
        wordcurrentdoc.Application.Options.Overtype = False
        rng.Text = ""
        wordcurrentdoc.Application.Options.Overtype = True
      Else
        rng.Text = ""
      End If

      Dim strbkname As String = ""
      If gin_FileType = FileTypeKeys.ClassManagement Or gin_FileType = FileTypeKeys.Mettings Or gin_FileType = FileTypeKeys.CSRinformation Then
        WordSelection.TypeText(frm_PanelMaintabBM.dragiteminfo.bookmarkdisp)
        WordSelection = wordcurrentdoc.Application.Selection()
        ' After TypeText the selection sits just after the inserted text, so stepping back by its
        ' length covers exactly what was typed. For a 12-character item ending at 112, the range
        ' is 100 to 112.
        rng = wordcurrentdoc.Range(WordSelection.Start - (frm_PanelMaintabBM.dragiteminfo.bookmarkdisp.Length), WordSelection.End)
        strbkname = frm_PanelMaintabBM.dragiteminfo.bookmarkname
      End If

      ' Numbering starts at 98 and steps past names already taken. With name Item, and Item_98
      ' and Item_99 present, the loop stops on Item_100. The loop runs at most Count times, so it
      ' always reaches a suffix that no bookmark holds.
      Dim intbookmarkcount As Integer = 98
      If strbkname.Trim.Length > 0 Then
        For i As Integer = 1 To wordcurrentdoc.Bookmarks.Count

          If Not (wordcurrentdoc.Bookmarks.Exists(strbkname & "_" & intbookmarkcount)) Then
            Exit For
          End If
          intbookmarkcount = intbookmarkcount + 1
        Next
      End If

      ' For other file types strbkname stays empty, so they only clear the clicked range and reset
      ' DropItemdata.
      If strbkname.Trim.Length > 0 Then
        wordcurrentdoc.Bookmarks.Add(strbkname & "_" & intbookmarkcount, rng)
      End If

      If gin_FileType = FileTypeKeys.ClassManagement Or gin_FileType = FileTypeKeys.Mettings Or gin_FileType = FileTypeKeys.CSRinformation Then
        frm_PanelMaintabBM.dragiteminfo.bookmarkdisp = ""
        frm_PanelMaintabBM.dragiteminfo.bookmarkname = ""
      Else
        frm_PanelMaintabBM.da_odberedDesignerInfo.DropItemdata = ""
        frm_PanelMaintabBM.da_odberedDesignerInfo.DropItemdatatype = 0
      End If

      System.Runtime.InteropServices.Marshal.ReleaseComObject(rng)
      System.Runtime.InteropServices.Marshal.ReleaseComObject(WordSelection)
      System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
      ' Returns focus to the document control and pumps pending messages so the edit shows at
      ' once.
      Me.BeginInvoke(New MethodInvoker(AddressOf RefreshDoc))
    Catch ex As Exception

    End Try
  End Sub
  ''' <summary>
  ''' Focus and repaint helper for callers outside this form.
  ''' </summary>
  Public Sub RefreshDoc()

    Try

      AxFramerControl4.Select()
      System.Windows.Forms.Application.DoEvents()

    Catch ex As Exception

    End Try

  End Sub
#End Region

  ''' <summary>
  ''' Entry point before any filling. It stores the file type and template id, then loads the
  ''' designer rows and the current company (gintCompanyID), both of which GetBookmarkData needs.
  ''' </summary>
  Public Sub SendOption(ByVal FileType As Integer, ByVal TemplateId As Integer)
    gin_FileType = FileType
    intTemplateId = TemplateId
    FillDesignerData()
    FillDefaultCompany()
  End Sub

  ''' <summary>
  ''' The utility object is used for one call and then dropped.
  ''' </summary>
  Private Sub FillDesignerData()
    objWordUtil = New W23ACBLL.WordUtility_BLL()
    tbldesigner = objWordUtil.GetDesignerData()
    objWordUtil = Nothing
  End Sub

  Private Sub FillDefaultCompany()
    Dim objCompany As W23ACBLL.CompanyMaster = New W23ACBLL.CompanyMaster()
    ds_DefaultCompany = objCompany.GetDataCompanyDetailWordUtil(gintCompanyID)
    objCompany = Nothing
  End Sub

  ''' <summary>
  ''' Empties the range of every section in the main document, then shows the Document tab. Errors
  ''' while clearing are ignored, but the tab switch still happens.
  ''' </summary>
  Public Sub ClearWordDocument()
    Try
      Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document = XDoc.ActiveDocument
      For Each objSection As Word.Section In wordcurrentdoc.Sections
        objSection.Range.Text = ""
      Next
    Catch ex As Exception

    End Try
    tbcDocsCont.SelectedTab = tbDoc1
    AxFramerControl4.Select()
    System.Windows.Forms.Application.DoEvents()
  End Sub

  ''' <summary>
  ''' Same as ClearWordDocument but for the preview control, ending on tbDoc2.
  ''' </summary>
  Public Sub ClearWordDocumentPreview()
    Try
      Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document = XDocPreview.ActiveDocument
      For Each objSection As Word.Section In wordcurrentdoc.Sections
        objSection.Range.Text = ""
      Next
    Catch ex As Exception

    End Try
    tbcDocsCont.SelectedTab = tbDoc2
    AxFramerControl5.Select()
    System.Windows.Forms.Application.DoEvents()
  End Sub

  ''' <summary>
  ''' Re-adds and activates the document tab, binds XDoc to AxFramerControl4 and creates a blank
  ''' Word document. A failed CreateNew is ignored, leaving XDoc bound but with no new document.
  ''' </summary>
  Public Sub AddNewDocument()
    AddTabAndActivate()
    XDoc = AxFramerControl4
    Try
      XDoc.CreateNew("Word.Document")
    Catch ex As Exception

    End Try
    AxFramerControl4.Select()
    System.Windows.Forms.Application.DoEvents()
  End Sub

  ''' <summary>
  ''' Preview counterpart of AddNewDocument, binding XDocPreview to AxFramerControl5.
  ''' </summary>
  Public Sub AddNewDocumentPreview()
    AddTabAndActivatePreview()
    XDocPreview = AxFramerControl5
    Try
      XDocPreview.CreateNew("Word.Document")
    Catch ex As Exception

    End Try
    AxFramerControl5.Select()
    System.Windows.Forms.Application.DoEvents()
  End Sub

  ''' <summary>
  ''' Adds tbDoc1 back into the tab control (CloseDoc removes it), renames it and configures the
  ''' framer. The framer gets no menu or title bar, raises events so the open and close handlers
  ''' fire, and keeps the Word UI active when the application loses focus.
  ''' </summary>
  Private Sub AddTabAndActivate()
    Dim objFramer As AxDSOFramer.AxFramerControl
    Dim tpDocument As TabPage = tbDoc1
    tpDocument.Text = "Document"
    tbcDocsCont.Controls.Add(tpDocument)
    tbcDocsCont.SelectedTab = tpDocument
    objFramer = AxFramerControl4
    objFramer.Menubar = False
    objFramer.Titlebar = False
    objFramer.EventsEnabled = True
    objFramer.ActivationPolicy = dsoActivationPolicy.dsoKeepUIActiveOnAppDeactive
    objFramer.Select()
  End Sub

  ''' <summary>
  ''' Same setup as AddTabAndActivate, for tbDoc2 and AxFramerControl5.
  ''' </summary>
  Public Sub AddTabAndActivatePreview()
    Dim objFramer As AxDSOFramer.AxFramerControl
    Dim tpDocument As TabPage = tbDoc2
    tpDocument.Text = "Preview"
    tbcDocsCont.Controls.Add(tpDocument)
    tbcDocsCont.SelectedTab = tpDocument
    objFramer = AxFramerControl5
    objFramer.Menubar = False
    objFramer.Titlebar = False
    objFramer.EventsEnabled = True
    objFramer.ActivationPolicy = dsoActivationPolicy.dsoKeepUIActiveOnAppDeactive
    objFramer.Select()
  End Sub

  ''' <summary>
  ''' Moves the selection to the first line, then repeatedly finds "#" and paints each match yellow.
  ''' A successful Find.Execute moves the range onto the match, so each pass continues after the
  ''' previous hit. The loop ends when no further "#" is found.
  ''' </summary>
  Private Sub HighlightSearchText()
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document = XDoc.ActiveDocument
    Dim rng As Word.Range
    Dim objWhat, objWhich As Object
    Dim WordSelection As Word.Selection = wordcurrentdoc.Application.Selection
    rng = WordSelection.Range
    objWhat = Word.WdGoToItem.wdGoToLine
    objWhich = Word.WdGoToDirection.wdGoToFirst
    rng = wordcurrentdoc.Application.Selection.GoTo(objWhat, objWhich, Nothing, Nothing)
    Dim objFind As Word.Find = rng.Find
    objFind.ClearFormatting()
    Do While objFind.Execute("#")
      rng.HighlightColorIndex = Word.WdColorIndex.wdYellow
    Loop
    objFind = Nothing
    System.Runtime.InteropServices.Marshal.ReleaseComObject(WordSelection)
    System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
  End Sub

  ''' <summary>
  ''' Thrd_clsword works with form-owned state, so when it runs on the worker thread the call is
  ''' posted to the UI thread with BeginInvoke, and DoWork returns without waiting.
  ''' </summary>
  Private Sub bkw_Search_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_Search.DoWork
    If Me.InvokeRequired Then
      Dim result As IAsyncResult = Me.BeginInvoke(New SearchCallback(AddressOf Thrd_clsword))
    Else
      Thrd_clsword()
    End If
  End Sub

  Private Sub bkw_Search_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkw_Search.RunWorkerCompleted

  End Sub

  ''' <summary>
  ''' The timer disables itself before starting the worker, so each expiry starts the search once.
  ''' </summary>
  Private Sub tmr_Search_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Search.Tick
    tmr_Search.Enabled = False
    bkw_Search.RunWorkerAsync()

  End Sub

  ''' <summary>
  ''' Hands the captured words and strsentance to the tab form's Finditem for the three drag-item
  ''' file types. It does nothing if no "#" sentence has been captured or the drag item is missing.
  ''' </summary>
  Sub Thrd_clsword()

    If (objSeleWords Is Nothing) Then Exit Sub

    If gin_FileType = FileTypeKeys.ClassManagement Then
      If Not frm_PanelMaintabBM.dragiteminfo Is Nothing Then
        frm_PanelMaintabBM.dragiteminfo.Finditem(objSeleWords, strsentance)
      End If
    ElseIf gin_FileType = FileTypeKeys.CSRinformation Then
      If Not frm_PanelMaintabBM.dragiteminfo Is Nothing Then
        frm_PanelMaintabBM.dragiteminfo.Finditem(objSeleWords, strsentance)
      End If
    ElseIf gin_FileType = FileTypeKeys.Mettings Then
      If Not frm_PanelMaintabBM.dragiteminfo Is Nothing Then
        frm_PanelMaintabBM.dragiteminfo.Finditem(objSeleWords, strsentance)
      End If
    End If

  End Sub
  ''' <summary>
  ''' Replaces the word span recorded in objSeleWords with bookmarkdisp, then bookmarks it using the
  ''' same Name_98-upward numbering as ProceddMousedown. The text is typed followed by two spaces,
  ''' but the bookmark covers only the display text: starting at 40 with "Date", it spans 40 to 44.
  ''' A blank name still replaces the text but adds no bookmark.
  ''' </summary>
  Public Sub ReplaceTextTemplate(ByVal objSeleWords As clsWord, ByVal bookmarkname As String, ByVal bookmarkdisp As String)
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document = XDoc.ActiveDocument

    Dim WordSelection As Word.Selection = wordcurrentdoc.Application.Selection()
    Dim rng As Word.Range = wordcurrentdoc.Range(objSeleWords.NewWordStartPos, objSeleWords.NewWordEndPos)

    If wordcurrentdoc.Application.Options.Overtype Then
      wordcurrentdoc.Application.Options.Overtype = False
      rng.Text = ""
      wordcurrentdoc.Application.Options.Overtype = True
    Else
      rng.Text = ""
    End If

    WordSelection.TypeText(bookmarkdisp & "  ")

    rng = wordcurrentdoc.Range(objSeleWords.NewWordStartPos, objSeleWords.NewWordStartPos + bookmarkdisp.Length)

    Dim intbookmarkcount As Integer = 98
    For i As Integer = 1 To wordcurrentdoc.Bookmarks.Count
      If Not (wordcurrentdoc.Bookmarks.Exists(bookmarkname & "_" & intbookmarkcount)) Then
        Exit For
      End If
      intbookmarkcount = intbookmarkcount + 1
    Next


    If bookmarkname.Trim.Length > 0 Then
      wordcurrentdoc.Bookmarks.Add(bookmarkname & "_" & intbookmarkcount, rng)
    End If

    System.Runtime.InteropServices.Marshal.ReleaseComObject(rng)
    System.Runtime.InteropServices.Marshal.ReleaseComObject(WordSelection)
    System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
    AxFramerControl4.Select()
    System.Windows.Forms.Application.DoEvents()

  End Sub
  ''' <summary>
  ''' Same replacement as ReplaceTextTemplate, using objSeleWords.NewSenttoRep. BookMarkType picks
  ''' the prefix FIG, AL_Big_Image or AL_Sml_Image from frm_PanelMaintabBM.ImagePath. The number
  ''' follows the prefix with no underscore, as in FIG98 or FIG99, and any other type replaces the
  ''' text but adds no bookmark.
  ''' </summary>
  Public Sub ReplaceText(ByVal objSeleWords As clsWord, ByVal BookMarkType As Integer)
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document = XDoc.ActiveDocument

    Dim WordSelection As Word.Selection = wordcurrentdoc.Application.Selection()
    Dim rng As Word.Range = wordcurrentdoc.Range(objSeleWords.NewWordStartPos, objSeleWords.NewWordEndPos)

    If wordcurrentdoc.Application.Options.Overtype Then
      wordcurrentdoc.Application.Options.Overtype = False
      rng.Text = ""
      wordcurrentdoc.Application.Options.Overtype = True
    Else
      rng.Text = ""
    End If

    WordSelection.TypeText(objSeleWords.NewSenttoRep & "  ")

    rng = wordcurrentdoc.Range(objSeleWords.NewWordStartPos, objSeleWords.NewWordStartPos + objSeleWords.NewSenttoRep.Length)

    Dim strbookmarkname As String = ""
    Dim intulbookmarkcount As Integer = 98
    If BookMarkType = frm_PanelMaintabBM.ImagePath.FigurePath Then
      strbookmarkname = "FIG"
      For i As Integer = 1 To wordcurrentdoc.Bookmarks.Count
        If Not (wordcurrentdoc.Bookmarks.Exists(strbookmarkname & intulbookmarkcount)) Then
          Exit For
        End If
        intulbookmarkcount = intulbookmarkcount + 1
      Next

    ElseIf BookMarkType = frm_PanelMaintabBM.ImagePath.AlbumBigImagePath Then
      strbookmarkname = "AL_Big_Image"
      For i As Integer = 1 To wordcurrentdoc.Bookmarks.Count
        If Not (wordcurrentdoc.Bookmarks.Exists(strbookmarkname & intulbookmarkcount)) Then
          Exit For
        End If
        intulbookmarkcount = intulbookmarkcount + 1
      Next
    ElseIf BookMarkType = frm_PanelMaintabBM.ImagePath.AlbumSmallImagePath Then
      strbookmarkname = "AL_Sml_Image"
      For i As Integer = 1 To wordcurrentdoc.Bookmarks.Count
        If Not (wordcurrentdoc.Bookmarks.Exists(strbookmarkname & intulbookmarkcount)) Then
          Exit For
        End If
        intulbookmarkcount = intulbookmarkcount + 1
      Next
    End If

    If strbookmarkname.Trim.Length > 0 Then
      wordcurrentdoc.Bookmarks.Add(strbookmarkname & intulbookmarkcount, rng)
    End If

    System.Runtime.InteropServices.Marshal.ReleaseComObject(rng)
    System.Runtime.InteropServices.Marshal.ReleaseComObject(WordSelection)
    System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
    AxFramerControl4.Select()
    System.Windows.Forms.Application.DoEvents()

  End Sub
#Region "closedoc"
  ''' <summary>
  ''' Removes the mouse hook that Document_Open installed once the main document closes; the unhook
  ''' result is not checked.
  ''' </summary>
  Private Sub AxFramerControl4_OnDocumentClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxFramerControl4.OnDocumentClosed
    ' -----To unhook all-----------------
    ' Return if the hook was not installed
    '-----remember to unhook when closing------------
    If CType(MouseHook, IntPtr) <> IntPtr.Zero Then
      Dim ret As Boolean = UnhookWindowsHookEx(MouseHook)
    End If
  End Sub

  ''' <summary>
  ''' Starts on the Document tab with focus in the main control.
  ''' </summary>
  Private Sub frm_PanelmainBM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    tbcDocsCont.SelectedTab = tbDoc1
    AxFramerControl4.Select()
  End Sub

  ''' <summary>
  ''' Closes the main document and removes tbDoc1; AddTabAndActivate adds the tab back for the next
  ''' document.
  ''' </summary>
  Public Sub CloseDoc()
    Try
      XDoc.Close()
      tbcDocsCont.Controls.Remove(tbDoc1)
      tbcDocsCont.SelectedIndex = 0
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Handles visibility changes of AxFramerControl4 by refocusing it whenever it is shown or
  ''' hidden.
  ''' </summary>
  Private Sub frm_PanelmainBM_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxFramerControl4.VisibleChanged
    Try
      AxFramerControl4.Select()
      System.Windows.Forms.Application.DoEvents()
    Catch ex As Exception

    End Try
  End Sub
#End Region

  ''' <summary>
  ''' Saves to docfilename with overwrite set, then closes the document. If Save throws, Close is
  ''' skipped and the document stays open.
  ''' </summary>
  Public Sub SaveDocument(ByVal docfilename As String)
    Try
      Dim objMissing As Object = Type.Missing
      XDoc.Save(docfilename, True, objMissing, objMissing)
      XDoc.Close()
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Saves without closing, so editing can continue.
  ''' </summary>
  Public Sub SaveDocumentResolutionMaster(ByVal docfilename As String)
    Try
      Dim objMissing As Object = Type.Missing
      XDoc.Save(docfilename, True, objMissing, objMissing)
    Catch ex As Exception

    End Try
  End Sub

  Public Sub SaveDocumentResolutionMasterPreview(ByVal docfilename As String)
    Try
      Dim objMissing As Object = Type.Missing
      XDocPreview.Save(docfilename, True, objMissing, objMissing)
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Opens a file into the main control with layout suspended during the load, then shows its tab.
  ''' </summary>
  Public Sub OpenDocument(ByVal docfilename As String)
    Try
      XDoc.SuspendLayout()
      XDoc.Open(docfilename)
      XDoc.ResumeLayout()
      tbcDocsCont.SelectedTab = tbDoc1
      AxFramerControl4.Select()
    Catch ex As Exception

    End Try
  End Sub

  Public Sub OpenDocumentBMPreview(ByVal docfilename As String)
    Try
      XDocPreview.SuspendLayout()
      XDocPreview.Open(docfilename)
      XDocPreview.ResumeLayout()
      tbcDocsCont.SelectedTab = tbDoc2
      AxFramerControl5.Select()
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Unlike OpenDocumentBMPreview, inserts the file's contents at the preview's current selection.
  ''' Repeated calls therefore add to the existing preview text rather than replacing it.
  ''' </summary>
  Public Sub OpenDocumentPreview(ByVal docfilename As String)
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document
    Try
      wordcurrentdoc = XDocPreview.ActiveDocument
      wordcurrentdoc.Application.Selection.InsertFile(docfilename)
      System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
      tbcDocsCont.SelectedTab = tbDoc2
      AxFramerControl5.Select()
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Writes "Preview" in red 8-point text into footer 1 of every section, replacing whatever that
  ''' footer held.
  ''' </summary>
  Public Sub AddHeader()
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document = XDocPreview.ActiveDocument
    Dim rng As Word.Range
    Dim objSection As Word.Section
    For Each objSection In wordcurrentdoc.Sections
      rng = objSection.Footers(1).Range
      rng.Font.ColorIndex = Word.WdColorIndex.wdRed
      rng.Font.Size = 8
      rng.Text = "Preview"
    Next
    System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
  End Sub

  ''' <summary>
  ''' Selects the named bookmark's range in the main document; a name that does not exist does
  ''' nothing.
  ''' </summary>
  Public Sub ShowBookMarkSelection(ByVal Bookmarkname As String)
    Dim objBookmarks As Word.Bookmarks
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document
    Try
      wordcurrentdoc = XDoc.ActiveDocument
      objBookmarks = wordcurrentdoc.Bookmarks
      If objBookmarks.Exists(Bookmarkname) Then
        objBookmarks.Item(Bookmarkname).Range.Select()
      End If
      System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Bubble sort that puts the collected bookmarks into document order by Range.Start, using
  ''' late-bound access on the ArrayList items.
  ''' </summary>
  Private Function SortBookmarks(ByVal objBookmarks As Word.Bookmarks) As ArrayList
    Dim arrList As New ArrayList
    Dim objTemp As Word.Bookmark
    Dim i, j, k As Integer
    For i = 1 To objBookmarks.Count - 1
      arrList.Add(objBookmarks.Item(i))
    Next
    For j = 1 To arrList.Count
      For k = 0 To arrList.Count - j - 1
        If arrList(k).Range.Start > arrList(k + 1).Range.Start Then
          objTemp = arrList(k)
          arrList(k) = arrList(k + 1)
          arrList(k + 1) = objTemp
        End If
      Next
    Next
    Return arrList
  End Function

  ''' <summary>
  ''' In-place quicksort by Range.Start over the inclusive bounds intLeft to intRight, with the
  ''' pivot taken from the middle element. For starts 30, 10, 20 the pivot is 10: i stops at 30 and
  ''' j at 10, they swap to give 10, 30, 20, and recursion then sorts positions 1 to 2.
  ''' </summary>
  Private Sub QuickSortBookmarks(ByVal lstBookmarks As System.Collections.Generic.List(Of Word.Bookmark), ByVal intLeft As Integer, ByVal intRight As Integer)
    Dim i As Integer = intLeft
    Dim j As Integer = intRight
    Dim objTemp As Word.Bookmark
    Dim objPivot As Word.Bookmark = lstBookmarks((intLeft + intRight) \ 2)
    Do
      While lstBookmarks(i).Range.Start < objPivot.Range.Start
        i = i + 1
      End While
      While objPivot.Range.Start < lstBookmarks(j).Range.Start
        j = j - 1
      End While
      If i <= j Then
        objTemp = lstBookmarks(i)
        lstBookmarks(i) = lstBookmarks(j)
        lstBookmarks(j) = objTemp
        i = i + 1
        j = j - 1
      End If
    Loop While i <= j
    If intLeft < j Then
      Me.QuickSortBookmarks(lstBookmarks, intLeft, j)
    End If
    If i < intRight Then
      Me.QuickSortBookmarks(lstBookmarks, i, intRight)
    End If
  End Sub

  ''' <summary>
  ''' Keeps only bookmarks with non-blank text and sorts them into document order, so the prompt
  ''' dialog lists fields in the order they appear. The result is also stored in arrbookmark.
  ''' </summary>
  Private Function GetSortedBookmarks(ByVal objBookmarks As Word.Bookmarks) As System.Collections.Generic.List(Of Word.Bookmark)
    arrbookmark = New System.Collections.Generic.List(Of Word.Bookmark)
    For i As Integer = 1 To objBookmarks.Count
      If objBookmarks.Item(i).Range.Text.Trim.Length > 0 Then
        arrbookmark.Add(objBookmarks.Item(i))
      End If
    Next
    Me.QuickSortBookmarks(arrbookmark, 0, arrbookmark.Count - 1)
    Return arrbookmark
  End Function

  ''' <summary>
  ''' Full fill of the main document. It gathers values for the non-blank bookmarks, possibly
  ''' through the prompt dialog, then overwrites each bookmark whose full name has a value with that
  ''' value plus two spaces. It returns True when the user cancelled the dialog; GetBookmarkData
  ''' then returns an empty table, so nothing is replaced.
  ''' </summary>
  Public Function ReplaceDocument() As Boolean
    Dim blnCancel As Boolean = False
    Dim objBookmarks As Word.Bookmarks
    Dim htData As Hashtable
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document
    Dim objBookmark As Word.Bookmark
    Try
      wordcurrentdoc = XDoc.ActiveDocument
      objBookmarks = wordcurrentdoc.Bookmarks
      System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
      ' Bookmarks are passed in document order so the prompts follow the text.
      htData = Me.GetBookmarkData(GetSortedBookmarks(objBookmarks), blnCancel)
      If htData IsNot Nothing Then
        If htData.Count > 0 Then
          wordcurrentdoc = XDoc.ActiveDocument
          For Each objBookmark In New List(Of Word.Bookmark)(wordcurrentdoc.Bookmarks.Cast(Of Word.Bookmark)())
            If objBookmark.Range.Text.Trim.Length > 0 Then
              If htData.Contains(objBookmark.Name) Then
                ' The lookup uses the trimmed name, while the Contains check above uses the
                ' untrimmed one.
                Dim bkName As String = objBookmark.Name
                Dim bkRange As Word.Range = objBookmark.Range
                bkRange.Text = htData(bkName.Trim) & "  "
                wordcurrentdoc.Bookmarks.Add(bkName, bkRange)
              End If
            End If
          Next
          System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
        End If
      End If
    Catch ex As Exception

    End Try
    Return blnCancel
  End Function

  ''' <summary>
  ''' Same replacement loop as ReplaceDocument, but with a caller-supplied table of full bookmark
  ''' names to values and no dialog.
  ''' </summary>
  Public Sub ReplaceDocumentwithBM(ByVal bookmarkwithdata As Hashtable)
    Dim objBookmarks As Word.Bookmarks
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document
    Dim objBookmark As Word.Bookmark
    Try
      wordcurrentdoc = XDoc.ActiveDocument
      objBookmarks = wordcurrentdoc.Bookmarks
      System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
      If bookmarkwithdata IsNot Nothing Then
        If bookmarkwithdata.Count > 0 Then
          wordcurrentdoc = XDoc.ActiveDocument
          For Each objBookmark In New List(Of Word.Bookmark)(wordcurrentdoc.Bookmarks.Cast(Of Word.Bookmark)())
            If objBookmark.Range.Text.Trim.Length > 0 Then
              If bookmarkwithdata.Contains(objBookmark.Name) Then
                Dim bkName As String = objBookmark.Name
                Dim bkRange As Word.Range = objBookmark.Range
                bkRange.Text = bookmarkwithdata(bkName.Trim) & "  "
                wordcurrentdoc.Bookmarks.Add(bkName, bkRange)
              End If
            End If
          Next
          System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
        End If
      End If
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Fills the table marked by a bookmark named directorprofile (any case), reading IsActive,
  ''' DesignationID, DirectorName and Designation from each row late-bound. With N active rows, N-1
  ''' table rows are inserted below the bookmarked row. The first active row with DesignationID 1
  ''' fills the bookmarked row, then the other active rows follow, with the name in the bookmark's
  ''' column and the designation one column to the right. Three active rows, one with DesignationID
  ''' 1, give two inserted rows and fill rows r, r+1 and r+2.
  ''' </summary>
  Public Sub ReplaceDocumentwithDP(ByVal tblDirPre As Object)
    Dim blnRowInserted As Boolean
    Dim objBookmarks As Word.Bookmarks
    Dim intRowCount As Integer
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document
    Dim objBookmark As Word.Bookmark
    Dim intCol, intRow As Integer
    Dim objTable As Word.Table
    Dim intCurRow As Integer
    Dim objRow As Object
    Dim intCount As Integer
    Dim objFirstRow, objOtherRow As Object
    Try
      wordcurrentdoc = XDoc.ActiveDocument
      objBookmarks = wordcurrentdoc.Bookmarks
      System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
      wordcurrentdoc = XDoc.ActiveDocument
      blnRowInserted = False
      intRowCount = 0
      For Each objBookmark In wordcurrentdoc.Bookmarks
        If objBookmark.Name.Trim.ToLower = "directorprofile" Then
          ' The bookmark must sit inside a table; Tables.Item(1) and the bookmark's first cell
          ' give the starting row and column.
          objTable = objBookmark.Range.Tables.Item(1)
          intRow = objBookmark.Range.Cells.Item(1).RowIndex
          intCol = objBookmark.Range.Cells.Item(1).ColumnIndex
          If Not blnRowInserted Then
            For Each objRow In tblDirPre
              If objRow.IsActive = 1 Then
                intRowCount = intRowCount + 1
              End If
            Next
            ' Inserts rows one at a time below the bookmarked row, counting down so the loop runs
            ' N-1 times.
            For intCount = intRowCount - 1 To 1 Step -1
              blnRowInserted = True
              objBookmark.Range.Rows.Select()
              objBookmark.Application.Selection.InsertRowsBelow()
            Next
            intCurRow = intRow
            ' Writes only the first active row with DesignationID 1, then leaves the loop.
            For Each objFirstRow In tblDirPre
              If objFirstRow.DesignationID = 1 And objFirstRow.IsActive = 1 Then
                objTable.Cell(intCurRow, intCol).Range.Text = Me.ConvertCase(NullToString(objFirstRow.DirectorName).Trim, 3)
                objTable.Cell(intCurRow, intCol + 1).Range.Text = Me.ConvertCase(NullToString(objFirstRow.Designation).Trim, 3)
                intCurRow = intCurRow + 1
                Exit For
              End If
            Next
            Dim blnFirstSkipped As Boolean = False
            For Each objOtherRow In tblDirPre
              If objOtherRow.IsActive = 1 And objOtherRow.DesignationID = 1 And Not blnFirstSkipped Then
                blnFirstSkipped = True
              ElseIf objOtherRow.IsActive = 1 Then
                objTable.Cell(intCurRow, intCol).Range.Text = Me.ConvertCase(NullToString(objOtherRow.DirectorName).Trim, 3)
                objTable.Cell(intCurRow, intCol + 1).Range.Text = Me.ConvertCase(NullToString(objOtherRow.Designation).Trim, 3)
                intCurRow = intCurRow + 1
              End If
            Next
          End If
        End If
      Next
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Same table fill for the organizationinfo bookmark, from a DataTable: one table row per data
  ''' row, with Particulars in the bookmark's column and Details in the next, both in proper case.
  ''' Four data rows insert three table rows.
  ''' </summary>
  Public Sub ReplaceDocumentwithOI(ByVal tblDirPre As DataTable)
    Dim blnRowInserted As Boolean
    Dim objBookmarks As Word.Bookmarks
    Dim intRowCount As Integer
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document
    Dim objBookmark As Word.Bookmark
    Dim intCol, intRow As Integer
    Dim objTable As Word.Table
    Dim intCurRow, intCount As Integer
    Dim drRow As DataRow
    Try
      wordcurrentdoc = XDoc.ActiveDocument
      objBookmarks = wordcurrentdoc.Bookmarks
      System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
      wordcurrentdoc = XDoc.ActiveDocument
      blnRowInserted = False
      intRowCount = 0
      For Each objBookmark In wordcurrentdoc.Bookmarks
        If objBookmark.Name.Trim.ToLower = "organizationinfo" Then
          objTable = objBookmark.Range.Tables.Item(1)
          intRow = objBookmark.Range.Cells.Item(1).RowIndex
          intCol = objBookmark.Range.Cells.Item(1).ColumnIndex
          If Not blnRowInserted Then
            intRowCount = tblDirPre.Rows.Count
            For intCount = intRowCount - 1 To 1 Step -1
              blnRowInserted = True
              objBookmark.Range.Rows.Select()
              objBookmark.Application.Selection.InsertRowsBelow()
            Next
            intCurRow = intRow
            For Each drRow In tblDirPre.Rows
              objTable.Cell(intCurRow, intCol).Range.Text = Me.ConvertCase(NullToString(drRow("Particulars")).Trim, 3)
              objTable.Cell(intCurRow, intCol + 1).Range.Text = Me.ConvertCase(NullToString(drRow("Details")).Trim, 3)
              intCurRow = intCurRow + 1
            Next
          End If
        End If
      Next
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Same flow as ReplaceDocument, except that the cancel flag is not returned.
  ''' </summary>
  Public Sub GetDocumentBookmark()
    Dim blnCancel As Boolean = False
    Dim objBookmarks As Word.Bookmarks
    Dim htData As Hashtable
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document
    Dim objBookmark As Word.Bookmark
    Try
      wordcurrentdoc = XDoc.ActiveDocument
      objBookmarks = wordcurrentdoc.Bookmarks
      System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
      htData = Me.GetBookmarkData(GetSortedBookmarks(objBookmarks), blnCancel)
      If htData IsNot Nothing Then
        If htData.Count > 0 Then
          wordcurrentdoc = XDoc.ActiveDocument
          For Each objBookmark In New List(Of Word.Bookmark)(wordcurrentdoc.Bookmarks.Cast(Of Word.Bookmark)())
            If objBookmark.Range.Text.Trim.Length > 0 Then
              If htData.Contains(objBookmark.Name) Then
                Dim bkName As String = objBookmark.Name
                Dim bkRange As Word.Range = objBookmark.Range
                bkRange.Text = htData(bkName.Trim) & "  "
                wordcurrentdoc.Bookmarks.Add(bkName, bkRange)
              End If
            End If
          Next
          System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
        End If
      End If
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Case 1 gives upper case, 2 lower case and 3 proper case ("MAIN STREET" becomes "Main Street");
  ''' any other value returns Nothing.
  ''' </summary>
  Private Function ConvertCase(ByVal strText As String, Optional ByVal intCase As Integer = 3) As String
    Dim strResult As String
    Select Case intCase
      Case 1
        strResult = StrConv(strText, VbStrConv.Uppercase)
      Case 2
        strResult = StrConv(strText, VbStrConv.Lowercase)
      Case 3
        strResult = StrConv(strText, VbStrConv.ProperCase)
    End Select
    Return strResult
  End Function

  ''' <summary>
  ''' Builds a table of full bookmark name to replacement text. Each name loses its last "_" suffix
  ''' (Company_98 becomes Company) and is looked up in the Designer rows. ControlType 1 takes its
  ''' value straight from company data by DataSource; types 2 to 5 add a prompt row of label, input
  ''' and format combo to frm_RuntimeformBM instead. If any prompt row was added the dialog is shown
  ''' and its answers are merged in; cancelling sets blnCancel and returns an empty table.
  ''' </summary>
  Private Function GetBookmarkData(ByVal lstBookmarks As System.Collections.Generic.List(Of Word.Bookmark), ByRef blnCancel As Boolean) As Hashtable
    blnCancel = False
    Dim htData As New Hashtable
    Dim drDesigner() As DataRow
    Dim strBookmark As String = ""
    Dim intControlCount As Integer
    Dim ptFormat, ptControl, ptLabel As System.Drawing.Point
    Dim frmRuntime As frm_RuntimeformBM
    Dim objBookmark As Word.Bookmark
    Dim drAddress() As DataRow
    Dim strAddress As String
    Dim drCorrAddress() As DataRow
    Dim strCorrAddress As String
    Dim drRegistrar() As DataRow
    Dim cmbData As WebControl.WebCombo
    Dim lblCombo As Label
    Dim cmbComboFormat As WebControl.WebCombo
    Dim dtpDate As DateTimePicker
    Dim lblDate As Label
    Dim cmbDateFormat As WebControl.WebCombo
    Dim dtpTime As DateTimePicker
    Dim lblTime As Label
    Dim cmbTimeFormat As WebControl.WebCombo
    Dim txtData As TextBox
    Dim lblText As Label
    Dim cmbTextFormat As WebControl.WebCombo
    Dim objKey As Object
    Dim objDataSource As Object
    If tbldesigner IsNot Nothing Then
      If tbldesigner.Tables("Designer") IsNot Nothing Then
        frmRuntime = New frm_RuntimeformBM
        intControlCount = 0
        ' Row layout: labels at x 10, inputs at x 150 and format combos at x 360. Each column
        ' moves down 30 pixels per prompt, so the second prompt's label sits at y 50.
        ptLabel = New System.Drawing.Point(10, 20)
        ptControl = New System.Drawing.Point(150, 17)
        ptFormat = New System.Drawing.Point(360, 17)
        frmRuntime.ht_RepOfficerData = New Hashtable
        For Each objBookmark In lstBookmarks
          ' A failure on one bookmark skips only that bookmark. For example, a name with no "_"
          ' makes LastIndexOf return -1, so Substring throws and the Catch moves on.
          Try
            strBookmark = objBookmark.Name.Substring(0, objBookmark.Name.LastIndexOf("_"))
            drDesigner = tbldesigner.Tables("Designer").Select("BookmarkName='" & strBookmark & "'")
            If drDesigner.Length > 0 Then
              If NullToValue(drDesigner(0)("ControlType"), "0") = 1 Then
                objDataSource = NullToValue(drDesigner(0)("DataSource"), "0")
                ' DataSource 1 uses the global gstrCompanyName in proper case; DataSource 2 uses
                ' CompanyName from CompanyDetail row 0 as stored.
                If objDataSource = 1 Then
                  ' The first value for a name wins; later values, including prompt answers, never
                  ' overwrite it.
                  If Not htData.Contains(objBookmark.Name) Then
                    htData.Add(objBookmark.Name, ConvertCase(gstrCompanyName, 3))
                  End If
                ElseIf objDataSource = 2 Then
                  If ds_DefaultCompany IsNot Nothing Then
                    If ds_DefaultCompany.Tables("CompanyDetail") IsNot Nothing Then
                      If ds_DefaultCompany.Tables("CompanyDetail").Rows.Count > 0 Then
                        If Not htData.Contains(objBookmark.Name) Then
                          htData.Add(objBookmark.Name, NullToString(ds_DefaultCompany.Tables("CompanyDetail").Rows(0)("CompanyName")))
                        End If
                      End If
                    End If
                  End If
                ElseIf objDataSource = 3 Then
                  If ds_DefaultCompany IsNot Nothing Then
                    If ds_DefaultCompany.Tables("Address") IsNot Nothing Then
                      If ds_DefaultCompany.Tables("Address").Rows.Count > 0 Then
                        ' Picks the address row whose CompanyID matches CompanyDetail row 0.
                        drAddress = ds_DefaultCompany.Tables("Address").Select("CompanyID=" & ds_DefaultCompany.Tables("CompanyDetail").Rows(0)("CompanyID"))
                        If drAddress.Length > 0 Then
                          strAddress = ""
                          ' Non-blank address parts are joined with ", " and blank ones are
                          ' skipped. Address1 "12 Main Road", empty Address2 and Address3, and
                          ' Area "East" give "12 Main Road, East, " before the city is appended.
                          If NullToString(drAddress(0)("Address1")).Trim.Length > 0 Then
                            strAddress = NullToString(drAddress(0)("Address1")).Trim & ", "
                          End If
                          If NullToString(drAddress(0)("Address2")).Trim.Length > 0 Then
                            strAddress = strAddress & NullToString(drAddress(0)("Address2")).Trim & ", "
                          End If
                          If NullToString(drAddress(0)("Address3")).Trim.Length > 0 Then
                            strAddress = strAddress & NullToString(drAddress(0)("Address3")).Trim & ", "
                          End If
                          If NullToString(drAddress(0)("Area")).Trim.Length > 0 Then
                            strAddress = strAddress & NullToString(drAddress(0)("Area")).Trim & ", "
                          End If
                          ' City and state names come from GetCityName and GetStateName by id; a
                          ' null id is passed as 0.
                          strAddress = strAddress & GetCityName(CInt(NullToValue(drAddress(0)("CityID"), "0"))).Trim & ", "
                          strAddress += GetStateName(CInt(NullToValue(drAddress(0)("StateID"), "0"))).Trim & ", "
                          strAddress = strAddress & NullToString(drAddress(0)("PinCode")).Trim & "  "
                          If Not htData.Contains(objBookmark.Name) Then
                            htData.Add(objBookmark.Name, ConvertCase(strAddress, 3))
                          End If
                        End If
                      End If
                    End If
                  End If
                ElseIf objDataSource = 4 Then
                  ' DataSource 4 builds the correspondence address the same way, from the
                  ' CorrespondenceAddress table.
                  If ds_DefaultCompany IsNot Nothing Then
                    If ds_DefaultCompany.Tables("CorrespondenceAddress") IsNot Nothing Then
                      If ds_DefaultCompany.Tables("CorrespondenceAddress").Rows.Count > 0 Then
                        drCorrAddress = ds_DefaultCompany.Tables("CorrespondenceAddress").Select("CompanyID=" & ds_DefaultCompany.Tables("CompanyDetail").Rows(0)("CompanyID"))
                        If drCorrAddress.Length > 0 Then
                          strCorrAddress = ""
                          If NullToString(drCorrAddress(0)("Address1")).Trim.Length > 0 Then
                            strCorrAddress = NullToString(drCorrAddress(0)("Address1")).Trim & ", "
                          End If
                          If NullToString(drCorrAddress(0)("Address2")).Trim.Length > 0 Then
                            strCorrAddress = strCorrAddress & NullToString(drCorrAddress(0)("Address2")).Trim & ", "
                          End If
                          If NullToString(drCorrAddress(0)("Address3")).Trim.Length > 0 Then
                            strCorrAddress = strCorrAddress & NullToString(drCorrAddress(0)("Address3")).Trim & ", "
                          End If
                          If NullToString(drCorrAddress(0)("Area")).Trim.Length > 0 Then
                            strCorrAddress = strCorrAddress & NullToString(drCorrAddress(0)("Area")).Trim & ", "
                          End If
                          strCorrAddress = strCorrAddress & GetCityName(CInt(NullToValue(drCorrAddress(0)("CityID"), "0"))).Trim & ", "
                          strCorrAddress += GetStateName(CInt(NullToValue(drCorrAddress(0)("StateID"), "0"))).Trim & ", "
                          strCorrAddress += NullToString(drCorrAddress(0)("PinCode")).Trim
                          If Not htData.Contains(objBookmark.Name) Then
                            htData.Add(objBookmark.Name, ConvertCase(strCorrAddress, 3))
                          End If
                        End If
                      End If
                    End If
                  End If
                ElseIf objDataSource = 5 Then
                  ' DataSource 5 finds the registrar whose RegistrarID matches CompanyDetail row 0
                  ' and stores the registrar's name in proper case.
                  If ds_DefaultCompany.Tables("CompanyDetail") IsNot Nothing Then
                    If ds_DefaultCompany.Tables("CompanyDetail").Rows.Count > 0 Then
                      If Not htData.Contains(objBookmark.Name) Then
                        If ds_DefaultCompany.Tables("Registrar") IsNot Nothing Then
                          If ds_DefaultCompany.Tables("Registrar").Rows.Count > 0 Then
                            drRegistrar = ds_DefaultCompany.Tables("Registrar").Select("RegistrarID='" & NullToValue(ds_DefaultCompany.Tables("CompanyDetail").Rows(0)("RegistrarID"), "").ToString.Trim & "'")
                            If drRegistrar.Length > 0 Then
                              htData.Add(objBookmark.Name, Me.ConvertCase(NullToString(NullToValue(drRegistrar(0)("RegistrarName"), "")), 3))
                            End If
                          End If
                        End If
                      End If
                    End If
                  End If
                End If
              ElseIf NullToValue(drDesigner(0)("ControlType"), "0") = 2 Then
                ' ControlType 2 prompts only for DataSource 6, 7 or 8. The DataSource value is
                ' kept in the combo's ItemData1, and the combo lists the company's officers.
                If NullToValue(drDesigner(0)("DataSource"), "0") = 6 Or NullToValue(drDesigner(0)("DataSource"), "0") = 7 Or NullToValue(drDesigner(0)("DataSource"), "0") = 8 Then
                  lblCombo = New Label
                  lblCombo.AutoSize = True
                  ' Control names count up across all prompts, three per row: the first row is
                  ' lbl0, cmb1 and cmb2, and the next row starts at lbl3.
                  lblCombo.Name = "lbl" & intControlCount
                  lblCombo.Location = ptLabel
                  lblCombo.Text = NullToString(drDesigner(0)("DisplayName"))
                  lblCombo.Size = New Size(130, 13)
                  frmRuntime.grpDynamic.Controls.Add(lblCombo)
                  ptLabel.Y = ptLabel.Y + 30
                  intControlCount = intControlCount + 1
                  cmbData = New WebControl.WebCombo
                  cmbData.Location = ptControl
                  cmbData.Name = "cmb" & intControlCount
                  cmbData.FormattingEnabled = True
                  ' The input's Tag holds the full bookmark name, tying the entered value to its
                  ' bookmark.
                  cmbData.Tag = objBookmark.Name
                  cmbData.Size = New Size(200, 21)
                  frmRuntime.grpDynamic.Controls.Add(cmbData)
                  intControlCount = intControlCount + 1
                  ptControl.Y = ptControl.Y + 30
                  cmbData.ItemData1.Add(NullToValue(drDesigner(0)("DataSource"), "0"))
                  Me.FillOfficerCombo(cmbData)
                  cmbComboFormat = New WebControl.WebCombo
                  cmbComboFormat.Location = ptFormat
                  cmbComboFormat.Name = "cmb" & intControlCount
                  cmbComboFormat.FormattingEnabled = True
                  cmbComboFormat.Tag = "Format"
                  cmbComboFormat.Size = New Size(120, 21)
                  frmRuntime.grpDynamic.Controls.Add(cmbComboFormat)
                  intControlCount = intControlCount + 1
                  ptFormat.Y = ptFormat.Y + 30
                  FillTextFormat(cmbComboFormat)
                  ' ht_RepOfficerData pairs each bookmark name with its format combo.
                  frmRuntime.ht_RepOfficerData.Add(objBookmark.Name, cmbComboFormat)
                End If
              ElseIf NullToValue(drDesigner(0)("ControlType"), "0") = 3 Then
                ' ControlType 3 adds an optional short date, whose check box starts unchecked,
                ' with a date-format combo tagged by ItemData1 value 3.
                lblDate = New Label
                lblDate.AutoSize = True
                lblDate.Name = "lbl" & intControlCount
                lblDate.Location = ptLabel
                lblDate.Text = NullToString(drDesigner(0)("DisplayName"))
                lblDate.Size = New Size(130, 13)
                frmRuntime.grpDynamic.Controls.Add(lblDate)
                ptLabel.Y = ptLabel.Y + 30
                intControlCount = intControlCount + 1
                dtpDate = New DateTimePicker
                dtpDate.Checked = False
                dtpDate.Format = DateTimePickerFormat.Short
                dtpDate.Location = ptControl
                dtpDate.Name = "dtp" & intControlCount
                dtpDate.ShowCheckBox = True
                dtpDate.Tag = objBookmark.Name
                dtpDate.Size = New Size(200, 20)
                frmRuntime.grpDynamic.Controls.Add(dtpDate)
                intControlCount = intControlCount + 1
                ptControl.Y = ptControl.Y + 30
                cmbDateFormat = New WebControl.WebCombo
                cmbDateFormat.Location = ptFormat
                cmbDateFormat.Name = "cmb" & intControlCount
                cmbDateFormat.FormattingEnabled = True
                cmbDateFormat.Tag = "Format"
                cmbDateFormat.ItemData1.Add(3)
                cmbDateFormat.Size = New Size(120, 21)
                frmRuntime.grpDynamic.Controls.Add(cmbDateFormat)
                intControlCount = intControlCount + 1
                ptFormat.Y = ptFormat.Y + 30
                FillDateFormat(cmbDateFormat)
                frmRuntime.ht_RepOfficerData.Add(objBookmark.Name, cmbDateFormat)
              ElseIf NullToValue(drDesigner(0)("ControlType"), "0") = 4 Then
                ' ControlType 4 adds an optional time picker shown as "hh:mm tt" with up-down
                ' arrows, with a format combo tagged 4.
                lblTime = New Label
                lblTime.AutoSize = True
                lblTime.Name = "lbl" & intControlCount
                lblTime.Location = ptLabel
                lblTime.Text = NullToString(drDesigner(0)("DisplayName"))
                lblTime.Size = New Size(130, 13)
                frmRuntime.grpDynamic.Controls.Add(lblTime)
                ptLabel.Y = ptLabel.Y + 30
                intControlCount = intControlCount + 1
                dtpTime = New DateTimePicker
                dtpTime.Checked = False
                dtpTime.Format = DateTimePickerFormat.Custom
                dtpTime.CustomFormat = "hh:mm tt"
                dtpTime.Location = ptControl
                dtpTime.Name = "dtp" & intControlCount
                dtpTime.ShowCheckBox = True
                dtpTime.ShowUpDown = True
                dtpTime.Size = New Size(200, 20)
                dtpTime.Tag = objBookmark.Name
                frmRuntime.grpDynamic.Controls.Add(dtpTime)
                intControlCount = intControlCount + 1
                ptControl.Y = ptControl.Y + 30
                cmbTimeFormat = New WebControl.WebCombo
                cmbTimeFormat.Location = ptFormat
                cmbTimeFormat.Name = "cmb" & intControlCount
                cmbTimeFormat.FormattingEnabled = True
                cmbTimeFormat.Tag = "Format"
                cmbTimeFormat.ItemData1.Add(4)
                cmbTimeFormat.Size = New Size(120, 21)
                frmRuntime.grpDynamic.Controls.Add(cmbTimeFormat)
                intControlCount = intControlCount + 1
                ptFormat.Y = ptFormat.Y + 30
                FillTimeFormat(cmbTimeFormat)
                frmRuntime.ht_RepOfficerData.Add(objBookmark.Name, cmbTimeFormat)
              ElseIf NullToValue(drDesigner(0)("ControlType"), "0") = 5 Then
                ' ControlType 5 adds a free text box with a text-format combo tagged 5.
                lblText = New Label
                lblText.AutoSize = True
                lblText.Name = "lbl" & intControlCount
                lblText.Location = ptLabel
                lblText.Text = NullToString(drDesigner(0)("DisplayName"))
                lblText.Size = New Size(130, 13)
                frmRuntime.grpDynamic.Controls.Add(lblText)
                ptLabel.Y = ptLabel.Y + 30
                intControlCount = intControlCount + 1
                txtData = New TextBox
                txtData.Location = ptControl
                txtData.Name = "txt" & intControlCount
                txtData.Size = New Size(200, 20)
                txtData.Tag = objBookmark.Name
                frmRuntime.grpDynamic.Controls.Add(txtData)
                intControlCount = intControlCount + 1
                ptControl.Y = ptControl.Y + 30
                cmbTextFormat = New WebControl.WebCombo
                cmbTextFormat.Location = ptFormat
                cmbTextFormat.Name = "cmb" & intControlCount
                cmbTextFormat.FormattingEnabled = True
                cmbTextFormat.Tag = "Format"
                cmbTextFormat.ItemData1.Add(5)
                cmbTextFormat.Size = New Size(120, 21)
                frmRuntime.grpDynamic.Controls.Add(cmbTextFormat)
                intControlCount = intControlCount + 1
                ptFormat.Y = ptFormat.Y + 30
                FillTextFormat(cmbTextFormat)
                frmRuntime.ht_RepOfficerData.Add(objBookmark.Name, cmbTextFormat)
              End If
            End If
          Catch ex As Exception

          End Try
        Next
        ' The dialog appears only when at least one prompt row was added, so a document whose
        ' bookmarks all come from data fills without interaction.
        If intControlCount > 0 Then
          frmRuntime.ShowDialog()
          If frmRuntime.blnOk Then
            ' Dialog answers are added only for names not already filled from data.
            For Each objKey In frmRuntime.ht_replacedata.Keys
              If Not htData.Contains(objKey.ToString) Then
                htData.Add(objKey.ToString, frmRuntime.ht_replacedata(objKey.ToString))
              End If
            Next
          Else
            ' Cancelling discards the data-derived values too, so callers replace nothing.
            blnCancel = True
            htData = New Hashtable
          End If
        End If
        frmRuntime.Dispose()
      End If
    End If
    Return htData
  End Function

  ''' <summary>
  ''' Fills the combo with officers from the Officers table, with the display text in Items and the
  ''' ID at the same index in ItemData. Name parts are joined with two spaces each, so an empty
  ''' middle name leaves four spaces between first and last name.
  ''' </summary>
  Private Sub FillOfficerCombo(ByRef cmbOfficer As WebControl.WebCombo)
    cmbOfficer.ItemData.Clear()
    cmbOfficer.Items.Clear()
    Dim drRow As DataRow
    If ds_DefaultCompany IsNot Nothing Then
      If ds_DefaultCompany.Tables("Officers") IsNot Nothing Then
        For Each drRow In ds_DefaultCompany.Tables("Officers").Rows
          cmbOfficer.Items.Add(NullToString(drRow("FirstName")).Trim & "  " & NullToString(drRow("MiddleName")).Trim & "  " & NullToString(drRow("LastName")).Trim)
          cmbOfficer.ItemData.Add(NullToString(drRow("ID")).Trim)
        Next
      End If
    End If
  End Sub

  ''' <summary>
  ''' Gives the preview document the same 110 percent zoom and print view as the main document,
  ''' without installing a mouse hook.
  ''' </summary>
  Private Sub AxFramerControl5_OnDocumentOpened(ByVal sender As Object, ByVal e As AxDSOFramer._DFramerCtlEvents_OnDocumentOpenedEvent) Handles AxFramerControl5.OnDocumentOpened
    Dim wordcurrentdoc As Microsoft.Office.Interop.Word.Document = XDocPreview.ActiveDocument
    wordcurrentdoc.ActiveWindow.View.Zoom.Percentage = 110
    wordcurrentdoc.ActiveWindow.View.Type = Microsoft.Office.Interop.Word.WdViewType.wdPrintView
    System.Runtime.InteropServices.Marshal.ReleaseComObject(wordcurrentdoc)
  End Sub
End Class
