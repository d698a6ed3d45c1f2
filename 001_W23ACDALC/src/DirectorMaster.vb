Option Explicit On

Imports W23ACEntity
Imports BrasatiaException

''' <summary>
''' Every public method opens its own ConClass on the company database named by connStr, runs
''' its commands and closes the connection in Finally, so no connection lives between calls. The
''' write methods run all their commands in one transaction and either commit or roll back the
''' whole set.
''' </summary>
Public Class DirectorMaster
    Implements IDisposable
    'Variable declarations
    Dim connStr As String 'to store database connection string
    ''' <summary>
    ''' Insert, InsertAdd, Update and UpdateAdd point this at the caller's ByRef argument. They
    ''' then use its Message both to report the outcome and, in their Finally blocks, to choose
    ''' between Commit and RollBack.
    ''' </summary>
    Dim webexception As BrasatiaException.BrasatiaException 'excpetion class object for storing various errors
    ''' <summary>
    ''' Set by the first Dispose call; since the class keeps no open connection between calls,
    ''' disposing only records this flag.
    ''' </summary>
    Dim disposed As Boolean = False  '  to perform initial value setting for validating the class has been disposed by acalling obect
    'ends here

    '-----------------------------------------------------------------------------
    'Constructor
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal CompID As Integer)
        Dim isconnected As Boolean 'for Database connectivity
        ' The connection is registered under the "DBComp" name from the shared path, password
        ' and per-company file name; for CompID 7 the file is DatabaseSetup.DBComp followed by
        ' "7.mdb".
        isconnected = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "DBComp", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb") 'Setting the database connection string
        ' Each method builds a fresh ConClass from this file name, so two instances made with
        ' different CompID values work on different databases.
        connStr = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub

    '-----------------------------------------------------------------------------
    'This method is to release all occupied resources by the class
    '-----------------------------------------------------------------------------
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            'nothing to release
        End If
        Me.disposed = True
    End Sub

    '-----------------------------------------------------------------------------
    'Dispose all unmanaged resources
    '-----------------------------------------------------------------------------
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Goes through the overridable overload with disposing True, so a derived class can
        ' release its own resources in one place.
        Dispose(True) 'calling local dispose class
        GC.SuppressFinalize(Me)
    End Sub

    '-----------------------------------------------------------------------------
    'This method is to create new director
    '-----------------------------------------------------------------------------
    Public Function Insert(ByVal alist_DirectMaster As ArrayList, ByVal alist_DirectAddress As ArrayList, ByVal alist_AddressD As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' The three lists are parallel: item i of each list describes the same director. The
        ' other two lists must hold at least as many items as alist_DirectMaster, or Item(i)
        ' throws and the whole batch rolls back.
        Dim objConnect As New ConClass(connStr)
        Dim cmdInsert As OleDb.OleDbCommand
        Dim newIDMaster As Integer
        Dim newIDAddress As Integer
        Dim DirectMaster As DirectorMas
        Dim DirectAddress As DirectorAddress
        Dim AddressD As Address
        Dim status As Boolean = False
        ' The caller's object carries the running result; each director sets its Message to
        ' RecordInserted or RecordNotInserted.
        Me.webexception = webexception
        Try
            If objConnect.Open Then
                If objConnect.BeginTransaction Then
                    Dim i As Integer = 0
                    ' Each director takes three inserts in a fixed order: the DirectorMast
                    ' row, then its Address row, then the DirectorAddress link. The link comes
                    ' last because it needs both generated keys.
                    For Each DirectMaster In alist_DirectMaster
                        AddressD = alist_AddressD.Item(i)
                        DirectAddress = alist_DirectAddress.Item(i)
                        cmdInsert = New OleDb.OleDbCommand
                        If DatabaseSetup.GetInsertQuery(DirectMaster, cmdInsert, "DirectorMast") Then
                            If objConnect.ExecuteNonQuery(cmdInsert) > 0 Then
                                ' Reads back the key just generated on this same connection; a
                                ' value of zero or less is treated as a failed insert.
                                newIDMaster = DatabaseSetup.GetNewInsertedID(objConnect, "DirectorMast") 'added 31-jul-12
                                If newIDMaster > 0 Then
                                    cmdInsert = New OleDb.OleDbCommand
                                    If DatabaseSetup.GetInsertQuery(AddressD, cmdInsert, "Address") Then
                                        If objConnect.ExecuteNonQuery(cmdInsert) > 0 Then
                                            newIDAddress = DatabaseSetup.GetNewInsertedID(objConnect, "Address") 'added 31-jul-12
                                            If newIDAddress > 0 Then
                                                ' Worked example: if the director row got ID 12 and
                                                ' the address row got ID 40, the link row is written
                                                ' with DirectorMasterId 12 and AddressId 40.
                                                DirectAddress.DirectorMasterId = newIDMaster
                                                DirectAddress.AddressId = newIDAddress
                                                cmdInsert = New OleDb.OleDbCommand
                                                If DatabaseSetup.GetInsertQuery(DirectAddress, cmdInsert, "DirectorAddress") Then
                                                    If objConnect.ExecuteNonQuery(cmdInsert) > 0 Then
                                                        Me.webexception.Message = Messages.RecordInserted
                                                    Else
                                                        Me.webexception.Message = Messages.RecordNotInserted
                                                    End If
                                                Else
                                                    Me.webexception.Message = Messages.RecordNotInserted
                                                End If
                                            Else
                                                Me.webexception.Message = Messages.RecordNotInserted
                                            End If
                                        Else
                                            Me.webexception.Message = Messages.RecordNotInserted
                                        End If
                                    Else
                                        Me.webexception.Message = Messages.RecordNotInserted
                                    End If
                                Else
                                    Me.webexception.Message = Messages.RecordNotInserted
                                End If
                            Else
                                Me.webexception.Message = Messages.RecordNotInserted
                            End If
                        Else
                            Me.webexception.Message = Messages.RecordNotInserted
                        End If

                        ' Stops at the first failed director. Rows already written for earlier
                        ' directors share the transaction, so the rollback in Finally undoes
                        ' them too.
                        If Me.webexception.Message = Messages.RecordNotInserted Then
                            Exit For
                        End If
                        i += 1
                    Next
                Else
                    Me.webexception.Message = Messages.RecordNotInserted
                End If
            Else
                Me.webexception.Message = Messages.RecordNotInserted
            End If
        Catch ex As Exception
            ' Any exception lands here, including a list that is too short for Item(i); the
            ' driver's text goes to DatabaseError for the caller.
            Me.webexception.Message = Messages.RecordNotInserted
            Me.webexception.DatabaseError = ex.Message
        Finally
            ' Commits only when the last message is RecordInserted, so one failure anywhere
            ' rolls back every director in the call.
            If Me.webexception.Message = Messages.RecordInserted Then
                Dim call_Commit As Boolean = objConnect.Commit()
                status = True
            Else
                Dim call_RollBack As Boolean = objConnect.RollBack()
                status = False
            End If
            Dim call_Close As Boolean = objConnect.Close()
            objConnect = Nothing
            cmdInsert = Nothing
        End Try
        Return status
    End Function


    '------------------------------------------------------------------------------
    'Method to insert director correspondence address
    '------------------------------------------------------------------------------
    Public Function InsertAdd(ByVal alist_DirectMaster As ArrayList, ByVal alist_DirectAddress As ArrayList, ByVal alist_AddressD As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Uses the same three-step, all-or-nothing scheme as Insert, applied to correspondence
        ' addresses. The lists are parallel by index, and item i of each belongs to one
        ' director.
        Dim objConnect As New ConClass(connStr)
        Dim cmdInsert As OleDb.OleDbCommand
        Dim newIDMaster As Integer
        Dim newIDAddress As Integer
        Dim DirectMaster As DirecorAddDetail
        Dim DirectAddress As DirCorrespAdd
        Dim AddressD As Address
        Dim status As Boolean = False
        Me.webexception = webexception

        Try
            If objConnect.Open Then
                If objConnect.BeginTransaction Then
                    Dim i As Integer = 0
                    ' Writes the DirecorAddDetail row first, then its Address row, then the
                    ' DirCorrespAdd link that carries both new keys.
                    For Each DirectMaster In alist_DirectMaster
                        AddressD = alist_AddressD.Item(i)
                        DirectAddress = alist_DirectAddress.Item(i)
                        cmdInsert = New OleDb.OleDbCommand
                        If DatabaseSetup.GetInsertQuery(DirectMaster, cmdInsert, "DirecorAddDetail") Then
                            If objConnect.ExecuteNonQuery(cmdInsert) > 0 Then
                                newIDMaster = DatabaseSetup.GetNewInsertedID(objConnect, "DirecorAddDetail") 'added 31-jul-12

                                If newIDMaster > 0 Then
                                    cmdInsert = New OleDb.OleDbCommand
                                    If DatabaseSetup.GetInsertQuery(AddressD, cmdInsert, "Address") Then
                                        If objConnect.ExecuteNonQuery(cmdInsert) > 0 Then
                                            newIDAddress = DatabaseSetup.GetNewInsertedID(objConnect, "Address") 'added 31-jul-12
                                            If newIDAddress > 0 Then
                                                ' Worked example: a detail row with ID 5 and an
                                                ' address row with ID 31 produce a DirCorrespAdd row
                                                ' with DirectorMasterId 5 and AddressId 31.
                                                DirectAddress.DirectorMasterId = newIDMaster
                                                DirectAddress.AddressId = newIDAddress
                                                cmdInsert = New OleDb.OleDbCommand
                                                If DatabaseSetup.GetInsertQuery(DirectAddress, cmdInsert, "DirCorrespAdd") Then
                                                    If objConnect.ExecuteNonQuery(cmdInsert) > 0 Then
                                                        Me.webexception.Message = Messages.RecordInserted
                                                    Else
                                                        Me.webexception.Message = Messages.RecordNotInserted
                                                    End If
                                                Else
                                                    Me.webexception.Message = Messages.RecordNotInserted
                                                End If
                                            Else
                                                Me.webexception.Message = Messages.RecordNotInserted
                                            End If
                                        Else
                                            Me.webexception.Message = Messages.RecordNotInserted
                                        End If
                                    Else
                                        Me.webexception.Message = Messages.RecordNotInserted
                                    End If
                                Else
                                    Me.webexception.Message = Messages.RecordNotInserted
                                End If
                            Else
                                Me.webexception.Message = Messages.RecordNotInserted
                            End If
                        Else
                            Me.webexception.Message = Messages.RecordNotInserted
                        End If

                        ' Leaves the loop on the first failure, so the Finally block rolls
                        ' back everything written so far in this call.
                        If Me.webexception.Message = Messages.RecordNotInserted Then
                            Exit For
                        End If
                        i += 1
                    Next
                Else
                    Me.webexception.Message = Messages.RecordNotInserted
                End If
            Else
                Me.webexception.Message = Messages.RecordNotInserted
            End If
        Catch ex As Exception
            Me.webexception.Message = Messages.RecordNotInserted
            Me.webexception.DatabaseError = ex.Message
        Finally
            ' Commits only when the final Message is RecordInserted; any other value undoes
            ' every row inserted by this call.
            If Me.webexception.Message = Messages.RecordInserted Then
                objConnect.Commit()
                status = True
            Else
                Dim call_RollBack As Boolean = objConnect.RollBack()
                status = False
            End If
            Dim call_Close As Boolean = objConnect.Close()
            objConnect = Nothing
            cmdInsert = Nothing
        End Try
        Return status
    End Function


    '-----------------------------------------------------------------------------
    'This method is to populate Director List grid
    '-----------------------------------------------------------------------------
    Public Function GetDirectorlist() As DataSet
        Dim objConnect As New ConClass(connStr)
        Dim cmdSelect As OleDb.OleDbCommand
        Dim ds As New DataSet
        ' GetDataSet takes two parallel lists: entry n of arr_key is the SQL text, and entry n
        ' of arr_value is the name the result table gets in the DataSet.
        Dim arr_key As New ArrayList
        Dim arr_value As New ArrayList
        Try
            If objConnect.Open Then
                cmdSelect = New OleDb.OleDbCommand
                Dim i As Integer

                i = arr_key.Add("SELECT * FROM DirectorMast")
                i = arr_value.Add("DirectorMast")
                ' The directors under the names the additional-details screen lists.
                i = arr_key.Add("*")
                i = arr_value.Add("Directorsdetail")
                ' Under the name the director list (FrmDirectorList) finds a signatory on file by.
                i = arr_key.Add("*")
                i = arr_value.Add("DirectorList")
                cmdSelect.CommandType = CommandType.Text
                ' Loads every director into a single table named DirectorMast.
                ds = objConnect.GetDataSet(cmdSelect, arr_key, arr_value)
            End If
        Catch ex As Exception
        Finally
            objConnect.Close()
            cmdSelect = Nothing
            objConnect = Nothing
        End Try
        ' On a failed open or any exception, the error is swallowed and the empty DataSet
        ' created above is returned, so callers must check that the tables exist.
        Return ds
    End Function

    '-----------------------------------------------------------------------------
    'This method is to populate company details in Director Form
    '-----------------------------------------------------------------------------
    Public Function GetCompDetails() As DataSet
        Dim objConnect As New ConClass(connStr)
        Dim cmdSelect As OleDb.OleDbCommand
        Dim ds As New DataSet
        Dim arr_key As New ArrayList
        Dim arr_value As New ArrayList
        Try
            If objConnect.Open Then
                cmdSelect = New OleDb.OleDbCommand
                Dim i As Integer

                ' Joins each company to its address row through CompanyMast.AddressId to fetch
                ' the name, financial year, country and state. The result table is named
                ' "DirectorMast", not after either source table.
                i = arr_key.Add("SELECT CompanyMast.CompanyName,CompanyMast.CompFY,Address.CountryId,Address.StateId FROM CompanyMast , Address WHERE CompanyMast.AddressId = Address.Id")
                i = arr_value.Add("DirectorMast")
                arr_key.Add("Address")


                i = arr_value.Add("Address")
                ' Full CompanyMast rows are loaded into a table named CompanyMast.
                i = arr_key.Add("SELECT * FROM CompanyMast")
                arr_value.Add("CompanyMast")
                cmdSelect.CommandType = CommandType.Text
                ds = objConnect.GetDataSet(cmdSelect, arr_key, arr_value)
            End If
        Catch ex As Exception
        Finally
            Dim call_close As Boolean = objConnect.Close()
            cmdSelect = Nothing
            objConnect = Nothing
        End Try
        ' Returns an empty DataSet when the open fails or a query throws.
        Return ds
    End Function

    '-----------------------------------------------------------------------------
    'This method is to show details of selected director
    '-----------------------------------------------------------------------------
    Public Function GetDetail(ByVal Director_ID As Integer) As DataSet
        Dim objConnect As New ConClass(connStr)
        Dim cmdSelect As OleDb.OleDbCommand
        Dim ds As New DataSet
        Dim arr_key As New ArrayList
        Dim arr_value As New ArrayList
        Try
            If objConnect.Open Then
                cmdSelect = New OleDb.OleDbCommand
                Dim i As Integer

                ' Director_ID is an Integer, so concatenating it into the SQL can add only
                ' digits and a sign.
                i = arr_key.Add("SELECT * From DirectorMast WHERE DirectorMast.ID=" + CStr(Director_ID))
                arr_value.Add("DirectorMast")

                ' The scalar subquery finds the address linked to this director through
                ' DirectorAddress and expects a single link row. The address row is stored
                ' under the name "DirectorAddress", not "Address".
                i = arr_key.Add("SELECT * From Address WHERE Address.ID=(SELECT DirectorAddress.AddressId FROM DirectorAddress WHERE DirectorAddress.DirectorMasterId='" + CStr(Director_ID) + "')")
                arr_value.Add("DirectorAddress")

                ' Link rows come back under the name "DirecorAddDetail", so callers must read
                ' tables by these result names rather than by their source tables.
                arr_key.Add("SELECT * From  DirectorAddress WHERE DirectorAddress.DirectorMasterId=" + CStr(Director_ID))
                i = arr_value.Add("DirecorAddDetail")

                cmdSelect.CommandType = CommandType.Text
                ds = objConnect.GetDataSet(cmdSelect, arr_key, arr_value)
            End If
        Catch ex As Exception
        Finally
            Dim call_close As Boolean = objConnect.Close()
            cmdSelect = Nothing
            objConnect = Nothing
        End Try
        Return ds
    End Function


    '---------------------------------------------------------------------------------
    'This Method is to serch correspondence address 
    '---------------------------------------------------------------------------------

    Public Function GetDetailAdd(ByVal Director_ID As Integer) As DataSet
        Dim objConnect As New ConClass(connStr)
        Dim cmdSelect As OleDb.OleDbCommand
        Dim ds As New DataSet
        Dim arr_key As New ArrayList
        Dim arr_value As New ArrayList
        Try
            If objConnect.Open Then
                cmdSelect = New OleDb.OleDbCommand
                Dim i As Integer

                ' Looks up the correspondence detail row whose ID equals Director_ID. The same
                ' number is then matched against DirectorMasterId and DirectorMast.ID, so the
                ' three lookups are tied together only by sharing this value.
                arr_key.Add("SELECT * FROM DirecorAddDetail WHERE DirecorAddDetail.ID=" + CStr(Director_ID))
                i = arr_value.Add("DirecorAddDetail")

                ' Uses the same linked-address subquery as GetDetail, and stores the result
                ' under "DirectorAddress".
                arr_key.Add("SELECT * From Address WHERE Address.ID=(SELECT DirectorAddress.AddressId FROM DirectorAddress WHERE DirectorAddress.DirectorMasterId='" + CStr(Director_ID) + "')")
                arr_value.Add("DirectorAddress")

                i = arr_key.Add("SELECT * From DirectorMast WHERE DirectorMast.ID=" + CStr(Director_ID))
                arr_value.Add("DirectorMast")


                cmdSelect.CommandType = CommandType.Text
                ds = objConnect.GetDataSet(cmdSelect, arr_key, arr_value)


            End If
        Catch ex As Exception
        Finally
            Dim call_close As Boolean = objConnect.Close()
            cmdSelect = Nothing
            objConnect = Nothing
        End Try
        Return ds
    End Function

    '---------------------------------------------------------------------------------
    'This Method is to serch the director from directorID
    '---------------------------------------------------------------------------------

    Public Function GetDetaildir(ByVal Director_ID As String) As DataSet
        Dim objConnect As New ConClass(connStr)
        Dim cmdSelect As OleDb.OleDbCommand
        Dim ds As New DataSet
        Dim arr_key As New ArrayList
        Dim arr_value As New ArrayList
        Try
            If objConnect.Open Then
                cmdSelect = New OleDb.OleDbCommand
                Dim i As Integer

                ' Searches by the DirectorID text rather than the numeric key. Doubling each
                ' single quote keeps the value inside the SQL literal, so O'N is sent as
                ' 'O''N'. The address row is stored under the name "DirectorMast".
                i = arr_key.Add("SELECT * From Address WHERE Address.ID=(SELECT DirectorMast.AddressID FROM DirectorMast WHERE DirectorMast.DirectorID ='" + Replace(Director_ID, "'", "''") + "')")
                arr_value.Add("DirectorMast")

                ' The director row itself is stored under "DirectorAddress", the reverse of
                ' the source names, and callers depend on this pairing.
                i = arr_key.Add("SELECT * From  DirectorMast WHERE (DirectorMast.DirectorID ='" + Replace(Director_ID, "'", "''") + "')")
                i = arr_value.Add("DirectorAddress")

                cmdSelect.CommandType = CommandType.Text
                ds = objConnect.GetDataSet(cmdSelect, arr_key, arr_value)
            End If
        Catch ex As Exception
        Finally
            Dim call_close As Boolean = objConnect.Close()
            cmdSelect = Nothing
            objConnect = Nothing
        End Try
        Return ds
    End Function

    '-----------------------------------------------------------------------------
    'This method is to validate DirectorName Exists or Not
    '-----------------------------------------------------------------------------
    Public Function CheckDirectorExist(ByVal DIN As String) As Boolean
        Dim objConnect As New ConClass(connStr)
        Dim cmdSelect As OleDb.OleDbCommand
        Dim CntName As Integer
        Dim status As Boolean = False
        Try
            If objConnect.Open() Then
                cmdSelect = New OleDb.OleDbCommand
                cmdSelect.CommandType = CommandType.Text
                ' DIN is trimmed and its quotes are doubled before it goes into the literal,
                ' so " D1 " is compared as "D1".
                cmdSelect.CommandText = "SELECT COUNT(ID) FROM DirectorMast WHERE DirectorMast.DirectorID ='" & DIN.Trim.Replace("'", "''") & "'"
                CntName = CInt(objConnect.ExecuteScalar(cmdSelect))
                ' Any count above zero means the DIN is already taken. A failed open or an
                ' exception leaves status False, which reads the same as "not found".
                If CntName > 0 Then
                    status = True
                End If
            End If
        Catch ex As Exception
        Finally
            Dim call_close As Boolean = objConnect.Close()
            objConnect = Nothing
            cmdSelect = Nothing
        End Try
        Return status
    End Function

    '-----------------------------------------------------------------------------
    'This method is to check Director Exists Or Not
    '-----------------------------------------------------------------------------
    Public Function CheckDINExist(ByVal DIN As String, ByVal Id As Integer) As Boolean

        Dim objConnect As New ConClass(connStr)
        Dim cmdSelect As OleDb.OleDbCommand
        Dim CntName As Integer
        Dim status As Boolean = False
        Try
            If objConnect.Open() Then
                cmdSelect = New OleDb.OleDbCommand
                cmdSelect.CommandType = CommandType.Text
                ' Runs the same count as CheckDirectorExist but excludes the row whose ID is
                ' Id. When director 5 is being edited, its own DIN is not counted as a
                ' duplicate, while any other row with that DIN makes the result True.
                cmdSelect.CommandText = "SELECT COUNT(ID) FROM DirectorMast WHERE DirectorMast.DirectorID ='" & DIN.Trim.Replace("'", "''") & "' AND ID <>" & Id & " "
                CntName = CInt(objConnect.ExecuteScalar(cmdSelect))
                If CntName > 0 Then
                    status = True
                End If
            End If
        Catch ex As Exception
        Finally
            Dim call_close As Boolean = objConnect.Close()
            objConnect = Nothing
            cmdSelect = Nothing
        End Try
        Return status
    End Function

    '-----------------------------------------------------------------------------
    'This method is used to update date of resign
    '-----------------------------------------------------------------------------
    Public Function updateresdate(ByVal hasresdate As Hashtable) As Boolean

        ' Each hashtable entry maps a director ID (the key, converted with Convert.ToInt32) to
        ' a resignation date literal (the value); all the updates share one transaction.
        Dim objConnect As New ConClass(connStr)
        Dim cmdUpdate As OleDb.OleDbCommand
        Dim status As Boolean = False

        Try
            If objConnect.Open Then
                If objConnect.BeginTransaction Then
                    ' One command is reused for every entry, which is why its parameters are
                    ' cleared on each pass.
                    cmdUpdate = New OleDb.OleDbCommand
                    For Each data As DictionaryEntry In hasresdate

                        Dim DID As Integer = Convert.ToInt32((data.Key))
                        Dim DINNo As String = data.Value
                        cmdUpdate.CommandType = CommandType.Text
                        ' OLE DB binds ? placeholders by position, not by name, so the date
                        ' parameter must be added before the ID.
                        cmdUpdate.CommandText = "UPDATE DirectorMast SET DirectorMast.ResignationDate=? WHERE DirectorMast.ID=?"
                        cmdUpdate.Parameters.Clear()
                        cmdUpdate.Parameters.AddWithValue("@ResignationDate", ResignationDateValue(DINNo))
                        cmdUpdate.Parameters.AddWithValue("@ID", DID)
                        ' An entry that matches no row sets status to False and ends the loop;
                        ' the updates already made for earlier entries are then rolled back.
                        If objConnect.ExecuteNonQuery(cmdUpdate) > 0 Then

                            status = True

                        Else
                            status = False
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            status = False
        Finally
            ' An empty hashtable or a failed BeginTransaction never sets status to True, so
            ' the method rolls back and returns False.
            If status = True Then
                objConnect.Commit()

            Else
                objConnect.RollBack()
            End If
            objConnect.Close()
            objConnect = Nothing
            cmdUpdate = Nothing
        End Try
        Return status

    End Function

    '-----------------------------------------------------------------------------
    'Converts a resignation date literal (#date#, 'date' or Null) to a parameter value
    '-----------------------------------------------------------------------------
    Private Shared Function ResignationDateValue(ByVal literal As String) As Object
        ' Nothing, and the word Null in any letter case, both become DBNull.Value, which
        ' clears the column.
        If literal Is Nothing Then Return DBNull.Value
        Dim text As String = literal.Trim()
        If String.Equals(text, "Null", StringComparison.OrdinalIgnoreCase) Then Return DBNull.Value
        ' A value wrapped in # or in single quotes loses its delimiters, and doubled quotes
        ' are undone: "'it''s'" gives "it's" and "#x#" gives "x". Shorter or unwrapped text is
        ' returned trimmed but otherwise unchanged.
        If text.Length >= 2 AndAlso ((text.StartsWith("#") AndAlso text.EndsWith("#")) OrElse (text.StartsWith("'") AndAlso text.EndsWith("'"))) Then
            text = text.Substring(1, text.Length - 2).Replace("''", "'")
        End If
        Return text
    End Function


    '-----------------------------------------------------------------------------
    'This method is to Update Director Details
    '-----------------------------------------------------------------------------
    Public Function Update(ByVal alist_Director As ArrayList, ByVal alist_DirectAddress As ArrayList, ByVal alist_AddressD As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Only the first item of alist_Director and of alist_AddressD is used, so one call
        ' updates one director; GetUpdateQuery builds each UPDATE from the entity.
        Dim cmdUpdate As OleDb.OleDbCommand
        Dim objConnect As New ConClass(connStr)
        Dim DirectMaster As DirectorMas
        Dim AddressD As Address
        Dim status As Boolean = False
        Me.webexception = webexception
        Try
            If objConnect.Open Then
                If objConnect.BeginTransaction Then

                    DirectMaster = alist_Director(0)

                    cmdUpdate = New OleDb.OleDbCommand
                    ' The DirectorMast row is updated first, and the Address row is updated
                    ' only if that first update changed at least one row; both updates share
                    ' the transaction.
                    If DatabaseSetup.GetUpdateQuery(DirectMaster, cmdUpdate, "DirectorMast") Then
                        'method to execute update query on database
                        If objConnect.ExecuteNonQuery(cmdUpdate) > 0 Then

                            AddressD = alist_AddressD.Item(0)
                            cmdUpdate = New OleDb.OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(AddressD, cmdUpdate, "Address") Then
                                If objConnect.ExecuteNonQuery(cmdUpdate) > 0 Then
                                    ' Success is reported as RecordInserted, which is the
                                    ' value the Finally block checks before committing.
                                    Me.webexception.Message = Messages.RecordInserted
                                Else
                                    Me.webexception.Message = Messages.RecordNotInserted
                                End If
                            Else
                                Me.webexception.Message = Messages.RecordNotInserted
                            End If
                        Else
                            Me.webexception.Message = Messages.RecordNotInserted
                        End If
                    Else
                        Me.webexception.Message = Messages.RecordNotInserted
                    End If
                Else
                    Me.webexception.Message = Messages.RecordNotInserted
                End If
            Else
                Me.webexception.Message = Messages.RecordNotInserted
            End If
        Catch ex As Exception
            Me.webexception.Message = Messages.RecordNotInserted
        Finally
            ' Commits only on RecordInserted; otherwise both updates are rolled back together.
            If Me.webexception.Message = Messages.RecordInserted Then
                objConnect.Commit()
                status = True
            Else
                objConnect.RollBack()
                status = False
            End If
            objConnect.Close()
            objConnect = Nothing
            cmdUpdate = Nothing
        End Try
        Return status
    End Function


    '------------------------------------------------------------
    'Updating Director Correspondence Address
    '------------------------------------------------------------
    Public Function UpdateAdd(ByVal alist_Director As ArrayList, ByVal alist_AddressD As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Works like Update but for the correspondence detail: the DirecorAddDetail row from
        ' the first list item is updated, then its Address row, and both are committed
        ' together.
        Dim cmdUpdate As OleDb.OleDbCommand
        Dim objConnect As New ConClass(connStr)
        Dim DirectMaster As DirecorAddDetail
        Dim AddressD As Address
        Dim status As Boolean = False
        Me.webexception = webexception
        Try
            If objConnect.Open Then
                If objConnect.BeginTransaction Then

                    DirectMaster = alist_Director(0)

                    cmdUpdate = New OleDb.OleDbCommand
                    If DatabaseSetup.GetUpdateQuery(DirectMaster, cmdUpdate, "DirecorAddDetail") Then
                        'method to execute update query on database
                        If objConnect.ExecuteNonQuery(cmdUpdate) > 0 Then
                            AddressD = alist_AddressD.Item(0)
                            cmdUpdate = New OleDb.OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(AddressD, cmdUpdate, "Address") Then
                                If objConnect.ExecuteNonQuery(cmdUpdate) > 0 Then
                                    Me.webexception.Message = Messages.RecordInserted

                                Else
                                    Me.webexception.Message = Messages.RecordNotInserted
                                End If
                            Else
                                Me.webexception.Message = Messages.RecordNotInserted
                            End If
                        Else
                            Me.webexception.Message = Messages.RecordNotInserted
                        End If
                    Else
                        Me.webexception.Message = Messages.RecordNotInserted
                    End If

                Else
                    Me.webexception.Message = Messages.RecordNotInserted
                End If
            Else
                Me.webexception.Message = Messages.RecordNotInserted
            End If
        Catch ex As Exception
            Me.webexception.Message = Messages.RecordNotInserted
        Finally
            ' Both rows are committed only if the address update reported RecordInserted; any
            ' other Message rolls back the detail row as well.
            If Me.webexception.Message = Messages.RecordInserted Then
                objConnect.Commit()
                status = True

            Else
                objConnect.RollBack()
                status = False
            End If
            objConnect.Close()
            objConnect = Nothing
            cmdUpdate = Nothing
        End Try
        Return status
    End Function


    '-----------------------------------------------------------------------------
    'This method is to  delate Director Details
    '-----------------------------------------------------------------------------
    Public Function DeleteRec(ByVal id As Integer) As Boolean
        ' Deletes only the DirectorMast row with this ID, inside a transaction; this command
        ' touches no Address or link rows.
        Dim cmddelete As OleDb.OleDbCommand
        Dim status As Boolean = False
        Dim objConnect As New ConClass(connStr)
        Try
            If objConnect.Open Then
                If objConnect.BeginTransaction Then
                    cmddelete = New OleDb.OleDbCommand
                    cmddelete.CommandType = CommandType.Text
                    cmddelete.CommandText = "DELETE * FROM DirectorMast WHERE DirectorMast.ID=" + CStr(id)
                    ' Zero rows affected means no director had this ID; status stays False and
                    ' the transaction is rolled back.
                    If objConnect.ExecuteNonQuery(cmddelete) > 0 Then
                        status = True
                    Else
                        status = False
                    End If
                End If
            End If
        Catch ex As Exception
            status = False
        Finally
            If status = True Then
                objConnect.Commit()
            Else
                objConnect.RollBack()
            End If
            objConnect.Close()
            cmddelete = Nothing
            objConnect = Nothing
        End Try
        Return status
    End Function

End Class
