' Members that the pieces of Frm_Word use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class Frm_Word
    ' A value as text; Nothing and DBNull give the default ("" unless one is given).
    Friend Function dbgetNURLEditControl(ByVal value As Object, Optional ByVal defaultValue As Object = "") As String
        If value Is Nothing OrElse IsDBNull(value) Then Return If(defaultValue Is Nothing, "", CStr(defaultValue))
        Return CStr(value)
    End Function
    Friend NotInheritable Class DocumentContainer1
        Public Shared Function OnResize(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function CloseControl(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public NotInheritable Class document
            Public Shared Bookmarks As Object
            Public Shared Function Range(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
            Public Shared Application As Object
            Public Shared Function SaveAs(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
        End Class
    End Class
    Friend NotInheritable Class gSF
        Public Shared FormAudtComments As Object
        Public Shared MainForm As Object
    End Class
    ' The text of an HTML fragment: each tag replaced by the given text (removed by default).
    Friend Function ClearTagHtml(ByVal value As Object, Optional ByVal replacement As String = "") As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return System.Text.RegularExpressions.Regex.Replace(CStr(value), "<[^>]*>", If(replacement, ""))
    End Function
    Friend NotInheritable Class HTMLEditorControl1
        Public Shared BodyHtml As Object
        Public Shared Function Focus(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public NotInheritable Class _factoryBtnPaste
            Public Shared Function PerformClick(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
        End Class
    End Class
    Friend NotInheritable Class DBa
        ' The financial year the program works in.
        Public Shared Function GetCurrentYear() As Integer
            Return FinYear
        End Function
        Public Shared Connstr As Object
        Public Shared MsgCaption As Object
    End Class
    Friend NotInheritable Class CmdType
        Public Shared TrxId As Object
    End Class
    Friend Sub SetNodeStyle(ParamArray args() As Object)
    End Sub
    Friend Function fxCleanHtml(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ' Run on the UI thread by bgwClose once everything is saved: closes the window.
    Friend Sub Close1()
        Me.Close()
    End Sub
    Friend xrow As AdvancedDataGridView.TreeGridNode
    Friend Sub Fill_Data(ParamArray args() As Object)
    End Sub
    ' HTML entities (&amp;, &lt;, &#160; ...) turned back into their characters.
    Friend Function ReplaceEntitiesInHtml(ByVal text As String) As String
        Return System.Net.WebUtility.HtmlDecode(If(text, ""))
    End Function
    Friend Sub btn_save_Click(ParamArray args() As Object)
    End Sub
    ' A value put between quotes in a filter: each quote doubled.
    Friend Function dbReplaceQuote(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function
    ' Puts the edited text of a bookmark into its row of the tagging tree (cell 9 holds the html).
    Friend Sub UpdateDataFromWord(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal html As String, ByVal tagId As Object)
        If node Is Nothing Then Exit Sub
        node.Cells(9).Value = html
    End Sub

    ' The same update for the current node of the tree, after the editor's text was changed.
    Private Sub UpdateDataFromTagging(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal html As String, ByVal tagId As Object)
        UpdateDataFromWord(node, html, tagId)
    End Sub
    Friend Sub uniniTagging(ParamArray args() As Object)
    End Sub
    Friend Sub ClearDataRows(ParamArray args() As Object)
    End Sub
    Friend Sub dbUpdateAccountValue(ParamArray args() As Object)
    End Sub
    ' The whole file, read into memory.
    Friend Function fxFileToByte(ByVal fi As System.IO.FileInfo) As Byte()
        Return System.IO.File.ReadAllBytes(fi.FullName)
    End Function
    Friend Sub CloseControl(ParamArray args() As Object)
    End Sub
End Class
