Imports W23ACBLL.bll_UtilFunction
''' <summary>
''' Queues RegMBP entities through AddFrom_MBP and sends them in one remote insert with a company
''' id. It also reads rows between two integer bounds, calls Form_MBP_DALC_Exit for a company, and
''' deletes one id or a list of ids. Every remote call runs in the same loop, where a socket error
''' shows the connection dialog and only a Retry answer repeats the call.
''' </summary>
Public Class Reg_MBP_BLL
    Inherits W23ACBLL.bll_UtilFunction

    ''' <summary>
    ''' Shared dialog answer for all five remote methods, kept after each call. The Retry test at
    ''' the end of every loop reads it.
    ''' </summary>
    Private DialogResult As System.Windows.Forms.DialogResult

    '**************************************************************FORM MBP***********************************************************************
    Public Data_From_MBP As New W23ACEntity.RegMBP
    ''' <summary>
    ''' AddFrom_MBP fills this list and Insert sends it whole. Nothing here removes items.
    ''' </summary>
    Private ArrListRegMBP As New ArrayList
    Private objGetRemotClassObject As W23ACDALC.GetRemotClassObject
    Private ObjBrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Queues the current entity and starts a new one, so edits made after queuing don't change the
    ''' queued item.
    ''' </summary>
    Public Sub AddFrom_MBP()
        Dim Ind As Integer
        Ind = Me.ArrListRegMBP.Add(Me.Data_From_MBP)
        Me.Data_From_MBP = New W23ACEntity.RegMBP
    End Sub
    'Insert Data In Form_Mbp
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        ' Returns the Integer from Insert_Form_MBP, or 0 when an error is caught and the loop
        ' ends. The arguments go in the order list, CompId, webexception.
        Do
            Try
                objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                Insert = objGetRemotClassObject.Insert_Form_MBP(Me.ArrListRegMBP, CompId, webexception)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                ' The same instance field as Me.DialogResult, written here without the Me prefix.
                DialogResult = ShowMessageSrvConn()
                If DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    DialogResult = ShowMessageExit()
                    If DialogResult = System.Windows.Forms.DialogResult.No Then
                        DialogResult = System.Windows.Forms.DialogResult.None
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer is kept in a local and not used.
                ShowMessageError(ex, cCannotInsert)
                DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
    End Function

    'Get All Data Of Form Mbp
    Public Function GetData_Form_MBP(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal compId As Integer) As DataSet
        ' Starts empty, so a failed read returns an empty DataSet instead of Nothing.
        Dim results As New DataSet
        Do
            Try
                Me.objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                ' DateFrom and DateTO are passed as integers exactly as given, with no check that
                ' DateFrom is not greater than DateTO.
                results = Me.objGetRemotClassObject.GetData_Form_MBP(DateFrom, DateTO, compId)
                Exit Do
            Catch obj As System.Net.Sockets.SocketException
                Me.DialogResult = ShowMessageSrvConn()
                If Me.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = ShowMessageExit()
                    If Me.DialogResult = System.Windows.Forms.DialogResult.No Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, cCannotGetData)
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If Me.objGetRemotClassObject IsNot Nothing Then Me.objGetRemotClassObject.Dispose()
                Me.objGetRemotClassObject = Nothing
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
        Return results
    End Function

    ''' <summary>
    ''' Returns the Integer from Form_MBP_DALC_Exit for CompId, or 0 when an error is caught and the
    ''' loop ends.
    ''' </summary>
    Public Function RecordExit(ByVal CompId As Integer) As Integer
        Do
            Try
                Me.objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                RecordExit = Me.objGetRemotClassObject.Form_MBP_DALC_Exit(CompId)
                Exit Do
            Catch obj As System.Net.Sockets.SocketException
                Me.DialogResult = ShowMessageSrvConn()
                If Me.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = ShowMessageExit()
                    If Me.DialogResult = System.Windows.Forms.DialogResult.No Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Error while checking Reg_MBP Record exist")
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If Me.objGetRemotClassObject IsNot Nothing Then Me.objGetRemotClassObject.Dispose()
                Me.objGetRemotClassObject = Nothing
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry

    End Function

    'Delete Form Mbp
    Public Function DeleteRec(ByVal id As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Deletes one record by id and CompID and returns the remote result. It returns False when
        ' an error is caught and the loop ends.
        Do
            Try
                objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                DeleteRec = Me.objGetRemotClassObject.Form_Mbp_DALC_DeleteRec(id, CompID, webexception)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                Me.DialogResult = ShowMessageSrvConn()
                If Me.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = ShowMessageExit()
                    If Me.DialogResult = System.Windows.Forms.DialogResult.No Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, cCannotDelete)
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If Me.objGetRemotClassObject IsNot Nothing Then Me.objGetRemotClassObject.Dispose()
                Me.objGetRemotClassObject = Nothing
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Sends the whole id list in one remote call, so all ids are handled together rather than one
    ''' call per id. An empty or Nothing list is passed on unchecked.
    ''' </summary>
    Public Function DeleteRecEx(ByVal AlistId As ArrayList, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                DeleteRecEx = Me.objGetRemotClassObject.Form_Mbp_DALC_DeleteRecEx(AlistId, CompID, webexception)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                ' Yes leads to the exit prompt, where No ends the loop and any other answer exits
                ' the application. Only Retry from the connection dialog repeats the delete.
                Me.DialogResult = ShowMessageSrvConn()
                If Me.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = ShowMessageExit()
                    If Me.DialogResult = System.Windows.Forms.DialogResult.No Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Error While Deleting Form Mbp")
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If Me.objGetRemotClassObject IsNot Nothing Then Me.objGetRemotClassObject.Dispose()
                Me.objGetRemotClassObject = Nothing
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
    End Function

End Class
