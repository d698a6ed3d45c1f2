Option Strict On

Imports W23ACEntity
Imports W23ACDALC
Imports BrasatiaException
Imports System.Net.Sockets
Imports System.Windows.Forms

Public Class CompanyMaster
    Inherits bll_UtilFunction

#Region "Public class variables"
    ''' <summary>
    ''' Every retry loop in the class reads this single field, so its value is shared across
    ''' methods. A loop repeats only when the field equals DialogResult.Retry after a catch
    ''' block has run. CheckAssesseeExist writes to it in the middle of Insert, because Insert
    ''' reaches it through CheckExecutionContext.
    ''' </summary>
    Dim _result As DialogResult
    ''' <summary>
    ''' The caller fills this entity and then calls AddCompanyList. It must be the first item
    ''' queued, because CheckExecutionContext casts item 0 of _DataToSave to CompanyList and
    ''' reads its DisplayName.
    ''' </summary>
    Public Data_CompanyList As New W23ACEntity.CompanyList
    ''' <summary>
    ''' The caller fills this entity and AddLogin queues it. AddLogin always queues
    ''' _assesseeLogin right after it, so login items arrive as a pair.
    ''' </summary>
    Public Data_Login As New W23ACEntity.Login
    ''' <summary>
    ''' This entity is private and never filled here. It reaches the save list only through
    ''' AddLogin, which queues it and then swaps in a fresh instance.
    ''' </summary>
    Dim _assesseeLogin As New W23ACEntity.AsseesseeLogin
    ''' <summary>
    ''' AddCompanyMaster queues this entity and replaces it with a new one, so the queued object
    ''' and the field are separate after that call.
    ''' </summary>
    Public Data_CompanyMaster As New W23ACEntity.CompanyMaster
    ''' <summary>
    ''' The address for the registered office. It is a separate instance from Data_Addresscorp,
    ''' so the two offices can hold different values.
    ''' </summary>
    Public Data_AddressReg As New W23ACEntity.Address
    ''' <summary>
    ''' The address for the corporate office. AddCorporateofficeAdd queues it, followed by
    ''' _CompCorpoffAdd.
    ''' </summary>
    Public Data_Addresscorp As New W23ACEntity.Address
    ''' <summary>
    ''' This private object is queued immediately after Data_Addresscorp by
    ''' AddCorporateofficeAdd and then replaced with a new instance.
    ''' </summary>
    Dim _CompCorpoffAdd As New W23ACEntity.CompanyCorpoffAdd
    ''' <summary>
    ''' This private object is queued immediately after Data_AddressReg by AddRegisterofficeAdd
    ''' and then replaced with a new instance.
    ''' </summary>
    Dim _CompRegoffAdd As New W23ACEntity.CompanyRegoffAdd
    ''' <summary>
    ''' Companylist_Insert and Companylist_Update each receive this list whole, so the order of
    ''' the Add calls is the order the data layer sees. Nothing in this class removes items, so
    ''' the list keeps growing across calls made on the same instance.
    ''' </summary>
    Dim _DataToSave As New ArrayList
    ''' <summary>
    ''' This data-layer handle is shared by several methods. Each of them creates a new
    ''' instance, makes one call and disposes it whether or not the call succeeds. Methods that use a local
    ''' handle instead never touch this field.
    ''' </summary>
    Dim _remotObject As W23ACDALC.GetRemotClassObject
    ''' <summary>
    ''' Only CheckExecutionContext assigns this field, and only when the display name being
    ''' inserted is already found.
    ''' </summary>
    Dim _brasatiaException As BrasatiaException.BrasatiaException
#End Region
    ''' <summary>
    ''' Queues the current Data_CompanyList and then points the field at an empty entity. Later
    ''' edits through Data_CompanyList therefore change the new object and not the queued one.
    ''' For example, if DisplayName is set to "A", AddCompanyList is called and DisplayName is
    ''' then set to "B", the queued item still holds "A".
    ''' </summary>
    Public Sub AddCompanyList()
        Dim index As Integer
        ' ArrayList.Add returns the zero-based position of the new item. On an empty list the
        ' first call returns 0, which is the slot CheckExecutionContext later reads.
        index = _DataToSave.Add(Data_CompanyList)
        Data_CompanyList = New W23ACEntity.CompanyList
    End Sub

    ''' <summary>
    ''' Each call appends two entries in fixed order: Data_Login first, then _assesseeLogin.
    ''' Both fields are then replaced by new empty entities.
    ''' </summary>
    Public Sub AddLogin()
        Dim index As Integer
        index = _DataToSave.Add(Data_Login)
        Data_Login = New W23ACEntity.Login
        index = _DataToSave.Add(_assesseeLogin)
        _assesseeLogin = New W23ACEntity.AsseesseeLogin
    End Sub

    ''' <summary>
    ''' Appends Data_CompanyMaster to the save list and then resets the field, which follows the
    ''' same queue-and-replace rule as the other Add methods.
    ''' </summary>
    Public Sub AddCompanyMaster()
        Dim index As Integer
        index = _DataToSave.Add(Data_CompanyMaster)
        Data_CompanyMaster = New W23ACEntity.CompanyMaster
    End Sub

    ''' <summary>
    ''' Appends the registered-office address and then its companion CompanyRegoffAdd object.
    ''' Each call therefore adds two adjacent entries, and both fields are reset afterwards.
    ''' </summary>
    Public Sub AddRegisterofficeAdd()
        Dim index As Integer
        index = _DataToSave.Add(Data_AddressReg)
        Data_AddressReg = New W23ACEntity.Address
        index = _DataToSave.Add(_CompRegoffAdd)
        _CompRegoffAdd = New W23ACEntity.CompanyRegoffAdd
    End Sub

    ''' <summary>
    ''' Mirrors AddRegisterofficeAdd, but uses the corporate-office address and the
    ''' CompanyCorpoffAdd companion. It also adds two adjacent entries per call.
    ''' </summary>
    Public Sub AddCorporateofficeAdd()
        Dim index As Integer

        index = _DataToSave.Add(Data_Addresscorp)
        Data_Addresscorp = New W23ACEntity.Address
        index = _DataToSave.Add(_CompCorpoffAdd)
        _CompCorpoffAdd = New W23ACEntity.CompanyCorpoffAdd
    End Sub

    ''' <summary>
    ''' Sends everything queued in _DataToSave to the data layer as a new company. Before that,
    ''' it runs the display-name check on item 0, so AddCompanyList must have been called before
    ''' this method. It returns False when the name already exists, when a non-socket error
    ''' occurs, or when the data layer itself returns False.
    ''' </summary>
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim isCompanyCreated As Boolean
        Dim canExecute As Boolean
        ' On success the loop body runs once and leaves at Exit While. It only comes round
        ' again when a SocketException handler leaves _result at Retry.
        While True
            Try
                ' CheckExecutionContext makes its own remote call through CheckAssesseeExist,
                ' with its own server prompts. That call finishes before the insert connection
                ' is opened here.
                canExecute = CheckExecutionContext()
                ' When the name is already taken, the insert is skipped and isCompanyCreated
                ' keeps its default of False. Exit While still runs, so this method shows no
                ' dialog and simply returns False.
                If canExecute = True Then
                    _remotObject = New W23ACDALC.GetRemotClassObject()
                    ' webexception is passed ByRef straight through. Whatever the data layer
                    ' writes into it is what the caller sees.
                    isCompanyCreated = _remotObject.Companylist_Insert(_DataToSave, webexception)
                    ' This line runs only if Companylist_Insert returns without throwing. When
                    ' a SocketException occurs, control jumps past it to the catch block.
                    DisposeRemot(_remotObject)
                End If
                ' The success path leaves the loop here, so the _result test at the bottom of
                ' the loop applies only after an exception.
                Exit While
            Catch ex As SocketException
                ' Traces of the server-connection prompt: answering Retry leaves _result at
                ' Retry and the loop repeats. Answering Cancel opens the exit prompt; Cancel
                ' there turns _result into Retry, and any other answer calls ExitApplication.
                ' Any other first answer stays in _result and ends the loop.
                _result = ShowMessageSrvConn()
                ' This branch is empty on purpose. Leaving _result at Retry is what makes the
                ' test at the end of the loop try the insert again.
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        ' Declining to exit is turned into a retry, so the user ends up back
                        ' at the insert attempt instead of stopping with no result.
                        _result = DialogResult.Retry
                    Else
                        ' If ExitApplication returns, _result still holds the exit prompt's
                        ' answer. That answer is not Retry, so the loop stops and the method
                        ' returns False.
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception

                ' Every other failure ends up here, where _result is cleared, and the error
                ' text shown is err_Insert. A missing item 0, or one that is not a
                ' CompanyList, reaches this point as an exception thrown by
                ' CheckExecutionContext.
                ShowMessageError(ex, webConstants.err_Insert)
                _result = DialogResult.None
            Finally
                DisposeRemot(_remotObject)
            End Try
            ' The loop continues only while _result is Retry, which on this path was set by
            ' the SocketException handler.
            If _result <> DialogResult.Retry Then
                Exit While
            End If
        End While
        ' The default is False, so False is returned for a skipped insert, a failed insert and
        ' a declined retry alike.
        Return isCompanyCreated
    End Function
    ''' <summary>
    ''' Behaves the same as the other Insert overload, but also carries CompId to the data
    ''' layer. Because CompId is ByRef here, any value written back to it through the data-layer
    ''' call becomes visible to the caller.
    ''' </summary>
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByRef CompId As Integer) As Boolean
        Dim isCompanyCreated As Boolean
        Dim canExecute As Boolean
        While True
            Try
                ' The same display-name check on item 0 of _DataToSave runs here. When it
                ' fails, CompId is passed on to nothing and keeps the value the caller gave
                ' it.
                canExecute = CheckExecutionContext()
                If canExecute = True Then
                    _remotObject = New W23ACDALC.GetRemotClassObject()
                    ' This is the only difference from the first overload: CompId is added to
                    ' the Companylist_Insert call, with the same list and the same
                    ' webexception.
                    isCompanyCreated = _remotObject.Companylist_Insert(_DataToSave, webexception, CompId)
                    DisposeRemot(_remotObject)
                End If
                ' Leaves the loop on success and also when the name check blocked the insert,
                ' because both paths fall through to this line.
                Exit While
            Catch ex As SocketException
                ' Runs the same two-stage prompt as the first overload: Retry repeats, Cancel
                ' followed by Cancel repeats, and Cancel followed by any other answer calls
                ' ExitApplication.
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Non-socket failures show err_Insert, the same text used by the other
                ' overload, so the message does not show which overload failed.
                ShowMessageError(ex, webConstants.err_Insert)
                _result = DialogResult.None
            Finally
                DisposeRemot(_remotObject)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While
            End If
        End While
        Return isCompanyCreated
    End Function
