Public Class CapitalStructure_BLL
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Holds the user's latest answer to the connection prompts. Each retry loop below reads it to
    ''' decide whether to call the remote service again.
    ''' </summary>
    Dim da As DialogResult
    ''' <summary>
    ''' The form fills this record and then calls AddCapStructList, which queues it and puts a fresh
    ''' blank record here.
    ''' </summary>
    Public Data_CapStruct As New W23ACEntity.CapitalStructure
    ''' <summary>
    ''' Holds the records that Insert sends in one call. Records are only ever added here, so the
    ''' list grows with every AddCapStructList call for the life of this object.
    ''' </summary>
    Private _Dal As New ArrayList
    Private _GetRemotObjDalc As W23ACDALC.GetRemotClassObject
    Private elb As BrasatiaException.BrasatiaException

    'For insert new CapitalStructure
    Public Sub AddCapStructList()
        Dim i As Integer
        i = _Dal.Add(Data_CapStruct)
        ' Replacing the reference keeps the queued record from changing when the form fills in the
        ' next one.
        Data_CapStruct = New W23ACEntity.CapitalStructure
    End Sub


    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' On a socket error the user is asked what to do. Retry runs the call again, and choosing
        ' Cancel at the exit prompt is turned into Retry, so it also runs again. Success leaves
        ' through Exit Do. Any other error shows a message, and Insert returns False because
        ' nothing was assigned to it.
        Do
            Try
                _GetRemotObjDalc = New W23ACDALC.GetRemotClassObject
                Insert = _GetRemotObjDalc.CapitalStructure_Insert(_Dal, CompId, webexception)
                _GetRemotObjDalc.Dispose()
                _GetRemotObjDalc = Nothing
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
                ShowMessageError(ex, "CapitalStructureInsert")
                da = Windows.Forms.DialogResult.None
            Finally
                If _GetRemotObjDalc IsNot Nothing Then
                    _GetRemotObjDalc.Dispose()
                    _GetRemotObjDalc = Nothing
                End If
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
    End Function
    Public Function GetData(ByVal FYear As Integer, ByVal Compid As Integer, ByVal _frmtype As String) As DataSet
        ' Because ds starts as an empty DataSet, a non-socket error returns an empty set rather
        ' than Nothing.
        Dim ds As New DataSet
        Do
            Dim _RemotObj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                _RemotObj = New W23ACDALC.GetRemotClassObject
                ds = _RemotObj.CapitalStructure_DALC_GetData(FYear, Compid, _frmtype)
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
                ShowMessageError(ex, "CapitalStructureBLL")
                da = Windows.Forms.DialogResult.None
            Finally
                If _RemotObj IsNot Nothing Then _RemotObj.Dispose()
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
        Return ds
    End Function

End Class
