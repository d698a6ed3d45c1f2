Imports System.Net.Sockets
Imports System.Windows.Forms
Imports BrasatiaException
Imports W23ACDALC
Imports W23ACEntity

''' <summary>
''' Created Date		: 03-jan-2011
''' Documentation		: Class For WordUtility_BLL And Its Operations
''' </summary>
''' <remarks></remarks>
Partial Public Class WordUtility_BLL
    Inherits bll_UtilFunction
    
#Region "Variables"
    '====================================================
    ' Variables
    '====================================================
    Dim rv As DialogResult
    '' Added On 28 Dec 2010
    '   Added Functions called fromm the Word Template Gemerator	
    Public Data_TemplateMas As New TemplateMas
    ''' <summary>
    ''' Data_TempNodeData and the other public Data_ fields are staging records. A caller fills one,
    ''' then calls the matching Add method to queue it. After that it fills the fresh instance that
    ''' the Add method puts in the field's place.
    ''' </summary>
    Public Data_TempNodeData As New TempNodeData
    Public Data_NodeTagData As New NodeTagData
    Public Data_ResolutionTypeMas As New ResolutionTypeMas
    Public Data_ResolutionMas As New ResolutionMas
    ''' <summary>
    ''' The format setting and designer staging records are qualified with W23ACEntity, the same
    ''' imported namespace as the other entities. They follow the same fill-then-Add pattern as the
    ''' records above.
    ''' </summary>
    Public Data_FormatSettingMas As New W23ACEntity.FormatSettingMas
    Public Data_DesignerMas As New W23ACEntity.DesignerMas


    ''' <summary>
    ''' These queues hold staged records until an insert method sends them. The methods here only
    ''' append to them. Each insert passes its whole list in one remote call, so every record added
    ''' since this instance was made goes together.
    ''' </summary>
    Dim List_DesignerMas As New ArrayList
    Dim List_FormatSettingMas As New ArrayList
    Dim List_TemplateMas As New ArrayList
    Dim List_TempNodeData As New ArrayList
    Dim List_NodeTagData As New ArrayList
    Dim List_ResolutionTypeMas As New ArrayList
    Dim List_ResolutionMas As New ArrayList


    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Most methods put a new remote proxy in this field on every attempt. GetTemplate,
    ''' GetTemplateMasterlist, GetTemplateMasterdata, GetTemplateMasterBoardMeeting,
    ''' GetDataFormatSetting and Insert_DesignerMas declare a local of the same name instead, and
    ''' that local shadows this field.
    ''' </summary>
    Dim objGetRemotClassObject As GetRemotClassObject

#End Region

