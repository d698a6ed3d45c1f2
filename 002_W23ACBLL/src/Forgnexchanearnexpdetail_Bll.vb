Imports W23ACEntity
Imports W23ACDALC
Imports System.Net.Sockets
Imports System.Windows.Forms
Public Class Forgnexchanearnexpdetail_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' This field drives the loop exit in all three calls; a generic exception clears it, so only
    ''' Retry on the connection message repeats a call.
    ''' </summary>
    Private ReturnValue As DialogResult
    Public Data_forgnXchnge As New Forgnexchanearnexpdetail
    ''' <summary>
    ''' Holds the rows queued by AddForgnexchange; Insert sends them even when the list is empty.
    ''' </summary>
    Dim lst As New ArrayList()
    Dim obj As GetRemotClassObject
    Dim webex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Queues the filled Data_forgnXchnge entity and swaps in a new one, so each row added is a
    ''' distinct object.
    ''' </summary>
    Public Sub AddForgnexchange()
        Dim add As Integer
        add = lst.Add(Data_forgnXchnge)
        Data_forgnXchnge = New Forgnexchanearnexpdetail
    End Sub
    ''' <summary>
    ''' Takes Compid before webexception, the reverse of the other Insert methods. It sends the
    ''' whole batch in one remote call and returns that call's result.
    ''' </summary>
    Public Function Insert(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                obj = New GetRemotClassObject
                Dim result As Boolean = obj.FornXchange_Insert(lst, Compid, webexception)
                Return result
            Catch ex As SocketException
                ' Retry runs the loop again; any other answer leads on to the exit prompt. Yes sets
                ' OK, which ends the loop so Insert returns False; any other answer calls
                ' ExitApplication.
                ReturnValue = ShowMessageSrvConn()
                If ReturnValue <> Windows.Forms.DialogResult.Retry Then
                    ReturnValue = ShowMessageExit()
                    If ReturnValue = Windows.Forms.DialogResult.Yes Then
                        ReturnValue = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Insert,BLL")
                ReturnValue = Windows.Forms.DialogResult.None
            Finally
                If obj IsNot Nothing Then
                    obj.Dispose()
                    obj = Nothing
                End If
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        Return False
    End Function

    ''' <summary>
    ''' Parameters come in the order FYear, Frmtype, Compid, which differs from
    ''' FinancialParameter_BLL.GetData. If no call succeeds, it returns an empty DataSet.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer, ByVal Frmtype As String, ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim obj As GetRemotClassObject = Nothing
            Try
                obj = New GetRemotClassObject
                ds = obj.FornXchange_DALC_Getdata(FYear, Frmtype, Compid)
                Return ds
            Catch ex As SocketException
                ReturnValue = ShowMessageSrvConn()
                If ReturnValue <> Windows.Forms.DialogResult.Retry Then
                    ReturnValue = ShowMessageExit()
                    If ReturnValue = Windows.Forms.DialogResult.Yes Then
                        ReturnValue = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "GetData,BLL")
                ReturnValue = Windows.Forms.DialogResult.None
            Finally
                If obj IsNot Nothing Then obj.Dispose()
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        Return ds
    End Function
    ''' <summary>
    ''' Returns whatever the remote delete produces, typed as Object, so callers must cast it
    ''' themselves.
    ''' </summary>
    Public Function deleteGetData(ByVal FYear As Integer, ByVal Frmtype As String, ByVal Compid As Integer) As Object
        Do
            Try
                obj = New GetRemotClassObject
                Dim result As Object = obj.FornXchange_DALC_deleteGetdata(FYear, Frmtype, Compid)
                Return result
            Catch ex As SocketException
                ReturnValue = ShowMessageSrvConn()
                If ReturnValue <> Windows.Forms.DialogResult.Retry Then
                    ReturnValue = ShowMessageExit()
                    If ReturnValue = Windows.Forms.DialogResult.Yes Then
                        ReturnValue = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "deleteGetdata Bll")
                ReturnValue = Windows.Forms.DialogResult.None
            Finally
                If obj IsNot Nothing Then
                    obj.Dispose()
                    obj = Nothing
                End If
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        ' Reached only when the loop ends without a successful call, so callers see Nothing
        ' instead of a result.
        Return Nothing
    End Function
End Class
