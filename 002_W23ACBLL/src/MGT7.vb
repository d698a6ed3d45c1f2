Imports System.Windows.Forms
Imports BrasatiaException
Imports W23ACEntity
Imports W23ACDALC

''' <summary>
''' Stages return sections as EntityPChild wrappers in a private list until Insert sends them in
''' one remote call, and wraps each load or delete in the same retry loop. A socket failure asks
''' whether to retry, then whether to exit; any other exception shows an error message. Methods
''' that return through their own name give the type's default (False or Nothing) when the
''' remote call fails and the loop ends.
''' </summary>
Public Class MGT7
    Inherits bll_UtilFunction

#Region " Global "
#End Region

#Region "PRIVATE USE ONLY"
    ''' <summary>
    ''' Last prompt answer, shared by every retry loop in this class; each Loop While tests it
    ''' after a socket failure has set it.
    ''' </summary>
    Private msgResult As DialogResult
    Private errorLog As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Replaced by a new GetRemotClassObject on every attempt and disposed after every attempt,
    ''' whether or not the call threw.
    ''' </summary>
    Private remoteObj As GetRemotClassObject
    ''' <summary>
    ''' Wrappers committed by the Add methods, in call order; Insert sends the whole list and
    ''' does not empty it.
    ''' </summary>
    Private entityList As New List(Of EntityPChild)
    ''' <summary>
    ''' Filled by GetRecord and read by Load_MGT7DataInTextBox, so GetRecord must run first; it
    ''' starts empty, so the loader does nothing before then.
    ''' </summary>
    Private mgt7List As New List(Of FormMGT7)
    Private fiiDtlList As New List(Of FormMGT7_FIIdtl)
#End Region

#Region "PUBLIC USE ONLY"
    ''' <summary>
    ''' Wrapper under construction; the Add methods set its Parents or Childs from the section
    ''' fields below, and the committing ones add it to entityList and replace it.
    ''' </summary>
    Public DataPEFormMGT7 As New EntityPChild
    Public DataFormMGT7 As New FormMGT7
    Public DataFormMGT7_FIIdtl As New FormMGT7_FIIdtl
    Public DataSharedetais_MGT_7 As New Sharedetais_MGT_7
    Public DataSecuDetailMGT7 As New SecuDetailMGT7
    Public DataDebentureTransfer As New DebentureTransfer
    Public Data_GeneralInfo As New GeneralInformationNew
#End Region

#Region " Save Data "
    ''' <summary>
    ''' Fill DataDebentureTransfer first; this sets it as the parent, commits the wrapper, and
    ''' renews both entity and wrapper so the next entry starts from new objects.
    ''' </summary>
    Public Sub AddDebentureTransfer()
        DataPEFormMGT7.Parents = DataDebentureTransfer
        DataDebentureTransfer = New DebentureTransfer
        entityList.Add(DataPEFormMGT7)
        DataPEFormMGT7 = New EntityPChild
    End Sub

    ''' <summary>
    ''' Same commit pattern as AddDebentureTransfer, for Data_GeneralInfo.
    ''' </summary>
    Public Sub AddGenralInfoTransfer()
        DataPEFormMGT7.Parents = Data_GeneralInfo
        Data_GeneralInfo = New GeneralInformationNew
        entityList.Add(DataPEFormMGT7)
        DataPEFormMGT7 = New EntityPChild
    End Sub

    Public Sub AddDataSecurites()
        'Shares and Securities
        DataPEFormMGT7.Parents = DataSecuDetailMGT7
        DataSecuDetailMGT7 = New SecuDetailMGT7
        entityList.Add(DataPEFormMGT7)
        DataPEFormMGT7 = New EntityPChild
    End Sub

    ''' <summary>
    ''' Commits the wrapper without setting Parents, so the parent from AddMasterFormMGT7 and
    ''' children from AddChildShareDetailsFormMGT7 go as one entry.
    ''' </summary>
    Public Sub AddShareDetailsFormMGT7()
        entityList.Add(DataPEFormMGT7)
        DataPEFormMGT7 = New EntityPChild
    End Sub

    ''' <summary>
    ''' Commits DataSharedetais_MGT_7 as parent together with any children already added by
    ''' AddChildShareDetailsFormMGT7.
    ''' </summary>
    Public Sub AddMasterShareDetailsFormMGT7()
        DataPEFormMGT7.Parents = DataSharedetais_MGT_7
        entityList.Add(DataPEFormMGT7)
        DataSharedetais_MGT_7 = New Sharedetais_MGT_7
        DataPEFormMGT7 = New EntityPChild
    End Sub

    ''' <summary>
    ''' Appends the filled DataFormMGT7 to Childs and renews it but does not commit; the
    ''' children travel with whichever Add method next commits this wrapper.
    ''' </summary>
    Public Sub AddChildShareDetailsFormMGT7()
        DataPEFormMGT7.Childs.Add(DataFormMGT7)
        DataFormMGT7 = New FormMGT7
    End Sub

    ''' <summary>
    ''' Sets the parent without committing, so children and a later commit can follow under it.
    ''' </summary>
    Public Sub AddMasterFormMGT7()
        DataPEFormMGT7.Parents = DataFormMGT7
        DataFormMGT7 = New FormMGT7
    End Sub

    ''' <summary>
    ''' Sets DataFormMGT7 as parent and commits in one step, unlike AddMasterFormMGT7.
    ''' </summary>
    Public Sub AddDataFormMGT7()
        DataPEFormMGT7.Parents = DataFormMGT7
        DataFormMGT7 = New FormMGT7
        entityList.Add(DataPEFormMGT7)
        DataPEFormMGT7 = New EntityPChild
    End Sub

    Public Sub AddDataFormMGT7_FIIdtl()
        DataPEFormMGT7.Parents = DataFormMGT7_FIIdtl
        DataFormMGT7_FIIdtl = New FormMGT7_FIIdtl
        entityList.Add(DataPEFormMGT7)
        DataPEFormMGT7 = New EntityPChild
    End Sub
