' Members that the pieces of ClsPrintRtf use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class ClsPrintRtf
    ' The code of the numbered rows a template fills with the company's name (CompanyName2, 3, ...).
    Friend Const BookMark_Pretext As String = "CompanyName"
    Friend Const CADD1 As String = ""
    Friend Const cADT1D As String = ""
    Friend Const cCmpMas As String = ""
    Friend Const cForm18_Roc As String = ""
    Friend CmpAddress_Pretext As Object
    Friend dbnameno As Object
    ' The period worked in: the financial year worked on, April to March.
    Friend Function GetWorkingPeriod() As Object
        Return "01/04/" & FinYear & " to 31/03/" & (FinYear + 1)
    End Function
    Friend Function GetYearNo() As Integer
        ' The financial year worked on.
        Return FinYear
    End Function
    Friend Function JoinAddress(ByVal line1 As Object, ByVal line2 As Object, ByVal line3 As Object) As String
        ' The address lines that are not empty, joined by ", ".
        Dim parts = New Object() {line1, line2, line3}.Where(Function(x) x IsNot Nothing AndAlso Not IsDBNull(x) AndAlso CStr(x).Trim.Length > 0).Select(Function(x) CStr(x).Trim)
        Return String.Join(", ", parts)
    End Function
    Friend NotInheritable Class modReadRtf
        ' The cells of the row Wgetcell read last, which Wsetcell writes into.
        Private Shared s_Cells As New ArrayList
        ''' <summary>The tree to save is the filled tree.</summary>
        Public Shared Sub CopyRtf(ByRef target As Net.Sgoliver.NRtfTree.Core.RtfTree, ByVal source As Net.Sgoliver.NRtfTree.Core.RtfTree)
            target = source
        End Sub
        ''' <summary>The texts of the cells of the table row that the \row node ends (from its \trowd), in order.</summary>
        Public Shared Function Wgetcell(ByVal rowEnd As Net.Sgoliver.NRtfTree.Core.RtfTreeNode) As ArrayList
            Dim sibs = rowEnd.ParentNode.ChildNodes
            Dim i As Integer = sibs.IndexOf(rowEnd)
            While i > 0 AndAlso Not (sibs(i).NodeType = Net.Sgoliver.NRtfTree.Core.RtfNodeType.Keyword AndAlso sibs(i).NodeKey = "trowd")
                i -= 1
            End While
            s_Cells = NRtfTreeUtil.GetAllCellsInRow(sibs(i))
            Dim texts As New ArrayList
            For Each c As NRtfTreeUtil.RtfCell In s_Cells
                texts.Add(c.Text)
            Next
            Return texts
        End Function
        ''' <summary>Writes the value into the cell of the row last read whose text was given (the last such cell).</summary>
        Public Shared Sub Wsetcell(ByVal cellText As Object, ByVal value As Object)
            For i As Integer = s_Cells.Count - 1 To 0 Step -1
                If CType(s_Cells(i), NRtfTreeUtil.RtfCell).Text = CStr(cellText) Then NRtfTreeUtil.InsertText(s_Cells(i), value) : Exit Sub
            Next
        End Sub
        Public Shared Function Wmid(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property str_GenMsgTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Const Sup_17_Director_Pretext As String = ""
    ' The name of the company worked on.
    Friend ReadOnly Property wqstr_CmpName As Object
        Get
            Return CLSCompny.c_CoName
        End Get
    End Property
End Class
