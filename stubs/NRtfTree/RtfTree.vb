' Stand-in for the NRtfTree library (Net.Sgoliver.NRtfTree.Core: RtfTree, RtfTreeNode), which no
' package serves. It reads an RTF file into a tree of groups, keywords (\word with an optional
' number), control symbols (\x) and text, finds keyword nodes by name, and writes the tree back
' as RTF. Only the members the screens call, and what they need, are here.
Imports System.IO
Imports System.Text

Namespace Net.Sgoliver.NRtfTree.Core

    Public Enum RtfNodeType
        Root = 0
        Keyword = 1
        Control = 2
        Text = 3
        Group = 4
    End Enum

    Public Class RtfNodeCollection
        Inherits List(Of RtfTreeNode)
    End Class

    ''' <summary>The same list under the older name some callers declare.</summary>
    Public Class RtfTreeNodeCollection
        Inherits RtfNodeCollection
    End Class

    Public Class RtfTreeNode
        Public Sub New(ByVal type As RtfNodeType, Optional ByVal key As String = "", Optional ByVal hasParameter As Boolean = False, Optional ByVal parameter As Integer = 0)
            NodeType = type
            NodeKey = key
            Me.HasParameter = hasParameter
            Me.Parameter = parameter
        End Sub

        Public Property NodeType As RtfNodeType
        Public Property NodeKey As String
        Public Property HasParameter As Boolean
        Public Property Parameter As Integer
        Public Property ParentNode As RtfTreeNode
        Public ReadOnly Property ChildNodes As New RtfNodeCollection

        Public Sub AppendChild(ByVal node As RtfTreeNode)
            node.ParentNode = Me
            ChildNodes.Add(node)
        End Sub

        ''' <summary>Every keyword or control-symbol node below this one whose name is the one given (in any case: "Row" finds \row), in document order.</summary>
        Public Function SelectNodes(ByVal keyword As String) As RtfTreeNodeCollection
            Dim found As New RtfTreeNodeCollection
            Collect(keyword, found)
            Return found
        End Function

        Private Sub Collect(ByVal keyword As String, ByVal found As RtfNodeCollection)
            For Each c As RtfTreeNode In ChildNodes
                If (c.NodeType = RtfNodeType.Keyword OrElse c.NodeType = RtfNodeType.Control) AndAlso String.Equals(c.NodeKey, keyword, StringComparison.OrdinalIgnoreCase) Then found.Add(c)
                c.Collect(keyword, found)
            Next
        End Sub

        ''' <summary>The node (and what is below it) written as RTF.</summary>
        Public ReadOnly Property Rtf As String
            Get
                Dim sb As New StringBuilder
                Write(sb)
                Return sb.ToString()
            End Get
        End Property

        Private Sub Write(ByVal sb As StringBuilder)
            Select Case NodeType
                Case RtfNodeType.Root
                    For Each c As RtfTreeNode In ChildNodes : c.Write(sb) : Next
                Case RtfNodeType.Group
                    sb.Append("{"c)
                    For Each c As RtfTreeNode In ChildNodes : c.Write(sb) : Next
                    sb.Append("}"c)
                Case RtfNodeType.Keyword
                    sb.Append("\"c).Append(NodeKey)
                    If HasParameter Then sb.Append(Parameter)
                    ' A space ends the keyword when text follows.
                    sb.Append(" "c)
                Case RtfNodeType.Control
                    sb.Append("\"c).Append(NodeKey)
                    If NodeKey = "'" Then sb.Append(Parameter.ToString("x2"))
                Case RtfNodeType.Text
                    For Each ch As Char In NodeKey
                        If ch = "\"c OrElse ch = "{"c OrElse ch = "}"c Then sb.Append("\"c)
                        sb.Append(ch)
                    Next
            End Select
        End Sub
    End Class

    Public Class RtfTree
        Private m_Root As New RtfTreeNode(RtfNodeType.Root)

        Public ReadOnly Property RootNode As RtfTreeNode
            Get
                Return m_Root
            End Get
        End Property

        ''' <summary>Reads the RTF file; 0 when it was read, -1 when it could not be.</summary>
        Public Function LoadRtfFile(ByVal path As String) As Integer
            Try
                Return LoadRtfText(File.ReadAllText(path, Encoding.GetEncoding(28591)))
            Catch ex As IOException
                Return -1
            End Try
        End Function

        Public Function LoadRtfText(ByVal text As String) As Integer
            Dim root As New RtfTreeNode(RtfNodeType.Root)
            Dim current As RtfTreeNode = root
            Dim i As Integer = 0
            Dim buf As New StringBuilder
            Dim flush = Sub()
                            If buf.Length > 0 Then current.AppendChild(New RtfTreeNode(RtfNodeType.Text, buf.ToString())) : buf.Clear()
                        End Sub
            While i < text.Length
                Dim ch As Char = text(i)
                Select Case ch
                    Case "{"c
                        flush()
                        Dim g As New RtfTreeNode(RtfNodeType.Group)
                        current.AppendChild(g)
                        current = g
                        i += 1
                    Case "}"c
                        flush()
                        If current.ParentNode Is Nothing Then Return -1
                        current = current.ParentNode
                        i += 1
                    Case "\"c
                        flush()
                        i += 1
                        If i >= text.Length Then Exit While
                        If Char.IsLetter(text(i)) Then
                            Dim start As Integer = i
                            While i < text.Length AndAlso Char.IsLetter(text(i)) : i += 1 : End While
                            Dim word As String = text.Substring(start, i - start)
                            Dim pStart As Integer = i
                            If i < text.Length AndAlso text(i) = "-"c Then i += 1
                            While i < text.Length AndAlso Char.IsDigit(text(i)) : i += 1 : End While
                            Dim hasParam As Boolean = i > pStart AndAlso Not (i = pStart + 1 AndAlso text(pStart) = "-"c)
                            Dim param As Integer = If(hasParam, CInt(text.Substring(pStart, i - pStart)), 0)
                            If i < text.Length AndAlso text(i) = " "c Then i += 1
                            current.AppendChild(New RtfTreeNode(RtfNodeType.Keyword, word, hasParam, param))
                        ElseIf text(i) = "\"c OrElse text(i) = "{"c OrElse text(i) = "}"c Then
                            buf.Append(text(i))
                            i += 1
                        ElseIf text(i) = "'"c AndAlso i + 2 < text.Length Then
                            current.AppendChild(New RtfTreeNode(RtfNodeType.Control, "'", True, Convert.ToInt32(text.Substring(i + 1, 2), 16)))
                            i += 3
                        Else
                            current.AppendChild(New RtfTreeNode(RtfNodeType.Control, text(i).ToString()))
                            i += 1
                        End If
                    Case ControlChars.Cr, ControlChars.Lf
                        i += 1
                    Case Else
                        buf.Append(ch)
                        i += 1
                End Select
            End While
            flush()
            If current IsNot root Then Return -1
            m_Root = root
            Return 0
        End Function

        Public ReadOnly Property Rtf As String
            Get
                Return m_Root.Rtf
            End Get
        End Property

        Public Sub SaveRtf(ByVal path As String)
            File.WriteAllText(path, m_Root.Rtf, Encoding.GetEncoding(28591))
        End Sub
    End Class
End Namespace
