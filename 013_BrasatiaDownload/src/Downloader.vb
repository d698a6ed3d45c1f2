' BrasatiaDownload: downloads one resource in the background to a local file, over HTTP(S)/FTP through the
' framework's WebRequest, and reports its state, size and bytes transferred while it runs.
Imports System.Threading

Namespace BrasatiaDownload.Core

    ' Ended/EndedWithError are the names of the first version (006), Finished/Errored those of the later one (008).
    Public Enum DownloaderState
        Preparing
        Working
        Ended
        EndedWithError
        Finished = Ended
        Errored = EndedWithError
    End Enum

    Public Class ResourceLocation
        Public Property URL As String
    End Class

    Public Class RemoteFileInfo
        ' -1 when the server does not say.
        Public Property FileSize As Long
    End Class

    Public Class Downloader
        Private ReadOnly _location As ResourceLocation
        Private ReadOnly _localFile As String
        Private _state As Integer = DownloaderState.Preparing
        Private _remoteFileInfo As RemoteFileInfo
        Private _transfered As Long

        Friend Sub New(location As ResourceLocation, localFile As String)
            _location = location
            _localFile = localFile
        End Sub

        Public ReadOnly Property State As DownloaderState
            Get
                Return CType(Volatile.Read(_state), DownloaderState)
            End Get
        End Property

        ' Nothing until the server has answered.
        Public ReadOnly Property RemoteFileInfo As RemoteFileInfo
            Get
                Return Volatile.Read(_remoteFileInfo)
            End Get
        End Property

        Public ReadOnly Property Transfered As Long
            Get
                Return Interlocked.Read(_transfered)
            End Get
        End Property

        Friend Sub Start()
            Dim t As New Thread(AddressOf Run)
            t.IsBackground = True
            t.Start()
        End Sub

        Private Sub Run()
            Try
                Dim request As WebRequest = WebRequest.Create(_location.URL)
                Using response As WebResponse = request.GetResponse()
                    Volatile.Write(_remoteFileInfo, New RemoteFileInfo With {.FileSize = response.ContentLength})
                    Volatile.Write(_state, CInt(DownloaderState.Working))
                    Using input As Stream = response.GetResponseStream(), output As FileStream = File.Create(_localFile)
                        Dim buffer(8191) As Byte
                        Dim n As Integer = input.Read(buffer, 0, buffer.Length)
                        Do While n > 0
                            output.Write(buffer, 0, n)
                            Interlocked.Add(_transfered, n)
                            n = input.Read(buffer, 0, buffer.Length)
                        Loop
                    End Using
                End Using
                Volatile.Write(_state, CInt(DownloaderState.Ended))
            Catch ex As Exception
                Volatile.Write(_state, CInt(DownloaderState.EndedWithError))
            End Try
        End Sub
    End Class

    Public Class DownloadManager
        Public Shared ReadOnly Property Instance As New DownloadManager()

        ' Adds a download of location to localFile. mirrors and segments: the file comes in one stream from
        ' location. autoStart starts it at once on a background thread.
        Public Function Add_BackGround(location As ResourceLocation, mirrors As ResourceLocation(), localFile As String,
                                       segments As Integer, autoStart As Boolean) As Downloader
            Dim d As New Downloader(location, localFile)
            If autoStart Then d.Start()
            Return d
        End Function
    End Class

End Namespace

Namespace BrasatiaDownload.Core.Extensions

    ' What a plug-in to the downloader (such as a protocol) is.
    Public Interface IExtension
    End Interface

End Namespace

Namespace BrasatiaDownload.Extension.Protocols

    ' The HTTP and FTP protocols; the framework's WebRequest serves both.
    Public Class HttpFtpProtocolExtension
        Implements BrasatiaDownload.Core.Extensions.IExtension
    End Class

End Namespace

Namespace BrasatiaDownload.Ext.Protocols

    ' The LAN proxy that downloads go through.
    Public Class ProxyLAN

        Public Sub setProxy(host As String, port As Integer, userName As String, password As String)
            Dim proxy As New WebProxy(host, port)
            If userName <> "" Then proxy.Credentials = New NetworkCredential(userName, password)
            WebRequest.DefaultWebProxy = proxy
        End Sub

        ' Connect directly.
        Public Sub ResetProxy()
            WebRequest.DefaultWebProxy = Nothing
        End Sub
    End Class

End Namespace
