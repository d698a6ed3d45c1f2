Imports System.Windows.Forms
Imports W23ACDALC
Imports W23ACEntity
Imports BrasatiaException
''' <summary>
''' This class holds Form5 and Form5_2 objects in memory until Insert sends both lists to the data
''' layer. Each data method wraps one remote call in a loop that reacts to server-connection
''' failures with user prompts.
''' </summary>
Public Class Form5_BLL
    Inherits bll_UtilFunction
#Region "Variable Declaration"
    ''' <summary>
    ''' DiaRes is the only value the Do loops test, and every method of this instance shares it. An
    ''' exception other than SocketException sets it to Abort, so the loop stops after that
    ''' message.
    ''' </summary>
    Dim DiaRes As DialogResult
    ''' <summary>
    ''' This is the record being filled now. AddForm5List queues this object and replaces it, so its
    ''' fields must be set before that call.
    ''' </summary>
    Public Data_Form5 As Form5
    ''' <summary>
    ''' This is the Form5_2 row being filled now, and AddForm5_2_List queues it and replaces it.
    ''' </summary>
    Public Data_Form5_2 As Form5_2
    ''' <summary>
    ''' Nothing in this class removes entries from the two lists, so Insert sends every object added
    ''' since the instance was created.
    ''' </summary>
    Dim arrlistform5 As New ArrayList
    Dim arrlistform5_2 As New ArrayList
    ''' <summary>
    ''' Insert and DeleteRec use this field. The read methods declare a local of the same name,
    ''' which hides it.
    ''' </summary>
    Dim DALForm5 As GetRemotClassObject
    Dim _webexception As BrasatiaException.BrasatiaException
#End Region

    ''' <summary>
    ''' The constructor gives both public Data_ fields an empty object after the base constructor
    ''' runs.
    ''' </summary>
    Sub New()
        MyBase.New()
        Data_Form5 = New Form5
        Data_Form5_2 = New Form5_2
    End Sub

    ''' <summary>
    ''' This queues a reference, not a copy, and then swaps in a new Form5, so later edits cannot
    ''' change the queued entry.
    ''' </summary>
    Public Sub AddForm5List()
        Dim _curr_index As Integer
        _curr_index = arrlistform5.Add(Data_Form5)
        Data_Form5 = New Form5
    End Sub

    ''' <summary>
    ''' This uses the same queue-then-replace step for Form5_2 rows.
    ''' </summary>
    Public Sub AddForm5_2_List()
        arrlistform5_2.Add(Data_Form5_2)
        Data_Form5_2 = New Form5_2
    End Sub

    ''' <summary>
    ''' Insert sends both lists and CompId in one remote call. It returns 0 after any caught
    ''' failure, because the name is assigned only on success. The caller's webexception is taken
    ''' ByRef and handed to the data layer.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer

        Do
            Try

                DALForm5 = New GetRemotClassObject
                Insert = DALForm5.Form5_Insert(arrlistform5, arrlistform5_2, CompId, webexception)
                Exit Do

            Catch ex As System.Net.Sockets.SocketException
                ' When the server is unreachable, Retry repeats the call. After any other answer
                ' the exit prompt decides: OK sets Abort and stops the loop, and any other
                ' answer calls ExitApplication.
                DiaRes = ShowMessageSrvConn()
                If DiaRes <> Windows.Forms.DialogResult.Retry Then

                    DiaRes = ShowMessageExit()
                    If DiaRes = Windows.Forms.DialogResult.OK Then
                        DiaRes = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ' Any other exception is shown with message text looked up by a numeric key.
                ShowMessageError(ex, GetMessageDescription(1))
                DiaRes = Windows.Forms.DialogResult.Abort
            Finally
                If DALForm5 IsNot Nothing Then DALForm5.Dispose()
                DALForm5 = Nothing
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' GetData returns the dataset for a company and year, or the empty DataSet it assigned first
    ''' if a caught failure occurs.
    ''' </summary>
    Public Function GetData(ByVal Compid As Integer, ByVal FYear As Integer) As DataSet
        GetData = New DataSet
        Do
            Dim DALForm5 As W23ACDALC.GetRemotClassObject = Nothing
            Try

                DALForm5 = New W23ACDALC.GetRemotClassObject
                GetData = DALForm5.Form5_DALC_GetData(Compid, FYear)
                Exit Do

            Catch ex As System.Net.Sockets.SocketException
                DiaRes = ShowMessageSrvConn()
                If DiaRes <> Windows.Forms.DialogResult.Retry Then

                    DiaRes = ShowMessageExit()
                    If DiaRes = Windows.Forms.DialogResult.OK Then
                        DiaRes = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ShowMessageError(ex, GetMessageDescription(5350))
                DiaRes = Windows.Forms.DialogResult.Abort
            Finally
                If DALForm5 IsNot Nothing Then DALForm5.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' When the caller omits ValueOfID it is -1, and that value is forwarded with _frmtype
    ''' unchanged. This method uses the same message key as GetData.
    ''' </summary>
    Public Function GetData_Form5(ByVal Compid As Integer, ByVal _frmtype As String, Optional ByVal ValueOfID As Integer = -1) As DataSet
        GetData_Form5 = New DataSet
        Do
            Dim DALForm5 As W23ACDALC.GetRemotClassObject = Nothing
            Try

                DALForm5 = New W23ACDALC.GetRemotClassObject
                GetData_Form5 = DALForm5.Form5_DALC_GetDataForForm5(Compid, _frmtype, ValueOfID)
                Exit Do

            Catch ex As System.Net.Sockets.SocketException
                DiaRes = ShowMessageSrvConn()
                If DiaRes <> Windows.Forms.DialogResult.Retry Then

                    DiaRes = ShowMessageExit()
                    If DiaRes = Windows.Forms.DialogResult.OK Then
                        DiaRes = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ShowMessageError(ex, GetMessageDescription(5350))
                DiaRes = Windows.Forms.DialogResult.Abort
            Finally
                If DALForm5 IsNot Nothing Then DALForm5.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' The arguments arrive as FYear, ID_tbl2 and CompId and are forwarded in that order. An empty
    ''' DataSet is returned after a caught failure.
    ''' </summary>
    Public Function GetData_FormSH7_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        GetData_FormSH7_Gen = New DataSet
        Do
            Dim DALForm5 As W23ACDALC.GetRemotClassObject = Nothing
            Try

                DALForm5 = New W23ACDALC.GetRemotClassObject
                GetData_FormSH7_Gen = DALForm5.Form5_GetData_FormSH7_Gen(FYear, ID_tbl2, CompId)
                Exit Do

            Catch ex As System.Net.Sockets.SocketException
                DiaRes = ShowMessageSrvConn()
                If DiaRes <> Windows.Forms.DialogResult.Retry Then
                    DiaRes = ShowMessageExit()
                    If DiaRes = Windows.Forms.DialogResult.OK Then
                        DiaRes = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ShowMessageError(ex, GetMessageDescription(5375))
                DiaRes = Windows.Forms.DialogResult.Abort
            Finally
                If DALForm5 IsNot Nothing Then DALForm5.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' This returns the data layer's Boolean for the year and company. It returns False after a
    ''' caught failure, so a dismissed connection error looks like a missing record.
    ''' </summary>
    Public Function CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Do
            Dim DALForm5 As W23ACDALC.GetRemotClassObject = Nothing
            Try

                DALForm5 = New W23ACDALC.GetRemotClassObject
                CheckRecordExist = DALForm5.Form5_CheckRecordExist(FYear, CompId)
                Exit Do

            Catch ex As System.Net.Sockets.SocketException
                DiaRes = ShowMessageSrvConn()
                If DiaRes <> Windows.Forms.DialogResult.Retry Then

                    DiaRes = ShowMessageExit()
                    If DiaRes = Windows.Forms.DialogResult.OK Then
                        DiaRes = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ShowMessageError(ex, GetMessageDescription(3879))
                DiaRes = Windows.Forms.DialogResult.Abort
            Finally
                If DALForm5 IsNot Nothing Then DALForm5.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function


    ''' <summary>
    ''' DeleteRec removes record id for the company through the shared DALForm5 field and returns
    ''' False after any caught failure. The caller's webexception is passed on ByRef.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                DALForm5 = New GetRemotClassObject
                DeleteRec = DALForm5.Form5_DeleteRec(id, CompId, webexception)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                DiaRes = ShowMessageSrvConn()
                If DiaRes <> Windows.Forms.DialogResult.Retry Then

                    DiaRes = ShowMessageExit()
                    If DiaRes = Windows.Forms.DialogResult.OK Then
                        DiaRes = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ShowMessageError(ex, GetMessageDescription(52))
                DiaRes = Windows.Forms.DialogResult.Abort
            Finally
                If DALForm5 IsNot Nothing Then DALForm5.Dispose()
                DALForm5 = Nothing
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

End Class
