Imports HtmlAgilityPack
Imports System.IO

Public Class McaLogin

    Dim httpRequestObj As ExecuteHttpRequest

    ''' <summary>
    ''' Loads the main menu page to start a session, then fetches the captcha image on the same
    ''' object so it belongs to that session's cookies, with the menu page's final URL as Referer,
    ''' shows it in a modal dialog and reads the typed text.
    ''' </summary>
    Public Function StartLogin() As String

        Dim StrSource As String = String.Empty
        Dim strMsg As String = String.Empty
        Dim remotestrem As Stream = Nothing

        Try

            httpRequestObj = New ExecuteHttpRequest
            strMsg = httpRequestObj.GetResponse("http://www.mca.gov.in/DCAPortalWeb/dca/displayMainMenu.do", "POST", True, "", "")
            remotestrem = httpRequestObj.GetResponseStream("http://www.mca.gov.in/DCAPortalWeb/captcha/getCaptcha.do", "POST", True, httpRequestObj.PreviousUrl, "")

            If (remotestrem IsNot Nothing) Then
                Dim imageStr As Image = Image.FromStream(remotestrem)
                Dim _Form As New frm_Captcha_New()
                _Form.SendOption(imageStr)
                Dim result As DialogResult = _Form.ShowDialog()
                StrSource = _Form.CaptchaText.Trim()
                _Form.Dispose()
                imageStr.Dispose()

            End If


        Catch ex As Exception
            strMsg = ex.Message
        Finally
            If remotestrem IsNot Nothing Then remotestrem.Close()
        End Try

        ' Returns the menu page HTML, or the exception message if any step failed.
        Return strMsg

    End Function

    Public Function StartMCA() As String

        Dim StrSource As String = String.Empty
        Dim strMsg As String = String.Empty
        Dim remotestrem As Stream = Nothing

        Try

            httpRequestObj = New ExecuteHttpRequest
            ' Only checks that the home page can be reached: its text is dropped, so the result
            ' holds text only when an exception occurs, and then it is the message.
            strMsg = httpRequestObj.GetResponse("http://www.mca.gov.in", "GET", False, "", "Upgrade-Insecure-Requests: 1")
            strMsg = ""

        Catch ex As Exception
            strMsg = ex.Message
        End Try

        Return strMsg
    End Function

End Class
