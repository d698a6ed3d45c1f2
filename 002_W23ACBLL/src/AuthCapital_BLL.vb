Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACDALC
Imports BrasatiaException

''' <summary>
''' Builds a list of EntityPChild items, each carrying an AuthcapialMaster, and sends the whole list
''' to the remote service in one Insert call. It uses the same retry-or-exit prompts as the other
''' business classes.
''' </summary>
Public Class AuthCapital_BLL
    Inherits W23ACBLL.bll_UtilFunction
    Dim returnValue As DialogResult
    Private webexception As BrasatiaException.BrasatiaException
    Private dataObjClass As W23ACDALC.GetRemotClassObject

    ''' <summary>
    ''' Created in the constructor. Nothing in this class clears it, so every AddAuthCapital call
    ''' adds to what Insert sends.
    ''' </summary>
    Dim arrAuthcapialMaster As List(Of W23ACEntity.EntityPChild)

    ''' <summary>
    ''' Declared As Object, so the AddAuthcapialMaster assignment below is late-bound and resolved
    ''' at run time against whatever object the field holds.
    ''' </summary>
    Public objAuthcapialMaster As Object = New EntityPChild
    Public DataAuthcapialMaster As New W23ACEntity.AuthcapialMaster

    ''' <summary>
    ''' Creates the list, which has no initialiser of its own, and replaces the instances made by
    ''' the field initialisers with fresh ones.
    ''' </summary>
    Sub New()
        arrAuthcapialMaster = New List(Of EntityPChild)()
        objAuthcapialMaster = New EntityPChild()
        DataAuthcapialMaster = New AuthcapialMaster()
    End Sub

    ''' <summary>
    ''' Call this after AddAuthcapialMaster. It queues the current child with its attached master,
    ''' then starts a new empty child.
    ''' </summary>
    Public Sub AddAuthCapital()
        arrAuthcapialMaster.Add(objAuthcapialMaster)
        objAuthcapialMaster = New EntityPChild()
    End Sub
    ''' <summary>
    ''' Attaches the filled master to the current child, then starts a new master for the next
    ''' entry.
    ''' </summary>
    Public Sub AddAuthcapialMaster()
        objAuthcapialMaster.Parents = DataAuthcapialMaster
        DataAuthcapialMaster = New AuthcapialMaster()
    End Sub

    ''' <summary>
    ''' The loop repeats only while returnValue is Cancel. Yes to the server prompt and then Yes to
    ''' the exit prompt ends it with No, and any other answer to the exit prompt exits the
    ''' application. Insert stays False when no call succeeds.
    ''' </summary>
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                dataObjClass = New W23ACDALC.GetRemotClassObject
                Try
                    Insert = dataObjClass.AuthCapital_DALC_Insert(arrAuthcapialMaster, webex, compId)
                Finally
                    dataObjClass.Dispose()
                End Try
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, "Insert")
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
    End Function

    ''' <summary>
    ''' Returns Nothing, not an empty DataSet, when the loop ends without a successful call, because
    ''' GetDataList is never assigned.
    ''' </summary>
    Public Function GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Do
            Try
                dataObjClass = New GetRemotClassObject
                Try
                    GetDataList = dataObjClass.AuthcapialMaster_DALC_GetDataList(compId, webex)
                Finally
                    dataObjClass.Dispose()
                End Try
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, FormatDataReadExMsg())
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
    End Function

    ''' <summary>
    ''' Sends the Id with the category name to the existence check. It returns False when no call
    ''' succeeds.
    ''' </summary>
    Public Function IsExistShareCategory(ByVal ShareCategory As String, ByVal Id As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                dataObjClass = New GetRemotClassObject
                Try
                    IsExistShareCategory = dataObjClass.AuthcapialMaster_DALC_IsExistShareCategory(ShareCategory, Id, compId, webex)
                Finally
                    dataObjClass.Dispose()
                End Try
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, FormatDbExptnMsg())
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel

    End Function


End Class
