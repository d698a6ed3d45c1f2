Imports System.Windows.Forms
Imports W23ACEntity
Imports BrasatiaException
Imports W23ACDALC
Imports Brasatia.Utilities

''' <summary>
''' Builds director records from public entity fields that the form fills. The Add methods move each
''' filled entity into its matching list and reset the field. Insert, Update, InsertAdd and
''' UpdateAdd then send particular lists to the data layer in one call. Insert and Update first
''' check the first queued director's DIN for duplicates. The read methods return DataSets, and
''' DeleteRec removes one director by ID. Every remote call runs inside the same retry-or-exit loop,
''' driven by the shared msgresult field.
''' </summary>
Partial Public Class DirectorMaster
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Shared by every retry loop in the class and kept between calls. Every handler sets it before
    ''' a loop condition is tested, so a Retry left here by one method does not repeat another.
    ''' </summary>
    Dim msgresult As DialogResult
    Public Data_DirectMaster As DirectorMas
    Public Data_DirectAddress As DirectorAddress
    Public Data_AddressD As Address
    Public Dataotherdetail As DirecorAddDetail
    Public Data_DirCorrespAdd As DirCorrespAdd

    ''' <summary>
    ''' Insert and Update send DirectorMasterList, DirectorAddressList and DirectorAddList.
    ''' InsertAdd sends DirectorAdddetail, DirectorCorrespAddList and DirectorAddList. UpdateAdd
    ''' sends DirectorAdddetail and DirectorAddList.
    ''' </summary>
    Dim DirectorMasterList As ArrayList = New ArrayList()
    Dim DirectorAddressList As ArrayList = New ArrayList()
    Dim DirectorAddList As ArrayList = New ArrayList()
    Dim DirectorAdddetail As ArrayList = New ArrayList()
    Dim DirectorCorrespAddList As ArrayList = New ArrayList()
    Dim DirectorCorrespAddList_update As ArrayList = New ArrayList()
    ''' <summary>
    ''' Receives the DIN duplicate message from the DIN checks. It is separate from the webexception
    ''' argument passed to the data layer.
    ''' </summary>
    Dim objException As BrasatiaException.BrasatiaException

    Dim objDirectorListDALC As GetRemotClassObject

    Public Sub New()
        Data_DirectMaster = New DirectorMas()
        Data_DirectAddress = New DirectorAddress()
        Data_AddressD = New Address()
        Dataotherdetail = New DirecorAddDetail()
        Data_DirCorrespAdd = New DirCorrespAdd()
    End Sub

    'Add Directors List
    Public Sub AddDirectorList()
        ' Only index 0 of this list is checked for a duplicate DIN. Directors queued after it are
        ' sent without that check.
        DirectorMasterList.Add(Data_DirectMaster)
        Data_DirectMaster = New DirectorMas()
    End Sub

    'Add other details for addition
    Public Sub Addotherdetails()
        ' Feeds DirectorAdddetail, which only InsertAdd and UpdateAdd send.
        DirectorAdddetail.Add(Dataotherdetail)
        Dataotherdetail = New DirecorAddDetail()
    End Sub

    Public Sub AddDirectorAddress()
        ' Appends one Address and one DirectorAddress in the same call, so the two lists grow in
        ' step and index i in each refers to the same entry.
        Dim AddressIndex As Integer = DirectorAddList.Add(Data_AddressD)
        Data_AddressD = New Address()
        Dim AddressIndex_Add As Integer = DirectorAddressList.Add(Data_DirectAddress)
        Data_DirectAddress = New DirectorAddress()
    End Sub

    Public Sub AddDirectorAddressAdd()
        ' Grows only DirectorAddList. For example, two AddDirectorAddress calls and then this one
        ' leave three addresses but only two director addresses, so the lists no longer line up by
        ' index.
        Dim AddressIndex As Integer = DirectorAddList.Add(Data_AddressD)
        Data_AddressD = New Address()
    End Sub

    'Add CorrespAddress 
    Public Sub AddDirCorrespAdd()
        ' Correspondence addresses are sent only by InsertAdd. UpdateAdd does not pass this list.
        Dim CorrespAddIndex As Integer = DirectorCorrespAddList.Add(Data_DirCorrespAdd)
        Data_DirCorrespAdd = New DirCorrespAdd()
    End Sub

    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                ' A duplicate DIN makes isdirecetorexist return False. The remote insert is then
                ' skipped, Exit Do runs, and Insert returns False; the duplicate message, stored in
                ' objException, is handed back in webexception for the screen to show.
                If isdirecetorexist(CompId) Then
                    objDirectorListDALC = New GetRemotClassObject()

                    Insert = objDirectorListDALC.DirectorList_Insert(DirectorMasterList, DirectorAddressList, DirectorAddList, CompId, webexception)
                Else
                    webexception = objException
                End If
                Exit Do
            Catch ex As Net.Sockets.SocketException
                ' Example: the server is unreachable, the user clicks OK and then No. msgresult
                ' becomes Retry, and the loop runs the DIN check and the insert again from the
                ' start.
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ' An empty DirectorMasterList fails inside isdirecetorexist and ends up here.
                ' Insert stays False.
                ShowMessageError(ex, ConstTitleAddMsg)
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If objDirectorListDALC IsNot Nothing Then objDirectorListDALC.Dispose()
                objDirectorListDALC = Nothing
            End Try

        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

    Public Function InsertAdd(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objDirectorListDALC = New GetRemotClassObject()

                ' This path skips the DIN check and sends additional details, correspondence
                ' addresses and plain addresses.
                InsertAdd = objDirectorListDALC.DirectorList_InsertAdd(DirectorAdddetail, DirectorCorrespAddList, DirectorAddList, CompId, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ShowMessageError(ex, "(B_DMas018)Error occured while adding record.")
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If objDirectorListDALC IsNot Nothing Then objDirectorListDALC.Dispose()
                objDirectorListDALC = Nothing
            End Try

        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

    Public Function GetDirectorList(ByVal CompId As Integer) As DataSet
        ' The read methods below all start from an empty DataSet, so any failure returns an empty
        ' set.
        GetDirectorList = New DataSet
        Do
            Dim Datalayerobj As GetRemotClassObject = Nothing
            Try

                Datalayerobj = New GetRemotClassObject
                GetDirectorList = Datalayerobj.DirectorList_GetList(CompId)
                Exit Do

            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, CONST_DATAGET)
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If Datalayerobj IsNot Nothing Then Datalayerobj.Dispose()
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Reads company details rather than director data, with the same retry handling.
    ''' </summary>
    Public Function GetCompDetails(ByVal CompId As Integer) As DataSet
        GetCompDetails = New DataSet
        Do
            Dim Datalayerobj As GetRemotClassObject = Nothing
            Try
                Datalayerobj = New GetRemotClassObject
                GetCompDetails = Datalayerobj.CompDetails_GetCompDetails(CompId)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, CONST_DATAGET)
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If Datalayerobj IsNot Nothing Then Datalayerobj.Dispose()
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry

    End Function

    Public Function Getdetail(ByVal Director_ID As Integer, ByVal CompId As Integer) As DataSet
        Getdetail = New DataSet
        Do
            Dim Datalayerobj As GetRemotClassObject = Nothing
            Try
                Datalayerobj = New GetRemotClassObject
                Getdetail = Datalayerobj.DirectorList_GetDetail(Director_ID, CompId)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Error occured while getting detail.")
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If Datalayerobj IsNot Nothing Then Datalayerobj.Dispose()
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

    Public Function Getdetailadd(ByVal Director_ID As Integer, ByVal CompId As Integer) As DataSet
        Getdetailadd = New DataSet
        Do
            Dim Datalayerobj As GetRemotClassObject = Nothing
            Try
                Datalayerobj = New GetRemotClassObject
                Getdetailadd = Datalayerobj.DirectorList_GetDetailAdd(Director_ID, CompId)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "(B_DMas126)Error occured while getting data.")
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If Datalayerobj IsNot Nothing Then Datalayerobj.Dispose()
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Director_ID is a String here, unlike the Integer in Getdetail and Getdetailadd, and is
    ''' passed on unchanged.
    ''' </summary>
    Public Function Getdetaildir(ByVal Director_ID As String, ByVal CompId As Integer) As DataSet
        Getdetaildir = New DataSet
        Do
            Dim Datalayerobj As GetRemotClassObject = Nothing
            Try
                Datalayerobj = New GetRemotClassObject
                Getdetaildir = Datalayerobj.DirectorList_Getdetaildir(Director_ID, CompId)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Error occured while getting detail.")
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If Datalayerobj IsNot Nothing Then Datalayerobj.Dispose()
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

    Private Function isdirecetorexist(ByVal CompID As Integer) As Boolean
        ' Needs at least one queued director, otherwise indexing 0 throws inside Insert's Try. DIN
        ' must not be Nothing, because Trim is called on it.
        Dim _director As DirectorMas = DirectorMasterList(0)
        ' A blank DIN counts as unique without a remote call. For example, "   " trims to length
        ' 0, so the result is True.
        If _director.DIN.Trim.Length > 0 Then
            ' True from the data layer means the DIN already exists for this company, so this
            ' returns False and blocks the insert.
            If CheckDirectorExist(_director.DIN, CompID) Then
                objException = BrasatiaException.BrasatiaException.getObject()
                objException.DatabaseError = "DIN Allready Exist."
                isdirecetorexist = False

            Else
                isdirecetorexist = True
            End If
        Else
            isdirecetorexist = True
        End If
        _director = Nothing
        Return isdirecetorexist
    End Function

    ''' <summary>
    ''' Runs its own retry loop inside Insert's Try block. A socket failure during the check is
    ''' therefore handled here, not by Insert's handler.
    ''' </summary>
    Public Function CheckDirectorExist(ByVal DIN As String, ByVal Compid As Integer) As Boolean
        Do
            Try
                objDirectorListDALC = New GetRemotClassObject()
                CheckDirectorExist = objDirectorListDALC.DirectorList_CheckDirectorExist(DIN, Compid)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Error occured while checking record.")
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If objDirectorListDALC IsNot Nothing Then objDirectorListDALC.Dispose()
                objDirectorListDALC = Nothing
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

    Public Function Update(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try

                ' Update checks for duplicates through DrctDINExist, which also passes the
                ' director's ID to the data layer.
                If DrctDINExist(CompId) Then
                    objDirectorListDALC = New GetRemotClassObject()
                    Update = objDirectorListDALC.DirectorList_Update(DirectorMasterList, DirectorAddressList, DirectorAddList, CompId, webexception)
                Else
                    webexception = objException
                End If
                Exit Do
            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ShowMessageError(ex, ConstTitleEdtMsg)
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If objDirectorListDALC IsNot Nothing Then objDirectorListDALC.Dispose()
                objDirectorListDALC = Nothing
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

    Public Function UpdateAdd(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objDirectorListDALC = New GetRemotClassObject()

                ' Sends only the additional details and addresses. No DIN check is made.
                UpdateAdd = objDirectorListDALC.DirectorList_UpdateAdd(DirectorAdddetail, DirectorAddList, CompId, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ShowMessageError(ex, "(B_DMas018)Error occured while updating record.")
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If objDirectorListDALC IsNot Nothing Then objDirectorListDALC.Dispose()
                objDirectorListDALC = Nothing
            End Try

        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

    'Check record dulication when update
    Private Function DrctDINExist(ByVal CompID As Integer) As Boolean
        ' Same preconditions as isdirecetorexist: at least one queued director with a non-Nothing
        ' DIN.
        Dim _director As DirectorMas = DirectorMasterList(0)
        If _director.DIN.Trim.Length > 0 Then
            ' Passes the queued director's own ID along with the DIN, unlike the insert-time
            ' check.
            If CheckDrctDINExist(_director.DIN, _director.ID, CompID) Then
                objException = BrasatiaException.BrasatiaException.getObject()
                objException.DatabaseError = "DIN Allready Exist."
                DrctDINExist = False

            Else
                DrctDINExist = True
            End If
        Else
            DrctDINExist = True
        End If
        ' There is no Return statement. The value assigned to DrctDINExist in the branches above
        ' is the result.
        _director = Nothing
    End Function

    Public Function CheckDrctDINExist(ByVal DIN As String, ByVal ID As Integer, ByVal Compid As Integer) As Boolean
        Do
            Try
                objDirectorListDALC = New GetRemotClassObject()
                ' The Integer ID is sent as a string, for example 42 becomes "42".
                CheckDrctDINExist = objDirectorListDALC.DirectorList_CheckDINExist(DIN, CStr(ID), Compid)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "(B_DMas115)Error occured while checking record.")
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If objDirectorListDALC IsNot Nothing Then objDirectorListDALC.Dispose()
                objDirectorListDALC = Nothing
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Works directly from ID and company and ignores the queued lists. It returns False if the
    ''' call fails with a non-socket exception.
    ''' </summary>
    Public Function DeleteRec(ByVal ID As Integer, ByVal CompID As Integer) As Boolean
        Do
            Try
                objDirectorListDALC = New GetRemotClassObject()
                DeleteRec = objDirectorListDALC.DirectorListList_DeleteRec(ID, CompID)
                Exit Do

            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ShowMessageError(ex, "(B_DMas015)Error occured while deleting record.")
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If objDirectorListDALC IsNot Nothing Then objDirectorListDALC.Dispose()
                objDirectorListDALC = Nothing
            End Try

        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

End Class
