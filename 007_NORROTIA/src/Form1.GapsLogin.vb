' Members that Form1 uses and no piece declares, written from their callers.
Partial Class Form1

    ''' <summary>
    ''' Signs in to the DCA portal page and hands the page back. The portal is driven through
    ''' Internet Explorer, which this build does not host: no page is returned and the login fails.
    ''' </summary>
    Friend Function Login(ByRef success As Boolean) As mshtml.HTMLDocument
        success = False
        Return Nothing
    End Function
End Class
