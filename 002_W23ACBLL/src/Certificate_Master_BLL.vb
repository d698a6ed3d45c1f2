Imports System.Net.Sockets
Imports System.Windows.Forms
Imports BrasatiaException
Imports W23ACEntity
Imports W23ACDALC

''' <summary>
''' Queues certificate records and sends them to the remote data service, and also lists, loads and
''' deletes certificates through that service. A caller fills Data_Certificate and calls
''' AddCertificateList for each record, then calls Insert, which first runs an existence check on
''' the first queued record. Every remote call creates a new GetRemotClassObject and disposes it when
''' done. Each call sits in a retry loop driven by the shared msgResult field: a SocketException
''' asks the user to retry, and declining leads to an exit prompt that can close the application.
''' </summary>
Public Class Certificate_Master_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the last dialog answer. Every Loop While in the class tests it, and as a field it
    ''' keeps its value between calls.
    ''' </summary>
    Dim msgResult As DialogResult
    ''' <summary>
    ''' Working record that the form fills before AddCertificateList queues it.
    ''' </summary>
    Public Data_Certificate As New CertificateMaster
    ''' <summary>
    ''' Records waiting for Insert. Nothing in this class removes entries, so each Insert sends
    ''' everything queued since the object was created.
    ''' </summary>
    Private Certificate_List As New ArrayList
    Private getObjectDalc As GetRemotClassObject
    Dim WebtellExcept As BrasatiaException.BrasatiaException


#Region "Add In Collection"
    ''' <summary>
    ''' Queues the current record, then gives Data_Certificate a new object so later edits do not
    ''' reach the queued one.
    ''' </summary>
    Public Sub AddCertificateList()
        Certificate_List.Add(Data_Certificate)
        Data_Certificate = New CertificateMaster
    End Sub
#End Region

#Region "Insert & Update"
    ''' <summary>
    ''' Insert Multiple Data
    ''' </summary>
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' A successful call leaves through Exit Do, and only a Retry answer to the connection
        ' dialog repeats the attempt.
        Do
            Try
                ' The duplicate check reads the first queued record, so an empty list throws
                ' there. The general handler below then reports it with SaveErrMsg, and Insert
                ' stays False.
                If CheckDuplicate() = True Then
                    getObjectDalc = New GetRemotClassObject
                    Insert = getObjectDalc.Certificatelist_Insert(Certificate_List, webexception)
                Else
                    webexception = WebtellExcept
                End If
                Exit Do
            Catch Soke As SocketException
                msgResult = Me.ShowMessageSrvConn()
                ' A Retry answer leaves msgResult at Retry, so the loop runs the call again.
                If msgResult = Windows.Forms.DialogResult.Retry Then
                Else
                    msgResult = Me.ShowMessageExit
                    ' A Yes answer to the exit prompt becomes No, which ends the loop with the
                    ' function's default result; any other answer calls ExitApplication.
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.No
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "SaveErrMsg")
                Exit Do
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try

        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Checks only the first queued record, by its DisplayName and ID, against the service.
    ''' </summary>
    Private Function CheckDuplicate() As Boolean
        Dim Cm As CertificateMaster
        Cm = Certificate_List.Item(0)
        Dim bln_CheckExist As Boolean = CheckCertificateExist(Cm.DisplayName, Cm.ID)
        If bln_CheckExist = True Then
            WebtellExcept = BrasatiaException.BrasatiaException.getObject
            WebtellExcept.DatabaseError = "DuplicateEntryMsg"
            CheckDuplicate = False
        Else
            CheckDuplicate = True
        End If
        Cm = Nothing
    End Function
    ''' <summary>
    ''' Asks the service whether a certificate with this DisplayName and Id exists. It runs its own
    ''' retry loop on the same msgResult field and returns False when the loop ends without an
    ''' answer.
    ''' </summary>
    Public Function CheckCertificateExist(ByVal DisplayName As String, ByVal Id As Integer) As Boolean

        Do
            Try
                getObjectDalc = New GetRemotClassObject
                CheckCertificateExist = getObjectDalc.Certificatelist_CheckExist(DisplayName, Id)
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
                Me.ShowMessageError(ex, "SaveErrMsg")
                Exit Do
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try

        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function

#End Region

#Region "Get Methods"
    ''' <summary>
    ''' Fetches the certificate list. It starts from an empty DataSet, so a failed or abandoned call
    ''' still returns a non-null object.
    ''' </summary>
    Public Function GetData() As DataSet
        Dim ds1 As New DataSet
        Do
            Dim objDalc As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDalc = New W23ACDALC.GetRemotClassObject
                ds1 = objDalc.Certificatelist_GetDataCertificate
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
                Exit Do
            Finally
                If objDalc IsNot Nothing Then objDalc.Dispose()
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
        Return ds1
    End Function
    ''' <summary>
    ''' Loads one certificate's detail by _CertificateId, with the same empty-DataSet fallback as
    ''' GetData.
    ''' </summary>
    Public Function Getdetail(ByVal _CertificateId As Int32, ByVal CompId As Integer) As DataSet
        Dim ds1 As New DataSet
        Do
            Dim objDalc As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDalc = New W23ACDALC.GetRemotClassObject
                ds1 = objDalc.Certificatelist_GetDetail(_CertificateId)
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
                Exit Do
            Finally
                If objDalc IsNot Nothing Then objDalc.Dispose()
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
        Return ds1
    End Function
    ''' <summary>
    ''' Deletes one certificate by ID. It returns False if the loop ends without a result, and
    ''' errors are shown under DeleteErrMsg.
    ''' </summary>
    Public Function DeleteRec(ByVal ID As Integer) As Boolean
        Do
            Try
                getObjectDalc = New W23ACDALC.GetRemotClassObject()
                DeleteRec = getObjectDalc.Certificatelist_DeleteRec(ID)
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
                Exit Do
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function

#End Region

End Class
