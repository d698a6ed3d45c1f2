Imports W23ACEntity
Imports W23ACDALC
Imports System.Windows.Forms
Imports BrasatiaException

''' <summary>
''' Buffers two kinds of register rows in separate lists and sends both lists to the remote data
''' service in one insert call; it also deletes, fetches and runs the exit call for a company. The
''' form fills Data_MBP_4 or Data_MBP_42 and calls the matching AddFrom method for each row, then
''' calls Insert. Every remote call sits in a Do loop driven by the shared m_DialogResult field,
''' which repeats the call only while a lost-connection prompt has left Retry in it.
''' </summary>
Public Class MBP_4_BLL
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Kept between calls and across methods; nothing resets it before a loop starts.
    ''' </summary>
    Private m_DialogResult As DialogResult
    Public Data_MBP_4 As New RegisterMBP_4
    Public Data_MBP_42 As New RegisterMBP_42
    ''' <summary>
    ''' Neither list is cleared here, so repeated Insert calls on one instance resend the earlier
    ''' rows.
    ''' </summary>
    Private CollectionMBP_4 As New ArrayList
    Private CollectionMBP_42 As New ArrayList
    Private obj As GetRemotClassObject

    Private exxBrasatiaException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Buffers the current first-kind row and replaces it with a new object, so further edits do
    ''' not reach the stored row.
    ''' </summary>
    Public Sub AddFrom_MBP_4()
        Dim i As Integer
        i = CollectionMBP_4.Add(Me.Data_MBP_4)
        Me.Data_MBP_4 = New RegisterMBP_4
    End Sub

    ''' <summary>
    ''' Same pattern for the second kind; the two lists fill independently, so their lengths need
    ''' not match.
    ''' </summary>
    Public Sub AddFrom_MBP_42()
        Dim i As Integer
        i = CollectionMBP_42.Add(Me.Data_MBP_42)
        Me.Data_MBP_42 = New RegisterMBP_42
    End Sub

    ''' <summary>
    ''' Sends both lists together with the company id; returns the remote result, or 0 when no
    ''' attempt succeeds.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do

            Try
                obj = New GetRemotClassObject()
                Insert = obj.insertMBP_4(CollectionMBP_4, CollectionMBP_42, CompId, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                ' A Yes answer opens the exit prompt: Yes there sets Cancel and ends the loop with
                ' the default result, and anything else calls ExitApplication. A Retry answer
                ' stays in the field and repeats the call.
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
                ' Other failures set m_DialogResult to Cancel, so the loop does not run again.
                m_DialogResult = Windows.Forms.DialogResult.Cancel
                ShowMessageError(ex, "Error in bussiness logic" & Chr(13) _
                       & "Please contact your system administrator.")

            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
            End Try
        Loop While m_DialogResult = Windows.Forms.DialogResult.Retry
    End Function

    Public Function RecordExit(ByVal CompId As Integer) As Integer
        Do
            Try
                obj = New GetRemotClassObject
                RecordExit = obj.Form_MBP_4_DALC_Exit(CompId)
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
                m_DialogResult = Windows.Forms.DialogResult.Cancel
                ShowMessageError(ex, "Error in Bank Details load on the form" & Chr(13) _
                       & "Please contact your system administrator.")
            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
            End Try
        Loop While m_DialogResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns the remote result, or False (the default result) when no attempt succeeds.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                obj = New GetRemotClassObject
                DeleteRec = obj.Form_MBP_4_DALC_DeleteRec(id, CompID, webexception)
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
                m_DialogResult = Windows.Forms.DialogResult.Cancel
                ShowMessageError(ex, "Error could not delete this record " & Chr(13) _
                                      & "Please contact your system administrator.")
            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
            End Try
        Loop While m_DialogResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>Deletes the company's register rows with the given Ids.</summary>
    Public Function DeleteIds(ByVal ids As List(Of Long), ByVal compId As Integer, Optional ByVal table As String = Nothing) As Boolean
        Using dalc As New MBP_4_DALC(compId)
            Return dalc.DeleteIds(ids, table)
        End Using
    End Function

    Public Function GetData_MBP_4(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal compId As Integer) As DataSet
        ' An attempt that throws leaves ds unchanged, so the caller gets this empty DataSet when
        ' no fetch succeeds.
        Dim ds As New DataSet
        Do

            Try
                obj = New GetRemotClassObject()
                ds = obj.GetData_MBP_4(DateFrom, DateTO, compId)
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
                m_DialogResult = Windows.Forms.DialogResult.Cancel
                ShowMessageError(ex, "Error in bussiness logic" & Chr(13) _
                       & "Please contact your system administrator.")
            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
            End Try
        Loop While m_DialogResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function

End Class
