Imports W23ACDALC
Imports W23ACEntity
Imports BrasatiaException
Imports System.Windows.Forms

''' <summary>
''' Collects share-transfer entries in memory through two public staging fields and a private list,
''' then sends the whole list to the remote data layer in one Insert call. Every remote method runs
''' inside the same retry loop driven by the shared RES field.
''' </summary>
Public Class TarnsAddintional_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the most recent dialog answer for every method of this instance. Each method's Loop
    ''' While test reads it, so only the dialogs inside the socket Catch decide whether a call is
    ''' repeated.
    ''' </summary>
    Dim RES As System.Windows.Forms.DialogResult
    ''' <summary>
    ''' Filled only by AddparentShareTrans and read only by Insert. Nothing here clears it, so
    ''' entries build up for the life of the instance and each Insert sends every entry added so
    ''' far.
    ''' </summary>
    Private alist_ParentShareTrans As New List(Of EntityPChild)

    ''' <summary>
    ''' The caller fills these details first; AddTransofShare then attaches them to the current
    ''' entry.
    ''' </summary>
    Public Data_Trnsadd As New Trns_AdditionalDetails
    ''' <summary>
    ''' The entry being built. AddTransofShare gives it Parents, and AddparentShareTrans queues it.
    ''' </summary>
    Public alist_TransofShare As New EntityPChild
    Private objRemot As GetRemotClassObject
    Private objBrasatiaException As BrasatiaException.BrasatiaException


    Public Sub AddparentShareTrans()
        alist_ParentShareTrans.Add(alist_TransofShare)
        ' Replacing the field after queuing means the queued object is reachable only through the
        ' list, so later edits through the public field go to a fresh entry and cannot change the
        ' one already queued.
        alist_TransofShare = Nothing
        alist_TransofShare = New EntityPChild
    End Sub

    ''' <summary>
    ''' Call this before AddparentShareTrans. Otherwise the queued entry keeps whatever Parents it
    ''' already had.
    ''' </summary>
    Public Sub AddTransofShare()
        alist_TransofShare.Parents = Data_Trnsadd
        ' A new details object is started for the same reason as in AddparentShareTrans: the
        ' attached one must not be changed through the public field afterwards.
        Data_Trnsadd = Nothing
        Data_Trnsadd = New Trns_AdditionalDetails
    End Sub

    ''' <summary>
    ''' The result is assigned only when the remote call returns. Giving up or a non-socket error
    ''' leaves it unassigned, so Insert returns False in those cases.
    ''' </summary>
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        ' Each pass creates a new remote object. A success leaves through Exit Do, and only a
        ' socket failure answered with Retry reaches the loop test with RES still Retry. For
        ' example, one lost connection, then Retry, then success runs the Try twice.
        Do
            Try
                objRemot = New GetRemotClassObject
                ' webex is passed by reference, so whatever the data layer assigns to it reaches
                ' the caller.
                Insert = objRemot.TransAdditionl_DALC_Insert(alist_ParentShareTrans, webex, compId)
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                ' Answers other than Retry or Ignore skip both branches. RES then fails the loop
                ' test and the method returns its default.
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    ' Exit Try skips the rest of the Catch and goes to the loop test, which
                    ' repeats the whole Try.
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        ' Yes gives up without a result, so the caller receives False.
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Non-socket errors are never retried. The message uses this method's resource
                ' element, and the loop ends.
                ShowMessageError(ex, ResourceHandler.e.Element(1))
                Exit Do
            Finally
                If objRemot IsNot Nothing Then objRemot.Dispose()
                objRemot = Nothing
            End Try

        Loop While RES = DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns the remote DataSet, or Nothing when the user gives up or a non-socket error occurs.
    ''' </summary>
    Public Function Getformdata(ByVal compId As Integer) As DataSet
        Do
            Try
                objRemot = New GetRemotClassObject
                Getformdata = objRemot.GetFormdataadd(compId)
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Call ShowMessageError(ex, ResourceHandler.e.Element(9330))
                Exit Do
            Finally
                If objRemot IsNot Nothing Then objRemot.Dispose()
                objRemot = Nothing
            End Try

        Loop While RES = DialogResult.Retry
    End Function


    ''' <summary>
    ''' Passes the ids and the exception holder unchanged and returns Nothing on any failure path.
    ''' </summary>
    Public Function GetReportdata(ByVal MemId As Integer, ByVal catId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet

        Do
            Try

                objRemot = New GetRemotClassObject
                GetReportdata = objRemot.Trns_GetReportData(MemId, catId, compId, webex)
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Call ShowMessageError(ex, ResourceHandler.e.Element(9353))
                Exit Do
            Finally
                If objRemot IsNot Nothing Then objRemot.Dispose()
                objRemot = Nothing
            End Try

        Loop While RES = DialogResult.Retry

    End Function


    Public Function GetReportFinal(ByVal MemId As Integer, ByVal ApplicantMasterId As Integer, ByVal catId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet

        Do
            Try

                objRemot = New GetRemotClassObject
                GetReportFinal = objRemot.Trns_GetReportFinal(MemId, ApplicantMasterId, catId, compId, webex)
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Call ShowMessageError(ex, ResourceHandler.e.Element(9380))
                Exit Do
            Finally
                If objRemot IsNot Nothing Then objRemot.Dispose()
                objRemot = Nothing
            End Try

        Loop While RES = DialogResult.Retry

    End Function

    ''' <summary>
    ''' Shares resource element 9380 with GetReportFinal, so both methods show the same error text.
    ''' </summary>
    Public Function GetDataFinalNonMemberreport(ByVal MemId As Integer, ByVal ApplicantMasterId As Integer, ByVal catId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet

        Do
            Try
                objRemot = New GetRemotClassObject
                GetDataFinalNonMemberreport = objRemot.Trns_GetDataFinalNonMemberreport(MemId, ApplicantMasterId, catId, compId, webex)
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Call ShowMessageError(ex, ResourceHandler.e.Element(9380))
                Exit Do
            Finally
                If objRemot IsNot Nothing Then objRemot.Dispose()
                objRemot = Nothing
            End Try

        Loop While RES = DialogResult.Retry

    End Function

    ''' <summary>
    ''' Returns False on any failure path, which the caller cannot tell apart from the data layer
    ''' itself returning False.
    ''' </summary>
    Public Function Deletedataadd(ByVal cateid As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objRemot = New GetRemotClassObject
                Deletedataadd = objRemot.Deletedataadd(cateid, CompID, webexception)
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ResourceHandler.e.Element(9409))
                Exit Do
            Finally
                If objRemot IsNot Nothing Then objRemot.Dispose()
                objRemot = Nothing
            End Try

        Loop While RES = DialogResult.Retry
    End Function

End Class
