Imports W23ACEntity
Imports BrasatiaException
Imports System.Data.OleDb
''' <summary>
''' Manages auditors in one company's Access database. An auditor is stored as an AuditorMaster row
''' plus an Address row, joined by an AuditorAddress link row. Insert creates all three inside one
''' transaction. Update changes the first two. The Get methods read them back, and the Check methods
''' test whether a display name is already in use.
''' </summary>
Public Class AuditorMaster
    Implements IDisposable
    ''' <summary>
    ''' Holds only the company database file name, DBComp followed by the company id and ".mdb", and
    ''' ConClass opens that file.
    ''' </summary>
    Dim ConString As String
    ''' <summary>
    ''' Insert and Update point this at the caller's ByRef exception object. The "DBOK" or "DBERR"
    ''' written here is therefore what the caller sees.
    ''' </summary>
    Dim objWebException As BrasatiaException.BrasatiaException

#Region " Constructor"
    Sub New(ByVal CompID As Integer)
        Dim db As Boolean
        ' Registers the company database with ConClass, using the shared path and passwords, so
        ' the later ConClass(ConString) calls can open it.
        db = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBPwd, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp + Convert.ToString(CompID) + ".mdb")
        ConString = DatabaseSetup.DBComp + CompID.ToString + ".mdb"
    End Sub
#End Region

