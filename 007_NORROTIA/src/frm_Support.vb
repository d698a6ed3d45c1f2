Imports System.Windows.Forms.HtmlElement

Public Class frm_Support

    ''' <summary>
    ''' Address loaded when the form opens; DocumentCompleted later overwrites it with the address
    ''' of each page that finishes loading.
    ''' </summary>
    Private Parentpath As String = "http://www.support-portal.example/tiki-index.php?page=Support"
    ''' <summary>
    ''' Address of the page being shown, set by Navigating and DocumentCompleted; Button1 reads it
    ''' to decide whether to rewrite links.
    ''' </summary>
    Private Currentpath As String = ""

    Public Sub SendOption()
        Call modPublic.Focusform(Me)
    End Sub
    Private Sub frm_Support_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        ' Navigate returns at once and the page loads in the background, so the link rewriting
        ' happens later, in DocumentCompleted.
        Me.WebBrowser1.Navigate(Parentpath)
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Try
            ' DoEvents lets pending window messages run before the page is inspected, so other
            ' events may fire inside this handler.
            System.Windows.Forms.Application.DoEvents()
            Me.Label1.Text = e.Url.ToString
            Parentpath = e.Url.ToString
            Try
                Me.Currentpath = e.Url.ToString
                If Me.Currentpath.Trim.Length > 0 Then
                    ' Select Case True runs the first Case whose test is True. The test ignores
                    ' case and matches a substring, so any address that contains the support page
                    ' address, including one with extra query text, gets its links changed.
                    Select Case True
                        Case Me.Currentpath.Trim.ToUpper.Contains("http://www.support-portal.example/tiki-index.php?page=Support".Trim.ToUpper)
                            Dim elmLogin As System.Windows.Forms.HtmlElement = Me.WebBrowser1.Document.GetElementById("outer")
                            ' Walks every element nested inside the element with id "outer"; each
                            ' one whose trimmed text equals VIEW in any case gets target "_self",
                            ' so the link opens in this browser.
                            For n = 0 To elmLogin.All.Count - 1
                                If (elmLogin.All(n).InnerText & "").Trim.ToUpper = "VIEW".Trim.ToUpper Then
                                    elmLogin.All(n).SetAttribute("target", "_self")
                                End If
                            Next
                    End Select
                End If
            Catch ex As Exception
            End Try

            ' The inner Try ignores any failure in the rewrite, so Currentpath is still reset from
            ' the browser's Url.
            Currentpath = Me.WebBrowser1.Url.ToString
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same rewrite as DocumentCompleted against the page now loaded, keyed on
    ''' Currentpath; any failure is ignored.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

            If Me.Currentpath.Trim.Length > 0 Then
                Select Case True
                    Case Me.Currentpath.Trim.ToUpper.Contains("http://www.support-portal.example/tiki-index.php?page=Support".Trim.ToUpper)
                        Dim elmLogin As System.Windows.Forms.HtmlElement = Me.WebBrowser1.Document.GetElementById("outer")
                        For n = 0 To elmLogin.All.Count - 1
                            If (elmLogin.All(n).InnerText & "").Trim.ToUpper = "VIEW".Trim.ToUpper Then
                                elmLogin.All(n).SetAttribute("target", "_self")
                            End If
                        Next
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub WebBrowser1_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        Try
            ' Navigating fires before the new page loads, so Url still names the page being left;
            ' Currentpath keeps that address until DocumentCompleted updates it.
            Currentpath = Me.WebBrowser1.Url.ToString
        Catch ex As Exception
        End Try
    End Sub
End Class
