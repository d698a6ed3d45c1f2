Imports W23ACDALC
Imports W23ACEntity
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports BrasatiaException

''' <summary>
''' Collects note tags on the client and saves them through the remote data service in one batch; it
''' also fetches tags for a form type and year and deletes a single tag. The caller fills
''' Data_NewNotesTagging, calls AddNewNotesTagging for each tag, and then calls Insert. Each remote
''' call repeats while the shared MDialogResult field holds Retry after a lost-connection prompt.
''' </summary>
Public Class NewNotesTagging_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the last prompt answer across calls and methods; nothing resets it before a loop
    ''' starts.
    ''' </summary>
    Private MDialogResult As DialogResult
    Public Data_NewNotesTagging As New NewNotesTagging
    Private obj As GetRemotClassObject
    Private Collection_NewNotesTagging As New ArrayList
    Private ExxWebTexeption As BrasatiaException.BrasatiaException

#Region "Insert"
    ''' <summary>
    ''' Stores the current tag and starts a new one, so later edits do not change the buffered tag;
    ''' the buffer is never cleared here.
    ''' </summary>
    Public Sub AddNewNotesTagging()
        Dim i = Collection_NewNotesTagging.Add(Data_NewNotesTagging)
        Data_NewNotesTagging = New NewNotesTagging()
    End Sub

    ''' <summary>
    ''' Passes the buffer, then webexception, then the company id, in that order. Returns the remote
    ''' result, or 0 when no attempt succeeds.
    ''' </summary>
    Public Function Insert(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                obj = New GetRemotClassObject
                Insert = obj.NewNotesTagging_DALC_Insert(Collection_NewNotesTagging, webexception, Compid)
                Exit Do
            Catch ex As SocketException
                ' A Yes answer leads to the exit prompt, where Yes sets Cancel to stop the loop
                ' and any other answer calls ExitApplication; a Retry answer repeats the call.
                MDialogResult = ShowMessageSrvConn()
                If MDialogResult = Windows.Forms.DialogResult.Yes Then
                    MDialogResult = ShowMessageExit()
                    If MDialogResult = Windows.Forms.DialogResult.Yes Then
                        MDialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Error in bussiness logic" & Chr(13) _
                       & "Please contact your system administrator.")
                MDialogResult = Windows.Forms.DialogResult.Cancel
            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
            End Try
        Loop While MDialogResult = Windows.Forms.DialogResult.Retry
    End Function

   
#End Region
   
    Public Function GetData(ByVal FrmType As String, ByVal Fyear As Integer, ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet

        Do

            ' This local proxy hides the obj field, so GetData leaves the field untouched.
            Dim obj As GetRemotClassObject = Nothing
            Try
                obj = New GetRemotClassObject

                ds = obj.NewNotesTagging_DALC_GetData(FrmType, Fyear, Compid)

                Exit Do
            Catch ex As SocketException

                MDialogResult = ShowMessageSrvConn()
                If MDialogResult = Windows.Forms.DialogResult.Yes Then
                    MDialogResult = ShowMessageExit()
                    If MDialogResult = Windows.Forms.DialogResult.Yes Then
                        MDialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ' Other failures show a message and end the loop.
                ShowMessageError(ex, "Error could not load the data" & Chr(13) _
                       & "Please contact your system administrator.")
                MDialogResult = Windows.Forms.DialogResult.Cancel
            Finally
                If obj IsNot Nothing Then obj.Dispose()
            End Try
        Loop While MDialogResult = Windows.Forms.DialogResult.Retry
        ' Still the empty DataSet made above when no attempt succeeds.
        Return ds
    End Function


    ''' <summary>
    ''' Returns the remote result, or False when no attempt succeeds; webexception comes before the
    ''' company id.
    ''' </summary>
    Public Function DeleteTag(ByVal Id As Integer, ByRef Webexeption As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Do
            Try
                obj = New GetRemotClassObject
                DeleteTag = obj.NewNotesTagging_DALC_DeleteTag(Id, Webexeption, CompId)
                Exit Do
            Catch ex As SocketException
                MDialogResult = ShowMessageSrvConn()
                If MDialogResult = Windows.Forms.DialogResult.Yes Then
                    MDialogResult = ShowMessageExit()
                    If MDialogResult = Windows.Forms.DialogResult.Yes Then
                        MDialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Error could not delete this record " & Chr(13) _
                                      & "Please contact your system administrator.")
                MDialogResult = Windows.Forms.DialogResult.Cancel
            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
            End Try
        Loop While MDialogResult = Windows.Forms.DialogResult.Retry
    End Function

End Class
