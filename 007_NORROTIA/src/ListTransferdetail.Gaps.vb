' Members that the pieces of ListTransferdetail use and no piece declares, written from their callers.
Partial Class ListTransferdetail
    Friend Sub ArrangeListView(ByVal arg1 As Object)
    End Sub
End Class
