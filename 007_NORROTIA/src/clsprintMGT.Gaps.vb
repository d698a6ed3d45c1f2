' Members that the pieces of clsprintMGT use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Imports Net.Sgoliver.NRtfTree.Core

Partial Class ClsprintMGT
    ''' <summary>
    ''' The RTF steps of the certificate fill. A field of a template is a group {\control name}: the
    ''' \control keyword marks it and its text names the value written in its place.
    ''' </summary>
    Friend NotInheritable Class ClsGeneralPrint
        ''' <summary>
        ''' What the fill reads of a \control keyword: (0) the group that holds it, where the value is
        ''' written; (1) the keyword node; (2) whether it has a parameter; (3) the field name, the
        ''' group's text (a FieldName); (4) the node type; (5) the parameter; (6) the group's parent; (7) the text
        ''' as written; (8) the group's place among its siblings; (9) the group's child count; (10)
        ''' the group again (Nothing when the keyword stands outside a group).
        ''' </summary>
        Public Shared Function GetnodeHTinfoBycollectionObj(ByVal node As RtfTreeNode) As ArrayList
            Dim group As RtfTreeNode = node.ParentNode
            Dim text As String = GroupText(group)
            Dim parentOfGroup As RtfTreeNode = If(group Is Nothing, Nothing, group.ParentNode)
            Return New ArrayList From {group, node, node.HasParameter, New FieldName(text.Trim()), node.NodeType, node.Parameter, parentOfGroup, text,
                If(parentOfGroup Is Nothing, -1, parentOfGroup.ChildNodes.IndexOf(group)), If(group Is Nothing, 0, group.ChildNodes.Count),
                If(group Is Nothing OrElse group.NodeType <> RtfNodeType.Group, Nothing, group)}
        End Function
        ''' <summary>A field's name; the fill compares it through ToStringEx.</summary>
        Friend NotInheritable Class FieldName
            Private ReadOnly m_Text As String
            Public Sub New(ByVal text As String)
                m_Text = text
            End Sub
            Public Function ToStringEx() As String
                Return m_Text
            End Function
            Public Overrides Function ToString() As String
                Return m_Text
            End Function
        End Class
        Private Shared Function GroupText(ByVal group As RtfTreeNode) As String
            If group Is Nothing Then Return ""
            Return String.Concat(group.ChildNodes.Where(Function(c) c.NodeType = RtfNodeType.Text).Select(Function(c) c.NodeKey))
        End Function
        ''' <summary>Writes the value as the field group's text, in place of the field name.</summary>
        Public Shared Sub Assignvaluetonode(ByVal group As RtfTreeNode, ByVal value As Object)
            group.ChildNodes.RemoveAll(Function(c) c.NodeType = RtfNodeType.Text)
            group.AppendChild(New RtfTreeNode(RtfNodeType.Text, If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())))
        End Sub
        ''' <summary>dest becomes a separate copy of the filled tree.</summary>
        Public Shared Sub CopyRtfTree(ByRef dest As RtfTree, ByVal src As RtfTree)
            dest = New RtfTree()
            dest.LoadRtfText(src.Rtf)
        End Sub
        ''' <summary>Takes the \control field marks out, leaving the values written in their place.</summary>
        Public Shared Sub CleanRtfTree(ByVal tree As RtfTree)
            For Each mark As RtfTreeNode In tree.RootNode.SelectNodes("control")
                mark.ParentNode.ChildNodes.Remove(mark)
            Next
        End Sub
    End Class
    ''' <summary>A stored value as text ("S") or as a number ("N"); a missing value gives "" or 0.</summary>
    Private Function FnX(ByVal p1 As Object, ByVal p2 As Object) As Object
        If CStr(p2) = "N" Then Return If(p1 Is Nothing OrElse IsDBNull(p1) OrElse Not IsNumeric(p1), 0.0, CDbl(p1))
        Return If(p1 Is Nothing OrElse IsDBNull(p1), "", CStr(p1))
    End Function
    Friend NotInheritable Class Win_Main
        ''' <summary>The company worked on, whose registers the certificate reads.</summary>
        Public Shared ReadOnly Property CompanyMasterID As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Shared AuthorisedCapitalWords As Object
        Public Shared Function getprinthtmpap_Shareamount(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared vwcaption As Object
    End Class
End Class
