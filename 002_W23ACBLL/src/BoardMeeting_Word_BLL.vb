Imports System.Net.Sockets
Imports W23ACDALC
Imports W23ACEntity


Public Class BoardMeeting_Word_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the last answer from the connection prompts. Each retry loop reads it to decide
    ''' whether to call the remote service again.
    ''' </summary>
    Dim da As DialogResult
    Private elb As BrasatiaException.BrasatiaException
    Private _GetRemotObjDalc As GetRemotClassObject
    ''' <summary>
    ''' Holds the meeting entries queued for Insert. Each entry is a parent record with its
    ''' attendance, resolution and invitee child records.
    ''' </summary>
    Private _Dal As New List(Of EntityPChild)
    ''' <summary>
    ''' Holds one blank instance of each meeting entity type. The constructor builds it and
    ''' CheckSchemaStructure sends it.
    ''' </summary>
    Private _ListOfEntityType As List(Of EntityBaseNew)

    ''' <summary>
    ''' The entry currently being built. The Add methods below put records into it, and
    ''' AddBoardMeeting queues it.
    ''' </summary>
    Public objBMeetMas_Word As New EntityPChild
    Public DataOtherInvite_WordDel As New EntityPChild
    ''' <summary>
    ''' The form fills this record, and AddBMeetMas_Word then moves it into the current entry as its
    ''' parent.
    ''' </summary>
    Public DataBMeetMas_Word As New BMeetMas_Word
    Public DataDirpresent_Word As New Dirpresent_Word
    Public DataMeetResollist_Word As New MeetResollist_Word
    Public DataOtherInvite_Word As New OtherInvite_Word

    ''' <summary>
    ''' The four instances carry no data; only their types matter for the schema check.
    ''' </summary>
    Public Sub New()
        _ListOfEntityType = New List(Of EntityBaseNew)
        _ListOfEntityType.Add(New BMeetMas_Word)
        _ListOfEntityType.Add(New Dirpresent_Word)
        _ListOfEntityType.Add(New MeetResollist_Word)
        _ListOfEntityType.Add(New OtherInvite_Word)
    End Sub
    ''' <summary>
    ''' Call this last for an entry: set the parent, add the children, then queue. It starts a fresh
    ''' entry so later additions do not reach the queued one.
    ''' </summary>
    Public Sub AddBoardMeeting()
        _Dal.Add(objBMeetMas_Word)
        objBMeetMas_Word = New EntityPChild
    End Sub

    ''' <summary>
    ''' Parents holds a single record, so this method and AddForDeleteOtherInvite_Word overwrite
    ''' each other. Whichever runs last before AddBoardMeeting becomes the entry's parent.
    ''' </summary>
    Public Sub AddBMeetMas_Word()
        objBMeetMas_Word.Parents = DataBMeetMas_Word
        DataBMeetMas_Word = New BMeetMas_Word
    End Sub
    ''' <summary>
    ''' Makes the current invitee record the entry's parent instead of a meeting record. Because the
    ''' record is replaced afterwards, the same record cannot then also be added by
    ''' AddOtherInvite_Word.
    ''' </summary>
    Public Sub AddForDeleteOtherInvite_Word()
        objBMeetMas_Word.Parents = DataOtherInvite_Word
        DataOtherInvite_Word = New OtherInvite_Word
    End Sub

    ''' <summary>
    ''' Children are appended in call order, so one entry's child list can hold attendance,
    ''' resolution and invitee records mixed together.
    ''' </summary>
    Public Sub AddDirpresent_Word()
        objBMeetMas_Word.Childs.Add(DataDirpresent_Word)
        DataDirpresent_Word = New Dirpresent_Word
    End Sub

    ''' <summary>
    ''' Like the other child adders, this creates a new resolution record after queuing, so the
    ''' form's next edits go to a separate record.
    ''' </summary>
    Public Sub AddMeetResollist_Word()
        objBMeetMas_Word.Childs.Add(DataMeetResollist_Word)
        DataMeetResollist_Word = New MeetResollist_Word
    End Sub

    ''' <summary>
    ''' Shares DataOtherInvite_Word with AddForDeleteOtherInvite_Word, and both replace it after
    ''' use.
    ''' </summary>
    Public Sub AddOtherInvite_Word()
        objBMeetMas_Word.Childs.Add(DataOtherInvite_Word)
        DataOtherInvite_Word = New OtherInvite_Word
    End Sub

    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        ' Runs the retry loop. A socket error repeats the call on Retry, or on Cancel at the exit
        ' prompt. Success leaves through Exit Do, and any other error shows a message and returns
        ' False.
        Do
            Try
                _GetRemotObjDalc = New GetRemotClassObject
                Insert = _GetRemotObjDalc.BoardMeeting_Word_DALC_Insert(_Dal, webex, compId)
                Exit Do
            Catch socketerror As Net.Sockets.SocketException
                da = ShowMessageSrvConn()
                If da = Windows.Forms.DialogResult.Retry Then
                    Exit Try
                Else
                    da = ShowMessageExit()
                    If da = Windows.Forms.DialogResult.Cancel Then
                        da = Windows.Forms.DialogResult.Retry
                        Exit Try
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Insert BoardMeeting_Word_BLL")
                Exit Do
            Finally
                If _GetRemotObjDalc IsNot Nothing Then _GetRemotObjDalc.Dispose()
                _GetRemotObjDalc = Nothing
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
    End Function
    Public Function GetBD_Data(ByRef webex As BrasatiaException.BrasatiaException, ByVal MasterId As Integer, ByVal compId As Integer) As DataSet
        Do
            Try
                ' Presetting Nothing makes a non-socket error return Nothing rather than any
                ' partial result.
                GetBD_Data = Nothing
                _GetRemotObjDalc = New GetRemotClassObject
                GetBD_Data = _GetRemotObjDalc.BoardMeeting_Word_DALC_GetDBData(MasterId, compId, webex)
                Exit Do

            Catch socketerror As Net.Sockets.SocketException
                da = ShowMessageSrvConn()
                If da = Windows.Forms.DialogResult.Retry Then
                    Exit Try
                Else
                    da = ShowMessageExit()
                    If da = Windows.Forms.DialogResult.Cancel Then
                        da = Windows.Forms.DialogResult.Retry
                        Exit Try
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "List Data")
                Exit Do
            Finally
                If _GetRemotObjDalc IsNot Nothing Then _GetRemotObjDalc.Dispose()
                _GetRemotObjDalc = Nothing
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
    End Function
    Public Function GetBD_DataMee(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As DataSet
        Do
            Try
                ' Uses the same preset and retry handling as GetBD_Data, but sends only the
                ' company id.
                GetBD_DataMee = Nothing
                _GetRemotObjDalc = New GetRemotClassObject
                GetBD_DataMee = _GetRemotObjDalc.BoardMeeting_Word_DALC_GetDBDataMee(compId, webex)
                Exit Do
            Catch socketerror As Net.Sockets.SocketException
                da = ShowMessageSrvConn()
                If da = Windows.Forms.DialogResult.Retry Then
                    Exit Try
                Else
                    da = ShowMessageExit()
                    If da = Windows.Forms.DialogResult.Cancel Then
                        da = Windows.Forms.DialogResult.Retry
                        Exit Try
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "List Data")
                Exit Do
            Finally
                If _GetRemotObjDalc IsNot Nothing Then _GetRemotObjDalc.Dispose()
                _GetRemotObjDalc = Nothing
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
    End Function

    Public Function IsData(ByVal Condition As String, ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                ' Because of this preset, the function returns True whenever a non-socket error
                ' happens before the remote result is assigned.
                IsData = True
                _GetRemotObjDalc = New GetRemotClassObject
                IsData = _GetRemotObjDalc.BoardMeeting_Word_DALC_IsData(Condition, compId, webex)
                Exit Do

            Catch socketerror As Net.Sockets.SocketException
                da = ShowMessageSrvConn()
                If da = Windows.Forms.DialogResult.Retry Then
                    Exit Try
                Else
                    da = ShowMessageExit()
                    If da = Windows.Forms.DialogResult.Cancel Then
                        da = Windows.Forms.DialogResult.Retry
                        Exit Try
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "List Data")
                Exit Do
            Finally
                If _GetRemotObjDalc IsNot Nothing Then _GetRemotObjDalc.Dispose()
                _GetRemotObjDalc = Nothing
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Condition is passed to the remote call exactly as given. A non-socket error returns Nothing.
    ''' </summary>
    Public Function GetDb_Data_ForSearch(ByVal Condition As String, ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As DataSet
        Do
            Try
                GetDb_Data_ForSearch = Nothing
                _GetRemotObjDalc = New GetRemotClassObject
                GetDb_Data_ForSearch = _GetRemotObjDalc.BoardMeeting_Word_DALC_GetDBData_ForSearch(Condition, compId, webex)
                Exit Do
            Catch socketerror As Net.Sockets.SocketException
                da = ShowMessageSrvConn()
                If da = Windows.Forms.DialogResult.Retry Then
                    Exit Try
                Else
                    da = ShowMessageExit()
                    If da = Windows.Forms.DialogResult.Cancel Then
                        da = Windows.Forms.DialogResult.Retry
                        Exit Try
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "List Data")
                Exit Do
            Finally
                If _GetRemotObjDalc IsNot Nothing Then _GetRemotObjDalc.Dispose()
                _GetRemotObjDalc = Nothing
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
    End Function

    Public Function DeleteDb_Data(ByVal Id As Integer, ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                ' Because of this preset, the function returns False whenever a non-socket error
                ' happens before the remote result is assigned.
                DeleteDb_Data = False
                _GetRemotObjDalc = New GetRemotClassObject
                DeleteDb_Data = _GetRemotObjDalc.BoardMeeting_Word_DALC_DeleteBDData(Id, compId, webex)
                Exit Do
            Catch socketerror As Net.Sockets.SocketException
                da = ShowMessageSrvConn()
                If da = Windows.Forms.DialogResult.Retry Then
                    Exit Try
                Else
                    da = ShowMessageExit()
                    If da = Windows.Forms.DialogResult.Cancel Then
                        da = Windows.Forms.DialogResult.Retry
                        Exit Try
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "List Data")
                Exit Do
            Finally
                If _GetRemotObjDalc IsNot Nothing Then _GetRemotObjDalc.Dispose()
                _GetRemotObjDalc = Nothing
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Sends the entity type list that the constructor built. A non-socket error shows a message
    ''' and returns False, since nothing was assigned.
    ''' </summary>
    Public Function CheckSchemaStructure(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                _GetRemotObjDalc = New GetRemotClassObject
                CheckSchemaStructure = _GetRemotObjDalc.BoardMeeting_Word_DALC_CheckSchemaStructure(_ListOfEntityType, webex, compId)
                Exit Do
            Catch socketerror As Net.Sockets.SocketException
                da = ShowMessageSrvConn()
                If da = Windows.Forms.DialogResult.Retry Then
                    Exit Try
                Else
                    da = ShowMessageExit()
                    If da = Windows.Forms.DialogResult.Cancel Then
                        da = Windows.Forms.DialogResult.Retry
                        Exit Try
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Check Schema Structure")
                Exit Do
            Finally
                If _GetRemotObjDalc IsNot Nothing Then _GetRemotObjDalc.Dispose()
                _GetRemotObjDalc = Nothing
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
    End Function
End Class