#Region "CheckOrgDatabaseExist"
    ''' <summary>
    ''' Asks the data layer whether the organisation database exists. No arguments are sent and
    ''' nothing queued in _DataToSave is used. The method returns False after a non-socket
    ''' error, because isExist is never assigned on that path.
    ''' </summary>
    Public Function CheckOrgDatabaseExist() As Boolean
        Dim isExist As Boolean
        While True
            Try
                _remotObject = New W23ACDALC.GetRemotClassObject()
                ' A single remote call answers the question. On success the handle is disposed
                ' and the loop ends on the next lines.
                isExist = _remotObject.Companylist_CheckOrgDatabaseExist()
                DisposeRemot(_remotObject)
                Exit While
            Catch ex As SocketException
                ' This is the usual server prompt sequence. If the user keeps choosing Retry,
                ' the existence check is made again on a brand-new handle each time.
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ' The error is shown with err_CheckOrgDatabaseExist, and the method then
                ' returns its default of False.
                ShowMessageError(ex, err_CheckOrgDatabaseExist)
                _result = DialogResult.None
            Finally
                DisposeRemot(_remotObject)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While
            End If
        End While
        Return isExist
    End Function


#End Region
#Region "GetGlobalData"
    ''' <summary>
    ''' Loads the global data set through the data layer. ds_GlobalData starts as an empty
    ''' DataSet, so a non-socket failure makes the method return an empty set instead of
    ''' Nothing.
    ''' </summary>
    Public Function GetGlobalData() As DataSet
        Dim ds_GlobalData As New DataSet
        ' This handle is a local variable, not the shared _remotObject field, so nothing else
        ' in the class can replace it while this method runs.
        Dim obj_GetRemotClass As W23ACDALC.GetRemotClassObject

        While True
            Try
                obj_GetRemotClass = New W23ACDALC.GetRemotClassObject()
                ' The set returned by the data layer replaces the empty starter set, so the
                ' caller receives that object exactly as it was returned.
                ds_GlobalData = obj_GetRemotClass.Companylist_GetGlobalData()
                DisposeRemot(obj_GetRemotClass)
                Exit While
            Catch ex As System.Net.Sockets.SocketException

                ' If the server cannot be reached, the user is asked again on every failure.
                ' Each retry builds a new handle at the top of the Try block.
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception


                ' Shows err_GetGlobalData. The caller then receives whatever ds_GlobalData
                ' held at that point, which is the empty starter set if the remote call itself
                ' threw.
                ShowMessageError(ex, webConstants.err_GetGlobalData)
                _result = DialogResult.None
            Finally
                DisposeRemot(obj_GetRemotClass)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While

            End If
        End While
        Return ds_GlobalData
    End Function
