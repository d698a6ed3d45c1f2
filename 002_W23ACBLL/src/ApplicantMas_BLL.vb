Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACDALC

Public Class ApplicantMas_BLL : Inherits bll_UtilFunction

    ''' <summary>
    ''' Last answer from the message boxes. It is cleared at the start of each attempt, so the Cancel
    ''' check at the end of each database method reads the answer given on that attempt.
    ''' </summary>
    Private _DlgResult As DialogResult
    Private _BrasatiaEx As BrasatiaException.BrasatiaException
    Private _objRemote As GetRemotClassObject
    ''' <summary>
    ''' Master entries queued for Insert. Each holds one master record in Parents and its addresses
    ''' in Childs.
    ''' </summary>
    Private _listEntity As New List(Of EntityPChild)
    ''' <summary>
    ''' Entry under construction. AddApplicantMaster and AddAddressNew fill it, and AddApplicantMas
    ''' queues it.
    ''' </summary>
    Public objApplicantMaster As New EntityPChild
    Public DataApplicantMaster As New ApplicantMaster
    ''' <summary>
    ''' Declared without an As clause, so this field is typed Object. AddAddressNew adds whatever it
    ''' holds to the current entry's Childs.
    ''' </summary>
    Public DataAddressNew = New AddressNew

#Region "Function"

    ''' <summary>
    ''' Final step for each applicant: run it after AddApplicantMaster and any AddAddressNew calls.
    ''' The fresh entity keeps later edits away from the queued instance.
    ''' </summary>
    Public Sub AddApplicantMas()
        _listEntity.Add(objApplicantMaster)
        objApplicantMaster = New EntityPChild
    End Sub

    ''' <summary>
    ''' Attaches the filled master record to the current entry. The new record lets the next
    ''' applicant be filled without touching this one.
    ''' </summary>
    Public Sub AddApplicantMaster()
        objApplicantMaster.Parents = DataApplicantMaster
        DataApplicantMaster = New ApplicantMaster
    End Sub

    ''' <summary>
    ''' Each call appends one address, so an applicant can carry several. Creating a new instance
    ''' keeps every added address separate.
    ''' </summary>
    Public Sub AddAddressNew()
        objApplicantMaster.Childs.Add(DataAddressNew)
        DataAddressNew = New AddressNew
    End Sub

#End Region

