Imports System.Windows.Forms
Imports W23ACDALC
Imports W23ACEntity
Imports BrasatiaException
Public Class Form32_BLL
    Inherits bll_UtilFunction
#Region "Variable Declaration"
    ''' <summary>
    ''' DiaRes holds the last dialog answer and is the only value the Do loops test, so every method
    ''' of this instance shares it. Each method clears it before each attempt, so when a Try block
    ''' ends without Exit Do the loop test reads the answer given during that attempt.
    ''' </summary>
    Dim DiaRes As DialogResult
    ''' <summary>
    ''' This is the record the caller is filling now. AddForm32List queues this exact object and
    ''' then replaces it, so the caller must set its fields before that call and must not go on
    ''' editing a reference taken earlier.
    ''' </summary>
    Public Data_Form32 As Form32
    ''' <summary>
    ''' This field follows the same fill-then-queue pattern as Data_Form32 for director rows, and
    ''' AddForm32_DirDtls_List queues it.
    ''' </summary>
    Public Data_Form32_DirDtls As Form32_DirDtls
    ''' <summary>
    ''' This field follows the same fill-then-queue pattern for non-director rows, and
    ''' AddForm32_NonDirDtls_List queues it.
    ''' </summary>
    Public Data_Form32_NonDirDtls As Form32_NonDirDtls
    ''' <summary>
    ''' This field follows the same fill-then-queue pattern for other-entity rows, and
    ''' AddForm32_OthrEntities_List queues it.
    ''' </summary>
    Public Data_Form32_OthrEntities As Form32_OthrEntities
    ''' <summary>
    ''' The queued Form32 objects stay in the order they were added. Nothing in this class removes
    ''' entries, so the list grows for the life of the instance and Insert sends everything added so
    ''' far.
    ''' </summary>
    Dim arrlistform32 As New ArrayList
    ''' <summary>
    ''' The queued director rows are passed to the data layer as the second list in Insert.
    ''' </summary>
    Dim arrlistform32_DirDtls As New ArrayList
    ''' <summary>
    ''' The queued non-director rows are passed to the data layer as the third list in Insert.
    ''' </summary>
    Dim arrlistform32_NonDirDtls As New ArrayList
    Dim arrlistform32_OthrEntities As New ArrayList
    ''' <summary>
    ''' Insert, updateresdate and DeleteRec use this field. The read methods declare a local of the
    ''' same name, which hides this field inside them.
    ''' </summary>
    Dim DALForm32 As GetRemotClassObject
    Dim _webexception As BrasatiaException.BrasatiaException

#End Region
 
    ''' <summary>
    ''' The constructor gives each public Data_ field an empty object, so the caller can start
    ''' filling fields at once. The base constructor runs first.
    ''' </summary>
    Sub New()
        MyBase.New()
        Data_Form32 = New Form32
        Data_Form32_DirDtls = New Form32_DirDtls
        Data_Form32_NonDirDtls = New Form32_NonDirDtls
        Data_Form32_OthrEntities = New Form32_OthrEntities
    End Sub

    ''' <summary>
    ''' This queues a reference to the current Data_Form32, not a copy, and then points the field at
    ''' a new object. Without that swap, later edits would change the queued entry, and a second
    ''' call would queue the same object twice. For example, fill, add, fill, add leaves two
    ''' distinct objects at indexes 0 and 1.
    ''' </summary>
    Public Sub AddForm32List()
        Dim _curr_index As Integer
        _curr_index = arrlistform32.Add(Data_Form32)
        Data_Form32 = New Form32
    End Sub

    ''' <summary>
    ''' This uses the same queue-then-replace step for director rows, so each call adds a separate
    ''' object.
    ''' </summary>
    Public Sub AddForm32_DirDtls_List()
        arrlistform32_DirDtls.Add(Data_Form32_DirDtls)
        Data_Form32_DirDtls = New Form32_DirDtls
    End Sub

    ''' <summary>
    ''' This uses the same queue-then-replace step for non-director rows.
    ''' </summary>
    Public Sub AddForm32_NonDirDtls_List()
        Dim _curr_index As Integer
        _curr_index = arrlistform32_NonDirDtls.Add(Data_Form32_NonDirDtls)
        Data_Form32_NonDirDtls = New Form32_NonDirDtls
    End Sub

    ''' <summary>
    ''' This uses the same queue-then-replace step for other-entity rows.
    ''' </summary>
    Public Sub AddForm32_OthrEntities_List()
        arrlistform32_OthrEntities.Add(Data_Form32_OthrEntities)
        Data_Form32_OthrEntities = New Form32_OthrEntities
    End Sub


    ''' <summary>
    ''' Insert sends the queued record, director and non-director lists, together with the caller's
    ''' _arrlist_OE_DelData, in one remote call and returns the data layer's integer. The function
    ''' name is assigned only on success, so after any caught failure the result is 0. The caller's
    ''' webexception is taken ByRef and handed straight to that call.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException, ByVal _arrlist_OE_DelData As ArrayList) As Integer
        ' Every data method below uses this loop: one attempt, Exit Do on success, and otherwise
        ' the DiaRes test decides whether the Try block runs again.
        Do
            Try
                DiaRes = Windows.Forms.DialogResult.None

                ' Each attempt builds a new remote object and stores it in the shared field rather
                ' than in a local.
                DALForm32 = New GetRemotClassObject
                Insert = DALForm32.Form32_Insert(arrlistform32, arrlistform32_DirDtls, arrlistform32_NonDirDtls, _arrlist_OE_DelData, CompId, webexception)
                Exit Do

            Catch ex As System.Net.Sockets.SocketException
                ' A SocketException means the server could not be reached. The user first sees the
                ' server-connection prompt: Retry runs the loop again, and any other answer leads
                ' to the exit prompt.
                DiaRes = ShowMessageSrvConn()
                If DiaRes <> Windows.Forms.DialogResult.Retry Then

                    ' After any other answer the exit prompt follows. OK changes DiaRes to Abort so
                    ' the loop stops, and any other answer calls ExitApplication.
                    DiaRes = ShowMessageExit()
                    If DiaRes = Windows.Forms.DialogResult.OK Then
                        DiaRes = Windows.Forms.DialogResult.Abort
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ' Any other exception is shown with message text looked up by a numeric key.
                ' DiaRes is not set here, so the loop test uses the value cleared at the start
                ' of the attempt.
                ShowMessageError(ex, GetMessageDescription(1))
            Finally
                If DALForm32 IsNot Nothing Then
                    DALForm32.Dispose()
                    DALForm32 = Nothing
                End If
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' This sends the hashtable hat and the company id to the data layer's date update and returns
    ''' its Boolean. False also comes back after any caught failure, because the name is assigned
    ''' only on success.
    ''' </summary>
    Public Function updateresdate(ByVal CompId As Integer, ByVal hat As Hashtable) As Boolean
        Do
            Try
                DiaRes = Windows.Forms.DialogResult.None

                DALForm32 = New GetRemotClassObject
                updateresdate = DALForm32.Form32_DALC_datereg(hat, CompId)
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
                ShowMessageError(ex, GetMessageDescription(4894))
            Finally
                If DALForm32 IsNot Nothing Then
                    DALForm32.Dispose()
                    DALForm32 = Nothing
                End If
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' GetData fetches the dataset for a company and year. It first assigns an empty DataSet, so
    ''' after a caught failure the caller gets a DataSet with no tables rather than Nothing.
    ''' </summary>
    Public Function GetData(ByVal Compid As Integer, ByVal FYear As Integer) As DataSet
        GetData = New DataSet
        Do
            ' This local GetRemotClassObject hides the class field, which stays untouched in
            ' this method.
            Dim DALForm32 As W23ACDALC.GetRemotClassObject = Nothing
            Try
                DiaRes = Windows.Forms.DialogResult.None

                DALForm32 = New W23ACDALC.GetRemotClassObject
                GetData = DALForm32.Form32_DALC_GetData(Compid, FYear)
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
                ShowMessageError(ex, GetMessageDescription(4921))
            Finally
                If DALForm32 IsNot Nothing Then DALForm32.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' The _frmtype and ValueOfID arguments are forwarded unchanged. This method uses the same
    ''' message key as GetData, and an empty DataSet is returned on failure.
    ''' </summary>
    Public Function GetData_Form32(ByVal Compid As Integer, ByVal _frmtype As String, ByVal ValueOfID As Integer) As DataSet
        GetData_Form32 = New DataSet
        Do
            Dim DALForm32 As W23ACDALC.GetRemotClassObject = Nothing
            Try
                DiaRes = Windows.Forms.DialogResult.None

                DALForm32 = New W23ACDALC.GetRemotClassObject
                GetData_Form32 = DALForm32.Form32_DALC_GetDataForForm32(Compid, _frmtype, ValueOfID)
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
                ShowMessageError(ex, GetMessageDescription(4921))
            Finally
                If DALForm32 IsNot Nothing Then DALForm32.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' This returns the director rows for one record id of a company, or an empty DataSet after a
    ''' caught failure.
    ''' </summary>
    Public Function GetData_Form32_DirDtls(ByVal Compid As Integer, ByVal Data_Form32_ID As Integer) As DataSet
        GetData_Form32_DirDtls = New DataSet
        Do
            Dim DALForm32 As W23ACDALC.GetRemotClassObject = Nothing
            Try
                DiaRes = Windows.Forms.DialogResult.None

                DALForm32 = New W23ACDALC.GetRemotClassObject
                GetData_Form32_DirDtls = DALForm32.Form32_DALC_GetDataForForm32_DirDtls(Compid, Data_Form32_ID)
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
                ShowMessageError(ex, GetMessageDescription(4948))
            Finally
                If DALForm32 IsNot Nothing Then DALForm32.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' This method passes only the company id, with no record or year filter, and returns an empty
    ''' DataSet on failure.
    ''' </summary>
    Public Function GetData_Form32_GetDataDirectorReport(ByVal Compid As Integer) As DataSet
        GetData_Form32_GetDataDirectorReport = New DataSet
        Do
            Dim DALForm32 As W23ACDALC.GetRemotClassObject = Nothing
            Try
                DiaRes = Windows.Forms.DialogResult.None

                DALForm32 = New W23ACDALC.GetRemotClassObject
                GetData_Form32_GetDataDirectorReport = DALForm32.Form32_DALC_GetDataDirectorReport(Compid)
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
                ShowMessageError(ex, GetMessageDescription(5007))
            Finally
                If DALForm32 IsNot Nothing Then DALForm32.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' This returns the non-director rows for one record id, or an empty DataSet after a caught
    ''' failure.
    ''' </summary>
    Public Function GetData_Form32_NonDirDtls(ByVal Compid As Integer, ByVal Data_Form32_ID As Integer) As DataSet
        GetData_Form32_NonDirDtls = New DataSet
        Do
            Dim DALForm32 As W23ACDALC.GetRemotClassObject = Nothing
            Try
                DiaRes = Windows.Forms.DialogResult.None

                DALForm32 = New W23ACDALC.GetRemotClassObject
                GetData_Form32_NonDirDtls = DALForm32.Form32_DALC_GetDataForForm32_NonDirDtls(Compid, Data_Form32_ID)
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
                ShowMessageError(ex, GetMessageDescription(5080))
            Finally
                If DALForm32 IsNot Nothing Then DALForm32.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' The other-entity rows are narrowed by both the record id and the director id, which are
    ''' passed in that order after Compid.
    ''' </summary>
    Public Function GetData_Form32_OthrEntities(ByVal Compid As Integer, ByVal Data_Form32_ID As Integer, ByVal Data_DIR_ID As Integer) As DataSet
        GetData_Form32_OthrEntities = New DataSet
        Do
            Dim DALForm32 As W23ACDALC.GetRemotClassObject = Nothing
            Try
                DiaRes = Windows.Forms.DialogResult.None

                DALForm32 = New W23ACDALC.GetRemotClassObject
                GetData_Form32_OthrEntities = DALForm32.Form32_DALC_GetDataForForm32_OthrEntities(Compid, Data_Form32_ID, Data_DIR_ID)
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
                ShowMessageError(ex, GetMessageDescription(5157))
            Finally
                If DALForm32 IsNot Nothing Then DALForm32.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Here id comes before Compid, the reverse of most methods in this class, and the data layer
    ''' receives them in that same order.
    ''' </summary>
    Public Function GetData_Form32MBP_OthrEntities(ByVal id As Integer, ByVal Compid As Integer) As DataSet
        GetData_Form32MBP_OthrEntities = New DataSet
        Do
            Dim DALForm32 As W23ACDALC.GetRemotClassObject = Nothing
            Try
                DiaRes = Windows.Forms.DialogResult.None

                DALForm32 = New W23ACDALC.GetRemotClassObject
                GetData_Form32MBP_OthrEntities = DALForm32.Form32_DALC_GetDataForMBP_OthrEntities(id, Compid)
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
                ShowMessageError(ex, GetMessageDescription(5232))
            Finally
                If DALForm32 IsNot Nothing Then DALForm32.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' The arguments arrive as FYear, ID_tbl2 and CompId and are forwarded in that order to the
    ''' FormDIR12 data-layer call.
    ''' </summary>
    Public Function GetData_FormDIR12_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        GetData_FormDIR12_Gen = New DataSet
        Do
            Dim DALForm32 As W23ACDALC.GetRemotClassObject = Nothing
            Try
                DiaRes = Windows.Forms.DialogResult.None

                DALForm32 = New W23ACDALC.GetRemotClassObject
                GetData_FormDIR12_Gen = DALForm32.FormDIR12_GetData_FormDIR12_Gen(FYear, ID_tbl2, CompId)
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
                ShowMessageError(ex, GetMessageDescription(5293))
            Finally
                If DALForm32 IsNot Nothing Then DALForm32.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' This returns the data layer's answer for the year and company. After a caught failure it
    ''' returns False, which looks the same as a record that does not exist.
    ''' </summary>
    Public Function CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Do
            Dim DALForm32 As W23ACDALC.GetRemotClassObject = Nothing
            Try
                DiaRes = Windows.Forms.DialogResult.None

                DALForm32 = New W23ACDALC.GetRemotClassObject
                CheckRecordExist = DALForm32.Form32_CheckRecordExist(FYear, CompId)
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
            Finally
                If DALForm32 IsNot Nothing Then DALForm32.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function


    ''' <summary>
    ''' This fetches master data for a company and year, or returns an empty DataSet after a caught
    ''' failure.
    ''' </summary>
    Public Function GetMasterdata(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet

        GetMasterdata = New DataSet
        Do
            Dim DALForm32 As W23ACDALC.GetRemotClassObject = Nothing
            Try
                DiaRes = Windows.Forms.DialogResult.None
                DALForm32 = New W23ACDALC.GetRemotClassObject
                GetMasterdata = DALForm32.Form32_DALC_GetMasterdata(CompId, FYear)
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
                ShowMessageError(ex, GetMessageDescription(3912))
            Finally
                If DALForm32 IsNot Nothing Then DALForm32.Dispose()
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry

    End Function


    ''' <summary>
    ''' DeleteRec removes record id for the company through the shared DALForm32 field and returns
    ''' False after any caught failure. The caller's webexception is passed on ByRef.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                DiaRes = Windows.Forms.DialogResult.None
                DALForm32 = New GetRemotClassObject
                DeleteRec = DALForm32.Form32_DALC_DeleteRec(id, CompId, webexception)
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
            Finally
                If DALForm32 IsNot Nothing Then
                    DALForm32.Dispose()
                    DALForm32 = Nothing
                End If
            End Try
        Loop While DiaRes = Windows.Forms.DialogResult.Retry
    End Function
End Class