#End Region

    ''' <summary>
    ''' Asks the data layer whether any company already exists. It returns False both when none
    ''' exists and when a non-socket error stopped the check, so the two cases cannot be told
    ''' apart from the return value.
    ''' </summary>
    Public Function CheckCompanyExist() As Boolean
        Dim Iscomexist As Boolean
        While True
            Try
                _remotObject = New W23ACDALC.GetRemotClassObject()
                ' Companylist_CheckCompanyExist takes no arguments, unlike CheckAssesseeExist,
                ' which checks one specific display name.
                Iscomexist = _remotObject.Companylist_CheckCompanyExist()
                DisposeRemot(_remotObject)
                Exit While
            Catch ex As SocketException
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ' The failure message uses err_CheckCompanyExist. Iscomexist stays at its
                ' default of False.
                ShowMessageError(ex, err_CheckCompanyExist)
                _result = DialogResult.None
            Finally
                DisposeRemot(_remotObject)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While
            End If
        End While
        Return Iscomexist
    End Function

#Region "GetDataCompanyLogin"
    ''' <summary>
    ''' Loads company login data and follows the same shape as GetGlobalData. The empty DataSet
    ''' set up at the start is returned when the remote call fails for a reason other than a
    ''' socket error.
    ''' </summary>
    Public Function GetDataCompanyLogin() As DataSet
        Dim ds_GlobalData As New DataSet
        Dim obj_GetRemotClass As W23ACDALC.GetRemotClassObject

        While True
            Try
                obj_GetRemotClass = New W23ACDALC.GetRemotClassObject()
                ' Only the data-layer method called here differs from GetGlobalData. The local
                ' variable name ds_GlobalData is reused even though this call returns login
                ' data.
                ds_GlobalData = obj_GetRemotClass.Companylist_GetDataCompanyLogin()
                DisposeRemot(obj_GetRemotClass)
                Exit While
            Catch ex As System.Net.Sockets.SocketException

                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception


                ' Shows err_GetDataCompanyLogin before the loop ends, because _result is
                ' cleared on this path.
                ShowMessageError(ex, err_GetDataCompanyLogin)
                _result = DialogResult.None
            Finally
                DisposeRemot(obj_GetRemotClass)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While

            End If
        End While
        Return ds_GlobalData
    End Function
#End Region

#Region "GetDataCompanyDetails"
    ''' <summary>
    ''' Loads company details as a DataSet with the same retry shape. This method takes no id;
    ''' GetCompanydata fetches the data for one company.
    ''' </summary>
    Public Function GetDataCompanyDetails() As DataSet
        Dim ds_GlobalData As New DataSet
        Dim obj_GetRemotClass As W23ACDALC.GetRemotClassObject

        While True
            Try
                obj_GetRemotClass = New W23ACDALC.GetRemotClassObject()
                ' The single data-layer call that decides what this method returns. No tables
                ' are merged here, unlike GetCompanydata.
                ds_GlobalData = obj_GetRemotClass.Companylist_GetDataCompanyDetails()
                DisposeRemot(obj_GetRemotClass)
                Exit While
            Catch ex As System.Net.Sockets.SocketException

                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception


                ' Shows err_GetDataCompanyDetails. The method then returns either the empty
                ' starter set or the set already assigned.
                ShowMessageError(ex, err_GetDataCompanyDetails)
                _result = DialogResult.None
            Finally
                DisposeRemot(obj_GetRemotClass)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While

            End If
        End While
        Return ds_GlobalData
    End Function
