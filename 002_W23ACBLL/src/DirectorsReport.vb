Imports System.Windows.Forms

Public Class DesignationMaster
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the answer from the most recent connection or exit prompt. It is a field rather than a
    ''' local, so its value carries over between calls on the same instance.
    ''' </summary>
    Dim dailogResult As DialogResult
    ''' <summary>
    ''' The entity the caller fills in before calling AddDesigList. After each add it is replaced,
    ''' so later edits through this field never change an entry already queued.
    ''' </summary>
    Public Data_desigList As W23ACEntity.DesignationMas
    ''' <summary>
    ''' The batch sent whole to Desig_Insert and Desig_UpdateDesig, while IsDuplicateDesig reads
    ''' only its first entry. Nothing in this class removes entries, so each send includes
    ''' everything queued since construction.
    ''' </summary>
    Dim ArrDesiglist As New ArrayList
    ''' <summary>
    ''' The remote data-access object. The write and check methods create a new one on every attempt
    ''' and dispose it when the attempt ends.
    ''' </summary>
    Dim Designationlist As W23ACDALC.GetRemotClassObject
    Dim err As BrasatiaException.BrasatiaException

    Public Sub New()
        ' Creating the first entity here means Data_desigList is ready to fill before any
        ' AddDesigList call.
        Data_desigList = New W23ACEntity.DesignationMas
    End Sub
    ''' <summary>
    ''' Call this once per designation, after setting its fields and before InsertDesig or
    ''' UpdateDesig.
    ''' </summary>
    Public Sub AddDesigList()
        Dim intAdded As Integer = ArrDesiglist.Add(Data_desigList)
        Data_desigList = New W23ACEntity.DesignationMas()
    End Sub

    'Check if designation exists
    Public Function CheckDesigExist(ByVal Desig As String) As DataSet
        ' This stays unassigned until the remote call returns. If the call fails and the user does
        ' not retry, the function returns Nothing rather than an empty DataSet.
        Dim sqlDs As DataSet
Again:
        Try
            Designationlist = Nothing
            Designationlist = New W23ACDALC.GetRemotClassObject
            sqlDs = Designationlist.Designation_CheckDesigExist(Desig)
            Designationlist.Dispose()
            Designationlist = Nothing
        Catch sockex As Net.Sockets.SocketException
            ' This is the connection-lost handling repeated in every method here. Example: the
            ' server dialog returns Cancel and the exit dialog returns No. That No becomes Retry,
            ' so control jumps back to Again, builds a new remote object and repeats the call. Any
            ' other exit answer calls ExitApplication. Retry on the first dialog retries directly,
            ' and any other first answer falls through and returns the current result.
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Catch ex As Exception
            ' Other exceptions are reported through ShowMessageError with a call-site code string
            ' and do not raise the reconnection prompt.
            ShowMessageError(ex, "15886861W23020101330BLL1")
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Finally
            If Designationlist IsNot Nothing Then Designationlist.Dispose()
        End Try
        Return sqlDs
    End Function

    'Insert Method for Designation of Director's Report
    Public Function InsertDesig(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' This stays False unless Desig_Insert returns, so a failed insert with no retry reports
        ' False.
        Dim Business_success As Boolean
Again:
        Try
            Designationlist = New W23ACDALC.GetRemotClassObject
            ' webexception is passed ByRef, so the data layer can replace the caller's error
            ' object while the whole queued list is inserted.
            Business_success = Designationlist.Desig_Insert(ArrDesiglist, webexception)
        Catch sockex As Net.Sockets.SocketException
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Catch ex As Exception
            dailogResult = Windows.Forms.DialogResult.None
            ' This handler passes no code string, unlike the load and check methods in this class.
            ShowMessageError(ex)
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Finally
            If Designationlist IsNot Nothing Then Designationlist.Dispose()
            Designationlist = Nothing
        End Try
        Return Business_success
    End Function
    'Get all Designation dataset
    Public Function GetDesignationData() As DataSet
        ' This starts as an empty DataSet, so a failed load with no retry yields an empty set
        ' rather than Nothing.
        Dim ds As New DataSet
        Dim DesignationlistData As W23ACDALC.GetRemotClassObject = Nothing
DataAgain:
        Try
            ' A local remote object is used here, so the load does not touch the field shared by
            ' the write methods.
            DesignationlistData = New W23ACDALC.GetRemotClassObject
            ds = DesignationlistData.Desig_GetDesigData
        Catch sockex As Net.Sockets.SocketException
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo DataAgain
        Catch ex As Exception
            dailogResult = Windows.Forms.DialogResult.None
            ShowMessageError(ex, "15886861W23020101660BLL8")
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo DataAgain
        Finally
            If DesignationlistData IsNot Nothing Then DesignationlistData.Dispose()
        End Try
        Return ds
    End Function

    'Update Method for Designation of Director's Report
    Public Function UpdateDesig(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        ' This is False unless the update call runs and returns.
        Dim Business_success As Boolean
Again:
        Try
            ' IsDuplicateDesig reads ArrDesiglist.Item(0), so at least one entry must have been
            ' queued. On an empty list ArrayList throws ArgumentOutOfRangeException, which lands
            ' in the general Catch below.
            If IsDuplicateDesig() = False Then

                Designationlist = New W23ACDALC.GetRemotClassObject



                ' The full queued list is sent, not only the first entry examined by the check
                ' above.
                Business_success = Designationlist.Desig_UpdateDesig(ArrDesiglist, webexception)

            End If
        Catch sockex As Net.Sockets.SocketException
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Catch ex As Exception
            dailogResult = Windows.Forms.DialogResult.None
            ShowMessageError(ex, "15886861W23020101559BLL9")
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Finally
            If Designationlist IsNot Nothing Then Designationlist.Dispose()
            Designationlist = Nothing
        End Try

        Return Business_success
    End Function

    'Check Wheather the Designation has Already been Exists or not for Update Purpose
    Public Function IsDuplicateDesig() As Boolean

        ' Only the first queued entry is examined. ArrayList.Item returns Object, which is
        ' converted implicitly here, so a queued item of another type raises InvalidCastException.
        Dim mObj As W23ACEntity.DesignationMas = ArrDesiglist.Item(0)
        ' Both the designation text and the entry's ID go to the data layer's duplicate check.
        If CheckDuplctDesig(mObj.Designation, mObj.ID) = True Then
            ' On a match, the message code is stored on the object returned by getObject, not on
            ' any argument, so callers see it only through that object.
            err = BrasatiaException.BrasatiaException.getObject
            err.DatabaseError = "15886861000025225280" ''"Already Designation Exist"
            ' The result is returned by assigning to the function name, and mObj is cleared
            ' afterwards.
            IsDuplicateDesig = True
        Else
            IsDuplicateDesig = False
        End If

        mObj = Nothing
    End Function
    'Check Wheather the Designation has Already been Exists or not for Update Purpose
    Public Function CheckDuplctDesig(ByVal Designation As String, ByVal Id As Int32) As Boolean
Again:
        Try

            Designationlist = New W23ACDALC.GetRemotClassObject

            ' The result is assigned to the function name. If the call fails and the user does not
            ' retry, the function returns the Boolean default False, which IsDuplicateDesig treats
            ' as no match.
            CheckDuplctDesig = Designationlist.Designation_CheckDplctDesig(Designation, Id)




        Catch sockex As Net.Sockets.SocketException
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Catch ex As Exception
            dailogResult = Windows.Forms.DialogResult.None
            ShowMessageError(ex, "15886861W23020101701BLL8")
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Finally
            If Designationlist IsNot Nothing Then Designationlist.Dispose()
            Designationlist = Nothing
        End Try

    End Function

    'Get all Designation Combobox dataset
    Public Function GetDesigList() As DataSet
        ' As in GetDesignationData, a failed load gives an empty DataSet. This one reads through
        ' DirectorList_GetDesig instead of Desig_GetDesigData.
        Dim ds As New DataSet
        Dim DesignationlistData As W23ACDALC.GetRemotClassObject = Nothing
DataAgain:
        Try
            DesignationlistData = New W23ACDALC.GetRemotClassObject
            ds = DesignationlistData.DirectorList_GetDesig

        Catch sockex As Net.Sockets.SocketException
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo DataAgain
        Catch ex As Exception
            dailogResult = Windows.Forms.DialogResult.None
            ShowMessageError(ex, "15886861W23020101331BLL5")
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo DataAgain
        Finally
            If DesignationlistData IsNot Nothing Then DesignationlistData.Dispose()
        End Try
        Return ds
    End Function

    'Delete the Designation Record
    Public Function DeleteDesig(ByVal ID As Integer) As Boolean

        ' This stays False unless Desig_DeleteRec returns. The ID is passed straight through, and
        ' the queued list is neither read nor changed.
        Dim Business_success As Boolean
Again:
        Try
            Designationlist = New W23ACDALC.GetRemotClassObject
            Business_success = Designationlist.Desig_DeleteRec(ID)
        Catch sockex As Net.Sockets.SocketException
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Catch ex As Exception
            dailogResult = Windows.Forms.DialogResult.None
            ShowMessageError(ex, "15886861W23020101770BLL8")
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Finally
            If Designationlist IsNot Nothing Then Designationlist.Dispose()
            Designationlist = Nothing
        End Try
        Return Business_success
    End Function

End Class

''' <summary>
''' Queues material-detail entities and saves them for one company, and loads them by year, product,
''' company and detail type. It uses the same reconnect prompt as DesignationMaster.
''' </summary>
Public Class DetailOfMaterial_BLL
    Inherits bll_UtilFunction
    Private dailogResult As DialogResult
    ''' <summary>
    ''' The entity the caller fills before AddDetailOfMaterial. It is replaced after each add so
    ''' queued entries stay fixed.
    ''' </summary>
    Public Data_DetailOfMaterial As W23ACEntity.DetailOfMaterial
    ''' <summary>
    ''' This list is sent whole on every Insert, and nothing here clears it.
    ''' </summary>
    Dim ArrDetailOfMaterial As New ArrayList
    Dim DetailOfMaterial As W23ACDALC.GetRemotClassObject
    Dim err As BrasatiaException.BrasatiaException
    Public Sub New()
        Data_DetailOfMaterial = New W23ACEntity.DetailOfMaterial
    End Sub
    Public Sub AddDetailOfMaterial()
        ' intAdded receives the index ArrayList.Add returns, which is zero for the first entry.
        Dim intAdded As Integer = ArrDetailOfMaterial.Add(Data_DetailOfMaterial)
        Data_DetailOfMaterial = New W23ACEntity.DetailOfMaterial()
    End Sub
    Public Function Insert(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Business_success As Boolean
Again:
        Try
            DetailOfMaterial = New W23ACDALC.GetRemotClassObject
            ' The data layer takes the list, then webexception, then the company id, which is a
            ' different order from Insert's own parameters.
            Business_success = DetailOfMaterial.DetailOfMaterial__Insert(ArrDetailOfMaterial, webexception, Compid)
        Catch sockex As Net.Sockets.SocketException
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Catch ex As Exception
            dailogResult = Windows.Forms.DialogResult.None
            ShowMessageError(ex)
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Finally
            If DetailOfMaterial IsNot Nothing Then DetailOfMaterial.Dispose()
            DetailOfMaterial = Nothing
        End Try
        ' This is False when the call fails and the user does not retry.
        Return Business_success
    End Function
    Public Function GetData(ByVal FYear As Integer, ByVal ProductId As Integer, ByVal Compid As Integer, ByVal detailType As String) As DataSet
        ' Starting from an empty DataSet means callers never get Nothing from this method.
        Dim ds As New DataSet
        Dim ObjRegister As W23ACDALC.GetRemotClassObject = Nothing
Again:
        Try
            ObjRegister = New W23ACDALC.GetRemotClassObject
            ' The data layer takes Compid before ProductId, the reverse of this method's parameter
            ' order. Keep the two aligned when changing either signature.
            ds = ObjRegister.DetailOfMaterial_GetData(FYear, Compid, ProductId, detailType)
        Catch sockex As Net.Sockets.SocketException
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Catch ex As Exception
            dailogResult = Windows.Forms.DialogResult.None
            ' Load failures are reported with this call-site code, while Insert failures carry
            ' none.
            ShowMessageError(ex, "15886861W2302010216BLL3")
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Finally
            If ObjRegister IsNot Nothing Then ObjRegister.Dispose()
        End Try

        Return ds
    End Function
End Class

''' <summary>
''' Queues bank-note detail entities and saves them for one company, and loads them by year, form
''' type and company. It uses the same reconnect prompt as the other classes here.
''' </summary>
Public Class DetlSpecBnkNotes_BLL
    Inherits bll_UtilFunction
    Private dailogResult As DialogResult
    ''' <summary>
    ''' The entity the caller fills before AddShareCapitaldetail. It is replaced after each add.
    ''' </summary>
    Public Data_DetlSpecBnkNotes As W23ACEntity.DetlSpecBnkNotes
    Dim ArrSpecBankNotes As New ArrayList
    Dim DetlSpecBnkNotes As W23ACDALC.GetRemotClassObject
    Dim err As BrasatiaException.BrasatiaException

    Public Sub New()
        Data_DetlSpecBnkNotes = New W23ACEntity.DetlSpecBnkNotes
    End Sub
    ''' <summary>
    ''' Adds the current DetlSpecBnkNotes entity to ArrSpecBankNotes and starts a fresh one.
    ''' </summary>
    Public Sub AddShareCapitaldetail()
        Dim intAdded As Integer = ArrSpecBankNotes.Add(Data_DetlSpecBnkNotes)
        Data_DetlSpecBnkNotes = New W23ACEntity.DetlSpecBnkNotes()
    End Sub
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim Business_success As Boolean
Again:
        Try
            DetlSpecBnkNotes = New W23ACDALC.GetRemotClassObject
            ' Here the company id comes before webexception in the data-layer call, matching
            ' Insert's own order only in part.
            Business_success = DetlSpecBnkNotes.DetlSpecBnkNotes_Insert(ArrSpecBankNotes, CompId, webexception)
        Catch sockex As Net.Sockets.SocketException
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Catch ex As Exception
            dailogResult = Windows.Forms.DialogResult.None
            ShowMessageError(ex)
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Finally
            If DetlSpecBnkNotes IsNot Nothing Then DetlSpecBnkNotes.Dispose()
            DetlSpecBnkNotes = Nothing
        End Try
        ' This is False unless DetlSpecBnkNotes_Insert returns.
        Return Business_success
    End Function
    Public Function GetData(ByVal FYear As Integer, ByVal FrmType As String, ByVal Compid As Integer) As DataSet
        ' An empty DataSet is returned when loading fails without a retry.
        Dim ds As New DataSet
        Dim ShareCapitaldetl As W23ACDALC.GetRemotClassObject = Nothing
Again:
        Try
            ShareCapitaldetl = New W23ACDALC.GetRemotClassObject
            ' FrmType is passed through unchanged, and the data layer decides what each value
            ' selects.
            ds = ShareCapitaldetl.DetlSpecBnkNotes_DALC_GetData(FYear, FrmType, Compid)
        Catch sockex As Net.Sockets.SocketException
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Catch ex As Exception
            dailogResult = Windows.Forms.DialogResult.None
            ShowMessageError(ex, "15886861W2302010365BLL4")
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Finally
            If ShareCapitaldetl IsNot Nothing Then ShareCapitaldetl.Dispose()
        End Try

        ' The set returned here is whatever the last successful call produced.
        Return ds
    End Function
End Class
''' <summary>
''' Collects general-information entities and director-detail entities in two separate lists and
''' saves both for one company in a single call. It loads them back by year and company.
''' </summary>
Public Class Dir_Detail20B_BLL
    Inherits bll_UtilFunction
    Private dailogResult As DialogResult
    ''' <summary>
    ''' This is filled before AddDirDetail and replaced after each add.
    ''' </summary>
    Public Data_DirDetail20B As W23ACEntity.Dir_Detail20B
    ''' <summary>
    ''' This is filled before AddGeneralInfo and replaced after each add.
    ''' </summary>
    Public Data_GeneralInfo As W23ACEntity.GeneralInformation
    ''' <summary>
    ''' This list holds general-information entries only and is sent alongside ArrDirDetail20B.
    ''' </summary>
    Dim ArrGeneralInfo As New ArrayList
    Dim ArrDirDetail20B As New ArrayList
    Dim Dir_Detail20Blist As W23ACDALC.GetRemotClassObject
    Dim err As BrasatiaException.BrasatiaException

    Public Sub New()
        Data_GeneralInfo = New W23ACEntity.GeneralInformation
        Data_DirDetail20B = New W23ACEntity.Dir_Detail20B
    End Sub
    ''' <summary>
    ''' Queues one director detail entry. Unlike the other classes, the index from Add is not kept.
    ''' </summary>
    Public Sub AddDirDetail()
        ArrDirDetail20B.Add(Data_DirDetail20B)
        Data_DirDetail20B = New W23ACEntity.Dir_Detail20B()
    End Sub
    ''' <summary>
    ''' Queues one general-information entry independently of the director list, so the two counts
    ''' can differ.
    ''' </summary>
    Public Sub AddGeneralInfo()
        ArrGeneralInfo.Add(Data_GeneralInfo)
        Data_GeneralInfo = New W23ACEntity.GeneralInformation()
    End Sub
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim Business_success As Boolean
Again:
        Try
            Dir_Detail20Blist = New W23ACDALC.GetRemotClassObject
            ' Both lists go in one call, so queue general information and director details before
            ' calling Insert. Everything queued since construction is sent each time.
            Business_success = Dir_Detail20Blist.DirDetail20B_Insert(ArrGeneralInfo, ArrDirDetail20B, CompId, webexception)
        Catch sockex As Net.Sockets.SocketException
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Catch ex As Exception
            dailogResult = Windows.Forms.DialogResult.None
            ShowMessageError(ex)
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Finally
            If Dir_Detail20Blist IsNot Nothing Then Dir_Detail20Blist.Dispose()
            Dir_Detail20Blist = Nothing
        End Try
        ' This is False when the call fails and no retry follows.
        Return Business_success
    End Function
    Public Function GetData(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Dim Dir_Detail20BlistObj As W23ACDALC.GetRemotClassObject = Nothing
Again:
        Try
            Dir_Detail20BlistObj = New W23ACDALC.GetRemotClassObject
            ' Only year and company select the data, and the result may hold whatever tables the
            ' data layer returns.
            ds = Dir_Detail20BlistObj.DirDetail20B_DALC_GetData(FYear, Compid)
        Catch sockex As Net.Sockets.SocketException
            dailogResult = ShowMessageSrvConn()
            If dailogResult = Windows.Forms.DialogResult.Cancel Then
                dailogResult = ShowMessageExit()
                If dailogResult = Windows.Forms.DialogResult.No Then
                    dailogResult = Windows.Forms.DialogResult.Retry
                Else
                    ExitApplication()
                End If
            End If
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Catch ex As Exception
            dailogResult = Windows.Forms.DialogResult.None
            ' Load failures carry this call-site code, and an empty DataSet is returned if the
            ' user does not retry.
            ShowMessageError(ex, "15886861W2302010370BLL4")
            If dailogResult = Windows.Forms.DialogResult.Retry Then GoTo Again
        Finally
            If Dir_Detail20BlistObj IsNot Nothing Then Dir_Detail20BlistObj.Dispose()
        End Try
        Return ds
    End Function
End Class
