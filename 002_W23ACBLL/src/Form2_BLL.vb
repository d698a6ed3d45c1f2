Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Net.Sockets
Imports W23ACEntity
Imports W23ACDALC

''' <summary>
''' Rows are staged in four public entity fields and moved into their own ArrayLists when the
''' matching Add method is called. Insert then sends all four lists to the server in one remote
''' call, together with the IDs of removed cash and non-cash rows. Every remote operation creates a
''' GetRemotClassObject, calls one method on it and disposes it. A SocketException goes through the
''' same dialog sequence in every method, and its answer is kept in imsgresult to decide whether the
''' call is repeated, abandoned or the application is closed. Other exceptions are reported with a
''' source label, and the method returns its default result.
''' </summary>
Public Class Form2_BLL
    Inherits bll_UtilFunction
#Region " Defining Variable "

    ''' <summary>
    ''' Holds the last dialog answer and is shared by every method; each retry loop repeats only
    ''' while it equals Retry.
    ''' </summary>
    Private imsgresult As DialogResult
    ''' <summary>
    ''' aList through aList_2_Form3 collect the header, cash, non-cash and second-table rows in the
    ''' order they are added; only Insert passes them to the server.
    ''' </summary>
    Dim aList As New ArrayList
    Dim aList2 As New ArrayList
    Dim aList3 As New ArrayList
    Dim aList_2_Form3 As New ArrayList

    ''' <summary>
    ''' The UI fills these fields before calling the Add method of the same kind, and each Add
    ''' replaces the field with a new empty object.
    ''' </summary>
    Public Data_Form2 As New W23ACEntity.Form2()
    Public Data_Form2_Cash As New W23ACEntity.Form2_Cash()
    Public Data_Form2_NonCash As New W23ACEntity.Form2_NonCash()
    Public Data_Form2_2 As New W23ACEntity.Form2_tbl2()

    ''' <summary>
    ''' Used by Insert and DeleteRec; the read methods declare a local variable of the same name
    ''' instead.
    ''' </summary>
    Dim obj_GetRemotClassObject As W23ACDALC.GetRemotClassObject
    Dim webExc As BrasatiaException.BrasatiaException

#End Region

#Region "AddList"


    ''' <summary>
    ''' Appends the current Data_Form2 to aList and starts a fresh one, so the next entry is filled
    ''' into a new object rather than the one already listed. The index returned by Add is not used.
    ''' </summary>
    Public Sub AddForm2List()
        Dim retID As Integer
        retID = aList.Add(Data_Form2)
        Data_Form2 = New Form2
    End Sub

    Public Sub AddForm2_Cash_List()
        Dim retID As Integer
        retID = aList2.Add(Data_Form2_Cash)
        Data_Form2_Cash = New Form2_Cash
    End Sub

    ''' <summary>
    ''' Same pattern as the other Add methods, for non-cash rows going into aList3.
    ''' </summary>
    Public Sub AddForm2_NonCash_List()
        aList3.Add(Data_Form2_NonCash)
        Data_Form2_NonCash = New Form2_NonCash
    End Sub

    ''' <summary>
    ''' Same pattern for the second table, going into aList_2_Form3.
    ''' </summary>
    Public Sub AddForm2_2_List()
        aList_2_Form3.Add(Data_Form2_2)
        Data_Form2_2 = New Form2_tbl2
    End Sub

#End Region

#Region "Insert"

    ''' <summary>
    ''' Saves every row collected by the Add methods in a single remote call. Data_Form2_ID
    ''' identifies the form record, and the two ArrayLists carry the IDs of cash and non-cash rows
    ''' to remove. Returns the server's integer result, or 0 if the call never completes.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException, ByVal Data_Form2_ID As Integer, ByVal aList_Cash_DeletedID As ArrayList, ByVal aList_NonCash_DeletedID As ArrayList) As Integer
        Dim rid As Integer
        Do
            imsgresult = DialogResult.None
            Try
                obj_GetRemotClassObject = New GetRemotClassObject
                ' webexception is passed ByRef, so the data layer can hand an error object back to
                ' this method's caller.
                rid = obj_GetRemotClassObject.Form2_Insert(aList, aList2, aList3, aList_2_Form3, CompId, webexception, Data_Form2_ID, aList_Cash_DeletedID, aList_NonCash_DeletedID)
            Catch ex As System.Net.Sockets.SocketException
                ' The server-connection dialog's answer sets the path: OK leads to the exit
                ' prompt, any other answer is stored as is, and Retry repeats the remote call.
                imsgresult = ShowMessageSrvConn()
                If imsgresult = DialogResult.OK Then
                    imsgresult = ShowMessageExit()
                    ' Cancel on the exit prompt becomes None, which ends the loop with rid still
                    ' at its default.
                    If imsgresult = DialogResult.Cancel Then
                        imsgresult = DialogResult.None
                    Else
                        ' Any other answer to the exit prompt closes the application.
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Shown with "Form2_Insert" as its source label; imsgresult is not changed here,
                ' so the loop ends.
                Me.ShowMessageError(ex, "Form2_Insert")
            Finally
                If obj_GetRemotClassObject IsNot Nothing Then
                    obj_GetRemotClassObject.Dispose()
                    obj_GetRemotClassObject = Nothing
                End If
            End Try
        Loop While imsgresult = DialogResult.Retry
        Return rid
    End Function

#End Region

#Region "Get_Data"

    ''' <summary>
    ''' Fetches the form's DataSet for a company and financial year. Returns an empty DataSet when
    ''' the call fails and is not retried.
    ''' </summary>
    Public Function GetData(ByVal Compid As Integer, ByVal FYear As Integer) As DataSet
        Dim ds As New DataSet
        Do
            imsgresult = Windows.Forms.DialogResult.None
            Try
                Dim obj_GetRemotClassObject As New W23ACDALC.GetRemotClassObject
                Try
                    ds = obj_GetRemotClassObject.Form2_DALC_GetData(Compid, FYear)
                Finally
                    obj_GetRemotClassObject.Dispose()
                End Try
            Catch SocketException As System.Net.Sockets.SocketException
                imsgresult = ShowMessageSrvConn()
                If imsgresult = Windows.Forms.DialogResult.OK Then
                    imsgresult = ShowMessageExit()
                    If imsgresult = Windows.Forms.DialogResult.Cancel Then
                        imsgresult = Windows.Forms.DialogResult.None
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "Form2_Get_Data")
            End Try
        Loop While imsgresult = Windows.Forms.DialogResult.Retry
        Return ds

    End Function

#Region "GetData_Form2"
    ''' <summary>
    ''' Same retry pattern, asking for data filtered by form type and an ID. Loop Until not Retry
    ''' behaves the same as the While Retry condition in the other methods.
    ''' </summary>
    Public Function GetData_Form2(ByVal Compid As Integer, ByVal _frmtype As String, ByVal ValueOfID As Integer) As DataSet
        Dim ds As New DataSet
        Do
            imsgresult = Windows.Forms.DialogResult.None
            Try
                Dim obj_GetRemotClassObject As New W23ACDALC.GetRemotClassObject
                Try
                    ds = obj_GetRemotClassObject.Form2_DALC_GetDataForForm2(Compid, _frmtype, ValueOfID)
                Finally
                    obj_GetRemotClassObject.Dispose()
                End Try
            Catch SocketException As System.Net.Sockets.SocketException
                imsgresult = ShowMessageSrvConn()
                If imsgresult = Windows.Forms.DialogResult.OK Then
                    imsgresult = ShowMessageExit()
                    If imsgresult = Windows.Forms.DialogResult.Cancel Then
                        imsgresult = Windows.Forms.DialogResult.None
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "Get_IC1_FORM")
            End Try
        Loop Until imsgresult <> Windows.Forms.DialogResult.Retry
        Return ds
    End Function
#End Region

#Region "GetData_Form2_Cash"

    ''' <summary>
    ''' Fetches the cash rows for the company; unlike GetData, it takes no year.
    ''' </summary>
    Public Function GetData_Form2_Cash(ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            imsgresult = Windows.Forms.DialogResult.None
            Try
                Dim obj_GetRemotClassObject As New W23ACDALC.GetRemotClassObject
                Try
                    ds = obj_GetRemotClassObject.Form2_DALC_GetDataForForm2_Cash(Compid)
                Finally
                    obj_GetRemotClassObject.Dispose()
                End Try
            Catch SocketException As System.Net.Sockets.SocketException
                imsgresult = ShowMessageSrvConn()
                If imsgresult = Windows.Forms.DialogResult.OK Then
                    imsgresult = ShowMessageExit()
                    If imsgresult = Windows.Forms.DialogResult.Cancel Then
                        imsgresult = Windows.Forms.DialogResult.None
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Get_Data_Form2_Cash")
            End Try
        Loop While imsgresult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function
#End Region

#Region "GetData_Form2_NonCash"
    ''' <summary>
    ''' Fetches the non-cash rows for the company, with the same failure behaviour as the cash
    ''' getter.
    ''' </summary>
    Public Function GetData_Form2_NonCash(ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            imsgresult = Windows.Forms.DialogResult.None
            Try
                Dim obj_GetRemotClassObject As New W23ACDALC.GetRemotClassObject
                Try
                    ds = obj_GetRemotClassObject.Form2_DALC_GetDataForForm2_NonCash(Compid)
                Finally
                    obj_GetRemotClassObject.Dispose()
                End Try
            Catch SocketException As System.Net.Sockets.SocketException
                imsgresult = ShowMessageSrvConn()
                If imsgresult = Windows.Forms.DialogResult.OK Then
                    imsgresult = ShowMessageExit()
                    If imsgresult = Windows.Forms.DialogResult.Cancel Then
                        imsgresult = Windows.Forms.DialogResult.None
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "Get_Data_Form2_Non_Cash")
            End Try
        Loop While imsgresult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function
#End Region

#Region "GetData_FormPAS3_Gen"
    ''' <summary>
    ''' Fetches data for the named general section using year, table-two ID and company. FYear comes
    ''' first here, an order that differs from the other getters.
    ''' </summary>
    Public Function GetData_FormPAS3_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim ds As New DataSet
        Do
            imsgresult = Windows.Forms.DialogResult.None
            Try
                Dim obj_GetRemotClassObject As New W23ACDALC.GetRemotClassObject
                Try
                    ds = obj_GetRemotClassObject.Form2_GetData_FormPAS3_Gen(FYear, ID_tbl2, CompId)
                Finally
                    obj_GetRemotClassObject.Dispose()
                End Try
            Catch SocketException As System.Net.Sockets.SocketException
                imsgresult = ShowMessageSrvConn()
                If imsgresult = Windows.Forms.DialogResult.OK Then
                    imsgresult = ShowMessageExit()
                    If imsgresult = Windows.Forms.DialogResult.Cancel Then
                        imsgresult = Windows.Forms.DialogResult.None
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "Get_Data_FormPAS3_Gen")
            End Try
        Loop While imsgresult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function
#End Region

#End Region

#Region "Delete_Rec"

    ''' <summary>
    ''' Sends the given id and company to the data layer and returns its Boolean answer, or False
    ''' when the call fails and is not retried.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim dr As Boolean
        Do
            imsgresult = Windows.Forms.DialogResult.None
            Try
                obj_GetRemotClassObject = New GetRemotClassObject
                ' webexception is again passed ByRef so that any error object reaches the caller.
                dr = obj_GetRemotClassObject.Form2_GetData_DeleteRec(id, CompId, webexception)
            Catch SocketException As System.Net.Sockets.SocketException
                imsgresult = ShowMessageSrvConn()
                If imsgresult = Windows.Forms.DialogResult.OK Then
                    imsgresult = ShowMessageExit()
                    If imsgresult = Windows.Forms.DialogResult.Cancel Then
                        imsgresult = Windows.Forms.DialogResult.None
                    Else
                        Call ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "Del_Form2_Data")
            Finally
                If obj_GetRemotClassObject IsNot Nothing Then
                    obj_GetRemotClassObject.Dispose()
                    obj_GetRemotClassObject = Nothing
                End If
            End Try
        Loop While imsgresult = Windows.Forms.DialogResult.Retry
        Return dr
    End Function

#End Region

End Class
