Imports System.Net.Sockets
Imports System.Windows.Forms
Imports BrasatiaException
Imports W23ACEntity
Imports W23ACDALC

''' <summary>
''' Collects CHG_7 entity objects in a list and sends them to the remote data service in one insert,
''' and also lists and deletes records for a company through that service. The caller fills
''' Data_CHG_7, calls AddFrom_CHG7 for each entry, then calls Insert with the company id. Each
''' remote call builds a new GetRemotClassObject, disposes it afterwards, and repeats only while
''' msgResult holds Retry. A dropped socket prompts the user, and any answer other than Retry or Yes
''' on the two prompts shuts the application.
''' </summary>
Public Class CHG_7_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the last dialog answer. It is kept across calls and tested by every Loop While in the
    ''' class.
    ''' </summary>
    Dim msgResult As DialogResult
    Public Data_CHG_7 As New W23ACEntity.CHG_7
    ''' <summary>
    ''' Entries queued by AddFrom_CHG7. No member here empties it, so a second Insert resends
    ''' earlier entries along with new ones.
    ''' </summary>
    Private CHG_7_List As New ArrayList
    Private getObjectDalc As GetRemotClassObject
    Dim WebtellExcept As BrasatiaException.BrasatiaException

#Region "Add In Collection"
    ''' <summary>
    ''' Stores the filled entity and starts a new one, so further field assignments do not alter
    ''' what is queued.
    ''' </summary>
    Public Sub AddFrom_CHG7()
        CHG_7_List.Add(Data_CHG_7)
        Data_CHG_7 = New W23ACEntity.CHG_7
    End Sub
#End Region

#Region "Insert & Update"
    ''' <summary>
    ''' Returns the service's Integer result, or 0 if the loop ends after a failure. The
    ''' webexception argument is passed through for the service to fill.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                getObjectDalc = Nothing
                getObjectDalc = New GetRemotClassObject
                ' The whole queued list goes to the service in one call, together with the company
                ' id.
                Insert = getObjectDalc.insertCHG(CHG_7_List, CompId, webexception)
                Exit Do
            Catch Soke As SocketException
                msgResult = Me.ShowMessageSrvConn()
                ' A Retry answer keeps msgResult at Retry, so the Loop While sends the list again.
                If msgResult = Windows.Forms.DialogResult.Retry Then
                Else
                    msgResult = Me.ShowMessageExit
                    ' A Yes answer to the exit prompt ends the loop by setting msgResult to No;
                    ' any other answer exits the application.
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.No
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Other exceptions are reported with SaveErrMsg and leave the result at 0.
                Me.ShowMessageError(ex, "SaveErrMsg")
                msgResult = Windows.Forms.DialogResult.No
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
#End Region

#Region "Get Methods"
    ''' <summary>
    ''' Fetches records for compId within the DateFrom to DateTO range, passing the values to the
    ''' service as given.
    ''' </summary>
    Public Function GetData_CHG7(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal compId As Integer) As DataSet
        ' Set first so that a failed or abandoned call returns an empty DataSet instead of
        ' Nothing.
        GetData_CHG7 = New DataSet
        Do
            Try
                getObjectDalc = New GetRemotClassObject
                GetData_CHG7 = getObjectDalc.GetData_CHG7(DateFrom, DateTO, compId)
                Exit Do
            Catch Soke As SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Retry Then
                Else
                    msgResult = Me.ShowMessageExit
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.No
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "RecRetveMsg")
                msgResult = Windows.Forms.DialogResult.No
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
        Return GetData_CHG7
    End Function
    ''' <summary>
    ''' Deletes one record by Id for CompID. It returns False when the loop ends without a service
    ''' result.
    ''' </summary>
    Public Function DeleteRec(ByVal Id As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                getObjectDalc = New GetRemotClassObject
                DeleteRec = getObjectDalc.Form_CHG7_DALC_DeleteRec(Id, CompID, webexception)
                Exit Do
            Catch Soke As SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Retry Then
                Else
                    msgResult = Me.ShowMessageExit
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.No
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "DeleteErrMsg")
                msgResult = Windows.Forms.DialogResult.No
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Works like DeleteRec, but sends the whole ArrayList of ids to the service in a single call.
    ''' </summary>
    Public Function DeleteRecEx(ByVal alistId As ArrayList, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                getObjectDalc = New GetRemotClassObject
                DeleteRecEx = getObjectDalc.Form_CHG7_DALC_DeleteRecex(alistId, CompID, webexception)
                Exit Do
            Catch Soke As SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Retry Then
                Else
                    msgResult = Me.ShowMessageExit
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.No
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "DeleteErrMsg")
                msgResult = Windows.Forms.DialogResult.No
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Returns the service's Integer for CompId, or 0 after a failure. Errors are reported under
    ''' RecRetveMsg.
    ''' </summary>
    Public Function RecordExit(ByVal CompId As Integer) As Integer
        Do
            Try
                getObjectDalc = New GetRemotClassObject
                RecordExit = getObjectDalc.Form_CHG7_DALC_Exit(CompId)
                Exit Do
            Catch Soke As SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Retry Then
                Else
                    msgResult = Me.ShowMessageExit
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.No
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "RecRetveMsg")
                msgResult = Windows.Forms.DialogResult.No
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
#End Region

End Class
