Imports System.Data.OleDb
Imports BrasatiaRegistrationCommn.RegistrationCode.Registration
Imports W23ACEntity
''' <summary>
''' Data-access class for one company's Access database. Every public method creates its own
''' ConClass from strConn, opens it, and closes it in its Finally block, so no connection outlives a
''' call. Write methods run inside a transaction and use ex.Message as a running status. Read
''' methods return a DataSet whose tables are filled by position from two parallel lists of source
''' text and table names.
''' </summary>
Public Class FormINC_DALC
    Implements IDisposable
    ''' <summary>
    ''' Holds the per-company database file name built in the constructor, not a full connection
    ''' string. Every method passes it to a new ConClass, so all calls on one instance reach the
    ''' same company file.
    ''' </summary>
    Dim strConn As String
    ''' <summary>
    ''' Set to the caller's exception object at the start of each write method and overwritten by
    ''' the next write call. Its Message is the flag each Finally block compares with
    ''' USER_REGD_SUCCESS to choose between commit and rollback.
    ''' </summary>
    Private ex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Set on the first Dispose call. Nothing else reads it, because this class keeps no open
    ''' resource between calls.
    ''' </summary>
    Private disposedValue As Boolean
    ''' <summary>
    ''' Binds the instance to one company. For a CompID of 7, both the setup call and strConn use
    ''' DatabaseSetup.DBComp followed by "7.mdb".
    ''' </summary>
    Sub New(ByVal CompID As Integer)
        ' Passes the shared database path, name and company password, together with the company
        ' file name, to ConClass.CreateAccessConnection before any method opens a connection. The
        ' Boolean result stays in a local.
        Dim bol As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBName, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        ' Stores only the file name. ConClass resolves it to a connection each time a method
        ' creates a new ConClass.
        strConn = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not disposedValue Then
        End If
        disposedValue = True
    End Sub

    ''' <summary>
    ''' Public Dispose entry point that delegates to the overridable overload.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.

        Dispose(True)
        ' Tells the garbage collector that no finalizer work remains for this instance.
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Saves a list of FormNoINC27 rows into Tbl_27INC as one transaction. A row with Id 0 is
    ''' inserted and any other Id is updated. Example: rows with Id 0, 5 and 0 give an insert, an
    ''' update of row 5, then an insert. If the update matches no row, the loop stops, the first
    ''' insert is rolled back, and the method returns False.
    ''' </summary>
    Public Function Insert(ByVal alist_From_frnINC As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean


        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim obj27 As FormNoINC27
        Dim frmArtcls As FormINc27Articals
        Dim INCdir As FormINC29_dir
        Dim objMstr As New FormINCMaster
        frmArtcls = New FormINc27Articals
        INCdir = New FormINC29_dir
        Dim BoolCmpny As Boolean = True
        Dim NewInsertedID As Integer
        Try
            ' From here on, ex.Message is the only status the Finally block consults.
            ex = webexception
            ' The transactional path below runs only when both Open and BeginTransaction succeed.
            If Connection.Open Then
                If Connection.BeginTransaction Then
                    ' Each element is cast to FormNoINC27 as the loop reads it. A different object
                    ' type in the list throws, and the Catch turns that into a rollback.
                    For Each obj27 In alist_From_frnINC
                        ' Id 0 marks a row not yet stored. A non-zero Id is treated as the key of
                        ' an existing row.
                        If obj27.Id = 0 Then
                            ' A fresh command is created for every row so that parameters built
                            ' for one row are not carried into the next.
                            ComObj = New OleDbCommand
                            ' GetInsertQuery fills ComObj from the object's values for the named
                            ' table and returns False when it cannot. That case is treated like a
                            ' failed write.
                            If DatabaseSetup.GetInsertQuery(obj27, ComObj, "Tbl_27INC") Then
                                ' Success needs at least one affected row. Each successful row
                                ' sets the status again, so the last row written decides it unless
                                ' a failure stopped the loop.
                                If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                                Else
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    ' Leaving the loop on the first failure keeps Message at
                                    ' FAILED. Later rows are never sent, and the Finally block
                                    ' rolls back every row already written in this transaction.
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        Else

                            ' New command for the update, built the same way as the insert.
                            ComObj = New OleDbCommand

                            ' GetUpdateQuery builds the UPDATE for Tbl_27INC from the object's
                            ' values.
                            If DatabaseSetup.GetUpdateQuery(obj27, ComObj, "Tbl_27INC") Then

                                ' An update that touches zero rows, for example because the Id no
                                ' longer exists, counts as a failure just like a failed insert.
                                If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                                Else
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        End If
                    Next


                End If


            Else
                For Each obj27 In alist_From_frnINC
                    obj27.MasterId = NewInsertedID
                    If obj27.Id = 0 Then
                        ComObj = New OleDbCommand
                        If DatabaseSetup.GetInsertQuery(obj27, ComObj, "Tbl_27INC") Then
                            If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        Else
                            ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                            Exit For
                        End If
                    Else

                        ComObj = New OleDbCommand

                        If DatabaseSetup.GetUpdateQuery(obj27, ComObj, "Tbl_27INC") Then

                            If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        Else
                            ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                            Exit For
                        End If
                    End If
                Next


            End If
        Catch exc As Exception
            ' Any exception during the loop forces FAILED, so the Finally block rolls back instead
            ' of committing partial work.
            ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
        Finally
            ' Commit happens only when the last status written is success. With an empty list no
            ' row sets Message, so the outcome depends on the Message the passed-in object already
            ' carried.
            If ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS Then
                ' Commit and RollBack return Booleans that are kept in locals. The method's result
                ' comes from the status, not from them.
                Dim Bol As Boolean = Connection.Commit
                BoolCmpny = True
            Else
                Dim bol As Boolean = Connection.RollBack()
                BoolCmpny = False
            End If
            ' The connection is always closed, whichever branch ran and whether or not an
            ' exception occurred.
            Connection.Close()
            Connection = Nothing

        End Try
        ' True only when the commit branch was taken.
        Return BoolCmpny
    End Function
    ''' <summary>
    ''' Saves form rows, article rows and director rows in one transaction, so all three lists
    ''' commit or roll back together. Each list uses the Id 0 insert, otherwise update, rule. Only
    ''' the form-row loop can set success; the article and director loops can only set FAILED.
    ''' </summary>
    Public Function Insert29(ByVal alist_From_frnINC As ArrayList, ByVal alist_frmArtcls As ArrayList, ByVal alist_INCdir As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean


        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim obj27 As FormNoINC27
        Dim frmArtcls As FormINc27Articals
        Dim INCdir As FormINC29_dir
        Dim objMstr As FormINCMaster
        Dim BoolCmpny As Boolean = True
        Dim NewInsertedID As Integer
        objMstr = New FormINCMaster
        frmArtcls = New FormINc27Articals
        INCdir = New FormINC29_dir
        Try
            ' Same status carrier as in Insert; see the Finally block below.
            ex = webexception
            If Connection.Open Then

                If Connection.BeginTransaction Then
                    ' First pass over Tbl_27INC rows. Its last success sets the status that the
                    ' two later loops can only overwrite with FAILED.
                    For Each obj27 In alist_From_frnINC
                        If obj27.Id = 0 Then
                            ComObj = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(obj27, ComObj, "Tbl_27INC") Then
                                If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                                Else
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        Else

                            ComObj = New OleDbCommand

                            If DatabaseSetup.GetUpdateQuery(obj27, ComObj, "Tbl_27INC") Then

                                If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                                Else
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        End If
                    Next
                    ' Articles go into Tbl_27INCArtcls. An Exit For here leaves only this loop, so
                    ' the director loop below still runs, but the status stays FAILED and
                    ' everything is rolled back.
                    For Each frmArtcls In alist_frmArtcls
                        frmArtcls.MasterId = NewInsertedID
                        If frmArtcls.Id = 0 Then
                            ComObj = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(frmArtcls, ComObj, "Tbl_27INCArtcls") Then
                                ' This loop tests for zero affected rows instead of a positive
                                ' count and never writes success. A good article leaves the status
                                ' from the form rows unchanged.
                                If Connection.ExecuteNonQuery(ComObj) = 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        Else
                            ComObj = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(frmArtcls, ComObj, "Tbl_27INCArtcls") Then
                                If Connection.ExecuteNonQuery(ComObj) = 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        End If
                    Next
                    ' Directors go into Tbl_29INCDirector under the same rule. Example: two form
                    ' rows succeed, then the second of three articles fails. Message becomes
                    ' FAILED, the directors are still sent, and the Finally block rolls back the
                    ' form rows, the first article and the directors together.
                    For Each INCdir In alist_INCdir
                        INCdir.MasterId = NewInsertedID
                        If INCdir.Id = 0 Then
                            ComObj = New OleDbCommand
                            ' Insert for a director whose Id is 0. A builder failure or zero
                            ' affected rows sets FAILED.
                            If DatabaseSetup.GetInsertQuery(INCdir, ComObj, "Tbl_29INCDirector") Then
                                If Connection.ExecuteNonQuery(ComObj) = 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        Else
                            ComObj = New OleDbCommand
                            ' Update for an existing director, with the same zero-row failure
                            ' rule.
                            If DatabaseSetup.GetUpdateQuery(INCdir, ComObj, "Tbl_29INCDirector") Then
                                If Connection.ExecuteNonQuery(ComObj) = 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        End If
                    Next


                Else
                    ComObj = New OleDbCommand
                    For Each obj27 In alist_From_frnINC
                        obj27.MasterId = NewInsertedID
                        If obj27.Id = 0 Then
                            ComObj = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(obj27, ComObj, "Tbl_27INC") Then
                                If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                                Else
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        Else

                            ComObj = New OleDbCommand

                            If DatabaseSetup.GetUpdateQuery(obj27, ComObj, "Tbl_27INC") Then

                                If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                                Else
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        End If
                    Next
                    For Each frmArtcls In alist_frmArtcls
                        frmArtcls.MasterId = NewInsertedID
                        If frmArtcls.Id = 0 Then
                            ComObj = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(frmArtcls, ComObj, "Tbl_27INCArtcls") Then
                                If Connection.ExecuteNonQuery(ComObj) = 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        Else
                            ComObj = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(frmArtcls, ComObj, "Tbl_27INCArtcls") Then
                                If Connection.ExecuteNonQuery(ComObj) = 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        End If
                    Next
                    For Each INCdir In alist_INCdir
                        INCdir.MasterId = NewInsertedID
                        If INCdir.Id = 0 Then
                            ComObj = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(INCdir, ComObj, "Tbl_29INCDirector") Then
                                If Connection.ExecuteNonQuery(ComObj) = 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        Else
                            ComObj = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(INCdir, ComObj, "Tbl_29INCDirector") Then
                                If Connection.ExecuteNonQuery(ComObj) = 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        End If
                    Next

                End If
            End If
        Catch exc As Exception
            ' Any exception in the three loops becomes FAILED, which forces a rollback.
            ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
        Finally
            ' Commit only when the form-row loop ended in success and neither later loop wrote
            ' FAILED.
            If ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS Then
                Dim Bol As Boolean = Connection.Commit
            Else
                ' BoolCmpny starts True and is cleared only on the rollback path, so it mirrors
                ' the commit decision.
                BoolCmpny = False
                Dim Bol As Boolean = Connection.RollBack()
            End If

            ' Close runs after commit or rollback so the transaction is finished before the
            ' connection is released.
            Dim Bol2 As Boolean = Connection.Close()

            Connection = Nothing

        End Try
        Return BoolCmpny
    End Function
    ''' <summary>
    ''' Inserts one subscriber with an office address and a residential address, each joined by a
    ''' link row, in one transaction. The list is read by fixed position: 0 subscriber, 1
    ''' residential Address, 2 office link, 3 office Address, 4 residential link. The order of
    ''' inserts matters because each link needs IDs created by earlier inserts.
    ''' </summary>
    Public Function InsertSub(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim SubscriberObj As Tbl_patiSubscriber
        Dim SubscriberAddObj As Address
        Dim OFfAddObj As Address
        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim NewInsertedID As Integer

        Dim SubscriberAddressObj As SubscriberAddress
        Dim subscriberOfAddressObj As SubscriberoffAddress
        Dim AddressId As Integer
        Dim OffAddressId As Integer
        Dim BoolCmpny As Boolean = True


        Try
            ' As in the other writers, ex.Message is set at every exit of the nested chain and
            ' decides commit or rollback.
            ex = webexception
            If Connection.Open Then
                If Connection.BeginTransaction Then
                    ' Position 0 must be a Tbl_patiSubscriber; a different type throws on the
                    ' assignment.
                    SubscriberObj = alist_Company.Item(0)
                    ComObj = New OleDbCommand
                    ' The subscriber row is stored in Tbl_Subscriber.
                    If DatabaseSetup.GetInsertQuery(SubscriberObj, ComObj, "Tbl_Subscriber") Then
                        If Connection.ExecuteNonQuery(ComObj) > 0 Then
                            ' The new subscriber key is fetched on the same connection right after
                            ' its own insert, before any other table is written. A value of 0 or
                            ' less stops the chain.
                            NewInsertedID = DatabaseSetup.GetNewInsertedID(Connection, "Tbl_Subscriber")
                            If NewInsertedID > 0 Then
                                ' Position 3 holds the office Address. It is inserted before the
                                ' residential one so that its new ID can be read before the next
                                ' Tbl_Address insert.
                                OFfAddObj = alist_Company.Item(3)

                                ComObj = New OleDbCommand
                                If DatabaseSetup.GetInsertQuery(OFfAddObj, ComObj, "Tbl_Address") Then
                                    If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                        ' Office address key, read immediately after its own
                                        ' insert and before the second Tbl_Address insert.
                                        OffAddressId = DatabaseSetup.GetNewInsertedID(Connection, "Tbl_Address")
                                        If OffAddressId > 0 Then
                                            ' Position 2 holds the office link. It is filled with
                                            ' the subscriber key and the office address key just
                                            ' obtained, so it joins the two new rows.
                                            subscriberOfAddressObj = alist_Company.Item(2)
                                            subscriberOfAddressObj.SubscrieroffMasterId = NewInsertedID
                                            subscriberOfAddressObj.AddressId = OffAddressId
                                            ComObj = New OleDbCommand
                                            ' The office link row goes into Tbl_SubscroffAddress.
                                            If DatabaseSetup.GetInsertQuery(subscriberOfAddressObj, ComObj, "Tbl_SubscroffAddress") Then
                                                If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                                    ' Position 1 holds the residential Address, inserted
                                                    ' only after the office link succeeded.
                                                    SubscriberAddObj = alist_Company.Item(1)
                                                    ComObj = New OleDbCommand
                                                    If DatabaseSetup.GetInsertQuery(SubscriberAddObj, ComObj, "Tbl_Address") Then
                                                        If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                                            ' Residential address key, read straight after its
                                                            ' insert.
                                                            AddressId = DatabaseSetup.GetNewInsertedID(Connection, "Tbl_Address")
                                                            If AddressId > 0 Then

                                                                ' Position 4 holds the residential link. It gets the
                                                                ' same subscriber key and the residential address
                                                                ' key. Example: if the subscriber came back as 40,
                                                                ' the office address as 101 and the residential
                                                                ' address as 102, the links are stored as 40 to 101
                                                                ' and 40 to 102.
                                                                SubscriberAddressObj = alist_Company.Item(4)
                                                                SubscriberAddressObj.SubscriberMasterId = NewInsertedID
                                                                SubscriberAddressObj.AddressId = AddressId
                                                                ComObj = New OleDbCommand
                                                                ' The residential link goes into Tbl_SubscrAddress,
                                                                ' the last write in the chain.
                                                                If DatabaseSetup.GetInsertQuery(SubscriberAddressObj, ComObj, "Tbl_SubscrAddress") Then
                                                                    If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                                                        ' Success is written only after all five inserts, so
                                                                        ' any earlier stop leaves a non-success status and a
                                                                        ' rollback.
                                                                        ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                                                                    Else
                                                                        ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                                                    End If
                                                                Else
                                                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                                                End If
                                                            Else
                                                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                                            End If
                                                        Else
                                                            ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                                        End If
                                                    Else
                                                        ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                                    End If
                                                Else
                                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                                End If
                                            Else
                                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                            End If

                                        Else
                                            ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                        End If
                                    Else
                                        ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    End If
                                Else
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                            End If
                        Else
                            ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                        End If
                    Else
                        ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                    End If

                Else
                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                End If
            Else
                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
            End If


        Catch ex As Exception
            Me.ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
        Finally

            ' Inside the Catch above, the name ex refers to the caught exception. Here it again
            ' means the field, whose Message decides commit or rollback.
            If ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS Then
                Dim Bol As Boolean = Connection.Commit
            Else
                Dim Bol As Boolean = Connection.RollBack()
                BoolCmpny = False
            End If

            ' The connection is closed after the transaction is ended on either path.
            Dim Bol2 As Boolean = Connection.Close()
            Connection = Nothing
            ComObj = Nothing
        End Try
        ' True only on the commit path.
        Return BoolCmpny
    End Function
    ''' <summary>
    ''' Updates an existing subscriber and its two Address rows in one transaction. The list is laid out
    ''' as for InsertSub: 0 subscriber, 1 registered office Address, 3 authorised person's Address (2 and 4
    ''' are their link rows, not touched, because the address keys they hold stay the same).
    ''' </summary>
    Public Function UpdateSub(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim SubscriberObj As Tbl_patiSubscriber
        Dim SubscriberAddObj As Address
        Dim OFfAddObj As Address
        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)

        Dim BoolCmpny As Boolean = True

        Try
            ex = webexception

            If Connection.Open Then
                If Connection.BeginTransaction Then
                    ' Position 0 must be a Tbl_patiSubscriber whose key already exists; zero
                    ' affected rows fails the update.
                    SubscriberObj = alist_Company.Item(0)
                    ComObj = New OleDbCommand
                    ' GetUpdateQuery builds the UPDATE for Tbl_Subscriber from the object's
                    ' values.
                    If DatabaseSetup.GetUpdateQuery(SubscriberObj, ComObj, "Tbl_Subscriber") Then
                        If Connection.ExecuteNonQuery(ComObj) > 0 Then

                            ' Position 1 is the office Address, updated in Tbl_Address.
                            OFfAddObj = alist_Company.Item(1)

                            ComObj = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(OFfAddObj, ComObj, "Tbl_Address") Then
                                If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                    ComObj = New OleDbCommand
                                    ' Position 3 is the authorised person's Address, updated in the
                                    ' same table only after the office address update affected at
                                    ' least one row.
                                    SubscriberAddObj = alist_Company.Item(3)

                                    If DatabaseSetup.GetUpdateQuery(SubscriberAddObj, ComObj, "Tbl_Address") Then
                                        If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                            ' Success is written only after the subscriber and
                                            ' both addresses changed at least one row each.
                                            ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                                        Else
                                            ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                        End If
                                    Else
                                        ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    End If
                                Else
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                            End If
                        Else
                            ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                        End If
                    Else
                        ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                    End If
                Else
                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                End If
            Else
                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
            End If

        Catch ex As Exception
            Me.ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
        Finally

            ' The commit or rollback choice reads the field's Message, not the exception caught
            ' above.
            If ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS Then
                Dim Bol As Boolean = Connection.Commit
            Else
                Dim Bol As Boolean = Connection.RollBack()
                BoolCmpny = False
            End If

            Dim Bol2 As Boolean = Connection.Close()
            Connection = Nothing
            ComObj = Nothing
        End Try
        Return BoolCmpny
    End Function
    ''' <summary>
    ''' Saves rows held as Tbl_durPsntAdd objects into the table Tbl_DirPsntAdd in one transaction,
    ''' inserting when Id is 0 and updating otherwise. The first failed row stops the loop and rolls
    ''' back all rows from this call.
    ''' </summary>
    Public Function InsertAdddir(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim DateAddDetailsobj As Tbl_durPsntAdd
        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim BoolCmpny As Boolean = True
        Dim NewInsertedID As Integer = 0

        Try
            ' Stores the caller's object so the loop and the Finally block share its Message.
            ex = webexception
            If Connection.Open Then
                If Connection.BeginTransaction Then
                    ' Every list element must be a Tbl_durPsntAdd; another type throws and ends
                    ' the loop.
                    For Each DateAddDetailsobj In alist_Company

                        ' One command per row, created before the insert or update choice so both
                        ' branches fill a fresh command.
                        ComObj = New OleDbCommand
                        ' Id 0 marks a new row; any other Id is updated in place.
                        If DateAddDetailsobj.Id = 0 Then
                            ' The object type and the target table name differ, so the table
                            ' written is the one named here, not one derived from the type.
                            If DatabaseSetup.GetInsertQuery(DateAddDetailsobj, ComObj, "Tbl_DirPsntAdd") Then
                                If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                                Else
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        Else
                            ' Update path for an existing row, with the same zero-row failure
                            ' rule.
                            If DatabaseSetup.GetUpdateQuery(DateAddDetailsobj, ComObj, "Tbl_DirPsntAdd") Then
                                If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                                Else
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        End If

                    Next
                Else
                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                End If

            Else
                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
            End If
        Catch ex As Exception
            Me.ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
        Finally
            ' With an empty list this call sets no Message, so the value already in the
            ' passed object decides commit or rollback.
            If ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS Then
                Connection.Commit()
            Else
                Connection.RollBack()
                BoolCmpny = False
            End If
            ' The connection is closed on every path after the transaction is ended.
            Dim Bol2 As Boolean = Connection.Close()
            Connection = Nothing
            ComObj = Nothing
        End Try
        Return BoolCmpny
    End Function
    ''' <summary>
    ''' Same upsert loop as InsertAdddir, for Tbl_dirothInforMation objects written to
    ''' Tbl_DirothInformation. All rows commit together, and the first failure rolls back every row
    ''' written so far.
    ''' </summary>
    Public Function InsertAdddetails(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim DateAddDetailsobj As Tbl_dirothInforMation
        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim BoolCmpny As Boolean = True
        Dim NewInsertedID As Integer = 0
        Try
            ex = webexception
            If Connection.Open Then
                If Connection.BeginTransaction Then
                    ' Each element must be a Tbl_dirothInforMation; another type throws and the
                    ' transaction is rolled back.
                    For Each DateAddDetailsobj In alist_Company
                        ComObj = New OleDbCommand
                        ' Id 0 is inserted and any other Id is updated.
                        If DateAddDetailsobj.Id = 0 Then
                            ' The insert builder returning False counts as a failed row and stops
                            ' the loop.
                            If DatabaseSetup.GetInsertQuery(DateAddDetailsobj, ComObj, "Tbl_DirothInformation") Then
                                If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                                Else
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        Else
                            ' An update affecting zero rows, such as a deleted Id, fails the whole
                            ' batch.
                            If DatabaseSetup.GetUpdateQuery(DateAddDetailsobj, ComObj, "Tbl_DirothInformation") Then
                                If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                                Else
                                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                    Exit For
                                End If
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                                Exit For
                            End If
                        End If

                    Next
                Else
                    ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                End If

            Else
                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
            End If
        Catch ex As Exception
            Me.ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
        Finally
            ' Commit only when the last row written succeeded.
            If ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS Then
                Connection.Commit()
            Else
                Connection.RollBack()
                BoolCmpny = False
            End If
            Dim Bol2 As Boolean = Connection.Close()
            Connection = Nothing
            ComObj = Nothing
        End Try
        Return BoolCmpny
    End Function
    ''' <summary>
    ''' Loads Tbl_MstrForm_INC into a DataSet table of the same name. If Open fails or an exception
    ''' is thrown, the caller gets the empty DataSet created above instead of Nothing.
    ''' </summary>
    Public Function GetFrom_Main() As DataSet
        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim ds As New DataSet
        Dim ParamList As New ArrayList
        Dim Tabld As New ArrayList
        Dim i As Integer
        Try
            If Connection.Open Then
                ComObj = New OleDbCommand
                ' ParamList and Tabld are parallel lists that GetDataSet reads by position: each
                ' entry in ParamList is the source text and the entry at the same index in Tabld
                ' names the DataTable it fills.
                i = ParamList.Add("Tbl_MstrForm_INC")
                Tabld.Add("Tbl_MstrForm_INC")
                ' TableDirect marks the command as table-based; the source text itself comes from
                ' ParamList.
                ComObj.CommandType = CommandType.TableDirect
                ' Replaces the empty DataSet only when the load returns.
                ds = Connection.GetDataSet(ComObj, ParamList, Tabld)

            End If
        Catch ex As Exception
        Finally
            ' Exceptions are caught without changing ds, and the connection is closed either way.
            Dim Bol2 As Boolean = Connection.Close()

            ComObj = Nothing
            Connection = Nothing
        End Try
        ' An empty DataSet means either no rows or a failed open or load.
        Return ds
    End Function

    ''' <summary>
    ''' Loads the master table plus every form, article and director row, unfiltered, as four tables
    ''' named after their sources.
    ''' </summary>
    Public Function GetFrom_INC29() As DataSet

        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim ds As New DataSet
        Dim ParamList As New ArrayList
        Dim Tabld As New ArrayList
        Dim i As Integer
        Try
            If Connection.Open Then
                ComObj = New OleDbCommand
                ' Pairs are added source first, then table name, so the index of each source
                ' matches its DataTable name.
                i = ParamList.Add("Tbl_MstrForm_INC")
                i = Tabld.Add("Tbl_MstrForm_INC")
                i = ParamList.Add("Tbl_27INC")
                i = Tabld.Add("Tbl_27INC")
                i = ParamList.Add("Tbl_27INCArtcls")
                i = Tabld.Add("Tbl_27INCArtcls")
                i = ParamList.Add("Tbl_29INCDirector")
                i = Tabld.Add("Tbl_29INCDirector")
                ComObj.CommandType = CommandType.TableDirect
                ds = Connection.GetDataSet(ComObj, ParamList, Tabld)

            End If
        Catch ex As Exception
        Finally
            Dim Bol2 As Boolean = Connection.Close()

            ComObj = Nothing
            Connection = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Builds the full set of tables used for export: master, subscriber directors, addresses, form
    ''' rows, articles, directors, subscribers, subscriber address links, stem form and extra
    ''' director information, all unfiltered.
    ''' </summary>
    Public Function GetFrom_INC29XML(ByVal FYear As Integer) As System.Data.DataSet
        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim ds As New DataSet
        Dim ParamList As New ArrayList
        Dim Tabld As New ArrayList
        Dim i As Integer
        Try
            If Connection.Open Then
                ComObj = New OleDbCommand

                ' The master table is first, so it occupies index 0 in both lists.
                i = ParamList.Add("Tbl_MstrForm_INC")
                i = Tabld.Add("Tbl_MstrForm_INC")

                i = ParamList.Add("Tbl_SubscriberDirectors")
                i = Tabld.Add("Tbl_SubscriberDirectors")

                ' Rows from Tbl_SubscriberAddress are loaded under the DataTable name
                ' Tbl_SubscroffAddress. Callers must look the data up by the Tabld name, not by
                ' the source.
                i = ParamList.Add("Tbl_SubscriberAddress")
                i = Tabld.Add("Tbl_SubscroffAddress")
                i = ParamList.Add("Tbl_Address")
                i = Tabld.Add("Tbl_Address")

                i = ParamList.Add("Tbl_27INC")
                i = Tabld.Add("Tbl_27INC")
                i = ParamList.Add("Tbl_27INCArtcls")
                i = Tabld.Add("Tbl_27INCArtcls")

                i = ParamList.Add("Tbl_29INCDirector")
                i = Tabld.Add("Tbl_29INCDirector")

                i = ParamList.Add("Tbl_Subscriber")
                i = Tabld.Add("Tbl_Subscriber")

                ' Tbl_CmpyAddressDetails is loaded as Tbl_SubscrAddress, and
                ' Tbl_CmpyOffAddressDetail on the next pair as Tbl_SubscrOffAddress. Consumers see
                ' the link-table names, not the source names.
                i = ParamList.Add("Tbl_CmpyAddressDetails")
                i = Tabld.Add("Tbl_SubscrAddress")
                i = ParamList.Add("Tbl_CmpyOffAddressDetail")
                i = Tabld.Add("Tbl_SubscrOffAddress")

                ' Stem form data keeps its own name.
                i = ParamList.Add("Tbl_StemForm_INC")
                i = Tabld.Add("Tbl_StemForm_INC")

                i = ParamList.Add("Tbl_dirothInforMation")
                i = Tabld.Add("Tbl_dirothInforMation")
                ComObj.CommandType = CommandType.TableDirect
                ' All twelve pairs are loaded in one call on one open connection.
                ds = Connection.GetDataSet(ComObj, ParamList, Tabld)

            End If
        Catch ex As Exception
        Finally

            Dim Bol2 As Boolean = Connection.Close()
            ComObj = Nothing
            Connection = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Loads the full master table and only the form, article and director rows belonging to one
    ''' master record. The filter is appended to the source text.
    ''' </summary>
    Public Function GetFrom_INC(ByVal masterId As Integer) As DataSet

        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim ds As New DataSet
        Dim ParamList As New ArrayList
        Dim Tabld As New ArrayList
        Dim i As Integer
        Try
            If Connection.Open Then
                ComObj = New OleDbCommand
                i = ParamList.Add("Tbl_MstrForm_INC")
                i = Tabld.Add("Tbl_MstrForm_INC")
                ' The key is concatenated as text. A masterId of 12 gives the source "Tbl_27INC
                ' where masterId=12", loaded into the table Tbl_27INC.
                i = ParamList.Add("Tbl_27INC" & " where masterId=" & masterId)
                i = Tabld.Add("Tbl_27INC")
                ' The same masterId filter is applied to articles and, on the next pair, to
                ' directors, so all three child tables describe the same master record.
                i = ParamList.Add("Tbl_27INCArtcls" & " where masterId=" & masterId)
                i = Tabld.Add("Tbl_27INCArtcls")
                i = ParamList.Add("Tbl_29INCDirector" & " where masterId=" & masterId)
                i = Tabld.Add("Tbl_29INCDirector")
                ComObj.CommandType = CommandType.TableDirect
                ds = Connection.GetDataSet(ComObj, ParamList, Tabld)

            End If
        Catch ex As Exception
        Finally
            Dim Bol2 As Boolean = Connection.Close()
            ComObj = Nothing
            Connection = Nothing
        End Try
        Return ds

    End Function
    ''' <summary>
    ''' Loads the address link tables and all addresses. Each link table is loaded under the other
    ''' link table's name, as the pairs below show.
    ''' </summary>
    Public Function Get_allNominationdata() As DataSet
        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim ds As Data.DataSet
        Dim ParamList As New ArrayList
        Dim Tabld As New ArrayList
        Dim i As Integer
        ds = New DataSet
        Try
            If Connection.Open Then
                ComObj = New OleDbCommand
                ' Tbl_SubscroffAddress rows become the DataTable Tbl_SubscriberAddress.
                i = ParamList.Add("Tbl_SubscroffAddress")
                i = Tabld.Add("Tbl_SubscriberAddress")
                i = ParamList.Add("Tbl_Address ")
                i = Tabld.Add("Tbl_Address")
                ' Tbl_SubscrAddress rows become the DataTable Tbl_SubscrOffAddress. The trailing
                ' spaces in the source text are part of the string passed on.
                i = ParamList.Add("Tbl_SubscrAddress  ")
                i = Tabld.Add("Tbl_SubscrOffAddress")
                ' The subscriber list: name, category, CIN and id in the columns the list reads.
                i = ParamList.Add("SELECT Categary, bodycorporate, CIN, Id FROM Tbl_Subscriber")
                i = Tabld.Add("MultipleName")
                ComObj.CommandType = CommandType.TableDirect
                ds = Connection.GetDataSet(ComObj, ParamList, Tabld)

            End If
        Catch ex As Exception
        Finally
            Connection.Close()
            ComObj = Nothing
            Connection = Nothing
        End Try
        ' Assigning to the function name returns ds, which is the empty DataSet when nothing was
        ' loaded.
        Get_allNominationdata = ds
    End Function
    ''' <summary>
    ''' Deletes a subscriber and both of its address link rows in one transaction, keyed by the
    ''' subscriber Id. Commit happens only when each of the three deletes removes at least one row.
    ''' The Address rows themselves are not deleted here.
    ''' </summary>
    Public Function Deletesubscriber(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Connection As New ConClass(strConn)
        Dim ComObj As OleDbCommand
        Dim bln As Boolean = True

        Try
            ex = webexception
            If Connection.Open Then
                If Connection.BeginTransaction Then
                    ComObj = New OleDbCommand
                    ComObj.CommandType = CommandType.Text
                    ' The subscriber row is deleted first from Tbl_patiSubscriber. If nothing
                    ' matches the Id, the method fails at once and nothing is committed.
                    ComObj.CommandText = "Delete from Tbl_patiSubscriber where ID=" & id
                    If Connection.ExecuteNonQuery(ComObj) > 0 Then
                        ComObj.CommandType = CommandType.Text
                        ' The same command object is reused by replacing its text. Here the
                        ' residential links whose SubscriberMasterId matches the subscriber are
                        ' removed.
                        ComObj.CommandText = "Delete from Tbl_SubscrAddress where SubscriberMasterId=" & id
                        If Connection.ExecuteNonQuery(ComObj) > 0 Then
                            ComObj.CommandType = CommandType.Text
                            ' Office links are matched on SubscrieroffMasterId. Example: a
                            ' subscriber with one residential link and no office link removes two
                            ' rows, then gets 0 here, so FAILED is set and the Finally block
                            ' restores the subscriber and its residential link.
                            ComObj.CommandText = "Delete from Tbl_SubscrOffAddress where SubscrieroffMasterId=" & id
                            If Connection.ExecuteNonQuery(ComObj) > 0 Then
                                ' Success only after all three deletes each affected at least one
                                ' row.
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                            Else
                                ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                            End If
                        End If

                    Else
                        ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                    End If

                End If
            End If
        Catch exc As Exception
            ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
        Finally
            ' The commit or rollback choice follows the same status rule as the writers; bln
            ' mirrors it for the return value.
            If ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS Then
                Dim Bol As Boolean = Connection.Commit
                bln = True
            Else
                bln = False
                Connection.RollBack()
            End If
            ' The connection is closed after the transaction ends on either path.
            Connection.Close()
            ComObj = Nothing
            Connection = Nothing
        End Try
        Deletesubscriber = bln
    End Function
    ''' <summary>
    ''' Loads one subscriber's link rows and related addresses, filtered by the subscriber Id
    ''' concatenated into the source text. Each DataTable name differs from its source, as the pairs
    ''' show.
    ''' </summary>
    Public Function Get_Nominationdata(ByVal Id As Integer) As DataSet
        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim ds As Data.DataSet
        Dim ParamList As New ArrayList
        Dim Tabld As New ArrayList
        Dim i As Integer
        ds = New DataSet
        Try
            If Connection.Open Then
                ComObj = New OleDbCommand
                ' Rows from Tbl_SubscriberAddress for this subscriber are loaded under the name
                ' Tbl_SubscroffAddress.
                i = ParamList.Add("Tbl_SubscriberAddress  where SubscriberMasterId= " & Id)
                i = Tabld.Add("Tbl_SubscroffAddress")
                i = ParamList.Add("Tbl_Address where ID in (select AddressId from  Tbl_SubscriberAddress where SubscriberMasterId= " & Id & ")")
                i = Tabld.Add("Tbl_Address")
                ' Office links for this subscriber from Tbl_SubscrOffAddress are loaded under the
                ' name Tbl_SubscrAddress.
                i = ParamList.Add("Tbl_SubscrOffAddress  where SubscrieroffMasterId= " & Id)
                i = Tabld.Add("Tbl_SubscrAddress")
                ' The subscriber (under the names the screen reads), its registered office address and its
                ' authorised person's address, as InsertSub links them.
                ComObj.Parameters.AddWithValue("Id", Id)
                i = ParamList.Add("SELECT *, Categary AS Category, PromiterFirstName AS FirstName FROM Tbl_Subscriber WHERE Id = ?")
                i = Tabld.Add("Subscriber")
                i = ParamList.Add("SELECT *, StateId AS State FROM Tbl_Address WHERE Id IN (SELECT AddressId FROM Tbl_SubscrAddress WHERE SubscriberMasterId = ?)")
                i = Tabld.Add("regoffice")
                i = ParamList.Add("SELECT * FROM Tbl_Address WHERE Id IN (SELECT AddressId FROM Tbl_SubscroffAddress WHERE SubscrieroffMasterId = ?)")
                i = Tabld.Add("AuthorisedPersonAdd")
                ComObj.CommandType = CommandType.TableDirect
                ' All three filtered tables load in one call; failure leaves the empty DataSet.
                ds = Connection.GetDataSet(ComObj, ParamList, Tabld)
            End If
        Catch ex As Exception
        Finally
            Dim Bol2 As Boolean = Connection.Close()
            ComObj = Nothing
            Connection = Nothing
        End Try
        ' Returned through the function name.
        Get_Nominationdata = ds

    End Function

    ''' <summary>
    ''' Loads master, subscriber-director and subscriber-address rows for one financial year, plus
    ''' the whole Address table. The year Id is concatenated into each filter.
    ''' </summary>
    Public Function GetFrom_Master(ByVal Fyear As Integer) As DataSet
        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim ds As New DataSet
        Dim ParamList As New ArrayList
        Dim Tabld As New ArrayList
        Dim i As Integer
        Try

            If Connection.Open Then
                ComObj = New OleDbCommand
                ' A Fyear of 3 gives the source "Tbl_MstrForm_INC where FinancialYrId=3"; the next
                ' two sources use the same filter.
                i = ParamList.Add("Tbl_MstrForm_INC" & " where FinancialYrId=" & Fyear)
                i = Tabld.Add("Tbl_MstrForm_INC")
                i = ParamList.Add("Tbl_SubscriberDirectors" & " where FinancialYrId=" & Fyear)
                i = Tabld.Add("Tbl_SubscriberDirectors")
                ' The filtered Tbl_SubscriberAddress rows land in the DataTable
                ' Tbl_SubscroffAddress.
                i = ParamList.Add("Tbl_SubscriberAddress" & " where FinancialYrId=" & Fyear)
                i = Tabld.Add("Tbl_SubscroffAddress")
                ' Addresses are not filtered by year, so every Address row is returned whatever
                ' Fyear is.
                i = ParamList.Add("Tbl_Address")
                i = Tabld.Add("Tbl_Address")
                ComObj.CommandType = CommandType.TableDirect
                ds = Connection.GetDataSet(ComObj, ParamList, Tabld)

            End If
        Catch ex As Exception
        Finally
            Connection.Close()

            ComObj = Nothing
            Connection = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Builds the same four tables, with the same year filters and names, as GetFrom_Master. The
    ''' rows returned depend only on Fyear.
    ''' </summary>
    Public Function GetFromINc29Xml(ByVal Fyear As Integer, ByVal MasterId As Integer) As DataSet
        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim ds As New DataSet
        Dim ParamList As New ArrayList
        Dim Tabld As New ArrayList
        Dim i As Integer
        Try

            If Connection.Open Then
                ComObj = New OleDbCommand
                ' Year filter on the master table, identical to GetFrom_Master.
                i = ParamList.Add("Tbl_MstrForm_INC" & " where FinancialYrId=" & Fyear)
                i = Tabld.Add("Tbl_MstrForm_INC")
                i = ParamList.Add("Tbl_SubscriberDirectors" & " where FinancialYrId=" & Fyear)
                i = Tabld.Add("Tbl_SubscriberDirectors")
                i = ParamList.Add("Tbl_SubscriberAddress" & " where FinancialYrId=" & Fyear)
                i = Tabld.Add("Tbl_SubscroffAddress")
                i = ParamList.Add("Tbl_Address")
                i = Tabld.Add("Tbl_Address")
                ComObj.CommandType = CommandType.TableDirect
                ds = Connection.GetDataSet(ComObj, ParamList, Tabld)

            End If
        Catch ex As Exception
        Finally
            Connection.Close()

            ComObj = Nothing
            Connection = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Loads all company address details and all subscriber rows, unfiltered, as two tables named
    ''' after their sources.
    ''' </summary>
    Public Function GetDataDirector() As DataSet

        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim ds As New DataSet
        Dim ParamList As New ArrayList
        Dim Tabld As New ArrayList
        Dim i As Integer

        Try
            If Connection.Open Then
                ComObj = New OleDbCommand
                i = ParamList.Add("Tbl_CmpyAddressDetails")
                i = Tabld.Add("Tbl_CmpyAddressDetails")
                ' The trailing space stays in the source text; the DataTable is still named
                ' Tbl_patiSubscriber through Tabld.
                i = ParamList.Add("Tbl_patiSubscriber ")
                i = Tabld.Add("Tbl_patiSubscriber")
                ComObj.CommandType = CommandType.TableDirect
                ds = Connection.GetDataSet(ComObj, ParamList, Tabld)

            End If
        Catch ex As Exception
        Finally
            Dim Bol2 As Boolean = Connection.Close()
            ComObj = Nothing
            Connection = Nothing
        End Try
        GetDataDirector = ds
    End Function
    ''' <summary>
    ''' Loads every Tbl_StemForm_INC row into a DataTable of the same name, or returns an empty
    ''' DataSet if the open or load fails.
    ''' </summary>
    Public Function GetDataSubwork() As DataSet
        Dim ComObj As OleDbCommand
        Dim Connection As New ConClass(strConn)
        Dim ds As New DataSet
        Dim ParamList As New ArrayList
        Dim Tabld As New ArrayList
        Dim i As Integer
        Try
            If Connection.Open Then
                ComObj = New OleDbCommand
                i = ParamList.Add("Tbl_StemForm_INC ")
                i = Tabld.Add("Tbl_StemForm_INC")
                ComObj.CommandType = CommandType.TableDirect
                ds = Connection.GetDataSet(ComObj, ParamList, Tabld)

            End If
        Catch ex As Exception
        Finally
            Dim Bol2 As Boolean = Connection.Close()
            ComObj = Nothing
            Connection = Nothing
        End Try
        GetDataSubwork = ds
    End Function
    ''' <summary>
    ''' Deletes one article row by Id in its own transaction. The result is True only when a row was
    ''' actually removed.
    ''' </summary>
    Public Function DeleteArtcale(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Connection As New ConClass(strConn)
        Dim ComObj As OleDbCommand
        Dim bln As Boolean = True
        Try
            ex = webexception
            If Connection.Open Then
                If Connection.BeginTransaction Then
                    ComObj = New OleDbCommand
                    ComObj.CommandType = CommandType.Text
                    ComObj.CommandText = "Delete from Tbl_27INCArtcls where ID=" & id
                    ' A missing Id deletes nothing, which sets FAILED, rolls back, and returns
                    ' False.
                    If Connection.ExecuteNonQuery(ComObj) > 0 Then
                        ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                    Else
                        ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                    End If
                End If
            End If
        Catch exc As Exception
            ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
        Finally
            ' Commit when exactly the success status is present; otherwise bln is cleared and the
            ' delete is undone.
            If ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS Then
                Connection.Commit()
            Else
                bln = False
                Dim Bol As Boolean = Connection.RollBack()
            End If
            Dim Bol2 As Boolean = Connection.Close()
            ComObj = Nothing
            Connection = Nothing
        End Try
        DeleteArtcale = bln
    End Function
    ''' <summary>
    ''' Deletes every row in Tbl_27INCArtcls for this company in one transaction.
    ''' </summary>
    Public Function DeleteArtcaleall(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Connection As New ConClass(strConn)
        Dim ComObj As OleDbCommand
        Dim bln As Boolean = True
        Try
            ex = webexception
            If Connection.Open Then
                If Connection.BeginTransaction Then
                    ComObj = New OleDbCommand
                    ComObj.CommandType = CommandType.Text
                    ComObj.CommandText = "Delete from Tbl_27INCArtcls"
                    ' When the table is already empty, zero rows are affected, so this returns
                    ' False and rolls back even though no article remains.
                    If Connection.ExecuteNonQuery(ComObj) > 0 Then
                        ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS
                    Else
                        ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
                    End If
                End If
            End If
        Catch exc As Exception
            ex.Message = BrasatiaException.BrasatiaExceptionMsg.FAILED
        Finally
            ' The return value follows the same commit rule as the other delete methods.
            If ex.Message = BrasatiaException.BrasatiaExceptionMsg.USER_REGD_SUCCESS Then
                Dim Bol As Boolean = Connection.Commit
            Else
                bln = False
                Dim Bol As Boolean = Connection.RollBack()
            End If
            Dim Bol2 As Boolean = Connection.Close()
            ComObj = Nothing
            Connection = Nothing
        End Try
        DeleteArtcaleall = bln
    End Function
    ''' <summary>
    ''' Loads all subscribers and company address details, plus the Tbl_durPsntAdd rows for one
    ''' subscriber, as three tables named after their sources.
    ''' </summary>
    Public Function GetDirectorlist(ByVal Id As Integer) As DataSet
        Dim Connection As New ConClass(strConn)
        Dim ComObj As OleDbCommand
        Dim ds As New DataSet
        Dim ParamList As New ArrayList
        Dim Tabld As New ArrayList
        Dim i As Integer
        Try
            If Connection.Open Then
                ComObj = New OleDbCommand
                ' The directors and their designations as the register of directors reads them.
                i = ParamList.Add("*")
                i = Tabld.Add("DirMaster")
                i = ParamList.Add("*")
                i = Tabld.Add("DirectorStatus")
                i = ParamList.Add("*")
                i = Tabld.Add("DESIGNATION")
                ' The details saved for that director (Tbl_DirPsntAdd) under the names the director details screen reads.
                i = ParamList.Add("DIRSUMMARY where fldFdrVersion=" & Id)
                i = Tabld.Add("DIRSUMMARY")

                i = ParamList.Add("Tbl_patiSubscriber")
                i = Tabld.Add("Tbl_patiSubscriber")
                i = ParamList.Add("Tbl_CmpyAddressDetails")
                i = Tabld.Add("Tbl_CmpyAddressDetails")
                ' For an Id of 0 or less, the filter uses -1 so the Tbl_durPsntAdd table is still
                ' created for callers. It holds no rows unless some row has SubscriberMasterId -1.
                ' For Id 25 the source is "Tbl_durPsntAdd where
                ' Tbl_durPsntAdd.SubscriberMasterId=25".
                If Id > 0 Then
                    i = ParamList.Add("Tbl_durPsntAdd where Tbl_durPsntAdd.SubscriberMasterId=" & Id)
                Else
                    i = ParamList.Add("Tbl_durPsntAdd where Tbl_durPsntAdd.SubscriberMasterId=-1")
                End If
                ' The table name is added once after the If, so it pairs with whichever filter was
                ' chosen.
                i = Tabld.Add("Tbl_durPsntAdd")
                ComObj.CommandType = CommandType.TableDirect
                ds = Connection.GetDataSet(ComObj, ParamList, Tabld)

            End If
        Catch ex As Exception
        Finally
            Dim Bol2 As Boolean = Connection.Close()
            ComObj = Nothing
            Connection = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Loads the Tbl_dirothInforMation rows whose SubscriberMasterId equals Id. An Id with no rows
    ''' yields an empty table, and a failed open yields an empty DataSet.
    ''' </summary>
    Public Function GetAdditionaldetails(ByVal Id As Integer) As DataSet
        Dim Connection As New ConClass(strConn)
        Dim ComObj As OleDbCommand
        Dim ds As New DataSet
        Dim ParamList As New ArrayList
        Dim Tabld As New ArrayList
        Dim i As Integer
        Try
            If Connection.Open Then
                ComObj = New OleDbCommand
                ' The Id is concatenated into the filter text, so callers pass the subscriber key,
                ' not the row's own Id.
                i = ParamList.Add("Tbl_dirothInforMation where Tbl_dirothInforMation.SubscriberMasterId=" & Id)
                ' Named as the register of directors (Frmregdir.BindData) reads it.
                i = Tabld.Add("AdditionalDetails")
                ComObj.CommandType = CommandType.TableDirect
                ds = Connection.GetDataSet(ComObj, ParamList, Tabld)

            End If
        Catch ex As Exception
        Finally
            Dim Bol2 As Boolean = Connection.Close()
            ComObj = Nothing
            Connection = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Deletes all extra-information rows for one subscriber in a transaction. Unlike the other
    ''' writers, it keeps its status in the local bln and does not touch ex.
    ''' </summary>
    Public Function Deleteadddetails(ByVal id As Integer) As Boolean
        Dim bln As Boolean = False
        Dim Connection As New ConClass(strConn)
        Dim ComObj As OleDbCommand
        Try
            If Connection.Open Then
                If Connection.BeginTransaction Then
                    ComObj = New OleDbCommand
                    ComObj.CommandType = CommandType.Text
                    ' The filter is on SubscriberMasterId, so every row for that subscriber is
                    ' removed in one statement.
                    ComObj.CommandText = "Delete from Tbl_dirothInforMation where SubscriberMasterId=" & id

                    ' A subscriber with no such rows affects zero rows, so the method returns
                    ' False and rolls back although nothing was left to delete.
                    If Connection.ExecuteNonQuery(ComObj) > 0 Then
                        bln = True
                    Else
                        bln = False
                    End If
                End If
            End If
        Catch ex1 As Exception
            bln = False
        Finally
            ' bln alone decides commit or rollback. An exception or a failed open leaves it False.
            If bln = True Then
                Dim Bol As Boolean = Connection.Commit
            Else
                Connection.RollBack()
            End If
            Dim Bol2 As Boolean = Connection.Close()
            ComObj = Nothing
            Connection = Nothing
        End Try
        ' True only when at least one row was deleted and the commit branch ran.
        Return bln

    End Function


End Class
