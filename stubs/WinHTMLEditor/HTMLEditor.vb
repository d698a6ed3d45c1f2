' Stand-in for the SpiceLogic WinHTMLEditor control (HTMLEditor, FactoryItem, ToolStripHosts), a
' commercial HTML editor that no package serves. It keeps the document's HTML (DocumentHtml, with
' BodyHtml the part inside <body>) and shows the HTML source in a text box under its two tool
' strips; there is no WYSIWYG editing. Only the members the screens set are here.
Imports System.Text.RegularExpressions

Namespace SpiceLogic.WinHTMLEditor

    Public Enum ToolStripHosts
        None = 0
        Toolbar1 = 1
        Toolbar2 = 2
        All = 3
    End Enum

    ''' <summary>A tool strip button the designer asks for by name, with its look.</summary>
    Public Class FactoryItem
        Public Sub New(ByVal name As String, ByVal hosts As ToolStripHosts, ByVal visible As Boolean, ByVal enabled As Boolean,
                       ByVal showInToolbar As Boolean, ByVal showInMenu As Boolean, ByVal text As String, ByVal image As Image,
                       ByVal backColor As Color, ByVal backgroundImage As Image, ByVal backgroundImageLayout As ImageLayout,
                       ByVal displayStyle As ToolStripItemDisplayStyle, ByVal font As Font, ByVal foreColor As Color,
                       ByVal imageAlign As ContentAlignment, ByVal imageScaling As ToolStripItemImageScaling,
                       ByVal imageTransparentColor As Color, ByVal rightToLeft As RightToLeft, ByVal toolTipText As String,
                       ByVal textAlign As ContentAlignment, ByVal textDirection As ToolStripTextDirection,
                       ByVal textImageRelation As TextImageRelation, ByVal alignment As ToolStripItemAlignment, ByVal size As Size)
            Me.Name = name
            Me.Hosts = hosts
            Me.Visible = visible
            Me.Enabled = enabled
            Me.Text = text
            Me.Image = image
            Me.ToolTipText = toolTipText
            Me.DisplayStyle = displayStyle
        End Sub

        Public Property Name As String
        Public Property Hosts As ToolStripHosts
        Public Property Visible As Boolean
        Public Property Enabled As Boolean
        Public Property Text As String
        Public Property Image As Image
        Public Property ToolTipText As String
        Public Property DisplayStyle As ToolStripItemDisplayStyle
    End Class

    Public Class SpellCheckDictionary
        Public Property DictionaryFile As String
    End Class

    ''' <summary>
    ''' This spell checker only holds a dictionary and checks nothing. The real editor's spell
    ''' checker checks the spelling of the text typed into it.
    ''' </summary>
    Public Class SpellChecker
        Public Property Dictionary As SpellCheckDictionary
    End Class

    Public Class HTMLEditor
        Inherits UserControl
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly m_Source As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .WordWrap = False}
        Private ReadOnly m_Items As New List(Of FactoryItem)

        Public Sub New()
            ' The two tool strips start empty, and the FactoryItem entries in FactoryToolbarItems
            ' are never placed on them. The real editor's toolbars carry its editing buttons.
            Toolbar1 = New ToolStrip With {.Dock = DockStyle.Top}
            Toolbar2 = New ToolStrip With {.Dock = DockStyle.Top}
            Controls.Add(m_Source)
            Controls.Add(Toolbar2)
            Controls.Add(Toolbar1)
        End Sub

        Public ReadOnly Property Toolbar1 As ToolStrip
        Public ReadOnly Property Toolbar2 As ToolStrip
        Public ReadOnly Property FactoryToolbarItems As List(Of FactoryItem)
            Get
                Return m_Items
            End Get
        End Property
        Public ReadOnly Property SpellCheckDictionary As New SpellCheckDictionary
        Public ReadOnly Property SpellChecker As New SpellChecker

        Public Property BackgroundImagePath As String
        Public Property BaseUrl As String
        Public Property BodyColor As Color = Color.White
        Public Property BodyStyle As String
        Public Property Charset As String
        Public Property DefaultForeColor As Color = Color.Black
        Public Property DocumentTitle As String
        Public Property EditorContextMenuStrip As ContextMenuStrip
        Public Property ToolbarContextMenuStrip As ContextMenuStrip
        Public Property ToolbarCursor As Cursor

        ''' <summary>The whole HTML document.</summary>
        Public Property DocumentHtml As String
            Get
                Return m_Source.Text
            End Get
            Set(ByVal value As String)
                m_Source.Text = If(value, "")
            End Set
        End Property

        ''' <summary>The HTML inside the document's body; setting it replaces that part (or the whole text when there is no body).</summary>
        Public Property BodyHtml As String
            Get
                Dim m As Match = Regex.Match(m_Source.Text, "<body[^>]*>(.*)</body>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                Return If(m.Success, m.Groups(1).Value, m_Source.Text)
            End Get
            Set(ByVal value As String)
                value = If(value, "")
                Dim m As Match = Regex.Match(m_Source.Text, "(<body[^>]*>)(.*)(</body>)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If m.Success Then
                    m_Source.Text = m_Source.Text.Substring(0, m.Groups(2).Index) & value & m_Source.Text.Substring(m.Groups(2).Index + m.Groups(2).Length)
                Else
                    m_Source.Text = value
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
