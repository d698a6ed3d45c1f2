Imports System.Data
Imports System.Windows.Forms
Imports W23ACDALC
Imports W23ACEntity
Imports BrasatiaException

''' <summary>
''' Holds one editing object per record kind in public fields for the form to fill and queues
''' finished objects in private lists. Insert sends all the lists to the remote service in one
''' call. The read functions load data sets through the same remote object type, and every
''' remote call shares one prompt-and-loop pattern for socket failures.
''' </summary>
Public Class Form1_BLL
    Inherits bll_UtilFunction



#Region "Fields"

    ''' <summary>
    ''' Last dialog answer. Every remote method below tests only this value in its Do loop
    ''' condition, and because it is a field it keeps its value from one call to the next.
    ''' </summary>
    Private msgResult As DialogResult
    ''' <summary>
    ''' These four public objects are the buffers the caller fills field by field. Each Add
    ''' method queues the current object and then swaps in a new one.
    ''' </summary>
    Public Data_Form1 As Form1
    Public Data_Form1_Promoters As Form1_DtlsOfPromoters
    Public Data_Form1_Articles As Form1_DtlsOfArticles
    Public Data_Form1_2 As Form1_tbl2
    ''' <summary>
    ''' Insert reads these queues. Nothing in this class ever clears them, so a second Insert on
    ''' the same instance sends the earlier records again along with any new ones.
    ''' </summary>
    Private aList_Form1 As ArrayList
    Private aList_Form1_ArtCatList As ArrayList
    Private aList_Form1_Promoters As ArrayList
    Private aList_Form1_Articles As ArrayList
    Private aList_Form1_2 As ArrayList
    ''' <summary>
    ''' Only Insert uses this remote object; the read functions each create a local instance
    ''' instead.
    ''' </summary>
    Private oDALC As GetRemotClassObject
    Private oWebException As BrasatiaException.BrasatiaException
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Starts every queue empty and every buffer as a fresh object, so the Add methods and
    ''' Insert never receive Nothing on first use.
    ''' </summary>
    Public Sub New()

        Me.aList_Form1_2 = New ArrayList
        Me.aList_Form1 = New ArrayList()
        Me.aList_Form1_Promoters = New ArrayList()
        Me.aList_Form1_Articles = New ArrayList()
        Me.aList_Form1_2 = New ArrayList

        Data_Form1 = New Form1()
        Data_Form1_Promoters = New Form1_DtlsOfPromoters
        Data_Form1_Articles = New Form1_DtlsOfArticles
        Data_Form1_2 = New Form1_tbl2()
    End Sub

#End Region

