Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports BrasatiaException.BrasatiaException
Imports W23ACEntity
Imports W23ACDALC

''' <summary>
''' Collects records for one charge form on the client and sends them in one remote call; the other
''' methods read or delete stored rows by id and company. Every remote call uses the same loop: a
''' lost connection brings up prompts that either repeat the call, leave with a default result, or
''' end the application.
''' </summary>
Public Class Form8_BLL

    Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the last prompt answer and is the loop test in every remote call. A non-socket error
    ''' sets it to -1, so the loop ends there whatever an earlier connection prompt left in it.
    ''' </summary>
    Private varRslt As DialogResult

    ''' <summary>
    ''' Working records that the caller fills field by field; each matching Add method queues the
    ''' current instance and puts a new empty one here.
    ''' </summary>
    Public Data_Form8 As Form8
    Public Data_Form8_2 As Form8_2
    Public Data_Tbl_Rank As Tbl_Rank
    Public Data_Tbl_docCompany As Tbl_docCompany

    ''' <summary>
    ''' Queued records that Insert sends together. Nothing in this class empties these lists, so a
    ''' second Insert on the same instance sends every record added before again.
    ''' </summary>
    Private obj_Form8List As New ArrayList
    Private obj_Form8_2List As New ArrayList
    Private obj_Tbl_RankList As New ArrayList
    Private obj_Tbl_docCompanyList As New ArrayList

    Private objDALC As GetRemotClassObject
    Private objBrasatiaException As BrasatiaException.BrasatiaException

    Public Sub New()
        Data_Form8 = New Form8
        Data_Form8_2 = New Form8_2
        Data_Tbl_Rank = New Tbl_Rank
        Data_Tbl_docCompany = New Tbl_docCompany
    End Sub
    Public Sub AddRank()
        Dim _Objcount As Integer = obj_Tbl_RankList.Add(Data_Tbl_Rank)
        ' The list keeps a reference to the filled instance, so this replacement stops later edits
        ' from changing the record already queued.
        Data_Tbl_Rank = New Tbl_Rank
    End Sub
    Public Sub AdddocCompany()
        Dim _Objcount As Integer = obj_Tbl_docCompanyList.Add(Data_Tbl_docCompany)
        Data_Tbl_docCompany = New Tbl_docCompany
    End Sub

    Public Sub AddForm8List()
        Dim _Objcount As Integer = obj_Form8List.Add(Data_Form8)
        Data_Form8 = New Form8
    End Sub
    Public Sub AddForm8_2_List()
        Dim _Objcount As Integer = obj_Form8_2List.Add(Data_Form8_2)
        Data_Form8_2 = New Form8_2
    End Sub

    ''' <summary>
    ''' Returns the count that the remote insert reports. On a SocketException, DialogResult.Yes (6)
    ''' repeats the call. Abort (3) opens an exit prompt, where Retry (4) leaves the loop and any
    ''' other answer ends the application. Leaving the loop without a return gives 0, the Integer
    ''' default.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            objDALC = Nothing
            Try
                objDALC = New GetRemotClassObject
                ' webexception is passed ByRef straight through, so whatever the remote call sets
                ' in it reaches the caller.
                Return objDALC.Form8_Insert(obj_Form8List, obj_Form8_2List, obj_Tbl_RankList, obj_Tbl_docCompanyList, CompId, webexception)
            Catch AS_Ex As SocketException
                varRslt = ShowMessageSrvConn()
                If varRslt = DialogResult.Abort Then
                    varRslt = ShowMessageExit()
                    If varRslt = DialogResult.Retry Then
                        ' -1 is not Yes, so the loop ends and the method falls through to its
                        ' default result.
                        varRslt = -1
                    Else : ExitApplication()
                    End If
                End If
            Catch Ex As Exception
                ' Other errors are only reported, and the call does not run again.
                ShowMessageError(Ex, msg1)
                varRslt = -1
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
    End Function

    ''' <summary>
    ''' If the loop ends without a result, the empty DataSet made here is returned instead of
    ''' Nothing.
    ''' </summary>
    Public Function GetData(ByVal Compid As Integer, ByVal FYear As Integer) As DataSet
        Dim ds As New DataSet
        Do
            ' This local hides the objDALC field, so read methods never change the field.
            Dim objDALC As GetRemotClassObject = Nothing
            Try
                objDALC = New GetRemotClassObject
                ds = objDALC.Form8_DALC_GetData(Compid, FYear)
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
                ShowMessageError(Ex, msg5)
                varRslt = -1
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
        Return ds
    End Function
    ''' <summary>
    ''' ValueOfID is -1 when the caller omits it and is passed on unchanged with the form type.
    ''' </summary>
    Public Function GetData_Form8(ByVal Compid As Integer, ByVal _frmtype As String, Optional ByVal ValueOfID As Integer = -1) As DataSet
        Dim ds As New DataSet
        Do
            Dim objDALC As GetRemotClassObject = Nothing
            Try
                objDALC = New GetRemotClassObject
                ds = objDALC.Form8_DALC_GetDataForForm8(Compid, _frmtype, ValueOfID)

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
                ShowMessageError(Ex, msg5)
                varRslt = -1
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
        Return ds
    End Function
    ''' <summary>
    ''' The arguments reach the remote call in the order year, ID_tbl2, company, so callers must
    ''' keep that order.
    ''' </summary>
    Public Function GetData_FormCHG1_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objDALC As GetRemotClassObject = Nothing
            Try
                objDALC = New GetRemotClassObject
                ds = objDALC.Form8_GetData_FormCHG1_Gen(FYear, ID_tbl2, CompId)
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
                ShowMessageError(Ex, msg7)
                varRslt = -1
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
        Return ds
    End Function


    ''' <summary>
    ''' Returns the remote call's Boolean; if the loop is left without one, the result is False.
    ''' DeleteRank and Deletedoc follow the same flow with their own remote methods and error
    ''' messages.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            objDALC = Nothing
            Try
                objDALC = New GetRemotClassObject
                Dim rsl As Boolean = objDALC.Form8_DeleteRec(id, CompId, webexception)
                Return rsl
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
            End Try
        Loop Until (varRslt <> DialogResult.Yes)

    End Function
    Public Function DeleteRank(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            objDALC = Nothing
            Try
                objDALC = New GetRemotClassObject
                Dim rsl As Boolean = objDALC.Form8_DeleteRanK(id, CompId, webexception)
                Return rsl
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
                ShowMessageError(Ex, msg9)
                varRslt = -1
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)

    End Function

    Public Function Deletedoc(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            objDALC = Nothing
            Try
                objDALC = New GetRemotClassObject
                Dim rsl As Boolean = objDALC.Form8_Deletedoc(id, CompId, webexception)
                Return rsl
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
                ShowMessageError(Ex, msg10)
                varRslt = -1
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)

    End Function


End Class