#End Region
    ''' <summary>
    ''' This check is private and only the Insert overloads call it. It reads the display name
    ''' from item 0 of the save list and returns False when CheckAssesseeExist finds that name,
    ''' after recording err_AlreadyExists on the exception object.
    ''' </summary>
    Private Function CheckExecutionContext() As Boolean
        Dim Data_To_Save_Company_List As W23ACEntity.CompanyList
        ' DirectCast throws InvalidCastException if item 0 is not a CompanyList, and
        ' ArgumentOutOfRangeException if the list is empty. Either exception surfaces in the
        ' calling Insert's general catch block.
        Data_To_Save_Company_List = DirectCast(_DataToSave(0), CompanyList)
        Dim isAssesseeExist As Boolean
        ' CheckAssesseeExist runs its own retry loop. If it gives up after a non-socket error
        ' it returns False, and this method then allows the insert to go ahead.
        isAssesseeExist = CheckAssesseeExist(Data_To_Save_Company_List.DisplayName)
        If (isAssesseeExist = True) Then
            ' The exception object comes from BrasatiaException.getObject and is stored in the
            ' class field. It is never assigned to the webexception parameter of Insert.
            _brasatiaException = BrasatiaException.BrasatiaException.getObject()
            _brasatiaException.DatabaseError = webConstants.err_AlreadyExists
            ' Assigning to the function name sets the return value without leaving the
            ' function, so the reset of the local below still runs.
            CheckExecutionContext = False
        Else
            CheckExecutionContext = True
        End If
        ' This only clears the local reference. The CompanyList stays in _DataToSave and is
        ' still sent by the insert that follows.
        Data_To_Save_Company_List = Nothing
    End Function

    ''' <summary>
    ''' Asks the data layer whether a record with this display name exists, passing the name
    ''' unchanged. It is public, so callers can use it as a pre-check as well. It returns False
    ''' after a non-socket error.
    ''' </summary>
    Public Function CheckAssesseeExist(ByVal DisplayName As String) As Boolean
        Dim Assesses_Exist As Boolean
        While True
            Try
                _remotObject = New W23ACDALC.GetRemotClassObject()
                ' DisplayName is sent exactly as given, with no trimming or case change, so
                ' any matching rule belongs to the data layer.
                Assesses_Exist = _remotObject.Companylist_CheckAssesseeExist(DisplayName)
                DisposeRemot(_remotObject)
                Exit While
            Catch ex As SocketException
                ' A socket failure here prompts the user before Insert has opened its own
                ' connection. Choosing Retry repeats only this check.
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ' Shows err_CheckAssesseeExist and returns False. A caller such as
                ' CheckExecutionContext then treats the name as free.
                ShowMessageError(ex, err_CheckAssesseeExist)
                _result = DialogResult.None
            Finally
                DisposeRemot(_remotObject)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While
            End If
        End While
        Return Assesses_Exist
    End Function
#Region "Company Update"
    ''' <summary>
    ''' Sends the whole save list to Companylist_Update. Unlike Insert, it makes no display-name
    ''' check, so within this method item 0 does not need to be a CompanyList. The result keeps
    ''' the variable name used by Insert.
    ''' </summary>
    Public Function Update(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim isCompanyCreated As Boolean

        While True
            Try
                _remotObject = New W23ACDALC.GetRemotClassObject()
                ' The same _DataToSave list is sent, including anything queued before an
                ' earlier Insert on this instance, because nothing here clears it.
                isCompanyCreated = _remotObject.Companylist_Update(_DataToSave, webexception)
                DisposeRemot(_remotObject)
                Exit While
            Catch ex As SocketException
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Shows err_Update. The method then returns False, because isCompanyCreated is
                ' never assigned on this path.
                ShowMessageError(ex, webConstants.err_Update)
                _result = DialogResult.None
            Finally
                DisposeRemot(_remotObject)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While
            End If
        End While
        Return isCompanyCreated
    End Function
#End Region
    ''' <summary>
    ''' Loads one company's data set and then merges three tables from a second detail set into
    ''' it: corporate office, registered office and company master. The merge happens only when
    ''' the detail set exists and contains the corporate-office table.
    ''' </summary>
    Public Function GetCompanydata(ByVal CompId As Integer) As DataSet
        Dim dsComp As New DataSet
        Dim _remot As W23ACDALC.GetRemotClassObject = Nothing
        While True
            Try
                Dim dstemp As DataSet
                _remot = New W23ACDALC.GetRemotClassObject()
                ' The first set fetched becomes the result. The merged tables are appended to
                ' it, so its existing table names must not clash with theirs.
                dsComp = _remot.Companylist_GetCompanyData(CompId)

                ' The second fetch supplies the tables that are copied across into dsComp.
                dstemp = _remot.Companylist_GetCompanyDetail(CompId)
                If Not dstemp Is Nothing Then
                    ' Only the corporate-office table is tested. The registered-office and
                    ' company-master tables are looked up by name, and if either is absent,
                    ' Tables returns Nothing and Copy throws. The general catch then handles
                    ' that exception, and dsComp keeps whatever tables were already added.
                    If Not dstemp.Tables(webConstants.tbl_viewCorpOffAdd) Is Nothing Then
                        Dim dt, dt_reg, dt_CompDet As DataTable
                        ' Copy is needed because a DataTable can belong to only one DataSet;
                        ' adding the table from dstemp directly would throw ArgumentException.
                        ' Adding a table whose name already exists in dsComp would throw
                        ' DuplicateNameException.
                        dt = dstemp.Tables(webConstants.tbl_viewCorpOffAdd).Copy
                        dt_reg = dstemp.Tables(webConstants.tbl_viewRegOffAdd).Copy
                        dt_CompDet = dstemp.Tables(webConstants.tbl_CompanyMaster).Copy()
                        ' This marks the copied corporate-office rows as Unchanged. The
                        ' AcceptChanges call on dsComp below does the same for every table,
                        ' including the two copies that were not handled here.
                        dt.AcceptChanges()
                        dsComp.Tables.Add(dt)
                        dsComp.Tables.Add(dt_reg)
                        dsComp.Tables.Add(dt_CompDet)

                        ' After this call GetChanges on the returned set yields nothing until
                        ' the caller edits a row, so the merged rows do not count as pending
                        ' additions.
                        dsComp.AcceptChanges()
                    End If
                End If
                DisposeRemot(_remot)
                Exit While
            Catch ex As SocketException
                ' A socket failure in either fetch leads to the usual prompt. On Retry both
                ' fetches and the merge run again from a new DataSet returned by the first
                ' call.
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Shows error_GetData. GetDataCompanyDetailWordUtil uses the same text, so the
                ' message alone does not say which of the two methods failed.
                ShowMessageError(ex, webConstants.error_GetData)
                _result = DialogResult.None
            Finally
                DisposeRemot(_remot)
            End Try


            If _result <> DialogResult.Retry Then
                Exit While
            End If
        End While
        Return dsComp
    End Function

