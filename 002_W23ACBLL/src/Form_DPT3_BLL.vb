Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports BrasatiaException.BrasatiaException
Imports W23ACEntity
Imports W23ACDALC

''' <summary>
''' Queues master, form and deposit-amount records for the deposit-return form and sends all three
''' lists in one remote call. The other methods read data sets by company, year or master id, or
''' delete a record, and each remote call runs inside the same connection retry loop.
''' </summary>
Public Class Form_DPT3_BLL

    Inherits bll_UtilFunction
    ''' <summary>
    ''' The loop test of every remote call. As a field it keeps its value between calls; a
    ''' non-socket error sets it to -1, so the loop ends there whatever an earlier connection
    ''' prompt left in it.
    ''' </summary>
    Private varRslt As DialogResult

    Public Data_From_DPT3 As From_DPT3
    ''' <summary>
    ''' Created here and again in the constructor, which runs after the field initializers. The
    ''' constructor's instances are the ones the caller first fills.
    ''' </summary>
    Public Data_Master_Form_DPT3 As New Master_Form_DPT3
    Public Data_DepositAmount_Form_DPT3 As New DepositAmount_Form_DPT3
    ''' <summary>
    ''' Filled only by the Add methods and never cleared here, so every Insert sends all records
    ''' queued since this instance was made.
    ''' </summary>
    Private objListForm_DPT3 As New ArrayList
    Private objListMasterFrm_DPT3 As New ArrayList
    Private objDepositAmountListFrm_DPT3 As New ArrayList

    Private objDALC As GetRemotClassObject
    Private objBrasatiaException As BrasatiaException.BrasatiaException

    Public Sub New()
        Data_From_DPT3 = New From_DPT3
        Data_DepositAmount_Form_DPT3 = New DepositAmount_Form_DPT3
        Data_Master_Form_DPT3 = New Master_Form_DPT3
    End Sub

    Public Sub AddMaster_Form_DPT3()
        Dim _Objcount As Integer = objListMasterFrm_DPT3.Add(Data_Master_Form_DPT3)
        ' A new empty instance stops the caller's next edits from changing the master record
        ' already in the list.
        Data_Master_Form_DPT3 = New Master_Form_DPT3
    End Sub
    Public Sub AddFrom_DPT3()
        Dim _Objcount As Integer = objListForm_DPT3.Add(Data_From_DPT3)
        Data_From_DPT3 = New From_DPT3
    End Sub

    Public Sub AddDepositsDPT3_Form()
        ' The index returned by Add is not stored here, unlike in the other Add methods; the
        ' queued result is the same.
        objDepositAmountListFrm_DPT3.Add(Data_DepositAmount_Form_DPT3)
        Data_DepositAmount_Form_DPT3 = New DepositAmount_Form_DPT3
    End Sub


    ''' <summary>
    ''' Returns the remote count. A lost connection prompts the user: Yes (6) repeats, Abort (3)
    ''' then Retry (4) leaves the loop with 0, and any other answer at the exit prompt ends the
    ''' application.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                objDALC = New GetRemotClassObject
                ' The master list goes first, ahead of the form and deposit lists, and
                ' webexception is passed ByRef so the caller sees what the remote call sets.
                Return objDALC.Form_DPT3_Insert(objListMasterFrm_DPT3, objListForm_DPT3, objDepositAmountListFrm_DPT3, CompId, webexception)
            Catch AS_Ex As SocketException
                varRslt = ShowMessageSrvConn()
                If varRslt = DialogResult.Abort Then
                    varRslt = ShowMessageExit()
                    If varRslt = DialogResult.Retry Then
                        ' -1 differs from Yes, so the loop stops and the function returns its
                        ' default.
                        varRslt = -1
                    Else : ExitApplication()
                    End If
                End If
            Catch Ex As Exception
                ' A non-socket error shows msg1 and sets varRslt so the loop stops.
                ShowMessageError(Ex, msg1)
                varRslt = -1
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
                objDALC = Nothing
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
    End Function

    ''' <summary>
    ''' If the loop ends without a result, the empty DataSet created here is returned, never
    ''' Nothing.
    ''' </summary>
    Public Function GetFrom_DPT3(ByVal Compid As Integer, ByVal masterId As Integer) As DataSet
        Dim ds As New DataSet
        Do
            ' A local variable hides the objDALC field, so read methods leave the field as it
            ' was.
            Dim objDALC As GetRemotClassObject = Nothing
            Try
                objDALC = New GetRemotClassObject
                ds = objDALC.Form_DPT3_DALC_GetFrom_DPT3(Compid, masterId)
                Return ds
            Catch AS_Ex As SocketException
                varRslt = ShowMessageSrvConn()
                If varRslt = DialogResult.Abort Then
                    varRslt = ShowMessageExit()
                    If varRslt = DialogResult.Retry Then
                        varRslt = -1
                    Else : ExitApplication()
                    End If
                End If
            Catch Ex As Exception
                ShowMessageError(Ex, msg34)
                varRslt = -1
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
        Return ds
    End Function

    Public Function GetDataRecordMaster(ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objDALC As GetRemotClassObject = Nothing
            Try
                objDALC = New GetRemotClassObject
                ds = objDALC.FormDPT3_DALC_GetDataRecordMaster(Compid)
                Return ds
            Catch AS_Ex As SocketException
                varRslt = ShowMessageSrvConn()
                If varRslt = DialogResult.Abort Then
                    varRslt = ShowMessageExit()
                    If varRslt = DialogResult.Retry Then
                        varRslt = -1
                    Else : ExitApplication()
                    End If
                End If
            Catch Ex As Exception
                ShowMessageError(Ex, msg21)
                varRslt = -1
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
        Return ds
    End Function

    ''' <summary>
    ''' Filters by company and financial year; it uses the same loop and empty-DataSet fallback as
    ''' GetFrom_DPT3.
    ''' </summary>
    Public Function GetMaster_Form_DPT3(ByVal Compid As Integer, ByVal FYear As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objDALC As GetRemotClassObject = Nothing
            Try
                objDALC = New GetRemotClassObject
                ds = objDALC.Form_DPT3_DALC_GetMaster_Form_DPT3(Compid, FYear)
                Return ds
            Catch AS_Ex As SocketException
                varRslt = ShowMessageSrvConn()
                If varRslt = DialogResult.Abort Then
                    varRslt = ShowMessageExit()
                    If varRslt = DialogResult.Retry Then
                        varRslt = -1
                    Else : ExitApplication()
                    End If
                End If
            Catch Ex As Exception
                ShowMessageError(Ex, msg38)
                varRslt = -1

            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
        Return ds
    End Function

    Public Function GetMasterdata(ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objDALC As GetRemotClassObject = Nothing
            Try
                objDALC = New GetRemotClassObject
                ds = objDALC.Form_DPT3_GetMasterdata(Compid)
                Return ds
            Catch AS_Ex As SocketException
                varRslt = ShowMessageSrvConn()
                If varRslt = DialogResult.Abort Then
                    varRslt = ShowMessageExit()
                    If varRslt = DialogResult.Retry Then
                        varRslt = -1
                    Else : ExitApplication()
                    End If
                End If
            Catch Ex As Exception
                ShowMessageError(Ex, msg141)
                varRslt = -1
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
        Return ds
    End Function
    ''' <summary>
    ''' The arguments reach the remote call as year, master id, company, unlike the company-first
    ''' order of the other reads.
    ''' </summary>
    Public Function GetDPT3dataXml(ByVal FYear As Integer, ByVal masterId As Integer, ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objDALC As GetRemotClassObject = Nothing
            Try
                objDALC = New GetRemotClassObject
                ds = objDALC.Form_DPT3_DALC_GetMaster_Form_DPT3XML(FYear, masterId, Compid)
                Return ds
            Catch AS_Ex As SocketException
                varRslt = ShowMessageSrvConn()
                If varRslt = DialogResult.Abort Then
                    varRslt = ShowMessageExit()
                    If varRslt = DialogResult.Retry Then
                        varRslt = -1
                    Else : ExitApplication()
                    End If
                End If
            Catch Ex As Exception
                ShowMessageError(Ex, msg40)
                varRslt = -1

            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
        Return ds
    End Function

    ''' <summary>
    ''' Returns the remote Boolean, or False when the loop is left after a prompt or an error.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objDALC = New GetRemotClassObject
                Return objDALC.FormDPT3_DALC_DeleteRec(id, CompID, webexception)
            Catch AS_Ex As SocketException
                varRslt = ShowMessageSrvConn()
                If varRslt = DialogResult.Abort Then
                    varRslt = ShowMessageExit()
                    If varRslt = DialogResult.Retry Then
                        varRslt = -1
                    Else : ExitApplication()
                    End If
                End If
            Catch Ex As Exception
                ShowMessageError(Ex, msg13)
                varRslt = -1

            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
                objDALC = Nothing
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
    End Function
End Class