#Region "Database Method"

    ''' <summary>
    ''' Sends all queued masters with their addresses in one remote call. The list is not cleared
    ''' here, so another Insert on the same object sends the same entries again. It returns False
    ''' when a non-socket error is shown.
    ''' </summary>
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
Insert:
        Try
            _DlgResult = Windows.Forms.DialogResult.None
            ' A new remote object is created on each attempt, including retries through the label.
            _objRemote = New GetRemotClassObject
            Insert = _objRemote.ApplicantMaster_DALC_Insert(_listEntity, webex, compId)
        Catch errSC As System.Net.Sockets.SocketException
            ' On a lost connection, Retry repeats the call. Otherwise the exit prompt decides
            ' whether to try again or close the application.
            _DlgResult = ShowMessageSrvConn()
            If _DlgResult = Windows.Forms.DialogResult.Retry Then
                GoTo Insert
            Else
                _DlgResult = ShowMessageExit()
                ' No at the exit prompt means stay in the application: the answer is stored as
                ' Retry and the call runs again.
                If _DlgResult = Windows.Forms.DialogResult.No Then
                    _DlgResult = Windows.Forms.DialogResult.Retry
                    GoTo Insert
                Else
                    ExitApplication()
                End If
            End If
        Catch ex As Exception
            ' The answer to the error dialog is kept so that the check below can repeat the call
            ' on Cancel.
            _DlgResult = ShowMessageError(ex, "ApplicantMas_BLL.Insert.01")
        Finally
            If _objRemote IsNot Nothing Then _objRemote.Dispose()
            _objRemote = Nothing
        End Try
        ' Cancel from the last dialog jumps back to the label to retry. Any other answer lets the
        ' function return whatever value it holds.
        If _DlgResult = Windows.Forms.DialogResult.Cancel Then GoTo Insert
    End Function

    ''' <summary>
    ''' Fetches the master data set for a company. It returns Nothing when an error is shown.
    ''' </summary>
    Public Function GetDatalist(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
GetDatalist:
        Try
            _DlgResult = Windows.Forms.DialogResult.None
            _objRemote = New GetRemotClassObject
            GetDatalist = _objRemote.ApplicantMaster_DALC_GetDataList(compId, webex)
        Catch errSC As System.Net.Sockets.SocketException
            _DlgResult = ShowMessageSrvConn()
            If _DlgResult = Windows.Forms.DialogResult.Retry Then
                GoTo GetDatalist
            Else
                _DlgResult = ShowMessageExit()
                If _DlgResult = Windows.Forms.DialogResult.No Then
                    _DlgResult = Windows.Forms.DialogResult.Retry
                    GoTo GetDatalist
                Else
                    ExitApplication()
                End If
            End If
        Catch ex As Exception
            _DlgResult = ShowMessageError(ex, "ApplicantMas_BLL.GetDataList.01")
        Finally
            If _objRemote IsNot Nothing Then _objRemote.Dispose()
            _objRemote = Nothing
        End Try
        If _DlgResult = Windows.Forms.DialogResult.Cancel Then GoTo GetDatalist
    End Function

    ''' <summary>
    ''' Same retry flow as GetDatalist, but it calls the transfer list on the remote object.
    ''' </summary>
    Public Function GetDatalistTranfer(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
GetDatalistTranfer:
        Try
            _DlgResult = Windows.Forms.DialogResult.None
            _objRemote = New GetRemotClassObject
            GetDatalistTranfer = _objRemote.ApplicantMaster_DALC_GetDataListTransfer(compId, webex)
        Catch errSC As System.Net.Sockets.SocketException
            _DlgResult = ShowMessageSrvConn()
            If _DlgResult = Windows.Forms.DialogResult.Retry Then
                GoTo GetDatalistTranfer
            Else
                _DlgResult = ShowMessageExit()
                If _DlgResult = Windows.Forms.DialogResult.No Then
                    _DlgResult = Windows.Forms.DialogResult.Retry
                    GoTo GetDatalistTranfer
                Else
                    ExitApplication()
                End If
            End If
        Catch ex As Exception
            _DlgResult = ShowMessageError(ex, "ApplicantMas_BLL.GetDataListTranfer.01")
        Finally
            If _objRemote IsNot Nothing Then _objRemote.Dispose()
            _objRemote = Nothing
        End Try
        If _DlgResult = Windows.Forms.DialogResult.Cancel Then GoTo GetDatalistTranfer
    End Function

    ''' <summary>
    ''' Fetches the data set for one master id. Its error tag is the same one GetDatalist uses, so
    ''' error messages from these two calls look the same.
    ''' </summary>
    Public Function GetDataListByMasterId(ByVal prmmstrId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
GetDataListByMasterId:
        Try
            _DlgResult = Windows.Forms.DialogResult.None
            _objRemote = New GetRemotClassObject
            GetDataListByMasterId = _objRemote.ApplicantMaster_DALC_GetDataListByMasterId(prmmstrId, compId, webex)
        Catch errSC As System.Net.Sockets.SocketException
            _DlgResult = ShowMessageSrvConn()
            If _DlgResult = Windows.Forms.DialogResult.Retry Then
                GoTo GetDataListByMasterId
            Else
                _DlgResult = ShowMessageExit()
                If _DlgResult = Windows.Forms.DialogResult.No Then
                    _DlgResult = Windows.Forms.DialogResult.Retry
                    GoTo GetDataListByMasterId
                Else
                    ExitApplication()
                End If
            End If
        Catch ex As Exception
            _DlgResult = ShowMessageError(ex, "ApplicantMas_BLL.GetDataList.01")
        Finally
            If _objRemote IsNot Nothing Then _objRemote.Dispose()
            _objRemote = Nothing
        End Try
        If _DlgResult = Windows.Forms.DialogResult.Cancel Then GoTo GetDataListByMasterId
    End Function

#End Region

End Class
