Imports System.IO
Imports System.Security.Cryptography

Namespace Global.App.Buffers

    ''' <summary>
    ''' Start-up steps of the communication server called by frm_Splash: the single-instance
    ''' check, the configuration (conig\config.xml, the same file the clients read for the port),
    ''' the database update flags, the remoting listener and the encrypted block list reader.
    ''' </summary>
    Public NotInheritable Class LicenseManager
        Private Sub New()
        End Sub

        Private Shared InstanceLock As FileStream
        Private Shared Listener As System.Runtime.Remoting.Channels.Tcp.TcpChannel
        ''' <summary>Server host name from the configuration.</summary>
        Public Shared ServerIP As String = ""

        Private Shared ReadOnly Property StartupPath() As String
            Get
                Return System.Windows.Forms.Application.StartupPath
            End Get
        End Property

        Private Shared ReadOnly Property ConfigFile() As String
            Get
                Return StartupPath & "\conig\config.xml"
            End Get
        End Property

        ''' <summary>True when another copy of the server already runs from this folder.</summary>
        Public Shared Function IsOpened() As Boolean
            Try
                InstanceLock = New FileStream(StartupPath & "\WMCASRV.lock", FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
                InstanceLock.Lock(0, 1)
                Return False
            Catch ex As IOException
                Return True
            End Try
        End Function

        ''' <summary>Nothing to check here: the callers use no result.</summary>
        Public Shared Sub CheckVersion()
        End Sub

        ''' <summary>Writes conig\config.xml with the default port (1080) and this machine as host when it is missing.</summary>
        Public Shared Sub InitializeAppConfig()
            If File.Exists(ConfigFile) Then Exit Sub
            Directory.CreateDirectory(Path.GetDirectoryName(ConfigFile))
            File.WriteAllText(ConfigFile, "<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf & "<Config><HostName>127.0.0.1</HostName><PortNumber>1080</PortNumber></Config>" & vbCrLf)
        End Sub

        Public Shared Sub ReadServerIP()
            Dim doc As New Xml.XmlDocument
            doc.XmlResolver = Nothing
            doc.Load(ConfigFile)
            Dim nodes As Xml.XmlNodeList = doc.GetElementsByTagName("HostName")
            If nodes.Count > 0 Then ServerIP = nodes(0).InnerText.Trim
        End Sub

        ''' <summary>Nothing to prepare here: the callers use no result.</summary>
        Public Shared Sub FX_Properties()
        End Sub

        Public Shared Sub FX_Prepare()
        End Sub

        Public Shared Sub FX_Backup()
        End Sub

        ''' <summary>
        ''' The database update runs once per program version: data\DBUpdate.txt (DBUpdateWord.txt
        ''' for the Word templates) holds the version it last ran for.
        ''' </summary>
        Public Shared Function AutorunDBCheck_Update() As Boolean
            Return ReadMarker("DBUpdate.txt") <> System.Windows.Forms.Application.ProductVersion
        End Function

        Public Shared Sub ClearAutorunDBCheck_Update()
            WriteMarker("DBUpdate.txt")
        End Sub

        Public Shared Function AutorunDBCheck_Updateword() As Boolean
            Return ReadMarker("DBUpdateWord.txt") <> System.Windows.Forms.Application.ProductVersion
        End Function

        Public Shared Function ClearAutorunDBCheck_Updateword() As Boolean
            Return WriteMarker("DBUpdateWord.txt")
        End Function

        Private Shared Function ReadMarker(ByVal name As String) As String
            Dim file As String = StartupPath & "\data\" & name
            If Not IO.File.Exists(file) Then Return ""
            Return IO.File.ReadAllText(file).Trim
        End Function

        Private Shared Function WriteMarker(ByVal name As String) As Boolean
            Try
                IO.File.WriteAllText(StartupPath & "\data\" & name, System.Windows.Forms.Application.ProductVersion)
                Return True
            Catch
                Return False
            End Try
        End Function

        ''' <summary>True when the database file (name, under data\ of path) is in place.</summary>
        Public Shared Function CheckCopyPasteDB(ByVal overwrite As Boolean, ByVal extension As String, ByVal name As String, ByVal path As String) As Boolean
            Return File.Exists(path & "\data\" & IO.Path.GetFileNameWithoutExtension(name) & extension)
        End Function

        ''' <summary>The port of the listener: PortNumber of conig\config.xml, 1080 when it can't be read.</summary>
        Public Shared Function CheckSetDatabaseInfo() As Integer
            Dim port As Integer = 1080
            Try
                Dim doc As New Xml.XmlDocument
                doc.XmlResolver = Nothing
                doc.Load(ConfigFile)
                Dim nodes As Xml.XmlNodeList = doc.GetElementsByTagName("PortNumber")
                If nodes.Count > 0 AndAlso CInt(Val(nodes(0).InnerText)) > 0 Then port = CInt(Val(nodes(0).InnerText))
            Catch
            End Try
            Return port
        End Function

        ''' <summary>
        ''' Serves W23ACDALC.GetRemotClassObject at tcp://127.0.0.1:port/RemoteComponent, the address
        ''' the clients register (GenClass_BLL.ActivateServer). It listens on this machine only.
        ''' </summary>
        Public Shared Function OpenWebListener(ByVal port As Integer) As Boolean
            Try
                Dim props As New Hashtable
                props("port") = port
                props("bindTo") = "127.0.0.1"
                props("name") = "WMCASRV"
                Listener = New System.Runtime.Remoting.Channels.Tcp.TcpChannel(props, Nothing, New System.Runtime.Remoting.Channels.BinaryServerFormatterSinkProvider() With {.TypeFilterLevel = System.Runtime.Serialization.Formatters.TypeFilterLevel.Full})
                System.Runtime.Remoting.Channels.ChannelServices.RegisterChannel(Listener, False)
                System.Runtime.Remoting.RemotingConfiguration.RegisterWellKnownServiceType(GetType(W23ACDALC.GetRemotClassObject), "RemoteComponent", System.Runtime.Remoting.WellKnownObjectMode.SingleCall)
                Return True
            Catch ex As Exception
                AppLogger.SaveMsgLog("Listener not started: " & ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>Nothing to start here: the callers use no result.</summary>
        Public Shared Sub PingTimer()
        End Sub

        ''' <summary>
        ''' Reads an encrypted XML file (the block list): its text is Base64 of TripleDES (ECB,
        ''' key = MD5 of keyText) over the XML.
        ''' </summary>
        Public Shared Function DReadXML(ByVal file As String, ByVal keyText As String) As String
            Dim data As Byte() = Convert.FromBase64String(IO.File.ReadAllText(file).Trim)
            Using des As New TripleDESCryptoServiceProvider
                Using md5 As New MD5CryptoServiceProvider
                    des.Key = md5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(keyText))
                End Using
                des.Mode = CipherMode.ECB
                Return System.Text.Encoding.UTF8.GetString(des.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
            End Using
        End Function
    End Class

End Namespace
