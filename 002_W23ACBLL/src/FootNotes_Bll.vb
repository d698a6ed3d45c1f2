Imports W23ACEntity
Imports W23ACDALC
Imports System.Net.Sockets
Imports System.Windows.Forms
Public Class FootNotes_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' This field is read by each loop's Until test and keeps its value between calls; the
    ''' SocketException branches assign it, and each method clears it at the start of each attempt.
    ''' </summary>
    Private ReturnValue As DialogResult
    Dim obj As GetRemotClassObject
    Public Data_footNote As New FootNotes() 'Declaring of Entity
    ''' <summary>
    ''' Holds the footnote rows built up by AddfootNote and sent together by Insert.
    ''' </summary>
    Dim lst As New ArrayList()
    ''' <summary>
    ''' Appends the current footnote entity and replaces the public field with a new FootNotes
    ''' object, so the next row starts empty.
    ''' </summary>
    Public Sub AddfootNote()
        Dim add As Integer
        add = lst.Add(Data_footNote)
        Data_footNote = New FootNotes()
    End Sub
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Do
            Try
                ReturnValue = Windows.Forms.DialogResult.None
                ' With nothing queued, Insert returns True at once and makes no remote connection.
                If lst.Count > 0 Then

                    obj = New GetRemotClassObject()
                    Dim result As Boolean
                    Try
                        result = obj.FootNote_Insert(lst, CompId, webexception)
                    Finally
                        obj.Dispose()
                    End Try
                    Return result
                Else
                    Return True
                End If
            Catch ex As SocketException
                ' Choosing Retry tries again; any other choice leads to the exit prompt. Yes there sets OK,
                ' which ends the loop and makes Insert return False; any other answer calls ExitApplication.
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
                ' Shows the error; ReturnValue was cleared at the start of the attempt, so the loop
                ' stops here and Insert returns False.
                ShowMessageError(ex, "Insert,BLL")
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        Return False
    End Function


    ''' <summary>
    ''' The local obj shadows the field. On success it returns the remote DataSet; otherwise it
    ''' returns the empty DataSet created below.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet 'Data Filling
        Dim ds As New DataSet()
        Do
            Try
                ReturnValue = Windows.Forms.DialogResult.None
                Dim obj As New GetRemotClassObject()
                Try
                    ds = obj.FootNote_DALC_GetData(FYear, Compid)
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
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        Return ds
    End Function

    ''' <summary>
    ''' Follows the same flow as GetData against the data layer's comparison query, with the same
    ''' error label and the same empty-DataSet fallback.
    ''' </summary>
    Public Function GetData_comparion(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet()
        Do
            Try
                ReturnValue = Windows.Forms.DialogResult.None
                Dim obj As New GetRemotClassObject()
                Try
                    ds = obj.FootNote_DALC_GetData_comparion(FYear, Compid)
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
            End Try

        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        Return ds
    End Function

End Class
