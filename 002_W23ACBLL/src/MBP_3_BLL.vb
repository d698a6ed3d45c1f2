Imports W23ACEntity
Imports W23ACDALC
Imports System.Windows.Forms
Imports BrasatiaException

''' <summary>
''' Buffers register entries on the client and runs each remote save, delete, fetch or exit call
''' inside a loop that handles a lost server connection. The form fills Data_MBP_3 and calls
''' AddFrom_MBP_3 once per entry, then calls Insert to send the whole buffer in one call. The other
''' methods pass their arguments straight to the remote proxy. All methods share m_DialogResult, and
''' each loop repeats only while that field holds Retry after a socket failure.
''' </summary>
Public Class MBP_3_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Shared by every method and never reset when a method starts, so it keeps the last prompt
    ''' answer between calls; each Do loop reads it to decide whether to try again.
    ''' </summary>
    Private m_DialogResult As DialogResult
    ''' <summary>
    ''' Working entry the caller fills field by field before AddFrom_MBP_3 moves it into the buffer.
    ''' </summary>
    Public Data_MBP_3 As New RegisterMBP_3
    ''' <summary>
    ''' Nothing in this class clears the buffer, so each Insert on the same instance sends every
    ''' entry added so far.
    ''' </summary>
    Private CollectionMBP_3 As New ArrayList
    Private obj As GetRemotClassObject

    Private exxBrasatiaException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Stores the reference and then swaps in a fresh object, so later edits through Data_MBP_3
    ''' build a new entry instead of changing the one already buffered.
    ''' </summary>
    Public Sub AddFrom_MBP_3()
        CollectionMBP_3.Add(Me.Data_MBP_3)
        Me.Data_MBP_3 = New RegisterMBP_3
    End Sub

    ''' <summary>
    ''' Returns whatever the remote insert returns, or 0 (the default of the unassigned function
    ''' result) when no attempt succeeds; webexception is handed on to the remote call unchanged.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do

            Try
                obj = New GetRemotClassObject()
                Insert = obj.insertMBP_3(CollectionMBP_3, CompId, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                ' Connection lost: a Yes answer leads to the exit prompt, where Yes sets Cancel to
                ' end the loop with the default result and any other answer calls ExitApplication;
                ' a Retry answer left in the field repeats the call.
                m_DialogResult = ShowMessageSrvConn()
                If m_DialogResult = Windows.Forms.DialogResult.Yes Then
                    m_DialogResult = ShowMessageExit()
                    If m_DialogResult = Windows.Forms.DialogResult.Yes Then
                        m_DialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Any other failure shows the message and sets m_DialogResult to Cancel, so the
                ' loop ends.
                ShowMessageError(ex, "Error in bussiness logic" & Chr(13) _
                       & "Please contact your system administrator.")
                m_DialogResult = Windows.Forms.DialogResult.Cancel

            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
            End Try
        Loop While m_DialogResult = Windows.Forms.DialogResult.Retry
    End Function

    Public Function GetData_MBP_3(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal compId As Integer) As DataSet
        ' An attempt that throws leaves ds unchanged, so the caller gets this empty DataSet when
        ' no fetch succeeds.
        Dim ds As New DataSet
        Do

            Try
                obj = New GetRemotClassObject()
                ds = obj.GetData_MBP_3(DateFrom, DateTO, compId)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                m_DialogResult = ShowMessageSrvConn()
                If m_DialogResult = Windows.Forms.DialogResult.Yes Then
                    m_DialogResult = ShowMessageExit()
                    If m_DialogResult = Windows.Forms.DialogResult.Yes Then
                        m_DialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Error in bussiness logic" & Chr(13) _
                       & "Please contact your system administrator.")
                m_DialogResult = Windows.Forms.DialogResult.Cancel
            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
            End Try
        Loop While m_DialogResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function

    ''' <summary>
    ''' Returns the remote integer result for the company, or 0 when no attempt succeeds.
    ''' </summary>
    Public Function RecordExit(ByVal CompId As Integer) As Integer
        Do
            Try
                obj = New GetRemotClassObject
                RecordExit = obj.Form_MBP_3_DALC_Exit(CompId)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                m_DialogResult = ShowMessageSrvConn()
                If m_DialogResult = Windows.Forms.DialogResult.Yes Then
                    m_DialogResult = ShowMessageExit()
                    If m_DialogResult = Windows.Forms.DialogResult.Yes Then
                        m_DialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Error in Bank Details load on the form" & Chr(13) _
                       & "Please contact your system administrator.")
                m_DialogResult = Windows.Forms.DialogResult.Cancel
            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
            End Try
        Loop While m_DialogResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Deletes one record by id; returns the remote result, or False when no attempt succeeds.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                obj = New GetRemotClassObject
                DeleteRec = obj.Form_MBP_3_DALC_DeleteRec(id, CompID, webexception)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                m_DialogResult = ShowMessageSrvConn()
                If m_DialogResult = Windows.Forms.DialogResult.Yes Then
                    m_DialogResult = ShowMessageExit()
                    If m_DialogResult = Windows.Forms.DialogResult.Yes Then
                        m_DialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Error could not delete this record " & Chr(13) _
                                      & "Please contact your system administrator.")
                m_DialogResult = Windows.Forms.DialogResult.Cancel
            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
            End Try
        Loop While m_DialogResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Same flow as DeleteRec, but the whole list of ids goes to the server in a single remote
    ''' call.
    ''' </summary>
    Public Function DeleteRecEx(ByVal AlistId As ArrayList, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                obj = New GetRemotClassObject
                DeleteRecEx = obj.Form_MBP_3_DALC_DeleteRecEX(AlistId, CompID, webexception)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                m_DialogResult = ShowMessageSrvConn()
                If m_DialogResult = Windows.Forms.DialogResult.Yes Then
                    m_DialogResult = ShowMessageExit()
                    If m_DialogResult = Windows.Forms.DialogResult.Yes Then
                        m_DialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Error could not delete this record " & Chr(13) _
                                       & "Please contact your system administrator.")
                m_DialogResult = Windows.Forms.DialogResult.Cancel
            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
            End Try
        Loop While m_DialogResult = Windows.Forms.DialogResult.Retry
    End Function

End Class
