' Members that the pieces of ClsSh3 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class ClsSh3
    Friend NotInheritable Class DateType
        Public Const FirstQuarter As String = ""
        Public Const FourthQuarter As String = ""
    End Class
    Friend Function GetReportHeader() As Object
        Return Nothing
    End Function
    Friend Function ListFieldInNode(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property msgcaption As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    ' With a tree and a last row index: keeps one template row marked arg1 per data row (rows
    ' 0..arg3) and removes the rest. With a node: writes the value as the node's text.
    Friend Sub ReplaceBookmark(ByVal arg1 As Object, ByVal arg2 As Object, Optional ByVal arg3 As Object = Nothing)
        If TypeOf arg2 Is Net.Sgoliver.NRtfTree.Core.RtfTree Then
            NRtfTreeUtil.DeleteRow(CStr(arg1), DirectCast(arg2, Net.Sgoliver.NRtfTree.Core.RtfTree), CInt(If(arg3, -1)))
        Else
            NRtfTreeUtil.SetNodeText(arg1, arg2)
        End If
    End Sub
End Class
