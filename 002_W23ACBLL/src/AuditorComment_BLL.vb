Imports System.Windows.Forms
Imports W23ACEntity
Imports BrasatiaException
Imports W23ACDALC
Imports System.Net.Sockets

''' <summary>
''' Collects auditor comments one at a time in memory and sends them to the remote side together
''' through Insert. GetData and DeleteRec call the server directly, and all three use the same
''' retry-or-quit dialogs.
''' </summary>
Public Class AuditorComment_BLL
    Inherits W23ACBLL.bll_UtilFunction

#Region "Variables"

    Dim DialogRes As DialogResult
    ''' <summary>
    ''' Holds the comment the caller is filling in; AddAuditorComment moves it into the pending
    ''' list.
    ''' </summary>
    Public Data_AuditorCmt As AuditorComment
    Dim ObjDS As GetRemotClassObject
    Dim objBrasatiaException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Holds the comments waiting for Insert. A successful Insert empties it, so a later Insert
    ''' from the same instance sends only the comments added since.
    ''' </summary>
    Dim ListOfAuditorCmt As New ArrayList

#End Region

#Region "Function"

    Public Sub New()
        Data_AuditorCmt = New AuditorComment()
    End Sub

    ''' <summary>
    ''' Stores the current object, then gives Data_AuditorCmt a fresh one, so later edits do not
    ''' change the stored entry. Example: fill and add twice, and the list holds two separate
    ''' comments.
    ''' </summary>
    Public Sub AddAuditorComment()
        ListOfAuditorCmt.Add(Data_AuditorCmt)
        Data_AuditorCmt = New AuditorComment()
    End Sub

    ''' <summary>
    ''' Sends the whole pending list with CompId in one remote call; webexception is ByRef and
    ''' passed straight on. Returns False when no attempt completes.
    ''' </summary>
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim result As Boolean
        Do
            Try
                ObjDS = New GetRemotClassObject
                result = ObjDS.AuditorComment_Insert(ListOfAuditorCmt, CompId, webexception)
                If result Then ListOfAuditorCmt.Clear()
                Exit Do

            Catch login_ex As SocketException
                DialogRes = ShowMessageSrvConn()
                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else
                    DialogRes = ShowMessageExit()
                    If DialogRes = Windows.Forms.DialogResult.No Then
                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ' The error dialog's answer is stored, so that reply decides whether the insert is
                ' tried again.
                DialogRes = ShowMessageError(ex, i1)
            Finally
                If ObjDS IsNot Nothing Then ObjDS.Dispose()
                ObjDS = Nothing
            End Try

        Loop Until DialogRes <> Windows.Forms.DialogResult.Retry

        Return result

    End Function

    Public Function GetData(ByVal FYear As Integer, ByVal FrmType As String, ByVal Compid As Integer) As DataSet
        ' Assigning to the function name sets the return value. Starting with an empty DataSet
        ' means a fetch that never completes returns an empty set, not Nothing.
        GetData = New DataSet
        Do

            Dim ObjRemote As GetRemotClassObject = Nothing
            Try
                ' Uses a local object, so the shared ObjDS field is left alone.
                ObjRemote = New GetRemotClassObject
                GetData = ObjRemote.AuditorComment_DALC_GetData(FYear, FrmType, Compid)

                Exit Do
            Catch login_ex As SocketException
                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else
                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then
                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If

                End If

            Catch ex As Exception

                ' The error dialog's answer is stored, so that reply decides whether the fetch is
                ' tried again.
                DialogRes = ShowMessageError(ex, i38)

            Finally
                If ObjRemote IsNot Nothing Then ObjRemote.Dispose()
            End Try
        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

    End Function

    ''' <summary>
    ''' Asks the remote side to delete records for FYear, frmType and CompID and returns its answer,
    ''' or False when no attempt completes.
    ''' </summary>
    Public Function DeleteRec(ByVal FYear As Integer, ByVal frmType As String, ByVal CompID As Integer) As Boolean
        Dim result As Boolean
        Do

            Try
                ObjDS = New GetRemotClassObject
                result = ObjDS.AuditorComment_DALC_DeleteRec(FYear, frmType, CompID)

                Exit Do
            Catch login_ex As SocketException
                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then
                Else
                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then
                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                DialogRes = ShowMessageError(ex, i52)
            Finally
                If ObjDS IsNot Nothing Then ObjDS.Dispose()
                ObjDS = Nothing
            End Try
        Loop Until DialogRes <> Windows.Forms.DialogResult.Retry
        Return result
    End Function
#End Region
End Class
