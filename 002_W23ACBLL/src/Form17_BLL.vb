Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports W23ACEntity
Imports System.Net.Sockets
Imports BrasatiaException
Public Class Form17_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Shared by every method below: it holds the last dialog answer and is the test of each retry
    ''' loop. Being a field, it keeps its value from one call to the next.
    ''' </summary>
    Dim DialogResult_ As DialogResult
    ''' <summary>
    ''' Entry the caller is currently filling. AddForm17List stores this exact instance and then
    ''' swaps in a new one.
    ''' </summary>
    Public Data_Form17 As New Form17
    Public Data_Form17_2 As New Form17_2
    ''' <summary>
    ''' Entries for the first table, collected by AddForm17List and sent together with
    ''' ObjArrForm17_2 in one Insert call. Nothing in this class removes items, so every Insert
    ''' sends all entries added since the object was created.
    ''' </summary>
    Dim ObjArrForm17 As New ArrayList
    Dim ObjArrForm17_2 As New ArrayList
    ''' <summary>
    ''' Proxy used by Insert and DeleteRec; the fetch methods create their own local proxy instead.
    ''' </summary>
    Dim objDALC As W23ACDALC.GetRemotClassObject
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
#Region "Method"
    ''' <summary>
    ''' Call after filling Data_Form17 and before Insert.
    ''' </summary>
    Public Sub AddForm17List()
        Dim temp As Integer
        temp = ObjArrForm17.Add(Data_Form17)
        ' The list holds a reference, so without a fresh instance the caller's next edits would
        ' overwrite the entry just stored.
        Data_Form17 = New Form17
    End Sub
    ''' <summary>
    ''' Same pattern for the second table: store the filled Data_Form17_2, then replace it so later
    ''' edits do not change the stored entry.
    ''' </summary>
    Public Sub AddForm17_2_List()
        Dim temp As Integer
        temp = ObjArrForm17_2.Add(Data_Form17_2)
        Data_Form17_2 = New Form17_2
    End Sub
    ''' <summary>
    ''' Sends both collected lists for the company in one service call, forwarding webexception to
    ''' it, and returns the service's integer result. If the user stops retrying after a connection
    ''' failure, or another error is shown, the function returns 0, the Integer default.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                ' A new proxy is made on every pass, so a retry after a dropped connection does
                ' not reuse the one that failed.
                objDALC = New W23ACDALC.GetRemotClassObject
                Insert = objDALC.Form17_Insert(ObjArrForm17, ObjArrForm17_2, CompId, webexception)
                objDALC.Dispose()
                objDALC = Nothing
                ' Leaves the loop directly, so the loop test is never evaluated after a successful
                ' call.
                Exit Do
            Catch ex As SocketException
                ' Connection failure, first dialog. Retry stays in DialogResult_ and the loop
                ' makes a fresh attempt; any other answer goes on to the exit prompt.
                DialogResult_ = ShowMessageSrvConn()
                ' The condition is a nonzero constant, which converts to True, so this block
                ' always runs.
                If 1 Then
                    If DialogResult_ <> Windows.Forms.DialogResult.Retry Then
                        ' Example: Abort on the first dialog and then Cancel here sets
                        ' DialogResult_ to Retry, and the loop makes a fresh attempt. Any
                        ' other answer here closes the application.
                        DialogResult_ = ShowMessageExit()
                        If DialogResult_ = Windows.Forms.DialogResult.Cancel Then
                            DialogResult_ = Windows.Forms.DialogResult.Retry
                        Else
                            ExitApplication()
                        End If
                    End If
                End If
            Catch ex As Exception
                ' The dialog's answer is kept, so the loop test reads the answer given here.
                DialogResult_ = ShowMessageError(ex, "1")
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
                objDALC = Nothing
            End Try
        Loop While DialogResult_ = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Fetches the saved data for a company and financial year. The DataSet is created first so
    ''' that an empty set, not Nothing, is returned when the call does not complete.
    ''' </summary>
    Public Function GetData(ByVal Compid As Integer, ByVal FYear As Integer) As DataSet
        GetData = New DataSet
        Do
            Dim objDalc As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDalc = New W23ACDALC.GetRemotClassObject
                ' Replaces the empty set only when the call returns; on an exception the empty set
                ' stays.
                GetData = objDalc.Form17_DALC_GetData(Compid, FYear)
                objDalc.Dispose()
                objDalc = Nothing
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                DialogResult_ = ShowMessageSrvConn()
                If 1 Then
                    If DialogResult_ <> Windows.Forms.DialogResult.Retry Then
                        DialogResult_ = ShowMessageExit()
                        If DialogResult_ = Windows.Forms.DialogResult.Cancel Then
                            DialogResult_ = Windows.Forms.DialogResult.Retry
                        Else
                            ExitApplication()
                        End If
                    End If
                End If
            Catch ex As Exception
                DialogResult_ = ShowMessageError(ex, "37")
            Finally
                If objDalc IsNot Nothing Then objDalc.Dispose()
            End Try
        Loop While DialogResult_ = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Fetches data by company and form-type string. ValueOfID is forwarded as -1 when the caller
    ''' omits it.
    ''' </summary>
    Public Function GetData_Form17(ByVal Compid As Integer, ByVal _frmtype As String, Optional ByVal ValueOfID As Integer = -1) As DataSet
        GetData_Form17 = New DataSet
        Do
            Dim objDalc As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDalc = New W23ACDALC.GetRemotClassObject
                GetData_Form17 = objDalc.Form17_DALC_GetDataForForm17(Compid, _frmtype, ValueOfID)
                objDalc.Dispose()
                objDalc = Nothing
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                DialogResult_ = ShowMessageSrvConn()
                If 1 Then
                    If DialogResult_ <> Windows.Forms.DialogResult.Retry Then
                        DialogResult_ = ShowMessageExit()
                        If DialogResult_ = Windows.Forms.DialogResult.Cancel Then
                            DialogResult_ = Windows.Forms.DialogResult.Retry
                        Else
                            ExitApplication()
                        End If
                    End If
                End If
            Catch ex As Exception
                DialogResult_ = ShowMessageError(ex, "3877")
            Finally
                If objDalc IsNot Nothing Then objDalc.Dispose()
            End Try
        Loop While DialogResult_ = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Note the parameter order: year, then ID_tbl2, then company. GetData takes the company first.
    ''' </summary>
    Public Function GetData_FormCHG4_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        GetData_FormCHG4_Gen = New DataSet
        Do
            Dim objDalc As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDalc = New W23ACDALC.GetRemotClassObject
                GetData_FormCHG4_Gen = objDalc.Form17_GetData_FormCHG4_Gen(FYear, ID_tbl2, CompId)
                objDalc.Dispose()
                objDalc = Nothing
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                DialogResult_ = ShowMessageSrvConn()
                If 1 Then
                    If DialogResult_ <> Windows.Forms.DialogResult.Retry Then
                        DialogResult_ = ShowMessageExit()
                        If DialogResult_ = Windows.Forms.DialogResult.Cancel Then
                            DialogResult_ = Windows.Forms.DialogResult.Retry
                        Else
                            ExitApplication()
                        End If
                    End If
                End If
            Catch ex As Exception
                DialogResult_ = ShowMessageError(ex, "3838")
            Finally
                If objDalc IsNot Nothing Then objDalc.Dispose()
            End Try
        Loop While DialogResult_ = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Year comes first here. Returns the service's answer, but after a declined retry or another
    ''' error it returns False, the Boolean default. False therefore does not by itself mean that no
    ''' record exists.
    ''' </summary>
    Public Function CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Do
            Dim objDalc As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDalc = New W23ACDALC.GetRemotClassObject
                CheckRecordExist = objDalc.Form17_CheckRecordExist(FYear, CompId)
                objDalc.Dispose()
                objDalc = Nothing
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                DialogResult_ = ShowMessageSrvConn()
                If 1 Then
                    If DialogResult_ <> Windows.Forms.DialogResult.Retry Then
                        DialogResult_ = ShowMessageExit()
                        If DialogResult_ = Windows.Forms.DialogResult.Cancel Then
                            DialogResult_ = Windows.Forms.DialogResult.Retry
                        Else
                            ExitApplication()
                        End If
                    End If
                End If
            Catch ex As Exception
                DialogResult_ = ShowMessageError(ex, "3879")
            Finally
                If objDalc IsNot Nothing Then objDalc.Dispose()
            End Try
        Loop While DialogResult_ = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Same retry pattern as GetData; returns an empty DataSet if the call does not complete.
    ''' </summary>
    Public Function GetMasterdata(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        GetMasterdata = New DataSet
        Do
            Dim objDalc As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDalc = New W23ACDALC.GetRemotClassObject
                GetMasterdata = objDalc.Form17_DALC_GetMasterdata(CompId, FYear)
                objDalc.Dispose()
                objDalc = Nothing
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                DialogResult_ = ShowMessageSrvConn()
                If 1 Then
                    If DialogResult_ <> Windows.Forms.DialogResult.Retry Then
                        DialogResult_ = ShowMessageExit()
                        If DialogResult_ = Windows.Forms.DialogResult.Cancel Then
                            DialogResult_ = Windows.Forms.DialogResult.Retry
                        Else
                            ExitApplication()
                        End If
                    End If
                End If
            Catch ex As Exception
                DialogResult_ = ShowMessageError(ex, "3912")
            Finally
                If objDalc IsNot Nothing Then objDalc.Dispose()
            End Try
        Loop While DialogResult_ = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Deletes by id within the company, forwarding webexception. Returns False if the call does
    ''' not complete.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objDALC = New W23ACDALC.GetRemotClassObject
                DeleteRec = objDALC.Form17_DeleteRec(id, CompId, webexception)
                objDALC.Dispose()
                objDALC = Nothing
                Exit Do
            Catch ex As SocketException
                DialogResult_ = ShowMessageSrvConn()
                If 1 Then
                    If DialogResult_ <> Windows.Forms.DialogResult.Retry Then
                        DialogResult_ = ShowMessageExit()
                        If DialogResult_ = Windows.Forms.DialogResult.Cancel Then
                            DialogResult_ = Windows.Forms.DialogResult.Retry
                        Else
                            ExitApplication()
                        End If
                    End If
                End If
            Catch ex As Exception
                ' As in the other methods, the error dialog's answer is stored. If it is Retry,
                ' the delete is attempted again; any other answer ends the loop.
                DialogResult_ = ShowMessageError(ex, "52")
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
                objDALC = Nothing
            End Try
        Loop While DialogResult_ = Windows.Forms.DialogResult.Retry
    End Function
#End Region
End Class
