Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACDALC

Public Class ApplcantFolio_MBP1_BLL : Inherits bll_UtilFunction

    Private _DlgResult As DialogResult
    Private _BrasatiaEx As BrasatiaException.BrasatiaException
    Private _objRemote As GetRemotClassObject
    ''' <summary>
    ''' Entries queued for the next Insert. Each AddApplcantFolio_AddParentToList call appends one,
    ''' and Insert sends the whole list in a single remote call.
    ''' </summary>
    Private _listEntity As New List(Of EntityPChild)
    ''' <summary>
    ''' The entry being built. AddApplcantFolio_AddParent fills its Parents before
    ''' AddApplcantFolio_AddParentToList queues it.
    ''' </summary>
    Public objApplcantFolio As New EntityPChild
    ''' <summary>
    ''' Folio record the caller fills before AddApplcantFolio_AddParent attaches it to
    ''' objApplcantFolio.
    ''' </summary>
    Public DataApplcantFolio As New ApplcantFolio

#Region "Function"

    ''' <summary>
    ''' Call this after AddApplcantFolio_AddParent. The field is replaced with a fresh entity so
    ''' that later edits cannot change the instance already in the list.
    ''' </summary>
    Public Sub AddApplcantFolio_AddParentToList()
        _listEntity.Add(objApplcantFolio)
        objApplcantFolio = New EntityPChild
    End Sub

    ''' <summary>
    ''' Moves the filled folio onto the current entry and starts a blank record, so filling the next
    ''' folio doesn't overwrite the one just attached.
    ''' </summary>
    Public Sub AddApplcantFolio_AddParent()
        objApplcantFolio.Parents = DataApplcantFolio
        DataApplcantFolio = New ApplcantFolio
    End Sub

#End Region

#Region "Database Method"

    ''' <summary>
    ''' Sends every queued entry and returns the remote result. If a non-socket error is shown and
    ''' the answer isn't Cancel, the function name keeps its Boolean default, so the method returns
    ''' False.
    ''' </summary>
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
Insert:
        Try
            ' A new remote object is created on every pass, including each jump back to the label.
            _DlgResult = Windows.Forms.DialogResult.None
            _objRemote = New GetRemotClassObject
            Insert = _objRemote.ApplcantFolio_DALC_Insert(_listEntity, webex, compId)
        Catch errSC As System.Net.Sockets.SocketException
            ' On a lost connection, Retry repeats the call. Any other answer opens the exit
            ' prompt, where No also repeats the call and every other answer exits the application.
            _DlgResult = ShowMessageSrvConn()
            If _DlgResult = Windows.Forms.DialogResult.Retry Then
                GoTo Insert
            Else
                _DlgResult = ShowMessageExit()
                If _DlgResult = Windows.Forms.DialogResult.No Then
                    ' Overwrites the No answer with Retry before the call is repeated, so the
                    ' field never keeps No from this path.
                    _DlgResult = Windows.Forms.DialogResult.Retry
                    GoTo Insert
                Else
                    ExitApplication()
                End If
            End If
        Catch ex As Exception
            ' The answer to the error message is stored, and the Cancel check below decides
            ' whether to try again.
            _DlgResult = ShowMessageError(ex, "ApplcantFolio_MBP1_BLL.Insert.01")
        Finally
            If _objRemote IsNot Nothing Then _objRemote.Dispose()
            _objRemote = Nothing
        End Try
        ' Reached after success or a shown error. _DlgResult is cleared on each pass, so this check
        ' reads the answer given on this pass, and Cancel sends control back to the label.
        If _DlgResult = Windows.Forms.DialogResult.Cancel Then GoTo Insert
    End Function

    ''' <summary>
    ''' Fetches the folio data set for a company, with the same retry handling as Insert. It returns
    ''' Nothing when an error is shown.
    ''' </summary>
    Public Function GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
GetDataList:
        Try
            _DlgResult = Windows.Forms.DialogResult.None
            _objRemote = New GetRemotClassObject
            GetDataList = _objRemote.ApplcantFolio_DALC_GetDataList(compId, webex)
        Catch errSC As System.Net.Sockets.SocketException
            _DlgResult = ShowMessageSrvConn()
            If _DlgResult = Windows.Forms.DialogResult.Retry Then
                GoTo GetDataList
            Else
                _DlgResult = ShowMessageExit()
                If _DlgResult = Windows.Forms.DialogResult.No Then
                    _DlgResult = Windows.Forms.DialogResult.Retry
                    GoTo GetDataList
                Else
                    ExitApplication()
                End If
            End If
        Catch ex As Exception
            _DlgResult = ShowMessageError(ex, "ApplcantFolio_MBP1_BLL.GetDataList.01")
        Finally
            If _objRemote IsNot Nothing Then _objRemote.Dispose()
            _objRemote = Nothing
        End Try
        If _DlgResult = Windows.Forms.DialogResult.Cancel Then GoTo GetDataList
    End Function

    ''' <summary>
    ''' Returns the folio number string for the given applicant master id, prmAuthCapMastId and
    ''' company. It returns Nothing when an error is shown, and uses the same retry flow as Insert.
    ''' </summary>
    Public Function GetApplicantFolio_FrmDb(ByVal prmApplicantMastId As String, ByVal prmAuthCapMastId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
GetApplicantFolio_FrmDb:
        Try
            _DlgResult = Windows.Forms.DialogResult.None
            _objRemote = New GetRemotClassObject
            GetApplicantFolio_FrmDb = _objRemote.ApplcantFolio_DALC_GetApplicantFolio_FrmDb(prmApplicantMastId, prmAuthCapMastId, compId, webex)
        Catch errSC As System.Net.Sockets.SocketException
            _DlgResult = ShowMessageSrvConn()
            If _DlgResult = Windows.Forms.DialogResult.Retry Then
                GoTo GetApplicantFolio_FrmDb
            Else
                _DlgResult = ShowMessageExit()
                If _DlgResult = Windows.Forms.DialogResult.No Then
                    _DlgResult = Windows.Forms.DialogResult.Retry
                    GoTo GetApplicantFolio_FrmDb
                Else
                    ExitApplication()
                End If
            End If
        Catch ex As Exception
            _DlgResult = ShowMessageError(ex, "ApplcantFolio_MBP1_BLL.GetApplicantFolio_FrmDb.01")
        Finally
            If _objRemote IsNot Nothing Then _objRemote.Dispose()
            _objRemote = Nothing
        End Try
        If _DlgResult = Windows.Forms.DialogResult.Cancel Then GoTo GetApplicantFolio_FrmDb
    End Function

#End Region

End Class
