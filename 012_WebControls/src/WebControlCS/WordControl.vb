Imports Word = Microsoft.Office.Interop.Word

Namespace WebControlCS.WordControl
    ''' <summary>
    ''' The panel a screen opens a Word document in: LoadDocument opens the file through a Word
    ''' application and shows it in the given view; document is the open document; CloseControl
    ''' closes it, without saving, and lets the application go.
    ''' </summary>
    Public Class WinWordControlDesign
        Inherits UserControl

        Private m_Word As Word.Application
        Private m_Document As Word.Document

        ''' <summary>The document loaded; Nothing before LoadDocument and after CloseControl.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property document() As Word.Document
            Get
                Return m_Document
            End Get
        End Property

        Public Sub LoadDocument(ByVal fileName As String, Optional ByVal view As Word.WdViewType = Word.WdViewType.wdPrintView)
            CloseControl()
            m_Word = New Word.Application()
            m_Document = m_Word.Documents.Open(fileName)
            m_Document.ActiveWindow.View.Type = view
        End Sub

        Public Sub CloseControl()
            If m_Word IsNot Nothing Then m_Word.Quit(False)
            m_Document = Nothing
            m_Word = Nothing
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then CloseControl()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