#Region "GetData"
    ''' <summary>
    ''' Loads product data through Product_GetData. It returns the empty starter DataSet when a
    ''' non-socket exception occurs before any assignment.
    ''' </summary>
    Public Function GetData() As DataSet
        Dim dsProduct As New DataSet
        Dim _remot As W23ACDALC.GetRemotClassObject

        While True
            Try

                _remot = New W23ACDALC.GetRemotClassObject()
                ' A single call with no arguments supplies the whole result.
                dsProduct = _remot.Product_GetData()
                DisposeRemot(_remot)
                Exit While
            Catch ex As SocketException
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error text shown on failure is err_GetTotalNoOfCompGet.
                ShowMessageError(ex, webConstants.err_GetTotalNoOfCompGet)
                _result = DialogResult.None
            Finally
                DisposeRemot(_remot)
            End Try


            If _result <> DialogResult.Retry Then
                Exit While
            End If
        End While
        Return dsProduct
    End Function

#End Region
#Region "Function For Get Sub Company"
    ''' <summary>
    ''' Loads the sub-company data for CompId through Product_GetNoOfSubComp, using the same
    ''' retry and empty-set fallback as GetData.
    ''' </summary>
    Public Function GetNoOfSubComp(ByVal CompId As Integer) As DataSet
        Dim dsProduct As New DataSet
        Dim _remot As W23ACDALC.GetRemotClassObject
        While True
            Try
                _remot = New W23ACDALC.GetRemotClassObject()
                ' CompId is passed through unchanged; this method does not check its range.
                dsProduct = _remot.Product_GetNoOfSubComp(CompId)
                DisposeRemot(_remot)
                Exit While
            Catch ex As SocketException
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Shows err_GetNoOfSubComp before the loop ends.
                ShowMessageError(ex, webConstants.err_GetNoOfSubComp)
                _result = DialogResult.None
            Finally
                DisposeRemot(_remot)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While
            End If
        End While
        Return dsProduct
    End Function
#End Region

#Region "Function GetData_GenerateXml_Form23AC"
    ''' <summary>
    ''' Builds the data set for Form 23AC XML generation. Years at or above
    ''' webConstants.OldFyear get only the generated data. Earlier years also get the XML
    ''' structure table appended. Both branches keep the same retry handling.
    ''' </summary>
    Public Function GetData_GenerateXml_Form23AC(ByVal Fyear As Integer) As DataSet

        Dim ds_GenerateXml_Form23AC As New DataSet
        Dim obj_GetRemotClass As W23ACDALC.GetRemotClassObject
        ' For example, if Fyear equals OldFyear the first branch runs, and if it is one less
        ' the second branch runs and adds the structure table.
        If Fyear >= webConstants.OldFyear Then
            While True
                Try
                    obj_GetRemotClass = New W23ACDALC.GetRemotClassObject()
                    ' This is the only call in the newer-year branch, and its set is returned
                    ' without any change.
                    ds_GenerateXml_Form23AC = obj_GetRemotClass.GetData_GenerateXml_Form23AC(Fyear)
                    DisposeRemot(obj_GetRemotClass)
                    Exit While
                Catch ex As System.Net.Sockets.SocketException

                    _result = ShowMessageSrvConn()
                    If _result = DialogResult.Retry Then
                    ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                        _result = ShowMessageExit()
                        If _result = Windows.Forms.DialogResult.Cancel Then
                            _result = DialogResult.Retry
                        Else
                            ExitApplication()
                        End If
                    End If

                Catch ex As Exception


                    ShowMessageError(ex, webConstants.err_GetDataXmlStructure_Form23AC)
                    _result = DialogResult.None
                Finally
                    DisposeRemot(obj_GetRemotClass)
                End Try
                If _result <> DialogResult.Retry Then
                    Exit While

                End If
            End While
        Else
            While True
                Try
                    obj_GetRemotClass = New W23ACDALC.GetRemotClassObject()
                    ' This is the same base fetch as the first branch. The structure table is
                    ' added to the set it returns, so that set must not be Nothing.
                    ds_GenerateXml_Form23AC = obj_GetRemotClass.GetData_GenerateXml_Form23AC(Fyear)
                    Dim dsXml As DataSet
                    ' The structure data is fetched on the same handle before Dispose, and
                    ' only in this older-year branch.
                    dsXml = obj_GetRemotClass.GetData_XmlStructure_Form23AC()
                    If Not dsXml Is Nothing Then
                        ' If the structure set lacks the tbl_XMLFORM23AC table, nothing is
                        ' appended and the caller receives the base data alone.
                        If Not dsXml.Tables(webConstants.tbl_XMLFORM23AC) Is Nothing Then
                            Dim dt As DataTable
                            ' The table is copied, because the table owned by dsXml cannot be
                            ' added to a second DataSet.
                            dt = dsXml.Tables(webConstants.tbl_XMLFORM23AC).Copy()
                            dt.AcceptChanges()
                            ' The structure table goes after whatever tables the base fetch
                            ' returned, which sets its position in the Tables collection.
                            ds_GenerateXml_Form23AC.Tables.Add(dt)
                            ds_GenerateXml_Form23AC.AcceptChanges()
                        End If
                    End If
                    DisposeRemot(obj_GetRemotClass)
                    Exit While
                Catch ex As System.Net.Sockets.SocketException

                    ' A retry repeats both fetches, so a partly merged set from a failed
                    ' attempt is not returned.
                    _result = ShowMessageSrvConn()
                    If _result = DialogResult.Retry Then
                    ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                        _result = ShowMessageExit()
                        If _result = Windows.Forms.DialogResult.Cancel Then
                            _result = DialogResult.Retry
                        Else
                            ExitApplication()
                        End If
                    End If

                Catch ex As Exception


                    ShowMessageError(ex, webConstants.err_GetDataXmlStructure_Form23AC)
                    _result = DialogResult.None
                Finally
                    DisposeRemot(obj_GetRemotClass)
                End Try
                If _result <> DialogResult.Retry Then
                    Exit While

                End If
            End While
        End If

        Return ds_GenerateXml_Form23AC
    End Function
#End Region
#Region "Function GetData_GenerateXml_FormAOC-1-New"
    ''' <summary>
    ''' Combines the Form 23AC base data for Fyear with up to five AOC-1 structure tables, using
    ''' the tbl_XMLAOC1...New names. Each table is appended only if it is present, so the caller
    ''' must look tables up by name rather than by position.
    ''' </summary>
    Public Function GetData_GenerateXml_FormAOCNew(ByVal Fyear As Integer) As DataSet

        Dim ds_GenerateXml As New DataSet
        Dim obj_GetRemotClass As W23ACDALC.GetRemotClassObject


        While True
            Try
                obj_GetRemotClass = New W23ACDALC.GetRemotClassObject()
                ' The same base call as Form 23AC supplies the starting set. Fyear reaches the
                ' data layer only through this call.
                ds_GenerateXml = obj_GetRemotClass.GetData_GenerateXml_Form23AC(Fyear)
                Dim dsXml As DataSet
                ' This source differs from Form 23AC: it supplies the AOC-1 New structure
                ' tables.
                dsXml = obj_GetRemotClass.XmlStructureMas_DALCGetdataPDFGenerationAOCNew()
                ' When dsXml is Nothing, no structure tables are added and only the base data
                ' is returned.
                If Not dsXml Is Nothing Then
                    ' Each of the five blocks stands alone. A missing table is skipped, and
                    ' the ones present are appended in the order of these blocks.
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1New) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1New).Copy()
                        dt.AcceptChanges()
                        ' Adding fails with DuplicateNameException if the base set already
                        ' holds a table with this name.
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1ANew) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1ANew).Copy()
                        dt.AcceptChanges()
                        ' This is the second structure table, appended right after
                        ' tbl_XMLAOC1New when both exist.
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1BNew) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1BNew).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1CNew) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1CNew).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    ' The D2 table named tbl_XMLAOC1D2New is also appended by the AOC-4 and
                    ' AOC-4 New methods.
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1D2New) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1D2New).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                End If
                ' The handle is disposed only after all tables have been copied, since every
                ' copy is made before this call.
                DisposeRemot(obj_GetRemotClass)
                Exit While
            Catch ex As System.Net.Sockets.SocketException

                ' A socket failure restarts the whole build on a new handle.
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception


                ' This form also shows err_GetDataXmlStructure_Form23AC on failure, the same
                ' text used by the Form 23AC method.
                ShowMessageError(ex, webConstants.err_GetDataXmlStructure_Form23AC)
                _result = DialogResult.None
            Finally
                DisposeRemot(obj_GetRemotClass)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While

            End If
        End While
        Return ds_GenerateXml
    End Function
