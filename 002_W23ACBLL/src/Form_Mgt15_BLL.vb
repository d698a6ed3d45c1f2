Imports System.Net.Sockets
Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACDALC
Imports Webtelexception.Webtelexception

''' <summary>
''' Queues FormNo15 records for one remote insert and reads them back by company, or by year and
''' company. It uses the same connection retry loop as the other form classes.
''' </summary>
Public Class Form_MGT15_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' As a field, it carries the last prompt answer into later calls; a value of 6 makes the loop
    ''' run again, and a non-socket error sets it to -1 so the loop ends there.
    ''' </summary>
    Private varRslt As DialogResult
    Public Data_From_MGT15 As FormNo15
    ''' <summary>
    ''' Filled by AddForm_Mgt15 and never cleared here, so every Insert sends all records queued so
    ''' far.
    ''' </summary>
    Private objListForm_MGT15 As New ArrayList
    Private objDALC As GetRemotClassObject
    Private objBrasatiaException As BrasatiaException.BrasatiaException


    Public Sub New()
        Data_From_MGT15 = New FormNo15
    End Sub


    Public Sub AddForm_Mgt15()
        Dim _Objcount As Integer = objListForm_MGT15.Add(Data_From_MGT15)
        ' Replacing the instance keeps the caller's next edits out of the record just queued.
        Data_From_MGT15 = New FormNo15
    End Sub

    ''' <summary>
    ''' Returns the remote count, or 0 when the user leaves the loop through the Abort and Retry
    ''' prompts.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                objDALC = New GetRemotClassObject
                ' webexception is passed ByRef, so the caller receives whatever the remote call
                ' sets.
                Return objDALC.Form_MGT_15_Insert(objListForm_MGT15, CompId, webexception)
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
                ShowMessageError(Ex, msg1)
                varRslt = -1
            Finally
                If objDALC IsNot Nothing Then
                    objDALC.Dispose()
                    objDALC = Nothing
                End If
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
    End Function

    ''' <summary>
    ''' Returns the empty DataSet made here if no result arrives before the loop ends.
    ''' </summary>
    Public Function GetData(ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objDALC As GetRemotClassObject = Nothing
            Try
                objDALC = New GetRemotClassObject
                ds = objDALC.Form_mgt15_DALC_GetFrom_mgt15(Compid)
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
                ShowMessageError(Ex, msg37)
                varRslt = -1
            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
        Return ds
    End Function
    ''' <summary>
    ''' Takes the year before the company, and reports other errors with the same msg37 as GetData.
    ''' </summary>
    Public Function GetDataXML(ByVal Fyear As Integer, ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objDALC As GetRemotClassObject = Nothing
            Try
                objDALC = New GetRemotClassObject
                ds = objDALC.Form_mgt15_DALC_GetFromXML(Fyear, Compid)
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
                ShowMessageError(Ex, msg37)
                varRslt = -1

            Finally
                If objDALC IsNot Nothing Then objDALC.Dispose()
            End Try
        Loop Until (varRslt <> DialogResult.Yes)
        Return ds
    End Function


End Class