#Region "AddList"
    ''' <summary>
    ''' Queues the current Form1 object and then replaces the field. Later edits to Data_Form1
    ''' therefore cannot change the record already in the list. ArrayList.Add returns the
    ''' zero-based index, so the first record gives 0, not 1.
    ''' </summary>
    Public Sub AddForm1List()
        Dim List_Count As Integer = Me.aList_Form1.Add(Data_Form1)
        Data_Form1 = New Form1()
    End Sub
    ''' <summary>
    ''' Same queue-then-replace step for promoter rows, so each queued promoter is a separate
    ''' object.
    ''' </summary>
    Public Sub AddForm1_Promoters_List()
        Dim list_Count As Integer = Me.aList_Form1_Promoters.Add(Data_Form1_Promoters)
        Data_Form1_Promoters = New Form1_DtlsOfPromoters
    End Sub
    ''' <summary>
    ''' Same step for article rows; the new empty buffer is what the caller edits next.
    ''' </summary>
    Public Sub AddForm1_Articles_List()
        Me.aList_Form1_Articles.Add(Data_Form1_Articles)
        Data_Form1_Articles = New Form1_DtlsOfArticles
    End Sub

    ''' <summary>
    ''' Adds to the same articles list as AddForm1_Articles_List. Calling both for one record
    ''' queues that record once, then queues the fresh empty buffer created by the first call.
    ''' </summary>
    Public Sub alist_Form1_artcat()
        Dim List_Count As Integer = Me.aList_Form1_Articles.Add(Data_Form1_Articles)
        Data_Form1_Articles = New Form1_DtlsOfArticles
    End Sub

    ''' <summary>
    ''' Same step for the Form1_tbl2 rows that Insert sends first.
    ''' </summary>
    Public Sub AddForm1_2_List()
        Dim list_Count As Integer = Me.aList_Form1_2.Add(Data_Form1_2)
        Data_Form1_2 = New Form1_tbl2
    End Sub
#End Region

#Region "Methods"

    ''' <summary>
    ''' Sends every queued list and the promoter IDs to delete in one remote call, in this
    ''' order: tbl2 rows, articles, Form1, promoters. The result is returned through CInt.
    ''' webexception is passed ByRef so the service can hand an error object back to the caller.
    ''' If no call succeeds, Insert keeps the Integer default of 0.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException, _
                           ByVal Data_Form1_ID As Integer, ByVal aList_Promoter_DeletedID As ArrayList) As Integer

        Do
            Try
                ' A new remote object is created on each pass, so another attempt never reuses
                ' the object from the failed one.
                oDALC = New GetRemotClassObject
                ' The lists are passed as they stand, so anything queued through the Add
                ' methods before this point is included in the save.
                Insert = CInt(oDALC.Form1_Insert(Me.aList_Form1_2, Me.aList_Form1_Articles, Me.aList_Form1, Me.aList_Form1_Promoters, aList_Promoter_DeletedID, CompId, webexception))
                Exit Do
            Catch sockEx As System.Net.Sockets.SocketException
                msgResult = Me.ShowMessageSrvConn()
                ' Trace: answering Retry runs the loop again. Any other answer shows the exit
                ' prompt. Answering No sets msgResult to None, so the loop condition is false
                ' and Insert returns 0. Any other answer calls ExitApplication.
                If msgResult <> Windows.Forms.DialogResult.Retry Then
                    msgResult = Me.ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.No Then
                        msgResult = Windows.Forms.DialogResult.None
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                msgResult = Windows.Forms.DialogResult.None
                Me.ShowMessageError(ex, Messages.ErrorBll_Save)
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry

    End Function


    ''' <summary>
    ''' Loads the data set for a company and a form type string. The result starts as an empty
    ''' DataSet, so a failed attempt returns an empty set rather than Nothing.
    ''' </summary>
    Public Function GetData(ByVal Compid As Integer, ByVal _frmtype As String) As DataSet
        GetData = New DataSet
        Do
            ' Each attempt gets a local remote object, which is disposed when the attempt
            ' ends.
            Dim oDALC_NatOfBus As GetRemotClassObject = Nothing
            Try
                oDALC_NatOfBus = New GetRemotClassObject
                GetData = oDALC_NatOfBus.Form1_DALC_GetData(Compid, _frmtype)
                Exit Do
            Catch sockEx As System.Net.Sockets.SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult <> Windows.Forms.DialogResult.Retry Then
                    msgResult = Me.ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.No Then
                        msgResult = Windows.Forms.DialogResult.None
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                msgResult = Windows.Forms.DialogResult.None
                Me.ShowMessageError(ex, Messages.ErrorBll_GetDataResult)
            Finally
                If oDALC_NatOfBus IsNot Nothing Then oDALC_NatOfBus.Dispose()
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Loads the data for one record, chosen by masterId within company Compid. On failure the
    ''' empty DataSet made first is returned.
    ''' </summary>
    Public Function GetData_Form1(ByVal Compid As Integer, ByVal masterId As Integer) As DataSet
        GetData_Form1 = New DataSet
        Do
            Dim oDALC_NatOfBus As GetRemotClassObject = Nothing
            Try
                oDALC_NatOfBus = New GetRemotClassObject
                ' masterId goes to the service unchanged; this class does no check on it, for
                ' example for zero.
                GetData_Form1 = oDALC_NatOfBus.Form1_DALC_GetDataForForm1(Compid, masterId)
                Exit Do
            Catch sockEx As System.Net.Sockets.SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult <> Windows.Forms.DialogResult.Retry Then
                    msgResult = Me.ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.No Then
                        msgResult = Windows.Forms.DialogResult.None
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                msgResult = Windows.Forms.DialogResult.None
                Me.ShowMessageError(ex, Messages.ErrorBll_GetDataResult)
            Finally
                If oDALC_NatOfBus IsNot Nothing Then oDALC_NatOfBus.Dispose()
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads the record master data set for the company, with the same empty-set default and
    ''' the same prompt loop.
    ''' </summary>
    Public Function GetDataRecordMaster(ByVal Compid As Integer) As DataSet
        GetDataRecordMaster = New DataSet
        Do
            Dim oDALC_NatOfBus As GetRemotClassObject = Nothing
            Try
                oDALC_NatOfBus = New GetRemotClassObject
                ' The result replaces the empty default only after the remote call returns, so
                ' a socket error mid-call leaves the empty set in place.
                GetDataRecordMaster = oDALC_NatOfBus.Form1_DALC_GetDataRecordMaster(Compid)
                Exit Do
            Catch sockEx As System.Net.Sockets.SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult <> Windows.Forms.DialogResult.Retry Then
                    msgResult = Me.ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.No Then
                        msgResult = Windows.Forms.DialogResult.None
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                msgResult = Windows.Forms.DialogResult.None
                Me.ShowMessageError(ex, Messages.ErrorBll_GetDataResult)
            Finally
                If oDALC_NatOfBus IsNot Nothing Then oDALC_NatOfBus.Dispose()
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads the Artical record data set for the company, following the same pattern as
    ''' GetDataRecordMaster.
    ''' </summary>
    Public Function GetDataRecordArtical(ByVal Compid As Integer) As DataSet
        GetDataRecordArtical = New DataSet
        Do
            Dim oDALC_NatOfBus As GetRemotClassObject = Nothing
            Try
                oDALC_NatOfBus = New GetRemotClassObject
                ' A failure before this assignment completes leaves the empty DataSet as the
                ' function result.
                GetDataRecordArtical = oDALC_NatOfBus.Form1_DALC_GetDataRecordArtical(Compid)
                Exit Do
            Catch sockEx As System.Net.Sockets.SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult <> Windows.Forms.DialogResult.Retry Then
                    msgResult = Me.ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.No Then
                        msgResult = Windows.Forms.DialogResult.None
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                msgResult = Windows.Forms.DialogResult.None
                Me.ShowMessageError(ex, Messages.ErrorBll_GetDataResult)
            Finally
                If oDALC_NatOfBus IsNot Nothing Then oDALC_NatOfBus.Dispose()
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads the promoter rows for the company, returning an empty DataSet when the call cannot
    ''' complete.
    ''' </summary>
    Public Function GetData_Form1_Promoters(ByVal Compid As Integer) As DataSet

        GetData_Form1_Promoters = New DataSet
        Do
            Dim oDALC_NatOfBus As GetRemotClassObject = Nothing
            Try
                oDALC_NatOfBus = New GetRemotClassObject
                ' A retry creates a new local object here, because the one from the failed
                ' attempt is never reused.
                GetData_Form1_Promoters = oDALC_NatOfBus.Form1_DALC_GetDataForForm1_Promoters(Compid)
                Exit Do
            Catch sockEx As System.Net.Sockets.SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult <> Windows.Forms.DialogResult.Retry Then
                    msgResult = Me.ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.No Then
                        msgResult = Windows.Forms.DialogResult.None
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                msgResult = Windows.Forms.DialogResult.None
                Me.ShowMessageError(ex, Messages.ErrorBll_GetDataResult)
            Finally
                If oDALC_NatOfBus IsNot Nothing Then oDALC_NatOfBus.Dispose()
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Loads the article rows for the company, with the same empty-set default.
    ''' </summary>
    Public Function GetData_Form1_Articles(ByVal Compid As Integer) As DataSet

        GetData_Form1_Articles = New DataSet
        Do
            Dim oDALC_NatOfBus As GetRemotClassObject = Nothing
            Try
                oDALC_NatOfBus = New GetRemotClassObject
                ' Unlike AddForm1_Articles_List, this only reads from the service and does not
                ' touch the queued articles list.
                GetData_Form1_Articles = oDALC_NatOfBus.Form1_DALC_GetDataForForm1_Articles(Compid)
                Exit Do
            Catch sockEx As System.Net.Sockets.SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult <> Windows.Forms.DialogResult.Retry Then
                    msgResult = Me.ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.No Then
                        msgResult = Windows.Forms.DialogResult.None
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                msgResult = Windows.Forms.DialogResult.None
                Me.ShowMessageError(ex, Messages.ErrorBll_GetDataResult)
            Finally
                If oDALC_NatOfBus IsNot Nothing Then oDALC_NatOfBus.Dispose()
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads the company master data, again starting from an empty DataSet.
    ''' </summary>
    Public Function GetMasterdata(ByVal Compid As Integer) As DataSet
        GetMasterdata = New DataSet
        Do
            Dim oDALC_NatOfBus As GetRemotClassObject = Nothing
            Try
                oDALC_NatOfBus = New GetRemotClassObject
                GetMasterdata = oDALC_NatOfBus.Form1_DALC_GetMasterdata(Compid)
                Exit Do
            Catch sockEx As System.Net.Sockets.SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult <> Windows.Forms.DialogResult.Retry Then
                    msgResult = Me.ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.No Then
                        msgResult = Windows.Forms.DialogResult.None
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                msgResult = Windows.Forms.DialogResult.None
                ' This is the only read function that reports ErrorBll_GetData instead of
                ' ErrorBll_GetDataResult.
                Me.ShowMessageError(ex, Messages.ErrorBll_GetData)
            Finally
                If oDALC_NatOfBus IsNot Nothing Then oDALC_NatOfBus.Dispose()
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
#End Region
End Class
