Imports W23ACEntity
Imports W23ACDALC
Imports BrasatiaException
''' <summary>
''' Builds a list of EntityPChild wrappers whose Parents hold IssuedCapitalMaster records and sends
''' that list for insertion. It also reads or checks issued capital per company through the remote
''' service, using the usual Retry loop.
''' </summary>
Public Class IssuedCapitalMaster_BLL
    Inherits bll_UtilFunction

    Private defRes As Windows.Forms.DialogResult
    Private objE4Ex As BrasatiaException.BrasatiaException
    Private objrc As GetRemotClassObject
    Public Data_IssuCaptial As IssuedCapitalMaster
    ''' <summary>
    ''' Wrappers collected for Insert. Each entry is the objIssuedCapitalMaster that was current
    ''' when AddIssuedCapitalMasterRecord ran.
    ''' </summary>
    Private mylist As New List(Of EntityPChild)
    Public objIssuedCapitalMaster As New EntityPChild
    Public DataIssuedCapitalMaster As New IssuedCapitalMaster

    Sub New()
    End Sub
    ''' <summary>
    ''' Call this after AddIssuedCapitalMaster. It queues the current wrapper with whatever Parents
    ''' it holds, then starts a new empty wrapper.
    ''' </summary>
    Public Sub AddIssuedCapitalMasterRecord()
        mylist.Add(objIssuedCapitalMaster)
        objIssuedCapitalMaster = New EntityPChild
    End Sub

    ''' <summary>
    ''' Attaches the filled DataIssuedCapitalMaster to the current wrapper, then replaces it with a
    ''' new instance. Example: fill the record, call AddIssuedCapitalMaster, then
    ''' AddIssuedCapitalMasterRecord, and mylist gains one wrapper whose Parents is that record.
    ''' </summary>
    Public Sub AddIssuedCapitalMaster()
        objIssuedCapitalMaster.Parents = DataIssuedCapitalMaster
        DataIssuedCapitalMaster = New IssuedCapitalMaster
    End Sub

    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                objrc = New GetRemotClassObject
                ' All of mylist is sent together with compId. webex is ByRef so the service can
                ' return an error object.
                Insert = objrc.IssuedCapitalMaster_DALC_Insert(mylist, webex, compId)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                ' On a lost connection, Retry repeats the call. Cancel followed by OK at the exit
                ' prompt ends the loop with False, and Cancel followed by any other answer calls
                ' ExitApplication.
                defRes = ShowMessageSrvConn()
                If defRes = Global.System.Windows.Forms.DialogResult.Cancel Then
                    defRes = ShowMessageExit()
                    If defRes = Global.System.Windows.Forms.DialogResult.OK Then
                        defRes = Global.System.Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, cnsInsert)
                Exit Do
            Finally
                If objrc IsNot Nothing Then objrc.Dispose()
                objrc = Nothing
            End Try
        Loop While defRes = MsgBoxResult.Retry
    End Function

    ''' <summary>
    ''' GetDatalist is given no starting DataSet, so if the remote call throws, the caller receives
    ''' Nothing.
    ''' </summary>
    Public Function GetDatalist(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Do
            Try
                objrc = New GetRemotClassObject
                GetDatalist = objrc.IssuedCapitalMaster_DALC_GetDataList(compId, webex)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                defRes = ShowMessageSrvConn()
                If defRes = Global.System.Windows.Forms.DialogResult.Cancel Then
                    defRes = ShowMessageExit()
                    If defRes = Global.System.Windows.Forms.DialogResult.OK Then
                        defRes = Global.System.Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, cnsGetDatalist)
                Exit Do
            Finally
                If objrc IsNot Nothing Then objrc.Dispose()
                objrc = Nothing
            End Try
        Loop While defRes = MsgBoxResult.Retry

    End Function
    ''' <summary>
    ''' Asks the service whether AuthCapMasId is already used in issued capital for compId. The
    ''' result is False if the call fails.
    ''' </summary>
    Function IsExist_InIssuedCapitalMaster(ByVal AuthCapMasId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objrc = New GetRemotClassObject
                IsExist_InIssuedCapitalMaster = objrc.IssuedCapitalMaster_DALC_IsExist_InIssuedCapitalMaster(AuthCapMasId, compId, webex)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                defRes = ShowMessageSrvConn()
                If defRes = Global.System.Windows.Forms.DialogResult.Cancel Then
                    defRes = ShowMessageExit()
                    If defRes = Global.System.Windows.Forms.DialogResult.OK Then
                        defRes = Global.System.Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Errors other than socket failures show the dbExist message once, without a retry
                ' prompt.
                ShowMessageError(ex, dbExist)
                Exit Do
            Finally
                If objrc IsNot Nothing Then objrc.Dispose()
                objrc = Nothing
            End Try
        Loop While defRes = MsgBoxResult.Retry

    End Function
End Class
