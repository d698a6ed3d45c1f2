Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACDALC
Public Class ShareLedgerFolio_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Answer from the last dialog shown by any method of this instance. Each Do loop below repeats
    ''' its remote call only while this holds DialogResult.Retry, and the value stays in the field
    ''' from one call to the next.
    ''' </summary>
    Private msg As DialogResult
    Private WebTexception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Each data-service method creates a new GetRemotClassObject here, makes one call and disposes
    ''' it whether or not the call succeeds, so no connection is held between calls.
    ''' </summary>
    Dim objRmt As GetRemotClassObject
    ''' <summary>
    ''' Entries queued by AddShareLedgerFolio_ToList. Insert sends the whole list in one remote call
    ''' together with the company id.
    ''' </summary>
    Dim LobjPChild As New List(Of EntityPChild)
    ''' <summary>
    ''' Entry the caller is filling. AddShareLedgerFolio_ParentAdd attaches the folio header to it,
    ''' and AddShareLedgerFolio_ToList then queues it.
    ''' </summary>
    Public obj_mepc As New EntityPChild
    ''' <summary>
    ''' Folio header the caller fills before AddShareLedgerFolio_ParentAdd moves it onto obj_mepc.
    ''' </summary>
    Public DataShareLedgerFolio As New ShareLedgerFolio

    ''' <summary>
    ''' Queues the current entry and starts a new one, so fields set afterwards go to a new object
    ''' instead of changing the entry already in LobjPChild. Calling this twice without filling the
    ''' new entry queues an empty EntityPChild.
    ''' </summary>
    Public Sub AddShareLedgerFolio_ToList()

        LobjPChild.Add(obj_mepc)
        obj_mepc = New EntityPChild()

    End Sub

    ''' <summary>
    ''' Moves the folio header onto the current entry. Call it before AddShareLedgerFolio_ToList:
    ''' that method replaces obj_mepc, so a header set afterwards would land on the next entry.
    ''' </summary>
    Public Sub AddShareLedgerFolio_ParentAdd()

        obj_mepc.Parents = DataShareLedgerFolio
        ' A new header object keeps the one now referenced by obj_mepc.Parents from being changed
        ' by edits meant for the next entry.
        DataShareLedgerFolio = New ShareLedgerFolio

    End Sub

    ''' <summary>
    ''' Sends every queued entry for the company. The result is the remote call's Boolean, or False
    ''' when the loop ends without a successful call, because the function variable keeps its
    ''' default.
    ''' </summary>
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        ' Every method here uses this retry loop. The body runs once, and runs again only when msg
        ' holds DialogResult.Retry at the loop test.
        Do
            Try
                objRmt = New GetRemotClassObject()
                Insert = objRmt.ShareLedgerFolio_DALC_Insert(LobjPChild, webex, compId)
                ' Exit Do skips the loop test, so a successful call ends the method even if msg
                ' still holds Retry from an earlier failure.
                Exit Do
            Catch sx As Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                ' Yes leads to the exit prompt. There, No turns msg into Abort, which stops the
                ' loop and leaves the default return value; any other answer closes the
                ' application.
                If msg = DialogResult.Yes Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.No Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch sy As Exception
                ' Any other failure shows an error message. Its answer is stored in msg, so Retry
                ' there runs the call again.
                msg = ShowMessageError(sy, ERRMSG_DAL_DATAACCESS_FAILED)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns the DataSet from the data service for the company. It returns Nothing when no call
    ''' succeeds, because the function variable is never assigned in that case.
    ''' </summary>
    Public Function GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Do
            Try
                objRmt = New GetRemotClassObject()
                GetDataList = objRmt.ShareLedgerFolio_DALC_GetDataList(compId, webex)
                Exit Do
            Catch sx As Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                If msg = DialogResult.Yes Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.No Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch sy As Exception
                msg = ShowMessageError(sy, ERRMSG_DAL_RETNOVALUE_FAILED)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry
    End Function

    ''' <summary>
    ''' Fetches the current id for the company from the data service. It returns 0 when the loop
    ''' ends without a successful call.
    ''' </summary>
    Public Function ReturncurrId(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                objRmt = New GetRemotClassObject()
                ReturncurrId = objRmt.ShareLedgerFolio_DALC_ReturncurrId(compId, webex)
                Exit Do
            Catch sx As Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                If msg = DialogResult.Yes Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.No Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch sy As Exception
                msg = ShowMessageError(sy, ERRMSG_DAL_RETNOVALUE_FAILED)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry
    End Function


    ''' <summary>
    ''' Returns the DataSet from ShareLedgerFolio_DALC_GetDataListTranname for the company, or
    ''' Nothing when no call succeeds.
    ''' </summary>
    Public Function GetDataListTransname(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Do
            Try
                objRmt = New GetRemotClassObject()
                GetDataListTransname = objRmt.ShareLedgerFolio_DALC_GetDataListTranname(compId, webex)
                Exit Do
            Catch sx As Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                If msg = DialogResult.No Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.Yes Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch sy As Exception
                msg = ShowMessageError(sy, ERRMSG_DAL_DUPLICATEID_RECORDFOUND)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry
    End Function


    ''' <summary>
    ''' Returns the DataSet from ShareLedgerFolio_DALC_GetDataListsplist for the company, or Nothing
    ''' when the user gives up on the connection.
    ''' </summary>
    Public Function GetDataListsplist(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Do
            Try
                objRmt = New GetRemotClassObject()
                GetDataListsplist = objRmt.ShareLedgerFolio_DALC_GetDataListsplist(compId, webex)
                Exit Do
            Catch sx As Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                If msg = DialogResult.Yes Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.No Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch sy As Exception
                msg = ShowMessageError(sy, ERRMSG_DAL_DUPLICATEID_RECORDFOUND)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry


    End Function

    ''' <summary>
    ''' Asks the data service whether a folio exists for prmSAllotId within the company. It returns
    ''' False both when none exists and when no call succeeds, so the result alone cannot tell these
    ''' two cases apart.
    ''' </summary>
    Public Function IsExistShareFolio(ByVal prmSAllotId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objRmt = New GetRemotClassObject()
                IsExistShareFolio = objRmt.ShareLedgerFolio_DALC_IsExistShareFolio(prmSAllotId, compId, webex)
                Exit Do
            Catch sx As Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                If msg = DialogResult.Yes Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.No Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch sy As Exception
                msg = ShowMessageError(sy, ERRMSG_DAL_DATEXCEED_FAILED)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns as a String the highest distinctive number the service reports for
    ''' prmAuthcapialMasterId in the company. If no call succeeds it returns Nothing, not an empty
    ''' string.
    ''' </summary>
    Public Function GetMaxDistinctiveNo_FromSLFolio(ByVal prmAuthcapialMasterId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Do
            Try
                objRmt = New GetRemotClassObject()
                GetMaxDistinctiveNo_FromSLFolio = objRmt.ShareLedgerFolio_DALC_GetMaxDistinctiveNo_FromSLFolio(prmAuthcapialMasterId, compId, webex)
                Exit Do
            Catch sx As Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                If msg = DialogResult.Yes Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.No Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch sy As Exception
                msg = ShowMessageError(sy, ERRMSG_DAL_RETNOVALUE_FAILED)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry

    End Function
    ''' <summary>
    ''' Unlike the other methods, this calls objRmt.ShareLedgerAllotmentNo, which has no
    ''' ShareLedgerFolio_DALC_ prefix. The result is a String, or Nothing when no call succeeds.
    ''' </summary>
    Public Function ShareLedgerAllotmentNo(ByVal prmAuthcapialMasterId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Do
            Try
                objRmt = New GetRemotClassObject()
                ShareLedgerAllotmentNo = objRmt.ShareLedgerAllotmentNo(prmAuthcapialMasterId, compId, webex)
                Exit Do
            Catch sx As Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                If msg = DialogResult.Yes Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.No Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch sy As Exception
                msg = ShowMessageError(sy, ERRMSG_DAL_ROLLBACKTRANS_FAILED)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry

    End Function
    ''' <summary>
    ''' Returns as a String the highest certificate number the service reports for
    ''' prmAuthcapialMasterId. If the loop ends without a successful call it returns Nothing.
    ''' </summary>
    Public Function GetMaxCertificNo_FromSLFolio(ByVal prmAuthcapialMasterId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Do
            Try
                objRmt = New GetRemotClassObject()
                GetMaxCertificNo_FromSLFolio = objRmt.ShareLedgerFolio_DALC_GetMaxCertificNo_FromSLFolio(prmAuthcapialMasterId, compId, webex)
                Exit Do
            Catch sx As Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                If msg = DialogResult.Yes Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.No Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch sy As Exception
                msg = ShowMessageError(sy, ERRMSG_DAL_RETNOVALUE_FAILED)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry

    End Function
    ''' <summary>
    ''' Same request as GetMaxCertificNo_FromSLFolio, but made through the service's Transfer
    ''' variant. It returns Nothing if no call succeeds.
    ''' </summary>
    Public Function GetMaxCertificNo_FromSLFolioTransfer(ByVal prmAuthcapialMasterId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Do
            Try
                objRmt = New GetRemotClassObject()
                GetMaxCertificNo_FromSLFolioTransfer = objRmt.ShareLedgerFolio_DALC_GetMaxCertificNo_FromSLFolioTransfer(prmAuthcapialMasterId, compId, webex)
                Exit Do
            Catch sx As Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                If msg = DialogResult.No Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.Yes Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch sy As Exception
                msg = ShowMessageError(sy, ERRMSG_DAL_RETNOVALUE_FAILED)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry

    End Function


    ''' <summary>
    ''' Returns as a String the highest folio number the service reports for prmAuthcapialMasterId
    ''' in the company. It returns Nothing when no call succeeds.
    ''' </summary>
    Public Function GetMaxFolioNoNo_FromSLFolio(ByVal prmAuthcapialMasterId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Do
            Try
                objRmt = New GetRemotClassObject()
                GetMaxFolioNoNo_FromSLFolio = objRmt.ShareLedgerFolio_DALC_GetMaxFolioNoNo_FromSLFolio(prmAuthcapialMasterId, compId, webex)
                Exit Do
            Catch sx As Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                If msg = DialogResult.Yes Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.No Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch sy As Exception
                msg = ShowMessageError(sy, ERRMSG_DAL_RETNOVALUE_FAILED)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry

    End Function

    ''' <summary>
    ''' Deletes the folio record identified by cateId within the company and returns the remote
    ''' call's Boolean. It returns False if no call succeeds.
    ''' </summary>
    Public Function deletedatafolio(ByVal cateId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try

                objRmt = New GetRemotClassObject()
                deletedatafolio = objRmt.ShareLedgerFolio_DALC_Deletedata(cateId, compId, webex)
                Exit Do

            Catch sx As Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                If msg = DialogResult.Yes Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.No Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch sy As Exception
                ' Here the error dialog's answer is stored in msg. If that dialog returns Retry,
                ' the delete is attempted again; any other answer ends the loop and the method
                ' returns False.
                msg = ShowMessageError(sy, ERRMSG_DAL_RECORD_NOTFOUND)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry
    End Function
End Class