#End Region
#Region "Function GetData_GenerateXml_FormAOC-4"
    ''' <summary>
    ''' Builds the AOC-4 data: the Form 23AC base data for Fyear plus the AOC-4, AOC-1A, AOC-1B
    ''' and AOC-1C structure tables under their plain names. The D2 table uses the New name,
    ''' unlike the others.
    ''' </summary>
    Public Function GetData_GenerateXml_FormAOC4(ByVal Fyear As Integer) As DataSet

        Dim ds_GenerateXml As New DataSet
        Dim obj_GetRemotClass As W23ACDALC.GetRemotClassObject


        While True
            Try
                obj_GetRemotClass = New W23ACDALC.GetRemotClassObject()
                ds_GenerateXml = obj_GetRemotClass.GetData_GenerateXml_Form23AC(Fyear)
                Dim dsXml As DataSet
                ' The structure set comes from the AOC-4 source, so a table name here can hold
                ' different rows from the same name in the AOC-1 New method.
                dsXml = obj_GetRemotClass.XmlStructureMas_DALCGetdataPDFGenerationAOC4()
                If Not dsXml Is Nothing Then
                    ' The AOC-4 table is appended first when present, ahead of the AOC-1
                    ' tables.
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC4) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC4).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1A) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1A).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1B) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1B).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1C) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1C).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    ' This is the only table in this method taken under a New name.
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1D2New) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1D2New).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                End If
                ' Disposal happens after all five optional copies are done.
                DisposeRemot(obj_GetRemotClass)
                Exit While
            Catch ex As System.Net.Sockets.SocketException

                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception


                ' Failures are reported with the shared Form 23AC structure error text.
                ShowMessageError(ex, webConstants.err_GetDataXmlStructure_Form23AC)
                _result = DialogResult.None
            Finally
                DisposeRemot(obj_GetRemotClass)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While

            End If
        End While
        Return ds_GenerateXml
    End Function
#End Region
#Region "Function GetData_GenerateXml_FormAOC-4-New"
    ''' <summary>
    ''' Builds the newer AOC-4 data: the Form 23AC base data plus the AOC-4, AOC-1C, D2 New and
    ''' share break-up tables, each one optional. The AOC-1A and AOC-1B tables are not included
    ''' here.
    ''' </summary>
    Public Function GetData_GenerateXml_FormAOC4New(ByVal Fyear As Integer) As DataSet

        Dim ds_GenerateXml As New DataSet
        Dim obj_GetRemotClass As W23ACDALC.GetRemotClassObject


        While True
            Try
                obj_GetRemotClass = New W23ACDALC.GetRemotClassObject()
                ds_GenerateXml = obj_GetRemotClass.GetData_GenerateXml_Form23AC(Fyear)
                Dim dsXml As DataSet
                ' The structure set is loaded from the AOC-4 New source, which is a different
                ' call from the one used by GetData_GenerateXml_FormAOC4.
                dsXml = obj_GetRemotClass.XmlStructureMas_DALCGetdataPDFGenerationAOC4New()
                If Not dsXml Is Nothing Then
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC4) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC4).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1C) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1C).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1D2New) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1D2New).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If

                    ' The share break-up table is appended last. The MGT-7 methods add it too.
                    If Not dsXml.Tables(webConstants.tbl_XMLPDF_ShareBreakUp) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLPDF_ShareBreakUp).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                End If
                ' On the success path the handle is disposed here, after the last copy.
                DisposeRemot(obj_GetRemotClass)
                Exit While
            Catch ex As System.Net.Sockets.SocketException

                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception


                ' The error text is the shared Form 23AC structure message.
                ShowMessageError(ex, webConstants.err_GetDataXmlStructure_Form23AC)
                _result = DialogResult.None
            Finally
                DisposeRemot(obj_GetRemotClass)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While

            End If
        End While
        Return ds_GenerateXml
    End Function
