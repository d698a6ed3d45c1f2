Imports W23ACEntity
Imports W23ACDALC
Imports System.Net.Sockets
Imports System.Windows.Forms
Partial Public Class FinancialTag_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' This field is read by each method's Loop Until test. The SocketException branch sets it and
    ''' a generic exception clears it, so only Retry on the connection message repeats the call.
    ''' </summary>
    Private ReturnValue As DialogResult
    Dim obj As GetRemotClassObject
    Public Data_finTag As New TagData() 'Declaring of Entity
    ''' <summary>
    ''' Holds the rows queued by AddfinTag; Insert contacts the server only when this list is not
    ''' empty.
    ''' </summary>
    Dim lst As New ArrayList()
    ''' <summary>
    ''' Appends the current tag entity and puts a new TagData in the public field, so later edits
    ''' through Data_finTag never touch a row already queued.
    ''' </summary>
    Public Sub AddfinTag()
        lst.Add(Data_finTag)
        Data_finTag = New TagData()
    End Sub
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Do
            Try
                ' An empty batch counts as success: Insert returns True without opening a remote
                ' connection.
                If lst.Count > 0 Then
                    obj = New GetRemotClassObject()
                    Dim result As Boolean
                    Try
                        result = obj.FinTag_Insert(lst, CompId, webexception)
                    Finally
                        obj.Dispose()
                    End Try
                    Return result
                Else
                    Return True
                End If

            Catch ex As SocketException
                ' Choosing Retry on the connection message runs the loop again. Any other answer
                ' moves to the exit prompt. Answering Yes sets OK, which stops the loop so Insert
                ' returns False; any other answer calls ExitApplication.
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
                ' ReturnValue is cleared after ShowMessageError, so the loop does not run Insert
                ' again.
                ShowMessageError(ex, "Insert,BLL")
                ReturnValue = Windows.Forms.DialogResult.None
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        Return False
    End Function

    ''' <summary>
    ''' Returns the remote DataSet when the call succeeds. When the loop ends without one, it
    ''' returns the empty DataSet created below.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet()
        Do
            Try
                Dim obj As New GetRemotClassObject()
                Try
                    ds = obj.FinTag_DALC_GetData(FYear, Compid)
                Finally
                    obj.Dispose()
                End Try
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
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        Return ds
    End Function

    ''' <summary>
    ''' Follows the same flow as GetData but calls the data layer's comparison query. Failures are
    ''' reported with the same "GetData,BLL" label, so the error message does not tell the two
    ''' methods apart.
    ''' </summary>
    Public Function GetData_Compare(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet()
        Do
            Try
                Dim obj As New GetRemotClassObject()
                Try
                    ds = obj.FinTag_DALC_GetData_Compare(FYear, Compid)
                Finally
                    obj.Dispose()
                End Try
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
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        Return ds
    End Function

    ''' <summary>
    ''' Asks the data layer to delete the tags of type FinTagType for this year and company. Nothing
    ''' is returned, so a caller cannot tell a finished delete from one dropped after a connection
    ''' failure.
    ''' </summary>
    Public Sub DeleteFinanceTagdata(ByVal FYear As Integer, ByVal CompId As Integer, ByVal FinTagType As String)
        Do
            Try
                Dim obj As New GetRemotClassObject()
                Try
                    obj.FinTag_DALC_DeleteFinanceTagdata(FYear, CompId, FinTagType)
                Finally
                    obj.Dispose()
                End Try
                ' A Sub cannot leave the loop by returning a value, so it needs Exit Do. Without
                ' it, a Retry left in ReturnValue by an earlier failure would make the delete run
                ' again.
                Exit Do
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
                ShowMessageError(ex, "FinTag_DALC_DeleteFinanceTagdata,BLL")
                ReturnValue = Windows.Forms.DialogResult.None
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
    End Sub
End Class
