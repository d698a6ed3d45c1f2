Imports HtmlAgilityPack
Imports System.Net
Imports System.IO
Imports System.Text

''' <summary>
''' Sends HTTP requests that share one cookie container, so a session started by one call stays
''' valid for the next; PreviousUrl records each GetResponse's final URL for use as the next
''' Referer.
''' </summary>
Public Class ExecuteHttpRequest
    Implements IDisposable


    Private disposed As Boolean = False
    Private m_stream As Stream = Nothing
    Private request As HttpWebRequest = Nothing
    Public response As HttpWebResponse = Nothing
    ''' <summary>
    ''' Headers replayed on every later request; it starts empty, and IsPrevResponseHeader sets it
    ''' to the last response's headers or to Nothing.
    ''' </summary>
    Private prevheaders As WebHeaderCollection = Nothing
    Private cookieContainer As CookieContainer = Nothing
    '########  Set Mozilla Headers
    Private ContentTypeB As String
    Private strUserAgent As String = ""
    Private acceptTypeB As String = ""
    ''' <summary>
    ''' Final URL, after redirects, of the latest GetResponse call; GetResponseStream leaves it
    ''' unchanged.
    ''' </summary>
    Public PreviousUrl As String = ""

    Public Sub New()
        cookieContainer = New CookieContainer
        prevheaders = New WebHeaderCollection()
        m_stream = Nothing
        request = Nothing
        response = Nothing
        PreviousUrl = ""
        ContentTypeB = "application/x-www-form-urlencoded"
        acceptTypeB = "text/html"
        ' Every request sends form-encoded content, accepts text/html and uses this browser
        ' user-agent unless the properties below change them.
        strUserAgent = "Mozilla/5.0 (Windows; U; Windows NT 6.1; en-US) AppleWebKit/533.4 (KHTML, like Gecko) Chrome/5.0.375.125 Safari/533.4"
    End Sub

    ''' <summary>
    ''' Copies references, not contents: the new object shares the cookie container and header
    ''' collection, so cookies either object receives are visible to both.
    ''' </summary>
    Public Sub New(ByVal objExecuteHttpRequest As ExecuteHttpRequest)
        cookieContainer = objExecuteHttpRequest.cookieContainer
        prevheaders = objExecuteHttpRequest.prevheaders
        m_stream = objExecuteHttpRequest.m_stream
        request = objExecuteHttpRequest.request
        response = objExecuteHttpRequest.response
        PreviousUrl = objExecuteHttpRequest.PreviousUrl
        ContentTypeB = objExecuteHttpRequest.ContentTypeB
        acceptTypeB = objExecuteHttpRequest.acceptTypeB
        strUserAgent = objExecuteHttpRequest.strUserAgent
        disposed = objExecuteHttpRequest.disposed


    End Sub

    Public Sub InitializeCookie()
        ' Discards all cookies gathered so far, so following requests start a new session.
        cookieContainer = New CookieContainer
    End Sub

    ''' <summary>
    ''' Get always returns False because it has no body. Setting True needs a prior request, since
    ''' it reads response.Headers; those headers are then replayed on each later request.
    ''' </summary>
    Public Property IsPrevResponseHeader() As Boolean
        Get
        End Get
        Set(ByVal Value As Boolean)
            If Value = True Then
                prevheaders = response.Headers
            Else
                prevheaders = Nothing
            End If
        End Set
    End Property

    Public Property UserAgentB() As String
        Get
            Return strUserAgent
        End Get
        Set(ByVal value As String)
            strUserAgent = value
        End Set
    End Property


    Public Property AcceptType() As String
        Get
            Return acceptTypeB
        End Get
        Set(ByVal value As String)
            acceptTypeB = value
        End Set
    End Property

    ''' <summary>The portal address the code names, sent to the host the McaHost setting gives.</summary>
    Private Shared Function OnMcaHost(ByVal url As String) As String
        Dim u As New Uri(url)
        Return My.Settings.McaHost.TrimEnd("/"c) & u.PathAndQuery
    End Function

    Public Function GetResponse(ByVal URL As String, ByVal Method As String, ByVal KeepAlive As Boolean, ByVal Referer As String, ByVal PostData As String) As String
        request = DirectCast(WebRequest.Create(OnMcaHost(URL)), HttpWebRequest)
        request.KeepAlive = KeepAlive

        ' Method, Referer, Accept, UserAgent and ContentType are set only when non-empty;
        ' otherwise the HttpWebRequest defaults apply.
        If Not String.IsNullOrEmpty(Method) Then
            request.Method = Method

        End If
        If Not String.IsNullOrEmpty(Referer) Then
            request.Referer = Referer
        End If
        ' cookieContainer is Nothing only after Dispose, and then no cookies are sent or kept.
        If cookieContainer IsNot Nothing Then
            request.CookieContainer = cookieContainer
        End If
        If Not String.IsNullOrEmpty(acceptTypeB) Then
            request.Accept = acceptTypeB
        End If

        If Not String.IsNullOrEmpty(strUserAgent) Then
            request.UserAgent = strUserAgent
        End If

        If Not String.IsNullOrEmpty(ContentTypeB) Then
            request.ContentType = ContentTypeB
        End If

        If prevheaders IsNot Nothing Then
            If prevheaders.Keys IsNot Nothing Then
                Dim key As String
                For Each key In prevheaders.Keys
                    ' Restricted headers such as Content-Length or Host cannot be added through
                    ' Headers, so they are skipped instead of throwing.
                    If Not WebHeaderCollection.IsRestricted(key) Then
                        request.Headers.Add(key, prevheaders(key))
                    End If
                Next
            End If
        End If

        ' The body is ASCII-encoded and must be written before GetResponse; characters outside
        ' ASCII become '?'.
        If Not String.IsNullOrEmpty(PostData) Then
            Using requestStream As Stream = request.GetRequestStream()
                Dim data As Byte() = ASCIIEncoding.ASCII.GetBytes(PostData)
                requestStream.Write(data, 0, data.Length)
                requestStream.Close()
            End Using
        End If
        request.AllowAutoRedirect = True
        ' Throws WebException on a connection failure or a non-success status; nothing here
        ' catches it, so it reaches the caller.
        response = DirectCast(request.GetResponse(), HttpWebResponse)
        Dim resp As String = Nothing

        ' Taken after redirects, so it names the page actually returned, which the portal callers
        ' send back as Referer.
        PreviousUrl = response.ResponseUri.ToString()

        ' Closes the stream kept from the previous call before keeping the new one.
        If (m_stream IsNot Nothing) Then
            m_stream.Close()
        End If
        m_stream = response.GetResponseStream()
        ' Disposing the reader also closes m_stream.
        Using sr As Object = New StreamReader(m_stream)
            resp = sr.ReadToEnd()
            Dim get1 = sr.ReadToEnd()

        End Using
        Return resp
    End Function

    ''' <summary>
    ''' Builds the request the same way as GetResponse but returns the open response stream, for
    ''' binary content such as an image; the caller must read it and close it.
    ''' </summary>
    Public Function GetResponseStream(ByVal imgUrl As String, ByVal Method As String, ByVal KeepAlive As Boolean, ByVal Referer As String, ByVal PostData As String) As Stream

        Dim retStream As Stream = Nothing
        Dim key As String
        Try

            request = DirectCast(WebRequest.Create(OnMcaHost(imgUrl)), HttpWebRequest)
            request.KeepAlive = True
            If Not String.IsNullOrEmpty(Method) Then
                request.Method = Method
            End If

            If Not String.IsNullOrEmpty(Referer) Then
                request.Referer = Referer
            End If

            If cookieContainer IsNot Nothing Then
                request.CookieContainer = cookieContainer
            End If
            If Not String.IsNullOrEmpty(acceptTypeB) Then
                request.Accept = acceptTypeB
            End If

            If Not String.IsNullOrEmpty(strUserAgent) Then
                request.UserAgent = strUserAgent
            End If

            If Not String.IsNullOrEmpty(ContentTypeB) Then
                request.ContentType = ContentTypeB
            End If

            If prevheaders IsNot Nothing Then
                If prevheaders.Keys IsNot Nothing Then
                    For Each key In prevheaders.Keys
                        If Not WebHeaderCollection.IsRestricted(key) Then
                            request.Headers.Add(key, prevheaders(key))
                        End If
                    Next
                End If
            End If

            If Not String.IsNullOrEmpty(PostData) Then
                Using requestStream As Stream = request.GetRequestStream()
                    Dim data As Byte() = ASCIIEncoding.ASCII.GetBytes(PostData)
                    requestStream.Write(data, 0, data.Length)
                    requestStream.Close()
                End Using
            End If

            response = DirectCast(request.GetResponse(), HttpWebResponse)

            retStream = response.GetResponseStream()
        Catch ex As Exception
            ' Every failure, HTTP or otherwise, is rethrown as ApplicationException with the
            ' original message appended directly after the prefix.
            Throw New ApplicationException("Error in GetResponseStream" & ex.Message)
        End Try


        Return retStream

    End Function


    ''' <summary>
    ''' Runs the Boolean overload, then tells the garbage collector not to finalize this object.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(0)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Clears references only and closes neither the response nor the stream; disposed is set on
    ''' every call, so repeated calls do nothing more.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not disposed Then
            If (disposing) Then
                response = Nothing
                request = Nothing
                m_stream = Nothing
                prevheaders = Nothing
                cookieContainer = Nothing
                PreviousUrl = Nothing
                ContentTypeB = Nothing
                strUserAgent = Nothing
                acceptTypeB = Nothing
            End If
        End If
        disposed = True
    End Sub

    ''' <summary>
    ''' Same as Dispose.
    ''' </summary>
    Public Sub Close()
        Dispose()
    End Sub

End Class