#Region "Implementation of IDisposable interface - not required for our application"
    Private IsDisposed As Boolean
    ''' <summary>
    ''' No connection outlives a method call, so there is nothing to release. Disposing only records
    ''' the flag.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.IsDisposed Then

        End If
        Me.IsDisposed = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        ' Take yourself off of the finalization queue to prevent 'Finalize' being called.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "Insert operation"
    ''' <summary>
    ''' This function add an auditor master
    ''' </summary>
    ''' <param name="alist_AuditMaster"></param>
    ''' <param name="webexception"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Insert(ByVal alist_AuditMaster As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' The list must hold groups of three in this order: W23ACEntity.AuditorMaster, Address,
        ' AuditorAddress. For each group it inserts the auditor and reads back the new auditor id.
        ' It then inserts the address and reads back its id. Last, it inserts the link row
        ' carrying both ids. Every group shares one transaction, so any failure rolls back all
        ' groups, including those already inserted.
        Dim OleDbCmd As OleDbCommand
        Dim objConnection As New ConClass(ConString)
        Dim j, i As Integer
        Dim ret As Boolean
        Dim auditmast As W23ACEntity.AuditorMaster
        Dim addr As Address
        Dim audaddr As AuditorAddress

        ret = False
        objWebException = webexception
        Try
            ' j is the read position in the list and moves forward one item per insert. The loop
            ' counter i only limits the number of groups.
            j = 0
            If objConnection.Open Then
                If objConnection.BeginTransaction Then
                    For i = 0 To (CInt(alist_AuditMaster.Count / 3)) - 1
                        ' The guard stops reads past the end of the list. When it fails, auditmast
                        ' keeps the object it already held.
                        If j < alist_AuditMaster.Count Then
                            auditmast = alist_AuditMaster.Item(j)
                            j = j + 1
                        End If
                        OleDbCmd = New OleDbCommand
                        If DatabaseSetup.GetInsertQuery(auditmast, OleDbCmd, "AuditorMaster") Then
                            If objConnection.ExecuteNonQuery(OleDbCmd) > 0 Then
                                Dim last_auditmast_id As Integer
                                ' objConnection is passed in so the id lookup runs on the same
                                ' connection as the uncommitted insert.
                                last_auditmast_id = DatabaseSetup.GetNewInsertedID(objConnection, "AuditorMaster")

                                ' A new id of 0 or less is treated as a failed insert. The address
                                ' step is then skipped and the transaction ends with DBERR.
                                If last_auditmast_id > 0 Then
                                    If j < alist_AuditMaster.Count Then
                                        addr = alist_AuditMaster.Item(j)
                                        j = j + 1
                                    End If
                                    OleDbCmd = New OleDbCommand
                                    If DatabaseSetup.GetInsertQuery(addr, OleDbCmd, "Address") Then
                                        If objConnection.ExecuteNonQuery(OleDbCmd) > 0 Then

                                            Dim last_addr_id As Integer
                                            last_addr_id = DatabaseSetup.GetNewInsertedID(objConnection, "Address")
                                            If last_addr_id > 0 Then
                                                If j < alist_AuditMaster.Count Then
                                                    audaddr = alist_AuditMaster.Item(j)
                                                    j = j + 1
                                                End If
                                                ' These assignments replace any ids the caller put
                                                ' on the link object with the two keys just created.
                                                ' The third item of each group therefore needs no
                                                ' ids of its own.
                                                audaddr.AuditorMasterId = last_auditmast_id
                                                audaddr.AddressID = last_addr_id
                                                OleDbCmd = New OleDbCommand
                                                If DatabaseSetup.GetInsertQuery(audaddr, OleDbCmd, "AuditorAddress") Then
                                                    If objConnection.ExecuteNonQuery(OleDbCmd) > 0 Then
                                                        ' DBOK is only set after all three inserts of a
                                                        ' group have succeeded. A failure in a later group
                                                        ' overwrites it with DBERR, and the whole batch
                                                        ' rolls back.
                                                        objWebException.Message = Convert.ToString("DBOK")
                                                    Else
                                                        objWebException.Message = Convert.ToString("DBERR")
                                                        Exit For
                                                    End If
                                                Else
                                                    objWebException.Message = Convert.ToString("DBERR")
                                                    Exit For
                                                End If
                                            Else
                                                objWebException.Message = Convert.ToString("DBERR")
                                                Exit For
                                            End If
                                        Else
                                            objWebException.Message = Convert.ToString("DBERR")
                                            Exit For
                                        End If
                                    Else
                                        objWebException.Message = Convert.ToString("DBERR")
                                        Exit For
                                    End If
                                Else
                                    objWebException.Message = Convert.ToString("DBERR")
                                    Exit For
                                End If
                            Else
                                objWebException.Message = Convert.ToString("DBERR")
                                Exit For
                            End If
                        Else
                            objWebException.Message = Convert.ToString("DBERR")
                            Exit For
                        End If
                    Next
                Else
                    ' No transaction could be started, so DBERR is set and nothing is written.
                    objWebException.Message = Convert.ToString("DBERR")
                End If
            End If
        Catch ex As Exception
            objWebException.Message = Convert.ToString("DBERR")
        Finally
            ' An exception sets DBERR, so a group that throws midway rolls back the whole batch.
            If objWebException.Message = "DBOK" Then
                ret = objConnection.Commit()
            Else
                objConnection.RollBack()
                ret = False
            End If
            objConnection.Close()
            objConnection = Nothing
            OleDbCmd = Nothing
        End Try
        Return ret
    End Function
#End Region

#Region "Get Data operation"
    ''' <summary>
    ''' This function retrieves the Auditor Master data and populates in to the dataset object
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetAllAuditordetail() As DataSet
        ' Loads every AuditorMaster, Address and AuditorAddress row into one DataSet. Each table
        ' keeps its source table's name, so callers join auditors to addresses through the ids in
        ' AuditorAddress. On any error the empty DataSet is returned.
        Dim OleDbCmd As OleDbCommand
        Dim objConnection As New ConClass(ConString)
        Dim dset As New DataSet
        Dim alst_ParamSQL As New ArrayList
        Dim alst_ParamTables As New ArrayList

        Try
            If objConnection.Open Then
                OleDbCmd = New OleDbCommand
                alst_ParamSQL.Add("SELECT * FROM AuditorMaster")
                alst_ParamTables.Add("AuditorMaster")
                alst_ParamSQL.Add("SELECT * FROM Address")
                alst_ParamTables.Add("Address")
                alst_ParamSQL.Add("SELECT * FROM AuditorAddress")
                alst_ParamTables.Add("AuditorAddress")
                OleDbCmd.CommandType = 1
                dset = objConnection.GetDataSet(OleDbCmd, alst_ParamSQL, alst_ParamTables)
            End If
        Catch ex As Exception
        Finally
            objConnection.Close()
            OleDbCmd = Nothing
            objConnection = Nothing
        End Try
        Return dset
    End Function

#End Region

#Region "Get Data Auditor list operation"
    ''' <summary>
    ''' The function retrieves all the Auditor lists from the database
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDataAuditor() As DataSet
        ' Returns only AuditorMaster, sorted A to Z by display_name, for use as a picker list. On
        ' error the result is the empty DataSet.
        Dim OleDbCmd As OleDbCommand
        Dim objConnection As New ConClass(ConString)
        Dim dset As New DataSet
        Dim alst_ParamSQL As New ArrayList
        Dim alst_ParamTables As New ArrayList

        Try
            If objConnection.Open Then
                OleDbCmd = New OleDbCommand
                alst_ParamSQL.Add("SELECT * FROM AuditorMaster ORDER BY display_name ASC")
                alst_ParamTables.Add("AuditorMaster")
                OleDbCmd.CommandType = 1
                dset = objConnection.GetDataSet(OleDbCmd, alst_ParamSQL, alst_ParamTables)
            End If
        Catch ex As Exception
        Finally
            objConnection.Close()
            OleDbCmd = Nothing
            objConnection = Nothing
        End Try
        Return dset
    End Function
#End Region

#Region "Get Data() Methods"
    ''' <summary>
    ''' get data with auditor id
    ''' </summary>
    ''' <param name="Audit_id"></param>
    ''' <returns>Dataset</returns>
    ''' <remarks></remarks>
    Public Function GetDetail(ByVal Audit_id As Integer) As DataSet
        ' Audit_id is an Integer and is concatenated straight into both queries. The second query
        ' gets the auditor's addresses by finding the address ids linked to this auditor in
        ' AuditorAddress.
        Dim OleDbCmd As OleDbCommand
        Dim objConnection As New ConClass(ConString)
        Dim dset As New DataSet
        Dim alst_ParamSQL As New ArrayList
        Dim alst_ParamTables As New ArrayList

        Try
            If objConnection.Open Then
                OleDbCmd = New OleDbCommand
                alst_ParamSQL.Add("SELECT * FROM AuditorMaster WHERE id=" & Audit_id)
                alst_ParamTables.Add("AuditorMaster")
                alst_ParamSQL.Add("SELECT *  FROM Address WHERE id IN (SELECT  address_id FROM AuditorAddress WHERE auditor_id = " & Audit_id & ")")
                ' The Address rows are stored under the table name "AuditorAddress", so callers
                ' must look them up by that name and not by "Address".
                alst_ParamTables.Add("AuditorAddress")
                OleDbCmd.CommandType = 1
                dset = objConnection.GetDataSet(OleDbCmd, alst_ParamSQL, alst_ParamTables)
            End If
        Catch ex As Exception
        Finally
            objConnection.Close()
            OleDbCmd = Nothing
            objConnection = Nothing
        End Try
        Return dset
    End Function
#End Region

#Region "Update operation"
    ''' <summary>
    ''' This function modify an auditor master
    ''' </summary>
    ''' <param name="alist_Auditor"></param>
    ''' <param name="webexception"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Update(ByVal alist_Auditor As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        ' Expects the W23ACEntity.AuditorMaster at index 0 and its Address at index 1. Both are
        ' updated by their own keys in one transaction, and the AuditorAddress link is left as it
        ' is. If either update touches no rows, the Message becomes DBERR and both changes roll
        ' back.
        Dim OleDbCmd As OleDbCommand
        Dim objConnection As New ConClass(ConString)
        Dim aud As W23ACEntity.AuditorMaster
        Dim addr As W23ACEntity.Address
        Dim ret As Boolean
        ret = False
        objWebException = webexception

        Try
            If objConnection.Open Then
                If objConnection.BeginTransaction Then
                    aud = alist_Auditor.Item(0)
                    OleDbCmd = New OleDbCommand
                    'For Update function
                    If DatabaseSetup.GetUpdateQuery(aud, OleDbCmd, "AuditorMaster") Then
                        If objConnection.ExecuteNonQuery(OleDbCmd) > 0 Then
                            ' The address is only read and updated after the auditor update has
                            ' changed at least one row.
                            addr = alist_Auditor.Item(1)
                            OleDbCmd = New OleDbCommand
                            'For Update function
                            If DatabaseSetup.GetUpdateQuery(addr, OleDbCmd, "Address") Then
                                If objConnection.ExecuteNonQuery(OleDbCmd) > 0 Then
                                    objWebException.Message = Convert.ToString("DBOK")
                                Else
                                    objWebException.Message = Convert.ToString("DBERR")
                                End If
                            Else
                                objWebException.Message = Convert.ToString("DBERR")
                            End If
                        Else
                            objWebException.Message = Convert.ToString("DBERR")
                        End If
                    Else
                        objWebException.Message = Convert.ToString("DBERR")
                    End If
                Else
                    objWebException.Message = Convert.ToString("DBERR")
                End If
            Else
                objWebException.Message = Convert.ToString("DBERR")
            End If

        Catch ex As Exception
            objWebException.Message = Convert.ToString("DBERR")
        Finally
            ' Commits only when both updates reported rows. An exception sets DBERR and rolls back.
            If objWebException.Message = "DBOK" Then
                ret = objConnection.Commit()
            Else
                objConnection.RollBack()
                ret = False
            End If
            objConnection.Close()
            objConnection = Nothing
            OleDbCmd = Nothing
        End Try
        Return ret
    End Function
#End Region

#Region "Check Auditor Exist"

    Public Function CheckAuditorExist(ByVal DisplayName As String) As Boolean
        Dim OleDbCmd As OleDbCommand
        Dim objConnection As New ConClass(ConString)
        Dim Flag As Boolean

        Flag = False
        Try
            If objConnection.Open Then
                OleDbCmd = New OleDbCommand
                OleDbCmd.CommandType = 1
                OleDbCmd.CommandText = "SELECT Count(id) FROM AuditorMaster WHERE display_name = ?"
                OleDbCmd.Parameters.Add(DatabaseSetup.AddParameter("@display_name", DisplayName.Trim, OleDb.OleDbType.VarChar))
                ' ExecuteScalar returns the single Count(id) value, and any failure leaves Flag
                ' False.
                If objConnection.ExecuteScalar(OleDbCmd) > 0 Then
                    Flag = True
                End If
            End If
        Catch ex As Exception
        Finally
            objConnection.Close()
            objConnection = Nothing
            OleDbCmd = Nothing
        End Try
        Return Flag
    End Function

#End Region

#Region "Check Display Name"
    ''' <summary>
    ''' Checks whether another auditor already uses the display name
    ''' </summary>
    ''' <param name="DisplayName"></param>
    ''' <param name="Id"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckDnameExist(ByVal DisplayName As String, ByVal Id As Integer) As Boolean
        ' Like CheckAuditorExist, but it skips the row whose id is Id, so an auditor being edited
        ' does not clash with its own name. If row 5 alone is named "X", calling it with "X" and 5
        ' counts 0 and returns False, while calling it with 6 returns True.
        Dim OleDbCmd As OleDbCommand
        Dim objConnection As New ConClass(ConString)
        Dim Flag As Boolean

        Flag = False
        Try
            If objConnection.Open Then
                OleDbCmd = New OleDbCommand
                OleDbCmd.CommandType = 1
                OleDbCmd.CommandText = "SELECT count(id) FROM AuditorMaster WHERE display_name = '" + Replace(DisplayName.Trim, "'", "''") + "' and id<>" & Id & ""
                If objConnection.ExecuteScalar(OleDbCmd) > 0 Then
                    Flag = True
                End If
            End If
        Catch ex As Exception
        Finally
            objConnection.Close()
            objConnection = Nothing
            OleDbCmd = Nothing
        End Try
        Return Flag
    End Function
#End Region

#Region "Delete operation"
    ''' <summary>
    ''' This function completely delete the record from database table based on the sequence number of records
    ''' </summary>
    ''' <param name="id"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteRec(ByVal id As Integer) As Boolean
        ' Deletes one AuditorMaster row by id inside a transaction. This statement touches no
        ' Address or AuditorAddress rows. If the id matches nothing, the call returns False and
        ' rolls back.
        Dim OleDbCmd As OleDbCommand
        Dim blnDeleted As Boolean = False
        Dim objConnection As New ConClass(ConString)
        Try
            If objConnection.Open Then
                If objConnection.BeginTransaction Then
                    OleDbCmd = New OleDbCommand
                    OleDbCmd.CommandType = 1
                    OleDbCmd.CommandText = "DELETE * FROM AuditorMaster WHERE id=" & id
                    If objConnection.ExecuteNonQuery(OleDbCmd) > 0 Then
                        blnDeleted = True
                    Else
                        blnDeleted = False
                    End If
                End If
            End If
        Catch ex As Exception
            blnDeleted = False
        Finally
            If blnDeleted = True Then
                objConnection.Commit()
            Else
                objConnection.RollBack()
            End If
            objConnection.Close()
            OleDbCmd = Nothing
            objConnection = Nothing
        End Try
        Return blnDeleted
    End Function
#End Region

    ''' <summary>
    ''' Writes the auditors of an imported AOC-4 filing into AuditorFilingDetail, each row (auditor
    ''' name, SRN, opinion flag, willingness, difficulty, engagement partner, audit software name and
    ''' flags, date) linked to the auditor master row of that display name.
    ''' </summary>
    Public Function InsertFilingDetails(ByVal rows As ArrayList) As Boolean
        Dim con As New ConClass(ConString)
        Dim ok As Boolean = False
        Try
            If con.Open() AndAlso con.BeginTransaction() Then
                ok = True
                For Each values As Object() In rows
                    Dim cmd As New OleDbCommand("INSERT INTO [AuditorFilingDetail] ([AuditorMasId], [AuditorName], [SRN], [FlagAud], [WillThisYear], [DiffDesc], [EngagementName], [SoftwareName], [FlagSoftware], [FlagOpnEcn1], [FlagOpnEcn2], [DateOpnEcn1]) VALUES ((SELECT MAX([id]) FROM [AuditorMaster] WHERE [display_name] = ?), ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)")
                    cmd.Parameters.AddWithValue("@Name", values(0))
                    For Each v As Object In values
                        cmd.Parameters.AddWithValue("@V", If(v, ""))
                    Next
                    If con.ExecuteNonQuery(cmd) <= 0 Then ok = False : Exit For
                Next
            End If
        Catch ex As Exception
            ok = False
        Finally
            If ok Then ok = con.Commit() Else con.RollBack()
            con.Close()
        End Try
        Return ok
    End Function
End Class
