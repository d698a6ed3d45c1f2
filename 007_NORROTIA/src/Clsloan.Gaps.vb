' Members that the pieces of Clsloan use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Imports Net.Sgoliver.NRtfTree.Core

Partial Class Clsloan
    ' Puts the text into an RTF text node (a text node keeps its text in NodeKey).
    Friend Sub setnodetext(ByVal node As RtfTreeNode, ByVal text As String)
        If node Is Nothing Then Exit Sub
        node.NodeKey = If(text, "")
    End Sub
    ' Writes the field a year bookmark stands for (getbookmarkname) of the data row given after the
    ' bookmark's start; a row before the first (fewer rows than headings) or a bookmark the template
    ' lacks writes nothing.
    Friend Sub assignbookmarkvalue_part1(ByVal bookmark As String, ByVal tree As RtfTree, ByVal row As Integer)
        If row < 0 OrElse tree Is Nothing Then Exit Sub
        For Each start As RtfTreeNode In tree.RootNode.SelectNodes("bkmkstart")
            Dim mark = start.ParentNode
            If WebControlCS.RtfUtils.GotValue(mark).Trim() <> bookmark Then Continue For
            Dim text As New RtfTreeNode(RtfNodeType.Text, CStr(checknull(ds.Tables(0).Rows(row)(getbookmarkname(bookmark)))))
            text.ParentNode = mark.ParentNode
            mark.ParentNode.ChildNodes.Insert(mark.ParentNode.ChildNodes.IndexOf(mark) + 1, text)
        Next
    End Sub
    ' The company worked on, whose register and details the report reads.
    Friend ReadOnly Property compid As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    ' A template table row, found by the \row that ends it: its cells in order (the label in 0, the
    ' caption in 2), the fifth, the value cell, given as an empty text node at its end for setnodetext.
    Friend Function unload(ByVal rowEnd As RtfTreeNode) As ArrayList
        Dim sibs = rowEnd.ParentNode.ChildNodes
        Dim cells As ArrayList = NRtfTreeUtil.GetAllCellsInRow(sibs(sibs.FindLastIndex(sibs.IndexOf(rowEnd), Function(n) n.NodeKey = "trowd")))
        If cells.Count > 4 Then cells(4) = NRtfTreeUtil.InsertText(cells(4), "")
        Return cells
    End Function
    Friend listitemtext As Object
    ' The company's registered office (its tblcmpmst row, as the ADT-1 print reads it), the parts
    ' given joined by commas.
    Friend Function companyaddress() As String
        Dim rows = New W23ACBLL.FormADT1_BLL().GetPrintADT1(compid).Tables("tblcmpmst").Select("rocode=" & compid)
        If rows.Length = 0 Then Return ""
        Return String.Join(", ", (From c In {"add1", "add2", "add3", "city", "pin"} Let v = CStr(checknull(rows(0)(c))).Trim() Where v <> "" Select v))
    End Function
    ' dest becomes a separate copy of the filled tree (the one saved).
    Friend Sub unloadheader(ByRef dest As RtfTree, ByVal src As RtfTree)
        NRtfTreeUtil.Copy(dest, src)
    End Sub
    ' Drops the text nodes the fill left empty before the copy is saved.
    Friend Sub unloadtree(ByVal tree As RtfTree)
        NRtfTreeUtil.CleanDocument(tree)
    End Sub
End Class
