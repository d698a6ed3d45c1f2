Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACDALC
Public Class SubsidiaryComp_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Answer from the last dialog. The Do loops repeat only while it holds DialogResult.Retry, and
    ''' the value carries over from one call to the next.
    ''' </summary>
    Private msg As DialogResult
    ''' <summary>
    ''' Shared by Insert, CheckCINExist and DeleteRec. FillData and GetCompList use their own local
    ''' object instead.
    ''' </summary>
    Private objRmt As GetRemotClassObject

    ''' <summary>
    ''' Record the caller is filling. AddAbridged queues it and replaces it with a new object.
    ''' </summary>
    Public Data_SubsComp As New SubsdiaryCompany
    ''' <summary>
    ''' Queued SubsdiaryCompany records that Insert sends together. CINExistCheck reads only the one
    ''' at CURRENT_RECORD.
    ''' </summary>
    Dim LsubCmp As New ArrayList
    ''' <summary>
    ''' Filled by CINExistCheck when the CIN check returns True; Insert hands it to its caller
    ''' as the webexception parameter.
    ''' </summary>
    Dim cinWebException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Queues the current record and starts a new one, so later edits do not reach the queued
    ''' object.
    ''' </summary>
    Public Sub AddAbridged()
        LsubCmp.Add(Data_SubsComp)
        Data_SubsComp = New SubsdiaryCompany()

    End Sub

    ''' <summary>
    ''' Runs the CIN check first and sends the queued list only when the check returns True.
    ''' Otherwise Exit Do still runs, and the method returns False without calling
    ''' Subsidiary_Insert.
    ''' </summary>
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Do
            Try
                ' If LsubCmp is empty, the index in CINExistCheck throws
                ' ArgumentOutOfRangeException, and the general catch below reports it.
                If CINExistCheck(CompId) Then
                    objRmt = New GetRemotClassObject()
                    Insert = objRmt.Subsidiary_Insert(LsubCmp, CompId, webexception)
                Else
                    ' The CIN check's message reaches the caller's object.
                    webexception = cinWebException
                End If
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                msg = ShowMessageSrvConn()
                If msg <> DialogResult.Retry Then
                    msg = ShowMessageExit()
                    If msg = DialogResult.No Then
                        msg = DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer is kept in msg. If that dialog returns Retry, both the
                ' CIN check and the insert run again.
                msg = ShowMessageError(ex, ERRMSG_DAL_DUPLICATEID_RECORDFOUND)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry


    End Function

    ''' <summary>
    ''' Checks the queued record at CURRENT_RECORD by its CIN and Id. On a True answer it stores
    ''' ERRMSG_DAL_CIN_EXIST in cinWebException and returns ERRMSG_SUCCESS; otherwise it returns
    ''' ERRMSG_FAILURE.
    ''' </summary>
    Private Function CINExistCheck(ByVal CompListid As Integer) As Boolean
        Dim Obj_ComapnyList As SubsdiaryCompany = CType(LsubCmp(CURRENT_RECORD), SubsdiaryCompany)
        If CheckCINExist(Obj_ComapnyList.CIN, Obj_ComapnyList.Id, CompListid) Then
            cinWebException = BrasatiaException.BrasatiaException.getObject

            cinWebException.DatabaseError = ERRMSG_DAL_CIN_EXIST
            CINExistCheck = ERRMSG_SUCCESS
        Else
            CINExistCheck = ERRMSG_FAILURE
        End If
        Obj_ComapnyList = Nothing
    End Function

    ''' <summary>
    ''' Asks the data service about the CIN for the company, also passing Id. It returns False when
    ''' the loop ends without a successful call.
    ''' </summary>
    Public Function CheckCINExist(ByVal CIN As String, ByVal Id As Integer, ByVal CompId As Integer) As Boolean
        Do
            Try

                objRmt = New GetRemotClassObject()
                CheckCINExist = objRmt.Subsidiary_DALC_CINExist(CIN, Id, CompId)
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
                msg = ShowMessageError(sy, ERRMSG_DAL_CIN_EXIST)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns the company's DataSet. ds starts as a new DataSet, so if the connection is given up
    ''' the caller gets an empty DataSet, not Nothing.
    ''' </summary>
    Public Function FillData(ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objRmt As GetRemotClassObject = Nothing
            Try
                ' This local objRmt hides the class field, so the field is not changed.
                objRmt = New GetRemotClassObject()
                ds = objRmt.Subsidiary_DALC_FillData(Compid)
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
            Catch ex As Exception
                msg = ShowMessageError(ex, ERRMSG_COMMON)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
            End Try
        Loop Until msg <> DialogResult.Retry
        Return ds
    End Function
    ''' <summary>
    ''' Returns the DataSet from Subsidiary_DALC_CompList for the company and id. It returns an
    ''' empty DataSet, not Nothing, when no call succeeds.
    ''' </summary>
    Public Function GetCompList(ByVal Compid As Integer, ByVal id As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objRemote As GetRemotClassObject = Nothing
            Try
                objRemote = New GetRemotClassObject()
                ds = objRemote.Subsidiary_DALC_CompList(Compid, id)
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
            Catch ex As Exception
                msg = ShowMessageError(ex, ERRMSG_COMMON)
            Finally
                If objRemote IsNot Nothing Then objRemote.Dispose()
            End Try
        Loop Until msg <> DialogResult.Retry
        Return ds
    End Function
    ''' <summary>
    ''' Deletes the record ID within CompID and returns the remote call's Boolean. It returns False
    ''' if no call succeeds.
    ''' </summary>
    Public Function DeleteRec(ByVal ID As Integer, ByVal CompID As Integer) As Boolean
        Do
            Try
                objRmt = New GetRemotClassObject()
                DeleteRec = objRmt.Subsidiary_DALC_DeleteRec(ID, CompID)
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
                msg = ShowMessageError(sy, ERRMSG_REF_DEL)
            Finally
                If objRmt IsNot Nothing Then objRmt.Dispose()
                objRmt = Nothing
            End Try
        Loop Until msg <> DialogResult.Retry
    End Function
End Class
