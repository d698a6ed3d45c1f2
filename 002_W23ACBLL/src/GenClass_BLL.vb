Imports System.Windows.Forms
Imports W23ACDALC.GetRemotClassObject
Partial Public Class GenClass_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Outcome of the last connection prompt. The retry loop in ActivateServer tests this field, so
    ''' its value carries over between passes of the loop and between calls.
    ''' </summary>
    Dim _Result As DialogResult

    ''' <summary>
    ''' Returns True only when both the "conig" subfolder of path and the config.xml inside it
    ''' exist. A missing folder returns False before the file is checked.
    ''' </summary>
    Public Function CheckConfiguration(ByVal path As String) As Boolean
        Dim result As Boolean = False
        path += "\conig"
        If Not IO.Directory.Exists(path) Then
            Return result
        End If

        path += "\config.xml"
        If Not IO.File.Exists(path) Then
            Return result
        End If
        result = True
        Return result
    End Function
    ''' <summary>
    ''' Deletes config.xml in the "conig" subfolder of path, the file that the other
    ''' methods read. Any error from the delete is swallowed.
    ''' </summary>
    Public Sub DeleteConfiguration(ByVal path As String)
        path += "\conig\config.xml"
        If IO.File.Exists(path) Then
            Try
                IO.File.Delete(path)
            Catch ex As Exception

            End Try
        End If

    End Sub
    Public Function ActivateServer(ByVal path As String) As Boolean
        Do
            Try
                ' This default port is kept when the file or the PortNumber element can't be read.
                ' The error is shown with code "22" and registration still goes ahead.
                Dim valPort As Integer = 1080
                Dim xmlDoc As New Xml.XmlDocument
                Try
                    xmlDoc.Load(path & "\conig\config.xml")
                    Dim elemlists As Xml.XmlNodeList = xmlDoc.GetElementsByTagName("PortNumber")
                    ' Val takes the leading numeric part of the text, so "8080x" gives 8080, and
                    ' text with no leading digits gives 0.
                    valPort = CInt(Val(elemlists(0).InnerText))

                Catch ex As Exception
                    ShowMessageError(ex, "22")
                End Try

                Dim CommString(4) As String

                CommString(0) = "tcp://"
                CommString(1) = GetSeverName(path)
                If String.IsNullOrEmpty(CommString(1)) Then
                    Return False
                End If
                CommString(2) = ":"
                CommString(3) = CStr(valPort)
                CommString(4) = "/RemoteComponent"
                Dim _ComString As String
                _ComString = String.Concat(CommString)

                ' This must run before any data class creates GetRemotClassObject, because
                ' registering the well-known type is what makes New return a proxy to this URL.
                System.Runtime.Remoting.RemotingConfiguration.RegisterWellKnownClientType(GetType(W23ACDALC.GetRemotClassObject), _ComString)
                Return True

            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                ' Yes leads to the exit prompt. A No there sets Retry and loops again; any other
                ' answer ends the application.
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Dim rs As DialogResult
                rs = ShowMessageError(ex, "22")
                _Result = Windows.Forms.DialogResult.None
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads the configuration and reads the first HostName, UserName and Password elements, then
    ''' returns the HostName text, which ActivateServer puts in the server part of the URL. Any
    ''' error, such as a missing file or element, is swallowed, and the function returns Nothing.
    ''' </summary>
    Public Function GetSeverName(ByVal path As String) As String
        Try
            Dim xmldoc As New Xml.XmlDocument
            Dim valHostName As String
            Dim valUserName As String
            Dim valPassword As String
            valHostName = ""
            valUserName = ""
            valPassword = ""

            xmldoc.Load(path & "\conig\config.xml")
            Dim elemlist As Xml.XmlNodeList = xmldoc.GetElementsByTagName("HostName")
            Dim elemlist1 As Xml.XmlNodeList = xmldoc.GetElementsByTagName("UserName")
            Dim elemlist2 As Xml.XmlNodeList = xmldoc.GetElementsByTagName("Password")

            valHostName = elemlist(0).InnerText
            valUserName = elemlist1(0).InnerText
            valPassword = elemlist2(0).InnerText
            Return valHostName
        Catch ex As Exception

        End Try

    End Function

End Class
