Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACDALC
Imports BrasatiaException
''' <summary>
''' Buffers an auditor record and its addresses in arrData, then sends that buffer to the remote
''' data service. Every remote call sits in the same loop, which asks the user whether to retry,
''' stop or exit when the server cannot be reached.
''' </summary>
Partial Public Class AuditorMaster
    Inherits W23ACBLL.bll_UtilFunction
    ''' <summary>
    ''' Every method's loop shares this value, and it keeps its value between calls on the same
    ''' object. A loop repeats only while it holds DialogResult.Cancel.
    ''' </summary>
    Dim returnValue As DialogResult
    ''' <summary>
    ''' The caller fills this buffer before calling AddAuditorList. A new instance then takes its
    ''' place, so later edits do not touch the queued record.
    ''' </summary>
    Public Data_AuditMaster As New W23ACEntity.AuditorMaster
    Public Data_AddressAuditor As New Address
    Public Data_AuditAdress As New AuditorAddress
    ''' <summary>
    ''' This is the ordered payload for Insert and Update. Index 0 must be the AuditorMaster,
    ''' because CheckDisplayName and CheckAuditDisplayName cast arrData(0) to that type. Address
    ''' entries follow in Address, AuditorAddress pairs. Nothing in this class clears it, so items
    ''' pile up for the object's lifetime.
    ''' </summary>
    Dim arrData As New ArrayList
    Private dataObjClass As GetRemotClassObject
    Dim webexception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Call this before AddAuditorAdress so that the master record lands at index 0.
    ''' </summary>
    Public Sub AddAuditorList()
        arrData.Add(Data_AuditMaster)
        Data_AuditMaster = New W23ACEntity.AuditorMaster
    End Sub
    ''' <summary>
    ''' Queues the address and the auditor-address link as a pair, then replaces both buffers.
    ''' Calling it twice gives two pairs after the master record.
    ''' </summary>
    Public Sub AddAuditorAdress()
        arrData.Add(Data_AddressAuditor)
        Data_AddressAuditor = New Address
        arrData.Add(Data_AuditAdress)
        Data_AuditAdress = New AuditorAddress
    End Sub
    ''' <summary>
    ''' Returns False when the display name is already taken for the company, in which case the
    ''' service is not called. It also returns False when a failure ends the loop without a
    ''' successful call, because Insert is then never assigned.
    ''' </summary>
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Do
            Try
                ' This check runs inside the Try. If arrData is empty, or index 0 is not an
                ' AuditorMaster, the exception thrown here goes to the general catch below.
                If CheckDisplayName(CompId) = False Then
                    dataObjClass = New GetRemotClassObject
                    Try
                        Insert = dataObjClass.Auditorlist_Insert(arrData, CompId, webexception)
                    Finally
                        dataObjClass.Dispose()
                    End Try
                Else
                    webexception = Me.webexception
                End If
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                ' The result of ShowMessageError also decides the loop. Cancel retries, and any
                ' other answer stops with Insert left at its default.
                returnValue = ShowMessageError(ex, FormatDbExptnMsg(0, "Insert"))
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
    End Function
    ''' <summary>
    ''' Reads the display name from arrData(0). When that name already exists for the company, it
    ''' stores IndicativeMessages message 3001 in the class's webexception field and returns True.
    ''' </summary>
    Private Function CheckDisplayName(ByVal Compid As Integer) As Boolean
        Dim Objaudit As W23ACEntity.AuditorMaster = CType(arrData(0), W23ACEntity.AuditorMaster)
        If CheckAuditorExist(Objaudit.DisplayName, Compid) = True Then
            webexception = BrasatiaException.BrasatiaException.getObject
            webexception.DatabaseError = IndicativeMessages.Getmessage(3001)
            CheckDisplayName = True
        Else
            CheckDisplayName = False
        End If
        Objaudit = Nothing
    End Function
    ''' <summary>
    ''' A form can also call this directly. It uses the same retry prompts and returns False if the
    ''' loop ends without a successful call.
    ''' </summary>
    Public Function CheckAuditorExist(ByVal DisplayName As String, ByVal Compid As Integer) As Boolean
        Do
            Try
                dataObjClass = New W23ACDALC.GetRemotClassObject
                Try
                    CheckAuditorExist = dataObjClass.AuditorList_CheckAuditorExist(DisplayName, Compid)
                Finally
                    dataObjClass.Dispose()
                End Try
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, FormatDbExptnMsg(0, "Insert"))
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
    End Function
    ''' <summary>
    ''' Starts from an empty DataSet, so a failed read that is not retried returns an empty set
    ''' rather than Nothing.
    ''' </summary>
    Public Function GetAuditordata(ByVal CompId As Integer) As DataSet
         Dim dsAuditor As New DataSet
        Do
            Try
                Dim objGetRemotClassObject As W23ACDALC.GetRemotClassObject
                objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                Try
                    dsAuditor = objGetRemotClassObject.AuditorList_GetAuditorData(CompId)
                Finally
                    objGetRemotClassObject.Dispose()
                End Try
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, FormatDataReadExMsg())
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
        Return dsAuditor
    End Function
    ''' <summary>
    ''' Reads one auditor's details by Audit_ID within the company. It returns the empty DataSet
    ''' when the read does not succeed.
    ''' </summary>
    Public Function Getdetail(ByVal Audit_ID As Integer, ByVal CompId As Integer) As DataSet
          Dim dsAuditor As New DataSet
        Do
            Try
                Dim objGetRemotClassObject As W23ACDALC.GetRemotClassObject
                objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                Try
                    dsAuditor = objGetRemotClassObject.AuditorList_GetDetail(Audit_ID, CompId)
                Finally
                    objGetRemotClassObject.Dispose()
                End Try
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, FormatDataReadExMsg())
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
        Return dsAuditor
    End Function
    ''' <summary>
    ''' Same flow as Insert, but the duplicate check sends the record's own ID along with the name.
    ''' The parameter order here is CompId first, the reverse of Insert.
    ''' </summary>
    Public Function Update(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                If CheckAuditDisplayName(CompId) = False Then
                    dataObjClass = New GetRemotClassObject
                    Try
                        Update = dataObjClass.AuditorList_Update(arrData, CompId, webexception)
                    Finally
                        dataObjClass.Dispose()
                    End Try
                Else
                    webexception = Me.webexception
                End If
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, FormatDbExptnMsg(0, "Update"))
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
    End Function
    ''' <summary>
    ''' Works like CheckDisplayName, except that the ID from arrData(0) goes to the check together
    ''' with the display name, and a True result sets the same message 3001.
    ''' </summary>
    Private Function CheckAuditDisplayName(ByVal Compid As Integer) As Boolean
        Dim Objaudit As W23ACEntity.AuditorMaster = CType(arrData(0), W23ACEntity.AuditorMaster)
        If CheckAuditDnameExist(Objaudit.DisplayName, Objaudit.ID, Compid) = True Then
            webexception = BrasatiaException.BrasatiaException.getObject
            webexception.DatabaseError = IndicativeMessages.Getmessage(3001)
            CheckAuditDisplayName = True
        Else
            CheckAuditDisplayName = False
        End If
        Objaudit = Nothing
    End Function
    ''' <summary>
    ''' Like CheckAuditorExist, but it also sends the ID. It returns False whenever the loop ends
    ''' before the service answers.
    ''' </summary>
    Public Function CheckAuditDnameExist(ByVal DisplayName As String, ByVal ID As Integer, ByVal Compid As Integer) As Boolean
        Do
            Try
                dataObjClass = New W23ACDALC.GetRemotClassObject
                Try
                    CheckAuditDnameExist = dataObjClass.AuditorList_CheckDnameExist(DisplayName, ID, Compid)
                Finally
                    dataObjClass.Dispose()
                End Try
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, FormatDbExptnMsg(0, "Update"))
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
    End Function
    ''' <summary>
    ''' Deletes by ID within CompID. It returns False if the loop ends before the service answers,
    ''' because DeleteRec is then never assigned.
    ''' </summary>
    Public Function DeleteRec(ByVal ID As Integer, ByVal CompID As Integer) As Boolean
        Do
            Try
                dataObjClass = New W23ACDALC.GetRemotClassObject
                Try
                    DeleteRec = dataObjClass.AuditorList_DeleteRec(ID, CompID)
                Finally
                    dataObjClass.Dispose()
                End Try
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, FormatDbExptnMsg(0, "Update"))
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
    End Function
    ''' <summary>
    ''' Reads every auditor for the company. On an unexpected error, ShowMessageError gets the fixed
    ''' text "Reporting.ReportFrm.GetAllAuditorDetail" instead of a formatted message.
    ''' </summary>
    Public Function GetAllAuditorDetail(ByVal CompId As Integer) As DataSet
        Dim dsAuditor As New DataSet
        Do
            Try
                Dim objGetRemotClassObject As W23ACDALC.GetRemotClassObject
                objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                Try
                    dsAuditor = objGetRemotClassObject.AuditorList_GetAllAuditorDetail(CompId)
                Finally
                    objGetRemotClassObject.Dispose()
                End Try
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, "Reporting.ReportFrm.GetAllAuditorDetail")
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
        Return dsAuditor
    End Function
End Class
