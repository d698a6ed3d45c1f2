Imports System.Data.OleDb
Imports BrasatiaException
Imports W23ACEntity
Public Class ComDetailMaster
    Implements IDisposable
    ''' <summary>
    ''' Connection string for this company's database. It is fixed in the constructor, and every
    ''' ConClass this class creates uses it.
    ''' </summary>
    Dim _constr As String
    ''' <summary>
    ''' Insert and Update set this from their ByRef argument so that their Finally blocks can read
    ''' the Message written during the nested checks.
    ''' </summary>
    Dim webexception As BrasatiaException.BrasatiaException
    Private disposed As Boolean = False 'Track whether Dispose has been called
#Region "BASE CLASS METHODS AND PROPERTIES"
    ''' <summary>
    ''' The database name is built from the company id: for example, id 7 gives DBComp &amp; "7"
    ''' &amp; RootDBPath. CreateAccessConnection is called with that name and the shared DBPath,
    ''' Dbtype and DBCompPwd, and the same name is then kept in _constr.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        Dim flag As Boolean = ConClass.CreateAccessConnection(DBPath, Dbtype, DBCompPwd, DBComp & CompID & RootDBPath)
        _constr = DBComp & CompID & RootDBPath
        _CompID = CompID
    End Sub
    Dim _CompID As Integer

    ''' <summary>
    ''' Whether it is called with True or False, the only state changed is the disposed flag, so a
    ''' repeated call has no further effect.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' Calls the overload with True, then GC.SuppressFinalize so the runtime skips finalization for
    ''' this object.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


    ''' <summary>
    ''' Reads the company master together with its address rows. The query and tbl lists are filled
    ''' in step, so entry i of query is the column list for table i of tbl, and GetDataSet receives
    ''' three such pairs. If Open fails or an exception is raised, the empty DataSet created below
    ''' is returned.
    ''' </summary>
    Public Function GetDataCompanyDetail()
        Dim com As OleDbCommand
        Dim CONVO23ACDB As New ConClass(_constr)
        Dim ds_Query As New DataSet
        Dim query As New ArrayList
        Dim tbl As New ArrayList
        Try
            If CONVO23ACDB.Open = True Then
                com = New OleDbCommand
                ' The first pair asks for every column of tblCompanyMaster.
                ' Under the names CompanyMaster.GetCompanydata merges: the company's details and its
                ' corporate and registered office addresses, each with CompanyMasterId.
                query.Add("SELECT * FROM tblCompanyMaster")
                tbl.Add("CompanyMaster")
                query.Add("SELECT tblAddress.*, tblCompanyCorpOffAdd.CompanyMasterId FROM tblAddress INNER JOIN tblCompanyCorpOffAdd ON tblCompanyCorpOffAdd.AddressID = tblAddress.Id")
                tbl.Add("viewCorpOffAdd")
                query.Add("SELECT tblAddress.*, tblCompanyRegOffAdd.CompanyMasterId FROM tblAddress INNER JOIN tblCompanyRegOffAdd ON tblCompanyRegOffAdd.AddressID = tblAddress.Id")
                tbl.Add("viewRegOffAdd")
                com.CommandType = CommandType.Text
                ds_Query = CONVO23ACDB.GetDataSet(com, query, tbl)
            End If
        Catch ex As Exception
        Finally
            ' Close runs on both the success and the exception path, so the connection opened
            ' above is not left open.
            CONVO23ACDB.Close()
            com = Nothing
            CONVO23ACDB = Nothing
        End Try
        Return ds_Query
    End Function
    ''' <summary>
    ''' Same pattern as GetDataCompanyDetail but with a single pair, every column of
    ''' tblCompanyMaster, so the result holds only the master table.
    ''' </summary>
    Public Function GetDataCompanyGlobalsettings() As DataSet
        Dim com As OleDbCommand
        Dim CONVO23ACDB As New ConClass(_constr)
        Dim ds_Query As New DataSet
        Dim query As New ArrayList
        Dim tbl As New ArrayList
        Try
            If CONVO23ACDB.Open = True Then
                com = New OleDbCommand
                query.Add("*")
                tbl.Add("tblCompanyMaster")
                com.CommandType = CommandType.Text
                ds_Query = CONVO23ACDB.GetDataSet(com, query, tbl)
            End If
        Catch ex As Exception
        Finally
            Dim flag1 As Boolean = CONVO23ACDB.Close()
            com = Nothing
            CONVO23ACDB = Nothing
        End Try
        Return ds_Query
    End Function
    ''' <summary>
    ''' Saves a new company in one transaction. alist_Company must hold, in this order, the
    ''' CompanyMaster at 0, the registered Address at 1, the CompanyRegoffAdd at 2, the corporate
    ''' Address at 3 and the CompanyCorpoffAdd at 4. Returns False when committed and True when
    ''' rolled back.
    ''' </summary>
    Public Function Insert(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim conn As New ConClass(_constr)
        Dim com As OleDbCommand
        Dim CompanyMasterID As Integer
        Dim RegId As Integer
        Dim CorpId As Integer
        Dim Regadd As Address
        Dim corpadd As Address
        Dim CompanyMaster As W23ACEntity.CompanyMaster
        Dim CompanyCorp As CompanyCorpoffAdd
        Dim CompanyReg As CompanyRegoffAdd
        ' Starts False and becomes True in Finally on the rollback path, so a True result means
        ' the work was rolled back.
        Dim Trno As Boolean = False
        Try
            Me.webexception = webexception
            If conn.Open = True Then
                ' Every insert below runs on this one connection and transaction. GetNewInsertedID
                ' therefore reads ids of rows not yet committed, and a rollback removes all of
                ' them together.
                If conn.BeginTransaction Then
                    CompanyMaster = alist_Company(0)
                    com = New OleDbCommand()
                    If DatabaseSetup.GetInsertQuery(CompanyMaster, com, "tblCompanyMaster") Then
                        If conn.ExecuteNonQuery(com) > 0 Then
                            ' The new master id fills CompanyMasterId in both office link rows
                            ' later, so it is read straight after the master insert and checked to
                            ' be positive before any address is added.
                            CompanyMasterID = DatabaseSetup.GetNewInsertedID(conn, "tblCompanyMaster")
                            If CompanyMasterID > 0 Then
                                'insert address
                                Regadd = alist_Company(1)
                                com = New OleDbCommand()
                                If DatabaseSetup.GetInsertQuery(Regadd, com, "tblAddress") Then
                                    If conn.ExecuteNonQuery(com) > 0 Then
                                        ' Both addresses go into the same tblAddress table, so the
                                        ' registered id is read here, before the corporate address
                                        ' insert adds a second row there.
                                        RegId = DatabaseSetup.GetNewInsertedID(conn, "tblAddress")
                                        If RegId > 0 Then
                                            'Insert Registered Address to CompanyReg
                                            CompanyReg = alist_Company(2)
                                            ' The link row gets both ids just obtained; any values
                                            ' the caller placed in these two properties are
                                            ' overwritten.
                                            CompanyReg.CompanyMasterId = CompanyMasterID
                                            CompanyReg.AddressID = RegId
                                            com = New OleDbCommand
                                            If DatabaseSetup.GetInsertQuery(CompanyReg, com, "tblCompanyRegOffAdd") Then
                                                If conn.ExecuteNonQuery(com) > 0 Then
                                                    'insert corp address
                                                    corpadd = alist_Company(3)
                                                    com = New OleDbCommand()
                                                    If DatabaseSetup.GetInsertQuery(corpadd, com, "tblAddress") Then
                                                        If conn.ExecuteNonQuery(com) > 0 Then
                                                            CorpId = DatabaseSetup.GetNewInsertedID(conn, "tblAddress")
                                                            If CorpId > 0 Then
                                                                'Insert Corporate Address to CorpAdress
                                                                CompanyCorp = alist_Company(4)
                                                                ' Same linking as for the registered office, this
                                                                ' time using CorpId from the second address insert.
                                                                CompanyCorp.CompanyMasterId = CompanyMasterID
                                                                CompanyCorp.AddressID = CorpId
                                                                com = New OleDbCommand()
                                                                If DatabaseSetup.GetInsertQuery(CompanyCorp, com, "tblCompanyCorpOffAdd") Then
                                                                    If conn.ExecuteNonQuery(com) > 0 Then
                                                                        ' Message gets the commit value only here, after all
                                                                        ' five inserts have each affected at least one row.
                                                                        Me.webexception.Message = e23.DBConnection_Commit
                                                                    Else
                                                                        Me.webexception.Message = e23.DBConnection_Rollback
                                                                    End If
                                                                Else
                                                                    Me.webexception.Message = e23.DBConnection_Rollback
                                                                End If
                                                            Else
                                                                Me.webexception.Message = e23.DBConnection_Rollback
                                                            End If
                                                        Else
                                                            Me.webexception.Message = e23.DBConnection_Rollback
                                                        End If
                                                    Else
                                                        Me.webexception.Message = e23.DBConnection_Rollback
                                                    End If
                                                Else
                                                    ' Example: if the tblCompanyRegOffAdd insert affects
                                                    ' 0 rows, Message becomes the rollback value,
                                                    ' Finally rolls back the master and registered
                                                    ' address rows already inserted, and the method
                                                    ' returns True.
                                                    Me.webexception.Message = e23.DBConnection_Rollback
                                                End If
                                            Else
                                                Me.webexception.Message = e23.DBConnection_Rollback
                                            End If
                                        End If
                                    Else
                                        Me.webexception.Message = e23.DBConnection_Rollback
                                    End If
                                End If
                            Else
                                Me.webexception.Message = e23.DBConnection_Rollback
                            End If
                        Else
                            Me.webexception.Message = e23.DBConnection_Rollback
                        End If
                    Else
                        Me.webexception.Message = e23.DBConnection_Rollback
                    End If
                Else
                    Me.webexception.Message = e23.DBConnection_Rollback
                End If
            Else
                Me.webexception.Message = e23.DBConnection_Rollback
            End If
        Catch ex As Exception
            Me.webexception.Message = e23.DBConnection_Rollback
            Me.webexception.DatabaseError = ex.Message
        Finally
            ' Commit or rollback is decided only by comparing Message with
            ' e23.DBConnection_Commit. The catch block sets the rollback value, so after an
            ' exception this test rolls back.
            If Me.webexception.Message = (e23.DBConnection_Commit) Then
                conn.Commit()
            Else
                conn.RollBack()
                Trno = True
            End If
            conn.Close()
            conn = Nothing
            com = Nothing

        End Try
        Return Trno
    End Function
    ''' <summary>
    ''' Updates existing rows in one transaction, reading the CompanyMaster at index 0, the
    ''' registered Address at 1 and the corporate Address at 5. The office link tables are not
    ''' written. Like Insert, it returns True on rollback and False on commit.
    ''' </summary>
    Public Function Update(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim conn As ConClass = New ConClass(_constr)
        Dim com As OleDbCommand
        Dim CompanyMaster As W23ACEntity.CompanyMaster
        Dim Regadd As Address
        Dim corpadd As Address
        Dim Trno As Boolean = False
        Try
            Me.webexception = webexception
            If conn.Open Then
                If conn.BeginTransaction Then
                    CompanyMaster = alist_Company(0)
                    com = New OleDbCommand
                    ' The three updates run in order on the one transaction: master first, then
                    ' the registered address, then the corporate address.
                    If DatabaseSetup.GetUpdateQuery(CompanyMaster, com, "tblCompanyMaster") Then
                        If conn.ExecuteNonQuery(com) > 0 Then
                            Regadd = alist_Company(1)
                            com = New OleDbCommand()
                            If DatabaseSetup.GetUpdateQuery(Regadd, com, "tblAddress") Then
                                If conn.ExecuteNonQuery(com) > 0 Then
                                    com = New OleDbCommand()
                                    ' The corporate address is item 3, as Insert reads it.
                                    corpadd = alist_Company(3)
                                    If DatabaseSetup.GetUpdateQuery(corpadd, com, "tblAddress") Then
                                        If conn.ExecuteNonQuery(com) > 0 Then
                                            ' The commit value is set here, once the corporate
                                            ' address update, the last of the three, affects a
                                            ' row.
                                            Me.webexception.Message = e23.DBConnection_Commit
                                        Else
                                            Me.webexception.Message = e23.DBConnection_Rollback
                                        End If
                                    Else
                                        Me.webexception.Message = e23.DBConnection_Rollback
                                    End If
                                End If
                            Else
                                Me.webexception.Message = e23.DBConnection_Rollback

                            End If
                        Else
                            Me.webexception.Message = e23.DBConnection_Rollback
                        End If
                    Else
                        Me.webexception.Message = e23.DBConnection_Rollback
                    End If
                Else
                    Me.webexception.Message = e23.DBConnection_Rollback
                End If
            Else
                Me.webexception.Message = e23.DBConnection_Rollback
            End If
        Catch ex As Exception
            Me.webexception.Message = e23.DBConnection_Rollback
            Me.webexception.DatabaseError = ex.Message
        Finally
            ' As in Insert, the Message value alone chooses between Commit and RollBack, and a
            ' rollback makes the method return True.
            If Me.webexception.Message = e23.DBConnection_Commit Then
                conn.Commit()
            Else
                conn.RollBack()
                Trno = True
            End If
            conn.Close()
            conn = Nothing
            com = Nothing
        End Try
        Return Trno
    End Function
    ''' <summary>
    ''' Returns, in table Tbl_Main, the company's number of subsidiaries (MaxNoOfComp) as its
    ''' company master row holds it.
    ''' </summary>
    Public Function GetNoOfSubComp() As DataSet
        Dim com As OleDbCommand
        Dim CONVO23ACDB As New ConClass(_constr)
        Dim ds_Query As New DataSet
        Dim query As New ArrayList
        Dim tbl As New ArrayList
        Try
            If CONVO23ACDB.Open = True Then
                com = New OleDbCommand
                ' GetCin reads the company's CIN from the first table, the subsidiaries' count from the second.
                query.Add("SELECT * FROM tblCompanyMaster WHERE Id = ?")
                tbl.Add("tblCompanyMaster")
                query.Add("SELECT SubsdiaryTotNo AS MaxNoOfComp FROM tblCompanyMaster WHERE Id = ?")
                tbl.Add("Tbl_Main")
                com.Parameters.AddWithValue("@Id", _CompID)
                com.CommandType = CommandType.Text
                ds_Query = CONVO23ACDB.GetDataSet(com, query, tbl)
            End If
        Catch ex As Exception
        Finally
            CONVO23ACDB.Close()
            com = Nothing
            CONVO23ACDB = Nothing
        End Try
        Return ds_Query
    End Function
    ''' <summary>
    ''' Like GetDataCompanyDetail, but it takes CompanyMasterId from the registered and the
    ''' corporate link tables as separate pairs, so GetDataSet receives four query/tbl pairs.
    ''' </summary>
    Public Function GetDataCompanyDetailWordUtil() As DataSet
        Dim com As OleDbCommand
        Dim CONVO23ACDB As New ConClass(_constr)
        Dim ds_Query As New DataSet
        Dim query As New ArrayList
        Dim tbl As New ArrayList
        Try
            If CONVO23ACDB.Open = True Then
                com = New OleDbCommand
                query.Add("*")
                tbl.Add("tblCompanyMaster")
                query.Add("tblAddress.*")
                tbl.Add("tblAddress")
                query.Add("tblCompanyRegOffAdd.CompanyMasterId")
                tbl.Add("tblCompanyRegOffAdd")
                query.Add("tblCompanyCorpOffAdd.CompanyMasterId")
                tbl.Add("tblCompanyCorpOffAdd")
                com.CommandType = CommandType.Text
                ds_Query = CONVO23ACDB.GetDataSet(com, query, tbl)
            End If
        Catch ex As Exception
        Finally
            CONVO23ACDB.Close()
            com = Nothing
            CONVO23ACDB = Nothing
        End Try
        Return ds_Query
    End Function
#End Region
End Class

Partial Public Class CommiteeMaster_DALC
    Inherits BaseDALC
    ''' <summary>
    ''' Company id given to the constructor; it also picks the database through _constr.
    ''' </summary>
    Dim _compId As Integer
    ''' <summary>
    ''' Rebuilt on each read. Each key names a result table and its value is the SQL that fills it,
    ''' as GetRecord_CommiteeMasterList shows by reading Tables("CommiteeMember") back.
    ''' </summary>
    Dim htQuery As Dictionary(Of String, String)
    ''' <summary>
    ''' Built the same way as in ComDetailMaster, so company 7 gives DBComp &amp; "7" &amp;
    ''' RootDBPath. Methods that open their own ConClass, rather than going through GetData, use it.
    ''' </summary>
    Private _constr As String
    Dim webexception As BrasatiaException.BrasatiaException
    Public Sub New(ByVal compId As Integer)
        ' The base class receives the same compId, so GetData and the ConClass-based methods here
        ' work against one company.
        MyBase.New(compId)
        _compId = compId
        _constr = DBComp & compId & RootDBPath
    End Sub
    ''' <summary>
    ''' The INNER JOIN keeps only committee members whose EmpId has a matching EmployeeMaster row,
    ''' adding EmpName. Ordering by FYear descending puts the latest year first. On an exception,
    ''' webex gets the rollback message and the database error text, and Nothing is returned.
    ''' </summary>
    Public Function GetRecord_CommiteeMaster(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Try
            htQuery = New Dictionary(Of String, String)
            htQuery.Add("CommiteeMember", "select CommiteeMember.*,EmployeeMaster.EmpId,EmployeeMaster.EmpName FROM CommiteeMember INNER JOIN EmployeeMaster ON EmployeeMaster.EmpId = CommiteeMember.EmpId order by FYear desc")
            ds = GetData(htQuery, webex)
        Catch ex As Exception
            webex.Message = e23.DBConnection_Rollback
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Runs the same query and converts the CommiteeMember table to CommitteeMeetingMaster_Entity
    ''' objects with DataTableToList. If any step throws, Nothing is returned and webex carries the
    ''' error text.
    ''' </summary>
    Public Function GetRecord_CommiteeMasterList(ByRef webex As BrasatiaException.BrasatiaException) As List(Of CommitteeMeetingMaster_Entity)
        Dim listData As List(Of CommitteeMeetingMaster_Entity) = Nothing
        Try
            htQuery = New Dictionary(Of String, String)
            htQuery.Add("CommiteeMember", "select CommiteeMember.*,EmployeeMaster.EmpId,EmployeeMaster.EmpName FROM CommiteeMember INNER JOIN EmployeeMaster ON EmployeeMaster.EmpId = CommiteeMember.EmpId order by FYear desc")
            listData = DatabaseSetup.DataTableToList(Of CommitteeMeetingMaster_Entity)(GetData(htQuery, webex).Tables("CommiteeMember"))
        Catch ex As Exception
            webex.Message = e23.DBConnection_Rollback
            webex.DatabaseError = ex.Message
        End Try
        Return listData
    End Function
    ''' <summary>
    ''' Both tables are filtered by the same UpdatedID, so a member row and a meeting row come back
    ''' together only when they share that id. Each result table is named after its dictionary key.
    ''' </summary>
    Public Function GetRecord_CommiteeAndMember(ByVal UpdatedID As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Try
            htQuery = New Dictionary(Of String, String)
            htQuery.Add("CommiteeMember", "select * from CommiteeMember where Id=" & UpdatedID)
            htQuery.Add("tblMeeting", "select * from tblMeeting where ID=" & UpdatedID)
            ds = GetData(htQuery, webex)
        Catch ex As Exception
            webex.Message = e23.DBConnection_Rollback
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
#Region "Delete Value from BOX 1.Commitee Member and 2.Commitee Meeting"
    ''' <summary>
    ''' Deletes the member row and the meeting row that share id, in one transaction. Returns True
    ''' when the transaction was rolled back and False when both deletes were committed.
    ''' </summary>
    Public Function DeletePCRecord(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Conn As New ConClass(_constr)
        Dim Com As OleDbCommand
        Dim isCommited As Boolean = False
        Try
            Me.webexception = webexception
            If Conn.Open Then
                'Task 1: Delete Commitee Member From CommiteeMember
                'Task 2: Delete Commitee Meeting From tblMeeting
                If Conn.BeginTransaction Then
                    Com = New OleDbCommand
                    Com.CommandType = CommandType.Text
                    ' The member delete runs first; the meeting delete is attempted only if this
                    ' one removed at least one row.
                    Com.CommandText = "DELETE From CommiteeMember WHERE Id=" & id
                    If Conn.ExecuteNonQuery(Com) > 0 Then
                        ' The same command object is reused: setting CommandText again replaces
                        ' the member statement before the second execution.
                        Com.CommandType = CommandType.Text
                        Com.CommandText = "DELETE From tblMeeting WHERE Id=" & id

                        If Conn.ExecuteNonQuery(Com) > 0 Then
                            Me.webexception.Message = e23.DBConnection_Commit
                        Else
                            Me.webexception.Message = e23.DBConnection_Rollback
                        End If
                    End If
                Else
                    Me.webexception.Message = e23.DBConnection_Rollback
                End If
            End If
        Catch ex As Exception
            ' An exception during either delete sets the rollback value here, so Finally then
            ' rolls back whatever was already deleted.
            Me.webexception.Message = e23.DBConnection_Rollback
        Finally
            ' Example: if each delete removes one row, Message holds the commit value, Commit runs
            ' and False is returned. If the meeting delete removes nothing, RollBack also restores
            ' the member row and True is returned.
            If Me.webexception.Message = e23.DBConnection_Commit Then
                Conn.Commit()
            Else
                isCommited = True
                Conn.RollBack()
            End If
            Conn.Close()
            Conn = Nothing
            Com = Nothing
        End Try
        Return isCommited
    End Function
#End Region
    'Commitee Meeting
    Public Function GetRecord(ByVal Fyear As Integer) As DataSet
        Dim conn As New ConClass(_constr)
        Dim Com As OleDbCommand
        Dim ds_insertion As New DataSet
        Dim query As New ArrayList
        Dim tbl As New ArrayList
        Try
            ' If Open fails or GetDataSet throws, the empty DataSet created above is returned,
            ' because the catch block records no error.
            If conn.Open Then
                Com = New OleDbCommand

                ' Three pairs reach GetDataSet in this order: all tblMeeting columns, then
                ' CommiteeMember and tblMeeting with Fyear appended to their column text.
                query.Add("tblMeeting.*")
                tbl.Add("tblMeeting")

                query.Add("CommiteeMember.*" & Fyear)
                tbl.Add("CommiteeMember")

                query.Add("tblMeeting.*" & Fyear)
                tbl.Add("tblMeeting")

                Com.CommandType = CommandType.Text
                ds_insertion = conn.GetDataSet(Com, query, tbl)
            End If
        Catch ex As Exception

        Finally
            conn.Close()
            Com = Nothing
            conn = Nothing
        End Try
        Return ds_insertion
    End Function

    ''' <summary>
    ''' Same as GetRecord without the leading all-columns tblMeeting pair, so only two pairs reach
    ''' GetDataSet.
    ''' </summary>
    Public Function GetRecordNew(ByVal Fyear As Integer) As DataSet
        Dim conn As New ConClass(_constr)
        Dim Com As OleDbCommand
        Dim ds_insertion As New DataSet
        Dim query As New ArrayList
        Dim tbl As New ArrayList
        Try
            If conn.Open Then
                Com = New OleDbCommand
                query.Add("CommiteeMember.*" & Fyear)
                tbl.Add("CommiteeMember")
                query.Add("tblMeeting.*" & Fyear)
                tbl.Add("tblMeeting")
                Com.CommandType = CommandType.Text
                ds_insertion = conn.GetDataSet(Com, query, tbl)
            End If
        Catch ex As Exception

        Finally
            Dim flag As Boolean = conn.Close()
            Com = Nothing
            conn = Nothing
        End Try
        Return ds_insertion
    End Function
    ''' <summary>
    ''' Reads committee designations from the DBOrganisation database rather than the company
    ''' database in _constr, so the result does not depend on compId. Only the id and
    ''' CommitteeDesignation columns are requested.
    ''' </summary>
    Public Function GetDesigData() As DataSet
        Dim com As OleDbCommand

        Dim ds As New DataSet
        Dim query As New ArrayList
        Dim tbl As New ArrayList
        Dim CON As New ConClass(DBOrganisation)
        Try
            If CON.Open = True Then
                query.Add("id,CommitteeDesignation")
                tbl.Add("tblCommitteeDesg")
                com = New OleDbCommand
                com.CommandType = CommandType.Text
                ds = CON.GetDataSet(com, query, tbl)
            End If
        Catch ex As Exception
        Finally
            CON.Close()
            com = Nothing
            CON = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Only the ID and FYear columns of tblMeeting are read from the company database. The empty
    ''' DataSet is returned if the connection does not open.
    ''' </summary>
    Public Function GetDataBoardMeeting() As DataSet
        Dim com As OleDbCommand
        Dim CONVO23ACDB As New ConClass(_constr)
        Dim ds_Query As New DataSet
        Dim query As New ArrayList
        Dim tbl As New ArrayList
        Try
            If CONVO23ACDB.Open = True Then
                com = New OleDbCommand
                query.Add("ID,FYear")
                tbl.Add("tblMeeting")
                com.CommandType = CommandType.Text
                ds_Query = CONVO23ACDB.GetDataSet(com, query, tbl)
            End If
        Catch ex As Exception
        Finally
            Dim flag As Boolean = CONVO23ACDB.Close()
            com = Nothing
            CONVO23ACDB = Nothing
        End Try
        Return ds_Query
    End Function
End Class