#End Region
#Region "Function GetData_GenerateXml_MGT7"
    ''' <summary>
    ''' Builds MGT-7 data from structure tables alone: MGT-7, AOC-1C, BOD, KMP and share
    ''' break-up, each one optional. There is no Form 23AC base fetch, so the result starts as
    ''' an empty DataSet.
    ''' </summary>
    Public Function GetData_GenerateXml_FormMGT7(ByVal Fyear As Integer) As DataSet

        Dim ds_GenerateXml As New DataSet
        Dim obj_GetRemotClass As W23ACDALC.GetRemotClassObject


        While True
            Try
                obj_GetRemotClass = New W23ACDALC.GetRemotClassObject()
                Dim dsXml As DataSet
                ' This single remote call supplies every table. If it returns Nothing, the
                ' caller receives the empty set.
                dsXml = obj_GetRemotClass.XmlStructureMas_DALCGetdataPDFGenerationMGT7()
                If Not dsXml Is Nothing Then
                    ' Tables are appended in block order, MGT-7 first, so their positions
                    ' depend on which of them exist.
                    If Not dsXml.Tables(webConstants.tbl_XMLMGT7) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLMGT7).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1C) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1C).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    ' The BOD table is copied under the same name it had in dsXml, as all the
                    ' tables in this method are.
                    If Not dsXml.Tables(webConstants.tbl_XMLBOD) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLBOD).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLKMP) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLKMP).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLPDF_ShareBreakUp) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLPDF_ShareBreakUp).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                End If
                ' Dispose runs after all copies; after a failure the Finally block disposes
                ' the handle instead.
                DisposeRemot(obj_GetRemotClass)
                Exit While
            Catch ex As System.Net.Sockets.SocketException

                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception


                ' Failures show the shared Form 23AC structure message.
                ShowMessageError(ex, webConstants.err_GetDataXmlStructure_Form23AC)
                _result = DialogResult.None
            Finally
                DisposeRemot(obj_GetRemotClass)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While

            End If
        End While
        Return ds_GenerateXml
    End Function
#End Region
#Region "Exclusively for Import"
#Region "Function GetData_Import_MGT7"
    ''' <summary>
    ''' Builds MGT-7 data for import. It uses the same five table names and order as
    ''' GetData_Import_FormMGT7New and GetData_GenerateXml_FormMGT7, but loads them from the
    ''' import source.
    ''' </summary>
    Public Function GetData_Import_FormMGT7(ByVal Fyear As Integer) As DataSet

        Dim ds_GenerateXml As New DataSet
        Dim obj_GetRemotClass As W23ACDALC.GetRemotClassObject


        While True
            Try
                obj_GetRemotClass = New W23ACDALC.GetRemotClassObject()
                Dim dsXml As DataSet
                ' This is the only line that differs from the generation method: the structure
                ' comes from XmlStructureMas_DALCGetdataPDFImportMGT7.
                dsXml = obj_GetRemotClass.XmlStructureMas_DALCGetdataPDFImportMGT7()
                If Not dsXml Is Nothing Then
                    If Not dsXml.Tables(webConstants.tbl_XMLMGT7) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLMGT7).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1C) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1C).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLBOD) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLBOD).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLKMP) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLKMP).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    ' The share break-up table is appended last when present.
                    If Not dsXml.Tables(webConstants.tbl_XMLPDF_ShareBreakUp) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLPDF_ShareBreakUp).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                End If
                DisposeRemot(obj_GetRemotClass)
                Exit While
            Catch ex As System.Net.Sockets.SocketException

                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception


                ' Failures show the shared Form 23AC structure message.
                ShowMessageError(ex, webConstants.err_GetDataXmlStructure_Form23AC)
                _result = DialogResult.None
            Finally
                DisposeRemot(obj_GetRemotClass)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While

            End If
        End While
        Return ds_GenerateXml
    End Function