#End Region

#Region " Save Data "
    ''' <summary>
    ''' Sends every staged wrapper for compId and returns the service's Boolean.
    ''' </summary>
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                remoteObj = New GetRemotClassObject
                Insert = remoteObj.FormMGT7_DALC_Insert(entityList, webex, compId)
            Catch ex As System.Net.Sockets.SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Cancel Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Cancel Then
                        msgResult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
                ' Continue Do jumps to the Loop While test, so the call repeats only while
                ' msgResult is Retry.
                Continue Do
            Catch ex As Exception
                Dim result As DialogResult = ShowMessageError(ex, appMsg(msg_Err_SaveData))
                Exit Do
            Finally
                If remoteObj IsNot Nothing Then remoteObj.Dispose()
                remoteObj = Nothing
            End Try
            Exit Do
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
#End Region

#Region " List MGT7 Data "
    ''' <summary>
    ''' No retry loop here: any exception copies its message into webex and the method returns
    ''' mgt7List as it stood before the call, empty on first use.
    ''' </summary>
    Public Function GetRecord(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As List(Of FormMGT7)
        Try
            remoteObj = New GetRemotClassObject
            mgt7List = remoteObj.FormMGT7_DALC_GetRecord(compId, webex, fiiDtlList)
        Catch ex As Exception
            webex.Message = ex.Message
        Finally
            If remoteObj IsNot Nothing Then remoteObj.Dispose()
            remoteObj = Nothing
        End Try
        Return mgt7List
    End Function

#End Region

#Region "Load List Of MGT 7 Data"
    Public Function GetDataFormMGT17(ByVal FYear As Integer, ByRef webex As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As DataSet
        Do
            Try
                remoteObj = New GetRemotClassObject
                GetDataFormMGT17 = remoteObj.FormMGT7_DALCGetDataFormMGT17(FYear, webex, CompId)
            Catch ex As System.Net.Sockets.SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Cancel Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Cancel Then
                        msgResult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
                Continue Do
            Catch ex As Exception
                Call ShowMessageError(ex, appMsg(msg_err_GetData))
                Exit Do
            Finally
                If remoteObj IsNot Nothing Then remoteObj.Dispose()
                remoteObj = Nothing
            End Try
            Exit Do
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns isSuccess, True once the remote delete returns without throwing; the Return
    ''' replaces the Boolean assigned to the function name, so the service's own result does not
    ''' reach the caller.
    ''' </summary>
    Public Function deleteGetDataFormMGT17(ByVal FYear As Integer, ByRef webex As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim isSuccess As Boolean = False
        Do
            Try
                remoteObj = New GetRemotClassObject
                deleteGetDataFormMGT17 = remoteObj.FormMGT7_DALCdeletGetDataFormMGT17(FYear, webex, CompId)
                isSuccess = True
            Catch ex As System.Net.Sockets.SocketException
                isSuccess = False
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Cancel Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Cancel Then
                        msgResult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
                Continue Do
            Catch ex As Exception
                Dim result As DialogResult = ShowMessageError(ex, appMsg(msg_err_DeleteData))
                Exit Do
            Finally
                If remoteObj IsNot Nothing Then remoteObj.Dispose()
                remoteObj = Nothing
            End Try
            Exit Do
        Loop While msgResult = Windows.Forms.DialogResult.Retry
        Return isSuccess
    End Function

    ''' <summary>
    ''' Same loop and result rules as GetDataFormMGT17.
    ''' </summary>
    Public Function GetDataInvestMGT17(ByVal FYear As Integer, ByRef webex As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As DataSet
        Do
            Try
                remoteObj = New GetRemotClassObject
                GetDataInvestMGT17 = remoteObj.FormMGT7_DALCGetDataInvestMGT17(FYear, webex, CompId)
            Catch ex As System.Net.Sockets.SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Cancel Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Cancel Then
                        msgResult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
                Continue Do
            Catch ex As Exception
                Call ShowMessageError(ex, appMsg(msg_err_GetData))
                Exit Do
            Finally
                If remoteObj IsNot Nothing Then remoteObj.Dispose()
                remoteObj = Nothing
            End Try
            Exit Do
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function

#End Region

#Region "Load Debenture"
    ''' <summary>
    ''' Takes no webex, so failures are reported only through the message box; _frmtype defaults
    ''' to the empty string and is passed through.
    ''' </summary>
    Public Function GetDataDebenture(ByVal CompId As Integer, ByVal FYear As Integer, Optional ByVal _frmtype As String = "") As DataSet
        Do
            Try
                remoteObj = New GetRemotClassObject
                GetDataDebenture = remoteObj.FormAdd_DALC_getDebenture(CompId, FYear, _frmtype)
            Catch ex As Net.Sockets.SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Cancel Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Cancel Then
                        msgResult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
                Continue Do
            Catch ex As Exception
                Dim result As DialogResult = ShowMessageError(ex, appMsg(msg_err_GetData))
                Exit Do
            Finally
                If remoteObj IsNot Nothing Then remoteObj.Dispose()
                remoteObj = Nothing
            End Try
            Exit Do
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
#End Region

#Region "Export Text Box Data"
    ''' <summary>
    ''' Copies DataInput and Id of the first record whose Id equals Val(TagId) into the box;
    ''' with no match, or an empty or Nothing list, the box is left as it is.
    ''' </summary>
    Public Sub Load_MGT7DataInTextBox(ByVal TagId As String, ByVal Txt As TextBox)
        If Not mgt7List Is Nothing Then
            If mgt7List.Count > 0 Then
                ' Val reads leading digits: a tag of "12" or "12abc" matches Id 12, and an
                ' empty tag matches Id 0.
                Dim MGT7 = From tblMGT7 In mgt7List Where tblMGT7.Id = Val(TagId) Select tblMGT7
                For Each DataFormMGT7 As FormMGT7 In MGT7
                    Txt.Text = DataFormMGT7.DataInput
                    Txt.Tag = DataFormMGT7.Id
                    Exit For
                Next
            End If
        End If
    End Sub
#End Region

#Region "Remove Debenture"
    ''' <summary>
    ''' The Boolean isSuccess is returned as Integer, and CInt(True) is -1, so callers get -1
    ''' after a delete that did not throw and 0 otherwise.
    ''' </summary>
    Public Function DeleteFrom_Debenture(ByVal FYear As Integer, ByRef webex As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Integer
        Dim isSuccess As Boolean = False
        Do
            Try
                remoteObj = New GetRemotClassObject
                DeleteFrom_Debenture = remoteObj.FormMGT7_DALC_DeleteFrom_Debenture(FYear, webex, CompId)
                isSuccess = True
            Catch ex As System.Net.Sockets.SocketException
                isSuccess = False
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Cancel Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Cancel Then
                        msgResult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
                Continue Do
            Catch ex As Exception
                ShowMessageError(ex, appMsg(msg_err_DeleteData))
                Exit Do
            Finally
                If remoteObj IsNot Nothing Then remoteObj.Dispose()
                remoteObj = Nothing
            End Try
            Exit Do
        Loop While msgResult = Windows.Forms.DialogResult.Retry
        Return isSuccess
    End Function
#End Region

#Region "Remove Debenture By particular Id"
    ''' <summary>
    ''' ks_IdList goes to the service as one string; the result follows the same -1 or 0 rule as
    ''' DeleteFrom_Debenture.
    ''' </summary>
    Public Function Delete_DebentureById(ByVal ks_IdList As String, ByVal FYear As Integer, ByRef webex As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Integer
        Dim isSuccess As Boolean = False
        Do
            Try
                remoteObj = New GetRemotClassObject
                Delete_DebentureById = remoteObj.FormMGT7_DALC_Delete_DebentureById(ks_IdList, FYear, webex, CompId)
                isSuccess = True
            Catch ex As System.Net.Sockets.SocketException
                isSuccess = False
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Cancel Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Cancel Then
                        msgResult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
                Continue Do
            Catch ex As Exception
                Dim result As DialogResult = ShowMessageError(ex, appMsg(msg_err_DeleteData))
                Exit Do
            Finally
                If remoteObj IsNot Nothing Then remoteObj.Dispose()
                remoteObj = Nothing
            End Try
            Exit Do
        Loop While msgResult = Windows.Forms.DialogResult.Retry
        Return isSuccess
    End Function
#End Region

End Class