#Region "Add Function"
    ''' <summary>
    ''' Appends the current Data_TemplateMas to List_TemplateMas and replaces the field with a new
    ''' instance. Edits made after this call reach a new record rather than the queued one.
    ''' InsertTemplate and InsertTemplateWithNode read only the list, so a record must pass through
    ''' here before either of them sends it.
    ''' </summary>
    Public Sub AddTemplateMas()
        '   Updated On 14 Dec 2010
        Dim iReturn As Integer
        ' ArrayList.Add returns the zero-based index at which the record landed, for example 2 for
        ' the third template queued on this instance.
        iReturn = List_TemplateMas.Add(Data_TemplateMas)
        Data_TemplateMas = New TemplateMas
    End Sub
    ''' <summary>
    ''' Same queue-and-replace step for template nodes. InsertTemplateNode, InsertTemplateNodeBM and
    ''' InsertTemplateWithNode all read List_TempNodeData.
    ''' </summary>
    Public Sub AddTempNodeData()
        '   Updated On 14 Dec 2010
        Dim iReturn As Integer
        iReturn = List_TempNodeData.Add(Data_TempNodeData)
        Data_TempNodeData = New TempNodeData

    End Sub
    ''' <summary>
    ''' Queues the current tag record. Both InsertNodeTagData and InsertNodeTagDataComp send the
    ''' whole List_NodeTagData built up here.
    ''' </summary>
    Public Sub AddNodeTagData()
        '   Updated On 14 Dec 2010
        Dim iReturn As Integer
        iReturn = List_NodeTagData.Add(Data_NodeTagData)
        Data_NodeTagData = New NodeTagData

    End Sub
    ''' <summary>
    ''' Queues the current resolution type for InsertResolutionTypeMaster and starts a fresh one in
    ''' its place.
    ''' </summary>
    Public Sub AddResolutionTypeMas()
        '   Updated On 14 Dec 2010
        Dim iReturn As Integer
        iReturn = List_ResolutionTypeMas.Add(Data_ResolutionTypeMas)
        Data_ResolutionTypeMas = New ResolutionTypeMas

    End Sub
    ''' <summary>
    ''' Queues the current resolution for InsertResolutionMas and starts a fresh one in its place.
    ''' </summary>
    Public Sub AddResolutionMas()
        '   Updated On 14 Dec 2010
        Dim iReturn As Integer
        iReturn = List_ResolutionMas.Add(Data_ResolutionMas)
        Data_ResolutionMas = New ResolutionMas

    End Sub
    ''' <summary>
    ''' Queues the current format setting for InsertFormatSetting. Unlike the other Add methods, it
    ''' does not capture the index that ArrayList.Add returns.
    ''' </summary>
    Public Sub AddFormatSettingMasList()
        '	Updated On: 23 March 2011
        'added format setting list 
        List_FormatSettingMas.Add(Data_FormatSettingMas)
        Data_FormatSettingMas = New W23ACEntity.FormatSettingMas
    End Sub


#End Region

#Region "Template Functions"

    ''' <summary>
    ''' Sends every queued template to the data layer in one call and returns the data layer's
    ''' integer result. On a SocketException the user is asked about the server connection and then
    ''' about exiting. On any other exception an error message is shown and the result keeps its
    ''' default of 0, unless an earlier attempt had already assigned it.
    ''' </summary>
    Public Function InsertTemplate(ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim iRetValue As Integer
        ' The loop repeats only while rv holds Retry, as set by the dialogs below on a failed
        ' attempt.
        Do
            Try

                ' A fresh proxy is created for each attempt. It is disposed in the Finally block,
                ' whether the remote call returns normally or throws.
                objGetRemotClassObject = New GetRemotClassObject
                ' webexception is passed ByRef so the data layer's call can set error details that
                ' the caller then reads.
                iRetValue = objGetRemotClassObject.WordUtility_DALC_InsertTemplate(List_TemplateMas, webexception)
                Exit Do
            Catch ex As SocketException
                ' The server-connection dialog's answer is stored in rv. It feeds the loop
                ' condition directly whenever the nested exit prompt is not shown.
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Cancel Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                        Continue Do
                    Else
                        ' Reached for any answer to the exit prompt other than No.
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer is stored in rv, so it decides whether the loop runs
                ' again.
                rv = Me.ShowMessageError(ex, Messages.Word_InsertTemplate)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Retry
        Return iRetValue
    End Function

    ''' <summary>
    ''' Deletes one template by id through the data layer and returns its Boolean result. The result
    ''' is False if no attempt completes. This loop repeats while rv is Cancel, not Retry.
    ''' </summary>
    Public Function DeleteTemplate(ByVal TempmasterId As Integer) As Boolean
        Dim iRetValue As Boolean
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                iRetValue = objGetRemotClassObject.WordUtility_DALC_DeleteTemplate(TempmasterId)
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                ' Only a Retry answer from the server dialog leads to the exit prompt here. Any
                ' other answer stays in rv and is tested by the loop condition.
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        ' Setting rv to OK makes the Cancel test false, so answering No to the
                        ' exit prompt ends the attempts and returns the current result.
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = ShowMessageError(ex, Messages.Word_DeleteTemplate)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
        Return iRetValue
    End Function

    ''' <summary>
    ''' Loads one template by id. ds starts as an empty DataSet, so if no attempt succeeds the
    ''' caller gets an empty DataSet rather than Nothing.
    ''' </summary>
    Public Function GetTemplate(ByVal TempmasterId As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objGetRemotClassObject As GetRemotClassObject = Nothing
            Try
                ' This local shadows the class field of the same name, so the proxy created here
                ' is not visible to any other method.
                objGetRemotClassObject = New GetRemotClassObject
                ds = objGetRemotClassObject.WordUtility_DALC_GetTemplate(TempmasterId)
                Exit Do
            Catch ex As SocketException
                rv = Me.ShowMessageSrvConn()
                ' Here the exit prompt follows an OK answer from the server dialog. A Retry answer
                ' is stored in rv and repeats the loop.
                If rv = Windows.Forms.DialogResult.OK Then
                    rv = Me.ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = Me.ShowMessageError(ex, Messages.Word_GetTemplate)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
            End Try
        Loop While rv = Windows.Forms.DialogResult.Retry
        Return ds
    End Function

    ''' <summary>
    ''' Loads the template master list with no filter. It has the same empty-DataSet fallback as
    ''' GetTemplate, but its loop repeats while rv is Cancel.
    ''' </summary>
    Public Function GetTemplateMasterlist() As DataSet
        Dim ds As New DataSet()
        Do
            Dim objGetRemotClassObject As GetRemotClassObject = Nothing
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ds = objGetRemotClassObject.WordUtility_DALC_GetTemplateMasterlist()
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = Me.ShowMessageError(ex, Messages.Word_GetTemplateMasterlist)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
        Return ds
    End Function
    ''' <summary>
    ''' Loads template master data for the given CompId. It returns an empty DataSet when no attempt
    ''' succeeds.
    ''' </summary>
    Public Function GetTemplateMasterdata(ByVal CompId As Integer) As DataSet
        Dim ds As New DataSet()
        Do
            Dim objGetRemotClassObject As GetRemotClassObject = Nothing
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ' CompId is passed straight through; nothing here checks it for zero or negative
                ' values.
                ds = objGetRemotClassObject.WordUtility_DALC_GetTemplateMasterdata(CompId)
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = Me.ShowMessageError(ex, Messages.Word_GetTemplateMasterData)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
        Return ds
    End Function
    ''' <summary>
    ''' Loads the board meeting templates. On failure the caller receives the empty DataSet created
    ''' below, and the loop repeats while rv is Retry.
    ''' </summary>
    Public Function GetTemplateMasterBoardMeeting() As DataSet
        ' For Board Meeting 18 Jan 2011
        Dim ds As New DataSet()
        Do
            Dim objGetRemotClassObject As GetRemotClassObject = Nothing
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ds = objGetRemotClassObject.WordUtility_DALC_GetTemplateMasterBoardMeeting()
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv <> Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer is stored in rv. After a non-socket failure the loop
                ' repeats only if that answer is Retry.
                rv = Me.ShowMessageError(ex, Messages.Word_GetTemplateBoardMeeting)

            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
            End Try
        Loop While rv = Windows.Forms.DialogResult.Retry
        Return ds
    End Function
    ''' <summary>
    ''' Inserts every queued template node and returns True when the data layer reports a value
    ''' above zero.
    ''' </summary>
    Public Function InsertTemplateNode(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim iRetValue As Boolean
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ' The comparison turns the numeric result into a Boolean. A result of 3 yields
                ' True, while 0 or any negative value yields False.
                iRetValue = (objGetRemotClassObject.WordUtility_DALC_InsertTemplateNode(List_TempNodeData, webexception)) > 0
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                ' Here the exit prompt follows a Cancel answer from the server dialog. A Retry
                ' answer stored in rv repeats the attempt.
                If rv = Windows.Forms.DialogResult.Cancel Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = ShowMessageError(ex, Messages.Word_InsertTemplateNode)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Retry
        Return iRetValue
    End Function
    ''' <summary>
    ''' Board meeting variant of InsertTemplateNode. It sends the same List_TempNodeData to a
    ''' different data-layer method and assigns that result straight to the Boolean, without the
    ''' &gt; 0 comparison.
    ''' </summary>
    Public Function InsertTemplateNodeBM(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim iRetValue As Boolean

        ' For Board Meeting 18 Jan 2011
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                iRetValue = objGetRemotClassObject.WordUtility_DALC_InsertTemplateNodeBM(List_TempNodeData, webexception)
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Storing the error dialog's answer in rv lets that answer decide whether the
                ' loop, which tests for Cancel, runs again.
                rv = ShowMessageError(ex, Messages.Word_InsertTemplateNode)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel

        Return iRetValue
    End Function

#End Region

#Region "Resolution Functions"
    ''' <summary>
    ''' Returns the data layer's in-use flag for a resolution master id. DeleteResolutionMas calls
    ''' this first and deletes only when it returns False.
    ''' </summary>
    Public Function CheckResolutionMasterInUse(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim iRetValue As Boolean = True
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject

                ' webexception is passed ByRef here as well, so the check can report its own error
                ' details to the same object the caller later inspects.
                iRetValue = objGetRemotClassObject.WordUtility_DALC_CheckResolutionMasterInUse(Id, webexception)
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer goes into rv, so it decides whether another check
                ' attempt is made.
                rv = ShowMessageError(ex, Messages.Word_CheckResolutionMasterInUse)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
        Return iRetValue
    End Function
    ''' <summary>
    ''' Inserts all queued node tag records. It returns True when the data layer's numeric result is
    ''' above zero, for example True for 5 and False for 0.
    ''' </summary>
    Public Function InsertNodeTagData(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim iRetValue As Boolean
        Do
            Try


                objGetRemotClassObject = New GetRemotClassObject
                iRetValue = (objGetRemotClassObject.WordUtility_DALC_InsertTemplateNodeTagData(List_NodeTagData, webexception)) > 0
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The answer from the error dialog is kept in rv and compared with Cancel to
                ' choose between another attempt and returning.
                rv = Me.ShowMessageError(ex, Messages.Word_InsertNodeTagData)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
        Return iRetValue
    End Function
    ''' <summary>
    ''' Same as InsertNodeTagData, but it also passes CompId to the data layer. In this signature
    ''' webexception comes first and the id second, the reverse of the Check and Delete methods.
    ''' </summary>
    Public Function InsertNodeTagDataComp(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim iRetValue As Boolean
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                iRetValue = (objGetRemotClassObject.WordUtility_DALC_InsertTemplateNodeTagDataComp(List_NodeTagData, webexception, CompId)) > 0
                Exit Do
            Catch ex As SocketException
                rv = Me.ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = Me.ShowMessageError(ex, Messages.Word_InsertNodeTagDataComp)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
        Return iRetValue
    End Function
    ''' <summary>
    ''' Loads the tags of one template node. ds is declared without New, so if no attempt succeeds
    ''' this returns Nothing, and callers must test for that before reading tables.
    ''' </summary>
    Public Function GetNodeTagData(ByVal TempNodeId As Integer) As DataSet
        Dim ds As DataSet
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ds = objGetRemotClassObject.WordUtility_DALC_GetNodeTagData(TempNodeId)
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = Me.ShowMessageError(ex, Messages.Word_GetNodeTagData)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
        Return ds
    End Function

    ''' <summary>
    ''' Sends every queued resolution type and returns the data layer's integer result. The result
    ''' is 0 when no attempt completes.
    ''' </summary>
    Public Function InsertResolutionTypeMaster(ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim iRetValue As Integer
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                iRetValue = objGetRemotClassObject.WordUtility_DALC_InsertResolutionType(List_ResolutionTypeMas, webexception)
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Keeping the error dialog's answer in rv ties the next attempt to that answer
                ' rather than to an earlier value.
                rv = Me.ShowMessageError(ex, Messages.Word_InsertResolutionTypeMaster)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel

        Return iRetValue
    End Function
    ''' <summary>
    ''' Loads all resolution types. Like GetNodeTagData, it returns Nothing when no attempt
    ''' succeeds.
    ''' </summary>
    Public Function GetResolutionTypeMas() As DataSet
        Dim ds As DataSet
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ds = objGetRemotClassObject.WordUtility_DALC_GetResolutionTypeMas()
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = Me.ShowMessageError(ex, Messages.Word_GetResolutionTypeMas)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
        Return ds
    End Function

    ''' <summary>
    ''' Returns the data layer's in-use flag for a resolution type id. DeleteResolutionType relies
    ''' on this flag to decide whether to delete at all.
    ''' </summary>
    Public Function CheckResolutionTypeInUse(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim iRetValue As Boolean = True
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ' The data-layer result is used as the method's answer unchanged; when no attempt
                ' completes, the answer stays True, so the type is not deleted unchecked.
                iRetValue = objGetRemotClassObject.WordUtility_DALC_CheckResolutionTypeInUse(Id, webexception)
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer is stored in rv and tested against Cancel by the loop
                ' below.
                rv = ShowMessageError(ex, Messages.Word_CheckResolutionTypeInUse)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
        Return iRetValue
    End Function
    ''' <summary>
    ''' Deletes a resolution type only when CheckResolutionTypeInUse returns False. Otherwise it
    ''' returns False and fills webexception with a message, without making the delete call.
    ''' </summary>
    Public Function DeleteResolutionType(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim iRetValue As Boolean
        ' The check runs its own dialog loop before this one and can leave a new value in the
        ' shared rv field before the delete loop starts.
        If CheckResolutionTypeInUse(Id, webexception) = False Then
            Do
                Try
                    objGetRemotClassObject = New GetRemotClassObject
                    iRetValue = objGetRemotClassObject.WordUtility_DALC_DeleteResolutionType(Id, webexception)
                    Exit Do
                Catch ex As SocketException
                    rv = ShowMessageSrvConn()
                    If rv = Windows.Forms.DialogResult.Retry Then
                        rv = ShowMessageExit()
                        If rv = Windows.Forms.DialogResult.No Then
                            rv = Windows.Forms.DialogResult.OK
                        Else
                            ExitApplication()
                        End If
                    End If
                Catch ex As Exception
                    rv = ShowMessageError(ex, Messages.Word_DeleteResolutionType)
                Finally
                    If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                    objGetRemotClassObject = Nothing
                End Try
            Loop While rv = Windows.Forms.DialogResult.Cancel
        Else
            ' webexception must already refer to an object here, because its Message and
            ' DatabaseError are set directly.
            iRetValue = False
            webexception.Message = Messages.MessagePopupHead
            webexception.DatabaseError = Messages.Word_CheckResolutionMasInUse
        End If
        Return iRetValue
    End Function
    ''' <summary>
    ''' Sends every queued resolution and returns the data layer's integer result. It returns 0 when
    ''' no attempt completes.
    ''' </summary>
    Public Function InsertResolutionMas(ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim iRetValue As Integer
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                iRetValue = objGetRemotClassObject.WordUtility_DALC_InsertResolutionMas(List_ResolutionMas, webexception)
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = Me.ShowMessageError(ex, Messages.Word_InsertResolutionMaster)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
        Return iRetValue
    End Function

    ''' <summary>
    ''' Loads all resolutions. It returns Nothing when no attempt succeeds, because ds is never
    ''' given a starting DataSet.
    ''' </summary>
    Public Function GetResolutionMas() As DataSet
        Dim ds As DataSet
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ds = objGetRemotClassObject.WordUtility_DALC_GetResolutionMas()
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = Me.ShowMessageError(ex, Messages.Word_GetResolutionMasterlist)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
        Return ds
    End Function
    ''' <summary>
    ''' Loads one resolution by ID. Unlike its neighbours, this loop repeats while rv is Retry.
    ''' </summary>
    Public Function GetResolutionMasById(ByVal ID As Integer) As DataSet
        Dim ds As DataSet
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ds = objGetRemotClassObject.WordUtility_DALC_GetResolutionMasById(ID)
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv <> Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = ShowMessageError(ex, Messages.Word_GetResolutionMasById)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Retry
        Return ds
    End Function
    ''' <summary>
    ''' Deletes a resolution only when CheckResolutionMasterInUse returns False. When the resolution
    ''' is in use, the method returns False and sets webexception's Message and DatabaseError
    ''' without a remote delete call.
    ''' </summary>
    Public Function DeleteResolutionMas(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim iRetValue As Boolean
        If CheckResolutionMasterInUse(Id, webexception) = False Then
            Do
                Try
                    objGetRemotClassObject = New GetRemotClassObject
                    iRetValue = objGetRemotClassObject.WordUtility_DALC_DeleteResolutionMas(Id, webexception)
                    Exit Do
                Catch ex As SocketException
                    rv = ShowMessageSrvConn()
                    If rv <> Windows.Forms.DialogResult.Retry Then
                        rv = ShowMessageExit()
                        If rv = Windows.Forms.DialogResult.No Then
                            rv = Windows.Forms.DialogResult.OK
                        Else
                            ExitApplication()
                        End If
                    End If
                Catch ex As Exception
                    rv = Me.ShowMessageError(ex, Messages.Word_DeleteResolutionType)
                Finally
                    If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                    objGetRemotClassObject = Nothing
                End Try
            Loop While rv = Windows.Forms.DialogResult.Retry
        Else
            ' This in-use response mirrors DeleteResolutionType's, so a caller can show
            ' webexception.DatabaseError in the same way for either case.
            iRetValue = False
            webexception.Message = Messages.MessagePopupHead
            webexception.DatabaseError = Messages.Word_CheckResolutionMasInUse
        End If
        Return iRetValue
    End Function
    ''' <summary>
    ''' Sends the queued templates and template nodes together and returns the data layer's integer
    ''' result. Records must have been queued through AddTemplateMas and AddTempNodeData beforehand.
    ''' </summary>
    Public Function InsertTemplateWithNode(ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim iRetValue As Integer
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ' Both lists go in one remote call, so the data layer receives the templates and
                ' their nodes together rather than through separate InsertTemplate and
                ' InsertTemplateNode calls.
                iRetValue = objGetRemotClassObject.WordUtility_DALC_InsertTemplateWithNode(List_TemplateMas, List_TempNodeData, webexception)
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = Me.ShowMessageError(ex, Messages.Word_InsertTemplateWithNode)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
        Return iRetValue
    End Function

    '' Added on 28 March 2011
    ''this function inserts format setting of resolution document
    Public Function InsertFormatSetting(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Status stays False unless the remote call returns. Every format setting queued through
        ' AddFormatSettingMasList is sent as one list.
        Dim Status As Boolean
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                Status = objGetRemotClassObject.WordUtility_DALC_InsertFormatSetting(List_FormatSettingMas, webexception)
                Exit Do

            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv <> Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer is stored in rv, and this loop repeats only while rv
                ' is Retry.
                rv = ShowMessageError(ex, Messages.Word_InsertFormatSetting)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try

        Loop While rv = Windows.Forms.DialogResult.Retry
        Return Status
    End Function

    '' Added on 28 March 2011
    ''this function gets format setting info
    Public Function GetDataFormatSetting() As DataSet
        ' Declared As New DataSet, so a failed fetch returns an empty DataSet. The local proxy
        ' declared below shadows the class field.
        Dim ds As New DataSet
        Do
            Dim objGetRemotClassObject As GetRemotClassObject = Nothing
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ds = objGetRemotClassObject.WordUtility_DALC_GetDataFormatSetting()
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = Me.ShowMessageError(ex, Messages.Word_GetDataFormatSetting)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel

        Return ds
    End Function

    ''created on 11th march 2012
    Public Sub AddDesignerMaster()
        ' Queues the current designer record for Insert_DesignerMas, then replaces the field so
        ' the next designer starts from a new instance.
        List_DesignerMas.Add(Data_DesignerMas)
        Data_DesignerMas = New W23ACEntity.DesignerMas
    End Sub


    ''created on 11th march 2012
    ''Insert the word template designer detail into the database. 
    Public Function Insert_DesignerMas(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' IsDone stays False unless the remote call returns. Every designer queued since this
        ' instance was created is sent in the one call.
        Dim IsDone As Boolean
        Do
            Dim objGetRemotClassObject As GetRemotClassObject = Nothing
            Try
                objGetRemotClassObject = New GetRemotClassObject
                IsDone = objGetRemotClassObject.WordUtility_DALC_Insert_DesignerMas(List_DesignerMas, webexception)
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv <> Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                rv = ShowMessageError(ex, Messages.Word_InsertDesigner)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
            End Try
        Loop While rv = Windows.Forms.DialogResult.Retry
        Return IsDone
    End Function

    ''created on 12th march 2012
    ''Fetch the designers of letter
    Public Function GetDesignerData() As DataSet
        ' The result is assigned to the function name, which VB treats as the implicit return
        ' variable. If no attempt succeeds, the function returns Nothing.
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                GetDesignerData = objGetRemotClassObject.WordUtility_DALC_GetDesignerData()
                Exit Do
            Catch ex As SocketException
                rv = ShowMessageSrvConn()
                If rv = Windows.Forms.DialogResult.Retry Then
                    rv = ShowMessageExit()
                    If rv = Windows.Forms.DialogResult.No Then
                        rv = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer is kept in rv and decides whether the loop repeats.
                rv = Me.ShowMessageError(ex, Messages.Word_GetDesigner)
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While rv = Windows.Forms.DialogResult.Cancel
    End Function

#End Region

End Class