#End Region
#Region "Function GetData_Import_MGT7-New"
    ''' <summary>
    ''' This is the New import variant. It has the same five optional tables in the same order
    ''' and draws them from the MGT-7 New import source.
    ''' </summary>
    Public Function GetData_Import_FormMGT7New(ByVal Fyear As Integer) As DataSet

        Dim ds_GenerateXml As New DataSet
        Dim obj_GetRemotClass As W23ACDALC.GetRemotClassObject


        While True
            Try
                obj_GetRemotClass = New W23ACDALC.GetRemotClassObject()
                Dim dsXml As DataSet
                ' The data-layer call is the only difference from GetData_Import_FormMGT7.
                dsXml = obj_GetRemotClass.XmlStructureMas_DALCGetdataPDFImportMGT7New()
                If Not dsXml Is Nothing Then
                    If Not dsXml.Tables(webConstants.tbl_XMLMGT7) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLMGT7).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLAOC1C) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLAOC1C).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLBOD) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLBOD).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLKMP) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLKMP).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                    If Not dsXml.Tables(webConstants.tbl_XMLPDF_ShareBreakUp) Is Nothing Then
                        Dim dt As DataTable
                        dt = dsXml.Tables(webConstants.tbl_XMLPDF_ShareBreakUp).Copy()
                        dt.AcceptChanges()
                        ds_GenerateXml.Tables.Add(dt)
                        ds_GenerateXml.AcceptChanges()
                    End If
                End If
                ' Disposal follows the last copy.
                DisposeRemot(obj_GetRemotClass)
                Exit While
            Catch ex As System.Net.Sockets.SocketException

                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception


                ' Failures show the shared Form 23AC structure message.
                ShowMessageError(ex, webConstants.err_GetDataXmlStructure_Form23AC)
                _result = DialogResult.None
            Finally
                DisposeRemot(obj_GetRemotClass)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While

            End If
        End While
        Return ds_GenerateXml
    End Function
#End Region
#End Region
#Region "GetDataCompanyGlobalsettings"
    ''' <summary>
    ''' Loads the global settings of the company identified by CompId. It returns the empty
    ''' starter DataSet if a non-socket failure happens before the assignment.
    ''' </summary>
    Public Function GetDataCompanyGlobalsettings(ByVal CompId As Integer) As DataSet
        Dim ds_GlobalData As New DataSet
        Dim obj_GetRemotClass As W23ACDALC.GetRemotClassObject

        While True
            Try
                obj_GetRemotClass = New W23ACDALC.GetRemotClassObject()
                ' CompId is forwarded unchanged, and the data layer's set is returned as it
                ' comes.
                ds_GlobalData = obj_GetRemotClass.Companylist_GetDataCompanyGlobalsettings(CompId)
                DisposeRemot(obj_GetRemotClass)
                Exit While
            Catch ex As System.Net.Sockets.SocketException

                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception


                ' This method shows msgGetdata on failure rather than an err_ constant.
                ShowMessageError(ex, webConstants.msgGetdata)
                _result = DialogResult.None
            Finally
                DisposeRemot(obj_GetRemotClass)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While

            End If
        End While
        Return ds_GlobalData
    End Function

#End Region

    ''' <summary>
    ''' Passes InsQry to the data layer unchanged and returns its Boolean result. The result is
    ''' False after a non-socket failure.
    ''' </summary>
    Public Function InsertRegistrationInfo(ByVal InsQry As String) As Boolean
        Dim isCompanyCreated As Boolean
        While True
            Try
                _remotObject = New W23ACDALC.GetRemotClassObject()
                ' The string is not inspected or altered in this class.
                isCompanyCreated = _remotObject.Companylist_InsertRegistrationInfo(InsQry)
                DisposeRemot(_remotObject)
                Exit While
            Catch ex As SocketException
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ' Shows err_InsertRegistrationInfo. isCompanyCreated then stays False.
                ShowMessageError(ex, webConstants.err_InsertRegistrationInfo)
                _result = DialogResult.None
            Finally
                DisposeRemot(_remotObject)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While
            End If
        End While
        Return isCompanyCreated
    End Function

    ''' <summary>
    ''' Loads the registration information. Unlike the other loaders, the result variable starts
    ''' unassigned, so a non-socket failure makes this method return Nothing rather than an
    ''' empty DataSet.
    ''' </summary>
    Public Function GetRegistrationInformation() As DataSet
        Dim dtRegInfo As DataSet
        While True
            Try
                _remotObject = New W23ACDALC.GetRemotClassObject()
                ' This is the only assignment to dtRegInfo, so every successful return passes
                ' this set through as it comes.
                dtRegInfo = _remotObject.Companylist_GetRegistrationInformation()
                DisposeRemot(_remotObject)
                Exit While
            Catch ex As SocketException
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If

            Catch ex As Exception
                ' After this message the method returns Nothing, so callers must check for
                ' Nothing before reading tables.
                ShowMessageError(ex, webConstants.err_GetRegistrationInformation)
                _result = DialogResult.None
            Finally
                DisposeRemot(_remotObject)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While
            End If
        End While
        Return dtRegInfo
    End Function
    ''' <summary>
    ''' Loads the company detail set for CompId from Companylist_GetDataCompanyDetailWordUtil.
    ''' It returns the empty starter DataSet on a non-socket failure and retries socket failures
    ''' through the usual two prompts.
    ''' </summary>
    Public Function GetDataCompanyDetailWordUtil(ByVal CompId As Integer) As DataSet
        Dim dsComp As New DataSet
        Dim _remot As W23ACDALC.GetRemotClassObject = Nothing
        While True
            Try
                _remot = New W23ACDALC.GetRemotClassObject()
                ' The handle is a local declared before the loop, and each retry creates a
                ' new one.
                dsComp = _remot.Companylist_GetDataCompanyDetailWordUtil(CompId)
                DisposeRemot(_remot)
                Exit While
            Catch ex As SocketException
                _result = ShowMessageSrvConn()
                If _result = DialogResult.Retry Then
                ElseIf _result = Windows.Forms.DialogResult.Cancel Then
                    _result = ShowMessageExit()
                    If _result = Windows.Forms.DialogResult.Cancel Then
                        _result = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' This method shares error_GetData with GetCompanydata.
                ShowMessageError(ex, webConstants.error_GetData)
                _result = DialogResult.None
            Finally
                DisposeRemot(_remot)
            End Try
            If _result <> DialogResult.Retry Then
                Exit While
            End If
        End While
        Return dsComp
    End Function

    ''' <summary>
    ''' Disposes the handle when it is set and clears the reference, so a second call does
    ''' nothing.
    ''' </summary>
    Private Sub DisposeRemot(ByRef remot As W23ACDALC.GetRemotClassObject)
        If Not remot Is Nothing Then
            remot.Dispose()
            remot = Nothing
        End If
    End Sub

End Class
