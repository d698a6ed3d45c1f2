Imports System.Windows.Forms
Imports W23ACDALC.GetRemotClassObject
Imports W23ACEntity
Imports BrasatiaException.BrasatiaException

''' <summary>
''' Collects ShareCapitaldetail records in a flat list, with no parent-child wrapper, and sends them
''' through Insert. GetData reads records back by year and form type.
''' </summary>
Public Class ShareCapitaldetail_BLL
    Inherits bll_UtilFunction
    Dim result As DialogResult
    Public Data_ShareCapitaldetail As New W23ACEntity.ShareCapitaldetail
    ''' <summary>
    ''' This untyped ArrayList holds the queued ShareCapitaldetail records. Insert sends it but
    ''' never clears it.
    ''' </summary>
    Dim ObjSyncArray As New ArrayList
    Dim objSerObj As W23ACDALC.GetRemotClassObject
    Dim objecxeption As BrasatiaException.BrasatiaException
    Sub AddShareCapitaldetail()
        Dim tmp As Integer = ObjSyncArray.Add(Data_ShareCapitaldetail)
        ' A new instance is needed so that the record just queued is not changed by the next
        ' entry.
        Data_ShareCapitaldetail = New W23ACEntity.ShareCapitaldetail
    End Sub

    Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Do
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                ' The arguments are in the order list, CompId, webexception. On an error that ends
                ' the loop, the result is False.
                Insert = objSerObj.ShareCapital_Insert(ObjSyncArray, CompId, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                If result = Windows.Forms.DialogResult.Cancel Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.No Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ShowMessageError(ex, 1)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry

    End Function

    ''' <summary>
    ''' Takes no exception parameter. It returns the service's DataSet or, on failure, the empty
    ''' DataSet created at the start.
    ''' </summary>
    Function GetData(ByVal FYear As Integer, ByVal FrmType As String, ByVal Compid As Integer) As Data.DataSet
        Dim ds As New DataSet
        Do
            ' This local variable shadows the field objSerObj, so the method leaves the field
            ' untouched.
            Dim objSerObj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                ds = objSerObj.ShareCapital_DALC_GetData(FYear, FrmType, Compid)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                ' Uses the same prompt logic as Insert: Cancel then No retries, and Cancel then
                ' any other answer exits.
                If result = Windows.Forms.DialogResult.Cancel Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.No Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 37)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
        Return ds
    End Function
End Class
