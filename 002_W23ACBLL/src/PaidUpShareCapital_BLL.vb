Imports W23ACEntity
Imports W23ACDALC
Imports System.Windows.Forms
Imports BrasatiaException

''' <summary>
''' Builds paid-up share capital records as child objects that each carry one parent record, buffers
''' them in a typed list and sends the list in one remote insert; it also fetches the saved list for
''' a company. The order of calls matters. First fill DataPaidUpShareCapital and call
''' AddPaidUpShareCapital to attach it to the current child, then call AddPaidUpShareCapital_Final
''' to buffer that child. Remote calls repeat while MDialogResult holds Retry after a
''' lost-connection prompt.
''' </summary>
Public Class PaidUpShareCapital_BLL
    Inherits bll_UtilFunction
    Private MDialogResult As DialogResult
    Private webEx As BrasatiaException.BrasatiaException
    Private obj As GetRemotClassObject
    Private Collection_PaidupShareCapital As New List(Of EntityPChild)
    Public objPaidUpShareCapital As New EntityPChild
    Public DataPaidUpShareCapital As New PaidUpShareCapital

    ''' <summary>
    ''' Buffers the child with whatever parent it holds and starts a new child; the list is never
    ''' cleared here.
    ''' </summary>
    Public Sub AddPaidUpShareCapital_Final()

        Collection_PaidupShareCapital.Add(objPaidUpShareCapital)
        objPaidUpShareCapital = New EntityPChild

    End Sub

    ''' <summary>
    ''' Attaches the current parent to the child and starts a new parent; calling this twice before
    ''' the Final step replaces the first parent with the second.
    ''' </summary>
    Public Sub AddPaidUpShareCapital()
        objPaidUpShareCapital.Parents = DataPaidUpShareCapital
        DataPaidUpShareCapital = New PaidUpShareCapital
    End Sub

    ''' <summary>
    ''' Returns the remote result, or False when no attempt succeeds, because the function result is
    ''' then never assigned.
    ''' </summary>
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do

            Try
                obj = Nothing
                obj = New GetRemotClassObject
                Insert = obj.PaidUpShareCapital_DALC_Insert(Collection_PaidupShareCapital, compId, webex)
                Exit Do
            Catch ex As Net.Sockets.SocketException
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
                MDialogResult = Windows.Forms.DialogResult.Cancel
                ShowMessageError(ex, "Error in bussiness logic" & Chr(13) _
                       & "Please contact your system administrator.")
            Finally
                If obj IsNot Nothing Then
                    obj.Dispose()
                    obj = Nothing
                End If
            End Try
        Loop While MDialogResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Leaves the loop after a successful fetch, and returns the empty DataSet from the start when
    ''' no attempt succeeds.
    ''' </summary>
    Public Function GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As New DataSet
        Do

            Try
                obj = Nothing
                obj = New GetRemotClassObject
                ds = obj.PaidUpShareCapital_DALC_GetDataList(compId, webex)
                Exit Do
            Catch ex As Net.Sockets.SocketException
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
                MDialogResult = Windows.Forms.DialogResult.Cancel
                ShowMessageError(ex, "Error in Company Info load on the form" & Chr(13))
            Finally
                If obj IsNot Nothing Then
                    obj.Dispose()
                    obj = Nothing
                End If
            End Try
        Loop While MDialogResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function
End Class
