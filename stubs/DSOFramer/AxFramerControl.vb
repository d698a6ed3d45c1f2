' Stand-in for the DSOFramer document ActiveX control (AxDSOFramer.AxFramerControl), which hosts a
' Word document or an Excel workbook on a form. There is no Office here: the control opens the file
' with the Word stand-in (Microsoft.Office.Interop.Word) or, for .xls/.xml workbooks, the Excel
' stand-in (Microsoft.Office.Interop.Excel), hands that object out as ActiveDocument, saves it, and
' shows a Word document's text read-only.
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Word = Microsoft.Office.Interop.Word
Imports Excel = Microsoft.Office.Interop.Excel

Namespace AxDSOFramer

    Public Class _DFramerCtlEvents_OnDocumentOpenedEvent
        Public ReadOnly file As String
        Public ReadOnly document As Object
        Public Sub New(file As String, document As Object)
            Me.file = file
            Me.document = document
        End Sub
    End Class

    Public Class AxFramerControl
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _view As New RichTextBox() With {.ReadOnly = True, .Dock = DockStyle.Fill, .BorderStyle = BorderStyle.None}
        Private ReadOnly _commands As New Dictionary(Of DSOFramer.dsoFileCommandType, Boolean)
        Private _doc As Object
        Private _file As String = ""

        Public Event OnDocumentOpened As EventHandler(Of _DFramerCtlEvents_OnDocumentOpenedEvent)
        Public Event OnDocumentClosed As EventHandler

        Public Sub New()
            Controls.Add(_view)
        End Sub

        ''' <summary>The designer's saved ActiveX state; the stand-in keeps none.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState As AxHost.State

        ''' <summary>
        ''' These flags are only stored in this stub and change nothing on screen, unlike the
        ''' DSOFramer control, which shows or hides its toolbars, title bar and menu bar by them.
        ''' </summary>
        Public Property Toolbars As Boolean = True
        Public Property Titlebar As Boolean = True
        Public Property Menubar As Boolean = True
        Public Property MenuAccelerators As Boolean = True
        Public Property EventsEnabled As Boolean = True
        Public Property ActivationPolicy As DSOFramer.dsoActivationPolicy

        ''' <summary>
        ''' The setting is only stored here, and a command never set reads as enabled; nothing in
        ''' this stub consults it, whereas the DSOFramer control enables or disables that command by
        ''' it.
        ''' </summary>
        Public Property EnableFileCommand(Item As DSOFramer.dsoFileCommandType) As Boolean
            Get
                Dim v As Boolean
                Return Not _commands.TryGetValue(Item, v) OrElse v
            End Get
            Set(value As Boolean)
                _commands(Item) = value
            End Set
        End Property

        ''' <summary>The open Word.Document or Excel.Workbook, or Nothing.</summary>
        Public ReadOnly Property ActiveDocument As Object
            Get
                Return _doc
            End Get
        End Property

        ''' <summary>
        ''' ReadOnly, WebUsername and WebPassword are ignored in this stub, while the DSOFramer
        ''' control uses them to open the document read-only and to log on to a web location.
        ''' </summary>
        Public Sub Open(Document As Object, Optional [ReadOnly] As Object = Nothing, Optional ProgId As Object = Nothing,
                        Optional WebUsername As Object = Nothing, Optional WebPassword As Object = Nothing)
            Dim path As String = CStr(Document)
            If Not File.Exists(path) Then Throw New FileNotFoundException("The document could not be found.", path)
            Close()
            If IsWorkbook(path, ProgId) Then
                _doc = New Excel.Application().Workbooks.Open(path)
            Else
                _doc = New Word.Application().Documents.Open(path)
            End If
            _file = System.IO.Path.GetFullPath(path)
            Opened()
        End Sub

        ''' <summary>A new empty document of the kind named ("Word.Document", "Excel.Sheet", ...).</summary>
        Public Sub CreateNew(ProgIdOrTemplate As Object)
            Close()
            Dim what As String = CStr(ProgIdOrTemplate)
            If what.StartsWith("Excel.", StringComparison.OrdinalIgnoreCase) Then
                _doc = New Excel.Application().Workbooks.Add()
            ElseIf File.Exists(what) Then
                _doc = New Word.Application().Documents.Add(what)
            Else
                _doc = New Word.Application().Documents.Add()
            End If
            _file = ""
            Opened()
        End Sub

        ''' <summary>Saves to the given file (or the one opened); OverwriteExisting must be True to replace a file.</summary>
        Public Sub Save(Optional SaveAsDocument As Object = Nothing, Optional OverwriteExisting As Object = Nothing,
                        Optional WebUsername As Object = Nothing, Optional WebPassword As Object = Nothing)
            If _doc Is Nothing Then Throw New InvalidOperationException("No document is open.")
            Dim target As String = If(SaveAsDocument Is Nothing OrElse TypeOf SaveAsDocument Is System.Reflection.Missing, _file, CStr(SaveAsDocument))
            If target = "" Then Throw New InvalidOperationException("The document has no file name yet.")
            Dim overwrite As Boolean = OverwriteExisting IsNot Nothing AndAlso Not TypeOf OverwriteExisting Is System.Reflection.Missing AndAlso CBool(OverwriteExisting)
            If File.Exists(target) AndAlso Not overwrite AndAlso Not String.Equals(System.IO.Path.GetFullPath(target), _file, StringComparison.OrdinalIgnoreCase) Then
                Throw New IOException("The file already exists: " & target)
            End If
            If TypeOf _doc Is Word.Document Then
                CType(_doc, Word.Document).SaveAs(target)
            Else
                CType(_doc, Excel.Workbook).SaveAs(target)
            End If
            _file = System.IO.Path.GetFullPath(target)
        End Sub

        Public Overloads Sub Close()
            If _doc Is Nothing Then Return
            Dim wd As Word.Document = TryCast(_doc, Word.Document)
            If wd IsNot Nothing Then
                RemoveHandler wd.Changed, AddressOf Refresh
                wd.PointToPosition = Nothing
            End If
            _doc = Nothing
            _file = ""
            _view.Text = ""
            If EventsEnabled Then RaiseEvent OnDocumentClosed(Me, EventArgs.Empty)
        End Sub

        Private Sub Opened()
            Dim wd As Word.Document = TryCast(_doc, Word.Document)
            If wd IsNot Nothing Then
                AddHandler wd.Changed, AddressOf Refresh
                wd.PointToPosition = Function(x, y) _view.GetCharIndexFromPosition(_view.PointToClient(New Point(x, y)))
            End If
            Refresh(Me, EventArgs.Empty)
            If EventsEnabled Then RaiseEvent OnDocumentOpened(Me, New _DFramerCtlEvents_OnDocumentOpenedEvent(_file, _doc))
        End Sub

        ''' <summary>Shows the Word text one character for one (cell and row marks as spaces), so positions match.</summary>
        Private Overloads Sub Refresh(sender As Object, e As EventArgs)
            Dim wd As Word.Document = TryCast(_doc, Word.Document)
            If wd Is Nothing Then
                _view.Text = If(_doc Is Nothing, "", System.IO.Path.GetFileName(_file))
                Return
            End If
            _view.Text = wd.Content.Text.Replace(ChrW(13), ChrW(10)).Replace(ChrW(11), ChrW(10)).Replace(ChrW(7), " "c)
            _view.Select(0, 0)
        End Sub

        Private Shared Function IsWorkbook(path As String, progId As Object) As Boolean
            If progId IsNot Nothing AndAlso Not TypeOf progId Is System.Reflection.Missing Then
                Return CStr(progId).StartsWith("Excel.", StringComparison.OrdinalIgnoreCase)
            End If
            Dim ext As String = System.IO.Path.GetExtension(path).ToLowerInvariant()
            ' A file without an extension is a workbook when it holds an XML Spreadsheet.
            If ext = "" Then Return File.ReadAllText(path).Contains("urn:schemas-microsoft-com:office:spreadsheet")
            Return ext = ".xls" OrElse ext = ".xlsx" OrElse ext = ".xml" OrElse ext = ".xlt"
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
