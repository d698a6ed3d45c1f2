Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACDALC.GetRemotClassObject
Partial Public Class GeneralInfo_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Outcome of the last connection or error prompt, shared by every method here. Each retry loop
    ''' repeats only while this equals Retry, and the value persists after the method returns.
    ''' </summary>
    Dim _Result As DialogResult
    Dim _webExcpetion As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Proxy used by the Insert and Delete methods. The Get methods create their own local proxy
    ''' instead.
    ''' </summary>
    Dim _Remot_DALC As W23ACDALC.GetRemotClassObject

    ''' <summary>
    ''' Queued general information records. AddGeneralInfo fills this list, and Insert,
    ''' InsertFromAudComent and InsertMGT all send it.
    ''' </summary>
    Dim _alistGeneralInfo As New ArrayList
    ''' <summary>
    ''' This list and the next two are filled by AddSigningDate, AddAudSRN and Audreport. They are
    ''' sent only by Insert.
    ''' </summary>
    Dim _alistSignigDate As New ArrayList
    Dim _alssudSRN As New ArrayList
    Dim _alistaudreport As New ArrayList
    ''' <summary>
    ''' Holiday records queued by AddHoliday. InsertMGT sends this list along with the five lists
    ''' below.
    ''' </summary>
    Dim _alistHoliday As New ArrayList

    Dim _alistbusiness As New ArrayList
    Dim _alständStock As New ArrayList
    Dim _alistCommistmentoff As New ArrayList
    Dim _alistpanality As New ArrayList
    Dim _alistMemberMetting As New ArrayList

    ''' <summary>
    ''' These public entities are staging objects. A caller fills one in, then calls the matching
    ''' Add method, which queues that instance and replaces it with a fresh one.
    ''' </summary>
    Public Data_GeneralInfo As New GeneralInformation
    Public Data_SignigDate As New SigningDate
    Public data_AudSRN As New AuditorSRN
    Public data_audreport As New Auditor_report
    Public data_MemberMeeting As New Tbl_MemberAttend_Entity
    Public data_Tbl_Penality As New Tbl_Penality_Entity
    Public data_Tbl_CommpoundingOff As New Tbl_CommpoundingOff_Entity
    Public data_Tbl_detailsStock As New Tbl_detailsStock_Entity
    Public data_Tbl_princpalBuss As New Tbl_princpalBuss_Entity
    Public data_Holiday As New Tbl_Holiday_Entity

    ''' <summary>
    ''' Each pass creates a fresh remote proxy, calls the server and disposes the proxy after the attempt.
    ''' A SocketException shows the connection prompt: Yes then No sets Retry and repeats the call,
    ''' and Yes then any other answer exits the application. Other exceptions show code "120".
    ''' Returns the server's DataSet, or the empty DataSet created here if no call succeeded.
    ''' </summary>
    Public Function GetSigninSRN(ByVal Fyear As Integer, ByVal Compid As Integer) As DataSet
        Dim _ds As New DataSet
        Do
            Dim _RamoteObj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                _RamoteObj = New W23ACDALC.GetRemotClassObject
                _ds = _RamoteObj.GenralInfo_DALC_GetSigningSRN(Fyear, Compid)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _Result = ShowMessageError(ex, "120")
            Finally
                If _RamoteObj IsNot Nothing Then _RamoteObj.Dispose()
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
        Return _ds
    End Function

    ''' <summary>
    ''' All the Add methods below follow one pattern: append the current staging entity, then point
    ''' the public field at a new empty one.
    ''' </summary>
    Public Sub AddHoliday()
        ' The list holds a reference to the same object. Replacing the field on the next line
        ' keeps later form edits from changing the queued record.
        _alistHoliday.Add(data_Holiday)
        data_Holiday = New Tbl_Holiday_Entity
    End Sub
    Public Sub AddBusiness()
        _alistbusiness.Add(data_Tbl_princpalBuss)
        data_Tbl_princpalBuss = New Tbl_princpalBuss_Entity
    End Sub
    Public Sub AddStock()
        _alständStock.Add(data_Tbl_detailsStock)
        data_Tbl_detailsStock = New Tbl_detailsStock_Entity
    End Sub
    Public Sub AddPanality()
        _alistpanality.Add(data_Tbl_Penality)
        data_Tbl_Penality = New Tbl_Penality_Entity
    End Sub
    ''' <summary>
    ''' Queues into the list that InsertMGT sends in its fourth position.
    ''' </summary>
    Public Sub AddCommpoundingOff()

        _alistCommistmentoff.Add(data_Tbl_CommpoundingOff)
        data_Tbl_CommpoundingOff = New Tbl_CommpoundingOff_Entity
    End Sub
    Public Sub AddMemberMeetiong()
        _alistMemberMetting.Add(data_MemberMeeting)
        data_MemberMeeting = New Tbl_MemberAttend_Entity
    End Sub
    Public Sub AddGeneralInfo()
        _alistGeneralInfo.Add(Data_GeneralInfo)
        Data_GeneralInfo = New GeneralInformation
    End Sub
    Public Sub AddSigningDate()
        _alistSignigDate.Add(Data_SignigDate)
        Data_SignigDate = New SigningDate
    End Sub
    Public Sub AddAudSRN()
        _alssudSRN.Add(data_AudSRN)
        data_AudSRN = New AuditorSRN
    End Sub
    ''' <summary>
    ''' Same queue-and-replace pattern, for the auditor report list sent by Insert.
    ''' </summary>
    Public Sub Audreport()
        _alistaudreport.Add(data_audreport)
        data_audreport = New Auditor_report
    End Sub
    ''' <summary>
    ''' Sends the general, signing date, auditor SRN and auditor report lists with CompId in one
    ''' remote call. The server can report error detail through the ByRef webexception. The lists
    ''' are not cleared here, so a second call sends the same queued records again. Returns the
    ''' server's result, or False if no call completed.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                _Remot_DALC = New W23ACDALC.GetRemotClassObject
                Insert = _Remot_DALC.GeneralInfo_Insert(_alistGeneralInfo, _alistSignigDate, _alssudSRN, _alistaudreport, CompId, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Errors from the server call are shown with an empty code, and the dialog's answer
                ' then decides whether to try again.
                _Result = ShowMessageError(ex, "")
            Finally
                If _Remot_DALC IsNot Nothing Then _Remot_DALC.Dispose()
                _Remot_DALC = Nothing
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Sends only the queued general information list. The signing and auditor lists stay queued.
    ''' </summary>
    Public Function InsertFromAudComent(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                _Remot_DALC = New W23ACDALC.GetRemotClassObject
                InsertFromAudComent = _Remot_DALC.GeneralInfo_InsertFromAudComent(_alistGeneralInfo, CompId, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _Result = ShowMessageError(ex, "")
            Finally
                If _Remot_DALC IsNot Nothing Then _Remot_DALC.Dispose()
                _Remot_DALC = Nothing
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' _frmtype is passed to the server unchanged along with the year and company. An empty DataSet
    ''' comes back if every attempt fails.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer, ByVal Compid As Integer, ByVal _frmtype As String) As DataSet
        Dim _ds As New DataSet
        Do
            Dim _RamoteObj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                _RamoteObj = New W23ACDALC.GetRemotClassObject
                _ds = _RamoteObj.GenralInfo_DALC_GetData(FYear, Compid, _frmtype)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Dim rs As DialogResult = ShowMessageError(ex, "37")
                _Result = rs
            Finally
                If _RamoteObj IsNot Nothing Then _RamoteObj.Dispose()
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
        Return _ds
    End Function
    ''' <summary>
    ''' Looks up financial year data by the element text and company. Failures show code "700".
    ''' </summary>
    Public Function GetDataFyear(ByVal element As String, ByVal Compid As Integer) As DataSet
        Dim _ds As New DataSet
        Do
            Dim _RamoteObj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                _RamoteObj = New W23ACDALC.GetRemotClassObject
                _ds = _RamoteObj.GenralInfo_DALC_GetDataFyear(element, Compid)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _Result = ShowMessageError(ex, "700")
            Finally
                If _RamoteObj IsNot Nothing Then _RamoteObj.Dispose()
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
        Return _ds

    End Function
    ''' <summary>
    ''' Returns nothing itself. The start and end values reach the caller through the ByRef SDate
    ''' and EndDate that the remote call fills in.
    ''' </summary>
    Public Sub GetDataFyearDate(ByRef SDate As Long, ByRef EndDate As Long, ByVal Compid As Integer, ByVal Fyear As Integer)
        Dim _ds As New DataSet
        Do
            Dim _RamoteObj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                _RamoteObj = New W23ACDALC.GetRemotClassObject
                _RamoteObj.GenralInfo_DALC_GetDataFyearDate(SDate, EndDate, Compid, Fyear)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer is stored in _Result, so a Retry answer repeats the
                ' remote call and any other answer ends the loop.
                _Result = ShowMessageError(ex, "125")
            Finally
                If _RamoteObj IsNot Nothing Then _RamoteObj.Dispose()
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
    End Sub
    ''' <summary>
    ''' Returns the server's data for the year and company, or an empty DataSet when no attempt
    ''' succeeds.
    ''' </summary>
    Public Function GetDataMGT(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        Dim _ds As New DataSet
        Do
            Dim _RamoteObj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                _RamoteObj = New W23ACDALC.GetRemotClassObject
                _ds = _RamoteObj.GenralInfo_DALC_GetDataMGT(FYear, Compid)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _Result = ShowMessageError(ex, "58")
            Finally
                If _RamoteObj IsNot Nothing Then _RamoteObj.Dispose()
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
        Return _ds
    End Function
    ''' <summary>
    ''' Sends seven queued lists in one call. The general information list is the same one Insert
    ''' sends, so records queued for one are also sent by the other until the lists are replaced.
    ''' </summary>
    Public Function InsertMGT(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                _Remot_DALC = New W23ACDALC.GetRemotClassObject
                InsertMGT = _Remot_DALC.GeneralInfo_InsertMGT(_alistGeneralInfo, _alistMemberMetting, _alistpanality, _alistCommistmentoff, _alständStock, _alistbusiness, _alistHoliday, CompId, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer drives the loop here, as in GetDataFyearDate. A Retry
                ' answer resends every queued list.
                _Result = ShowMessageError(ex, "79")
            Finally
                If _Remot_DALC IsNot Nothing Then _Remot_DALC.Dispose()
                _Remot_DALC = Nothing
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Asks the server to delete the records for the year, company and form type. Returns False
    ''' when no call completes.
    ''' </summary>
    Public Function deleteGetData(ByVal FYear As Integer, ByVal CompId As Integer, ByVal _frmtype As String) As Boolean
        Do
            Try
                _Remot_DALC = New W23ACDALC.GetRemotClassObject
                deleteGetData = _Remot_DALC.GenralInfo_DALC_deleteGetData(FYear, CompId, _frmtype)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Dim rs As DialogResult = ShowMessageError(ex, "3677")
                _Result = rs
            Finally
                If _Remot_DALC IsNot Nothing Then _Remot_DALC.Dispose()
                _Remot_DALC = Nothing
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' alistId is forwarded to the server as is, so an empty list is passed on unchanged. Returns
    ''' the server's result, or False if the call never completes.
    ''' </summary>
    Public Function DeleteMember(ByVal alistId As ArrayList, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                _Remot_DALC = New W23ACDALC.GetRemotClassObject
                DeleteMember = _Remot_DALC.Form_Ex_DALC_DeleteMember(alistId, CompID, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _Result = ShowMessageError(ex, "98")
            Finally
                If _Remot_DALC IsNot Nothing Then _Remot_DALC.Dispose()
                _Remot_DALC = Nothing
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Same forwarding as DeleteMember, with a different server operation. As there, the error
    ''' dialog's answer is stored in _Result, so it can trigger a retry.
    ''' </summary>
    Public Function DeleteMembersub(ByVal alistId As ArrayList, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                _Remot_DALC = New W23ACDALC.GetRemotClassObject
                DeleteMembersub = _Remot_DALC.Form_Ex_DALC_DeleteMembersub(alistId, CompID, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _Result = ShowMessageError(ex, "123")
            Finally
                If _Remot_DALC IsNot Nothing Then _Remot_DALC.Dispose()
                _Remot_DALC = Nothing
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Forwards the id list and company to the server's DeleteDetailCom. Failures other than socket
    ''' errors show code "154".
    ''' </summary>
    Public Function DeleteDetailCom(ByVal alistId As ArrayList, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                _Remot_DALC = New W23ACDALC.GetRemotClassObject
                DeleteDetailCom = _Remot_DALC.Form_Ex_DALC_DeleteDetailCom(alistId, CompID, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _Result = ShowMessageError(ex, "154")
            Finally
                If _Remot_DALC IsNot Nothing Then _Remot_DALC.Dispose()
                _Remot_DALC = Nothing
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Forwards the id list and company to the server's DeletePanality. Failures other than socket
    ''' errors show code "185".
    ''' </summary>
    Public Function DeletePanality(ByVal alistId As ArrayList, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                _Remot_DALC = New W23ACDALC.GetRemotClassObject
                DeletePanality = _Remot_DALC.Form_Ex_DALC_DeletePanality(alistId, CompID, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                _Result = ShowMessageSrvConn()
                If _Result = Windows.Forms.DialogResult.Yes Then
                    _Result = ShowMessageExit()
                    If _Result = Windows.Forms.DialogResult.No Then
                        _Result = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _Result = ShowMessageError(ex, "185")
            Finally
                If _Remot_DALC IsNot Nothing Then _Remot_DALC.Dispose()
                _Remot_DALC = Nothing
            End Try
        Loop While _Result = Windows.Forms.DialogResult.Retry
    End Function
End Class
