Imports System.Windows.Forms
Imports W23ACEntity
Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports BrasatiaException

Public Class Form18_BLL
    Inherits bll_UtilFunction
#Region "variable"
    ''' <summary>
    ''' Holds the last dialog answer and drives every retry loop. As a field, it carries over
    ''' between calls.
    ''' </summary>
    Dim DialogResult_ As DialogResult
    ''' <summary>
    ''' Entry the caller is filling. The Add methods store it and replace it with a new instance.
    ''' </summary>
    Public Data_Form18 As New Form18
    Public Data_Form18_2 As New Form18_2
    ''' <summary>
    ''' Both lists gather entries until Insert sends them together. Nothing in this class clears
    ''' them, so repeated Inserts resend earlier entries.
    ''' </summary>
    Dim ObjArrForm18 As New ArrayList
    Dim ObjArrForm18_2 As New ArrayList
    ''' <summary>
    ''' Proxy field used by Insert and DeleteRec; the fetch methods use local proxies.
    ''' </summary>
    Dim objDALC As W23ACDALC.GetRemotClassObject
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
#End Region
#Region "Method"
    ''' <summary>
    ''' Call after filling Data_Form18. The new instance keeps later edits from changing the stored
    ''' reference.
    ''' </summary>
    Public Sub AddForm18List()
        ObjArrForm18.Add(Data_Form18)
        Data_Form18 = New Form18
    End Sub
    Public Sub AddForm18_2_List()
        Dim temp As Integer
        temp = ObjArrForm18_2.Add(Data_Form18_2)
        Data_Form18_2 = New Form18_2
    End Sub
    ''' <summary>
    ''' Sends both lists with the company in one service call, forwarding webexception. Returns 0 if
    ''' the user stops retrying after a connection failure or another error is shown.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                objDALC = New W23ACDALC.GetRemotClassObject
                Insert = objDALC.Form18_Insert(ObjArrForm18, ObjArrForm18_2, CompId, webexception)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                ' First dialog; Retry makes the loop try again. Any other answer leads to the
                ' exit prompt, where Cancel means keep trying and any other answer closes the
                ' application.
                DialogResult_ = ShowMessageSrvConn()
                ' A nonzero constant converts to True, so this block always runs.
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
                ShowMessageError(ex, "1")
                DialogResult_ = Windows.Forms.DialogResult.None
            Finally
                If objDALC IsNot Nothing Then
                    objDALC.Dispose()
                    objDALC = Nothing
                End If
            End Try
        Loop While DialogResult_ = Windows.Forms.DialogResult.Retry
    End Function

    Public Function GetData(ByVal Compid As Integer, ByVal FYear As Integer) As DataSet
        ' Created up front so callers get an empty DataSet rather than Nothing when the fetch does
        ' not complete.
        GetData = New DataSet
        Do
            Dim objDalc As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDalc = New W23ACDALC.GetRemotClassObject
                GetData = objDalc.Form18_DALC_GetData(Compid, FYear)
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
                ShowMessageError(ex, "3939")
                DialogResult_ = Windows.Forms.DialogResult.None
            Finally
                If objDalc IsNot Nothing Then objDalc.Dispose()
            End Try
        Loop While DialogResult_ = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns False when the delete call does not complete. Unlike DeleteRec in Form17_BLL, the
    ''' error dialog's answer here is not used for the loop test.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objDALC = New W23ACDALC.GetRemotClassObject
                DeleteRec = objDALC.Form18_DeleteRec(id, CompId, webexception)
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
                ShowMessageError(ex, "52")
                DialogResult_ = Windows.Forms.DialogResult.None
            Finally
                If objDALC IsNot Nothing Then
                    objDALC.Dispose()
                    objDALC = Nothing
                End If
            End Try
        Loop While DialogResult_ = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' ValueOfID is forwarded as -1 when the caller omits it.
    ''' </summary>
    Public Function GetData_Form18(ByVal Compid As Integer, ByVal _frmtype As String, Optional ByVal ValueOfID As Integer = -1) As DataSet
        GetData_Form18 = New DataSet
        Do
            Dim objDalc As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objDalc = New W23ACDALC.GetRemotClassObject
                GetData_Form18 = objDalc.Form18_DALC_GetDataForForm18(Compid, _frmtype, ValueOfID)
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
                ' The answer is kept in a local that is never read, so it does not affect whether
                ' the loop repeats.
                Dim temp As DialogResult = ShowMessageError(ex, "3939")
                DialogResult_ = Windows.Forms.DialogResult.None
            Finally
                If objDalc IsNot Nothing Then objDalc.Dispose()
            End Try
        Loop While DialogResult_ = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Parameter order is year, then ID_tbl2, then company, unlike GetData, which takes the company
    ''' and then the year.
    ''' </summary>
    Public Function GetData_FormINC22_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        GetData_FormINC22_Gen = New DataSet
        Do
            Dim objDalc As W23ACDALC.GetRemotClassObject = Nothing
            Try
                ' A new proxy is made on each pass, so a retry after a dropped connection starts
                ' with a fresh object.
                objDalc = New W23ACDALC.GetRemotClassObject
                GetData_FormINC22_Gen = objDalc.Form18_GetData_FormINC22_Gen(FYear, ID_tbl2, CompId)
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
                ShowMessageError(ex, "3966")
                DialogResult_ = Windows.Forms.DialogResult.None
            Finally
                If objDalc IsNot Nothing Then objDalc.Dispose()
            End Try
        Loop While DialogResult_ = Windows.Forms.DialogResult.Retry
    End Function
#End Region
End Class
