Imports W23ACEntity
Imports W23ACDALC
Imports BrasatiaException
Imports System.Windows.Forms

''' <summary>
''' Holds Form23 records staged by the UI and passes them, or requests for stored data, to a
''' GetRemotClassObject. Every remote call sits inside the same loop, which is driven by the user's
''' answers to the connection and error dialogs.
''' </summary>
Public Class Form23_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Shared by every retry loop and kept between calls. It is compared with vbYes, vbRetry and
    ''' vbCancel, which have the same numeric values as DialogResult.Yes, Retry and Cancel.
    ''' </summary>
    Dim _UserSelection As DialogResult
    ''' <summary>
    ''' The record the caller is filling now. AddForm23List queues this instance and replaces it, so
    ''' its fields must be set before Add. A reference taken before Add still points at the queued
    ''' record.
    ''' </summary>
    Public Data_Form23 As Form23
    Public Data_Form23_ResoAgreement As Form23_ResoAgreement
    Public Data_Form23_Liquidator As Form23_Liquidator
    ''' <summary>
    ''' Staging lists that Insert sends whole. No member of this class removes entries, so every
    ''' record added during the object's life goes with each call.
    ''' </summary>
    Private arrListForm23 As New ArrayList
    Private arrListForm23_ResoAgreement As New ArrayList
    Private arrListForm23_Liquidator As New ArrayList
    ''' <summary>
    ''' Set to a new remote object on each attempt of Insert, InsertDetails,
    ''' InsertDetailsOfLiquidator and DeleteRec. The Get methods use a local variable instead.
    ''' </summary>
    Private _GetRemotObj As GetRemotClassObject
    Private ObjException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Creates empty entities so the public slots are never Nothing before the first Add.
    ''' </summary>
    Sub New()
        Data_Form23 = New Form23
        Data_Form23_ResoAgreement = New Form23_ResoAgreement
        Data_Form23_Liquidator = New Form23_Liquidator
    End Sub
    ''' <summary>
    ''' Queues the current main record and puts a blank one in its slot. The other two Add methods
    ''' do the same for their own slot and list.
    ''' </summary>
    Sub AddForm23List()
        Dim id As Integer
        id = arrListForm23.Add(Data_Form23)
        Data_Form23 = New Form23
    End Sub
    Sub AddForm23_ResoAgreement_List()
        Dim id As Integer
        id = arrListForm23_ResoAgreement.Add(Data_Form23_ResoAgreement)
        Data_Form23_ResoAgreement = New Form23_ResoAgreement
    End Sub
    Sub AddForm23_Liquidator_List()
        Dim id As Integer
        id = arrListForm23_Liquidator.Add(Data_Form23_Liquidator)
        Data_Form23_Liquidator = New Form23_Liquidator
    End Sub
    ''' <summary>
    ''' Sends all three staged lists in one remote call, along with the IDs of resolution, agreement
    ''' and liquidator rows to delete. Returns the remote result, or 0 (the Integer default) when
    ''' the loop ends without a successful call.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException, ByVal Data_Form23_ID As Integer, ByVal aList_Reso_DeletedID As ArrayList, ByVal aList_Agreement_DeletedID As ArrayList, ByVal arrList_Liqui_DeletedID As ArrayList) As Integer
        ' Success leaves through Exit Do. After an error the loop repeats only while
        ' _UserSelection equals Retry.
        Do
            Try
                ' A new remote object is made on every attempt, so a retry after a dropped
                ' connection starts fresh.
                _GetRemotObj = New GetRemotClassObject
                Insert = _GetRemotObj.Form23_Insert(Me.arrListForm23, Me.arrListForm23_ResoAgreement, Me.arrListForm23_Liquidator, CompId, webexception, Data_Form23_ID, aList_Reso_DeletedID, aList_Agreement_DeletedID, arrList_Liqui_DeletedID)
                Exit Do
            Catch sckerr As System.Net.Sockets.SocketException
                _UserSelection = ShowMessageSrvConn()
                If _UserSelection = vbYes Then
                    _UserSelection = ShowMessageExit()
                    If _UserSelection = vbYes Then
                        _UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If

                End If

            Catch ex As Exception
                ' The error dialog's answer decides the loop. Retry sends the same lists again.
                _UserSelection = ShowMessageError(ex, CapitalDir.ConstErrLogAddress)
            Finally
                If _GetRemotObj IsNot Nothing Then
                    _GetRemotObj.Dispose()
                    _GetRemotObj = Nothing
                End If
            End Try
        Loop Until _UserSelection <> vbRetry
    End Function

    ''' <summary>
    ''' Sends only the resolution/agreement list. Returns False when the loop ends without a
    ''' successful call.
    ''' </summary>
    Public Function InsertDetails(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                _GetRemotObj = New GetRemotClassObject
                InsertDetails = _GetRemotObj.Form23_ResoAgreement_Insert(Me.arrListForm23_ResoAgreement, CompId, webexception)
                Exit Do
            Catch sckerr As System.Net.Sockets.SocketException
                _UserSelection = ShowMessageSrvConn()
                If _UserSelection = vbYes Then
                    _UserSelection = ShowMessageExit()
                    If _UserSelection = vbYes Then
                        _UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If

                End If

            Catch ex As Exception
                ' Same handling as Insert: a Retry answer sends the list again.
                _UserSelection = ShowMessageError(ex, "Insert Mgt14 details")
            Finally
                If _GetRemotObj IsNot Nothing Then
                    _GetRemotObj.Dispose()
                    _GetRemotObj = Nothing
                End If
            End Try
        Loop Until _UserSelection <> vbRetry
    End Function
    ''' <summary>
    ''' Sends only the liquidator list, with the same connection handling as Insert.
    ''' </summary>
    Public Function InsertDetailsOfLiquidator(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                _GetRemotObj = New GetRemotClassObject
                InsertDetailsOfLiquidator = _GetRemotObj.Form23_Liquidator_Insert(Me.arrListForm23_Liquidator, CompId, webexception)
                Exit Do
            Catch sckerr As System.Net.Sockets.SocketException
                _UserSelection = ShowMessageSrvConn()
                If _UserSelection = vbYes Then
                    _UserSelection = ShowMessageExit()
                    If _UserSelection = vbYes Then
                        _UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If

                End If

            Catch ex As Exception
                ' The dialog's answer decides whether the loop repeats.
                _UserSelection = Me.ShowMessageError(ex, "Insert Form23 Liquidator details")
            Finally
                If _GetRemotObj IsNot Nothing Then
                    _GetRemotObj.Dispose()
                    _GetRemotObj = Nothing
                End If
            End Try
        Loop Until _UserSelection <> vbRetry
    End Function
    ''' <summary>
    ''' Fetches the stored Form23 data for one company and financial year.
    ''' </summary>
    Function GetData(ByVal Compid As Integer, ByVal FYear As Integer) As DataSet
        ' Starts as an empty DataSet. A cancelled or failed fetch therefore returns an empty set
        ' rather than Nothing, so callers can read Tables without a null check.
        GetData = New DataSet
        Do
            Dim objForm23DALC As GetRemotClassObject = Nothing
            Try
                ' Local remote object, created and disposed within one attempt.
                objForm23DALC = New GetRemotClassObject
                GetData = objForm23DALC.Form23_DALC_GetData(Compid, FYear)
                Exit Do
            Catch obj As Net.Sockets.SocketException
                _UserSelection = ShowMessageSrvConn()
                If _UserSelection = vbYes Then
                    _UserSelection = ShowMessageExit()
                    If _UserSelection = vbYes Then
                        _UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If

                End If
            Catch ex As Exception
                ' As in InsertDetailsOfLiquidator, the dialog's answer decides whether the loop
                ' repeats.
                _UserSelection = Me.ShowMessageError(ex, "Get Form23")
            Finally
                If objForm23DALC IsNot Nothing Then objForm23DALC.Dispose()
            End Try
        Loop Until _UserSelection <> DialogResult.Retry
    End Function
    ''' <summary>
    ''' ValueOfID is 0 when the caller leaves it out. Both it and _frmtype go unchanged to the
    ''' remote query. Returns an empty DataSet if the loop ends without data.
    ''' </summary>
    Function GetData_Form23(ByVal Compid As Integer, ByVal _frmtype As String, Optional ByVal ValueOfID As Integer = 0) As DataSet
        GetData_Form23 = New DataSet
        Do
            Dim objForm23DALC As GetRemotClassObject = Nothing
            Try
                objForm23DALC = New GetRemotClassObject
                GetData_Form23 = objForm23DALC.Form23_DALC_GetDataForForm23(Compid, _frmtype, ValueOfID)
                Exit Do
            Catch obj As Net.Sockets.SocketException
                _UserSelection = ShowMessageSrvConn()
                If _UserSelection = vbYes Then
                    _UserSelection = ShowMessageExit()
                    If _UserSelection = vbYes Then
                        _UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If

                End If
            Catch ex As Exception
                _UserSelection = Me.ShowMessageError(ex, "Get Form23")
            Finally
                If objForm23DALC IsNot Nothing Then objForm23DALC.Dispose()
            End Try
        Loop Until _UserSelection <> DialogResult.Retry
    End Function
    ''' <summary>
    ''' Fetches resolution/agreement rows for a company, filtered by _Type, with the same
    ''' empty-DataSet fallback.
    ''' </summary>
    Function GetData_Form23_ResoAgreement(ByVal Compid As Integer, ByVal _Type As String) As DataSet
        GetData_Form23_ResoAgreement = New DataSet
        Do
            Dim objFormState7DALC As GetRemotClassObject = Nothing
            Try
                objFormState7DALC = New GetRemotClassObject
                GetData_Form23_ResoAgreement = objFormState7DALC.Form23_DALC_GetDataForForm23_ResoAgreement(Compid, _Type)
                Exit Do
            Catch obj As Net.Sockets.SocketException
                _UserSelection = ShowMessageSrvConn()
                If _UserSelection = vbYes Then
                    _UserSelection = ShowMessageExit()
                    If _UserSelection = vbYes Then
                        _UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If

                End If
            Catch ex As Exception
                _UserSelection = Me.ShowMessageError(ex, "Get Details of Form23")
            Finally
                If objFormState7DALC IsNot Nothing Then objFormState7DALC.Dispose()
            End Try
        Loop Until _UserSelection <> DialogResult.Retry
    End Function
    ''' <summary>
    ''' Fetches the liquidator rows that belong to the one Form23 record given by Data_Form23_ID.
    ''' </summary>
    Function GetData_Form23_Liquidator(ByVal Compid As Integer, ByVal Data_Form23_ID As Integer) As DataSet
        GetData_Form23_Liquidator = New DataSet
        Do
            Dim objFormState17DALC As GetRemotClassObject = Nothing
            Try
                objFormState17DALC = New GetRemotClassObject
                GetData_Form23_Liquidator = objFormState17DALC.Form23_DALC_GetDataForForm23_Liquidator(Compid, Data_Form23_ID)
                Exit Do
            Catch obj As Net.Sockets.SocketException
                _UserSelection = ShowMessageSrvConn()
                If _UserSelection = vbYes Then
                    _UserSelection = ShowMessageExit()
                    If _UserSelection = vbYes Then
                        _UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If

                End If
            Catch ex As Exception
                _UserSelection = Me.ShowMessageError(ex, "Get Form23 Liquidator details")
            Finally
                If objFormState17DALC IsNot Nothing Then objFormState17DALC.Dispose()
            End Try
        Loop Until _UserSelection <> DialogResult.Retry
    End Function
    ''' <summary>
    ''' The parameter order differs from the other getters: year first, company last. Calls must
    ''' match that order, since all three are Integers and a swap would still compile.
    ''' </summary>
    Function GetData_FormMGT14_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        GetData_FormMGT14_Gen = New DataSet
        Do
            Dim objFormMGT14DALC As GetRemotClassObject = Nothing
            Try
                objFormMGT14DALC = New GetRemotClassObject
                GetData_FormMGT14_Gen = objFormMGT14DALC.FormMGT14_GetData_FormMGT14_Gen(FYear, ID_tbl2, CompId)
                Exit Do
            Catch obj As Net.Sockets.SocketException
                _UserSelection = ShowMessageSrvConn()
                If _UserSelection = vbYes Then
                    _UserSelection = ShowMessageExit()
                    If _UserSelection = vbYes Then
                        _UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If

                End If
            Catch ex As Exception
                _UserSelection = Me.ShowMessageError(ex, "Get MGT14 Data")
            Finally
                If objFormMGT14DALC IsNot Nothing Then objFormMGT14DALC.Dispose()
            End Try
        Loop Until _UserSelection <> DialogResult.Retry
    End Function
    ''' <summary>
    ''' Only the company ID is sent. An empty DataSet comes back if no attempt succeeds.
    ''' </summary>
    Function GetDataAuthCap(ByVal CompId As Integer) As DataSet
        GetDataAuthCap = New DataSet
        Do
            Dim objFormMGT14DALC As GetRemotClassObject = Nothing
            Try
                objFormMGT14DALC = New GetRemotClassObject
                GetDataAuthCap = objFormMGT14DALC.FormMGT14_DALC_GetDataAuthCap(CompId)
                Exit Do
            Catch obj As Net.Sockets.SocketException
                _UserSelection = ShowMessageSrvConn()
                If _UserSelection = vbYes Then
                    _UserSelection = ShowMessageExit()

                    If _UserSelection = vbYes Then
                        _UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _UserSelection = Me.ShowMessageError(ex, "Get MGT14 Data")
            Finally
                If objFormMGT14DALC IsNot Nothing Then objFormMGT14DALC.Dispose()
            End Try
        Loop Until _UserSelection <> DialogResult.Retry
    End Function
    ''' <summary>
    ''' Deletes one record by id for a company through the remote layer. Returns False if the loop
    ''' ends without the call completing.
    ''' </summary>
    Function DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                _GetRemotObj = New GetRemotClassObject
                DeleteRec = _GetRemotObj.FormMGT14_DALC_DeleteRec(id, CompId, webexception)
                Exit Do
            Catch sckerr As System.Net.Sockets.SocketException
                _UserSelection = ShowMessageSrvConn()
                If _UserSelection = vbYes Then
                    _UserSelection = ShowMessageExit()
                    If _UserSelection = vbYes Then
                        _UserSelection = vbCancel
                    Else
                        ExitApplication()
                    End If

                End If

            Catch ex As Exception
                ' A Retry answer sends the delete again with the same id.
                _UserSelection = ShowMessageError(ex, CapitalDir.ConstErrLogAddress)
            Finally
                If _GetRemotObj IsNot Nothing Then
                    _GetRemotObj.Dispose()
                    _GetRemotObj = Nothing
                End If
            End Try
        Loop Until _UserSelection <> vbRetry
    End Function
End Class
