Namespace Global.App.Buffers

    ''' <summary>
    ''' The server's message log (ErrorLog\WMCASRV.log beside the exe) and the helpers that read
    ''' database values for it.
    ''' </summary>
    Public NotInheritable Class AppLogger
        Private Sub New()
        End Sub

        Private Shared ReadOnly LogLock As New Object

        Public Shared Sub SaveMsgLog(ByVal message As String)
            Try
                SyncLock LogLock
                    Dim folder As String = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "ErrorLog")
                    System.IO.Directory.CreateDirectory(folder)
                    System.IO.File.AppendAllText(System.IO.Path.Combine(folder, "WMCASRV.log"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & vbCrLf)
                End SyncLock
            Catch
            End Try
        End Sub

        ''' <summary>Logs the named value and hands it back unchanged.</summary>
        Public Shared Function SaveMsgLog(ByVal value As Object, ByVal name As String) As Object
            SaveMsgLog(name & " : " & Convert.ToString(value))
            Return value
        End Function

        Public Shared Sub ShowXMLException(ByVal message As String)
            SaveMsgLog(message)
        End Sub

        ''' <summary>The database value as it is; Nothing for DBNull.</summary>
        Public Shared Function LogValue(ByVal value As Object) As Object
            If value Is DBNull.Value Then Return Nothing
            Return value
        End Function

        ''' <summary>The value as text; the default for Nothing or DBNull.</summary>
        Public Shared Function CleanString(ByVal value As Object, ByVal defaultValue As String) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return defaultValue
            Return Convert.ToString(value)
        End Function
    End Class

End Namespace
