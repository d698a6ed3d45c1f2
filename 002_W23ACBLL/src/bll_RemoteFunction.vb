Imports System.Windows.Forms
Imports W23ACDALC

''' <summary>
''' Base of the business classes added beside the maker's own: the same retry rules they write
''' out in each method, held once.
''' </summary>
Public Class bll_RemoteFunction : Inherits bll_UtilFunction

    Protected _DlgResult As DialogResult
    Protected _objRemote As GetRemotClassObject

    ''' <summary>
    ''' Runs one remote call; a lost connection offers Retry and then the exit prompt, and any
    ''' other error shows the error box, where Retry runs the call again.
    ''' </summary>
    Protected Function CallRemote(Of T)(ByVal work As Func(Of GetRemotClassObject, T), ByVal caption As String) As T
        Do
            Try
                _objRemote = New GetRemotClassObject
                Return work(_objRemote)
            Catch errSC As System.Net.Sockets.SocketException
                _DlgResult = ShowMessageSrvConn()
                If _DlgResult <> DialogResult.Retry Then
                    _DlgResult = ShowMessageExit()
                    If _DlgResult = DialogResult.No Then
                        _DlgResult = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _DlgResult = ShowMessageError(ex, caption)
            Finally
                If _objRemote IsNot Nothing Then _objRemote.Dispose()
                _objRemote = Nothing
            End Try
        Loop While _DlgResult = DialogResult.Retry
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs one call on a local object; an error shows the error box, where Retry runs it again.
    ''' </summary>
    Protected Function CallLocal(Of T)(ByVal work As Func(Of T), ByVal caption As String) As T
        Do
            Try
                Return work()
            Catch ex As Exception
                _DlgResult = ShowMessageError(ex, caption)
            End Try
        Loop While _DlgResult = DialogResult.Retry
        Return Nothing
    End Function

End Class
