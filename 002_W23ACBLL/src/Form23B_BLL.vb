Imports W23ACEntity
Imports W23ACDALC
Imports BrasatiaException
Imports System.Windows.Forms
''' <summary>
''' Stages GeneralInformation records and passes them, or data requests, to the remote layer.
''' Connection failures get the same retry loop as in Form23_BLL.
''' </summary>
Public Class Form23B_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Kept across calls and shared by all three loops. A loop repeats only when this value equals
    ''' vbRetry.
    ''' </summary>
    Dim UserSelection As DialogResult
    ''' <summary>
    ''' Slot that the caller fills. AddGeneralInfo queues this instance and replaces it with a new
    ''' one.
    ''' </summary>
    Public Data_GeneralInfo As GeneralInformation
    ''' <summary>
    ''' Insert sends this list whole. Nothing in this class removes entries.
    ''' </summary>
    Private arrListGeneralInfo As New ArrayList
    Private ObjException As BrasatiaException.BrasatiaException
    Private ObjGetRemotClassObject As GetRemotClassObject

    Sub New()
        Data_GeneralInfo = New GeneralInformation
    End Sub
    ''' <summary>
    ''' Call this after filling Data_GeneralInfo. Changing the old reference afterwards would still
    ''' alter the queued record.
    ''' </summary>
    Sub AddGeneralInfo()
        Dim id As Integer
        id = arrListGeneralInfo.Add(Data_GeneralInfo)
        Data_GeneralInfo = New GeneralInformation
    End Sub
    ''' <summary>
    ''' Returns False when the loop ends without a successful call, for example after Cancel.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                ObjGetRemotClassObject = New GetRemotClassObject
                Insert = ObjGetRemotClassObject.GeneralInfo_Insert(Me.arrListGeneralInfo, CompId, webexception)
                Exit Do
            Catch sckerr As System.Net.Sockets.SocketException
                ' Yes then Yes ends the loop with Cancel. Yes then No exits the application. Retry
                ' at the first prompt tries again.
                UserSelection = ShowMessageSrvConn()
                If UserSelection = vbYes Then
                    UserSelection = ShowMessageExit()
                    If UserSelection = vbYes Then
                        UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                UserSelection = Me.ShowMessageError(ex, CapitalDir.ConstErrLogAddress)
            Finally
                If ObjGetRemotClassObject IsNot Nothing Then ObjGetRemotClassObject.Dispose()
                ObjGetRemotClassObject = Nothing
            End Try
        Loop Until UserSelection <> vbRetry
    End Function
    ''' <summary>
    ''' Starts as an empty DataSet, which is what callers get if no fetch succeeds.
    ''' </summary>
    Function GetData(ByVal FYear As Integer, ByVal Compid As Integer, ByVal _frmtype As String) As DataSet
        GetData = New DataSet
        Do
            Dim objFormState6DALC As GetRemotClassObject = Nothing
            Try
                objFormState6DALC = New GetRemotClassObject
                GetData = objFormState6DALC.Form23B_DALC_GetData(FYear, Compid, _frmtype)
                Exit Do
            Catch obj As Net.Sockets.SocketException
                UserSelection = ShowMessageSrvConn()
                If UserSelection = vbYes Then
                    UserSelection = ShowMessageExit()
                    If UserSelection = vbYes Then
                        UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The dialog's answer is stored, so the loop condition reads the user's choice.
                UserSelection = Me.ShowMessageError(ex, "GetData Form23B")
            Finally
                If objFormState6DALC IsNot Nothing Then objFormState6DALC.Dispose()
            End Try
        Loop Until UserSelection <> vbRetry
    End Function
    ''' <summary>
    ''' Fetches general data by year and company, with the same empty-DataSet fallback and retry
    ''' handling as GetData.
    ''' </summary>
    Function GetData_Form23B_Gen(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        GetData_Form23B_Gen = New DataSet
        Do
            Dim objFormState6DALC As GetRemotClassObject = Nothing
            Try
                objFormState6DALC = New GetRemotClassObject
                GetData_Form23B_Gen = objFormState6DALC.XML_DALC_GetData_Form23B_Gen(FYear, Compid)
                Exit Do
            Catch obj As Net.Sockets.SocketException
                UserSelection = ShowMessageSrvConn()
                If UserSelection = vbYes Then
                    UserSelection = ShowMessageExit()
                    If UserSelection = vbYes Then
                        UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                UserSelection = Me.ShowMessageError(ex, "GetData Form23B")
            Finally
                If objFormState6DALC IsNot Nothing Then objFormState6DALC.Dispose()
            End Try
        Loop Until UserSelection <> vbRetry
    End Function
End Class
