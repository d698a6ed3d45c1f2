' Members that the pieces of ListTransferdetail use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class ListTransferdetail
    Friend Sub ArrangeListView(ByVal arg1 As Object)
    End Sub
End Class
