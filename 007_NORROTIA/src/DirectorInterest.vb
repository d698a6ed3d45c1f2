Imports HtmlAgilityPack

Public Class DirectorInterest

    Public Sub GetDirectorInterstDetail()
        Dim ObjMCALogon As New McaLogin()
        ' Runs the McaLogin session start and captcha prompt, getting back the menu page HTML or
        ' an error message.
        Dim strMca As Object = ObjMCALogon.StartLogin()
    End Sub

End Class
