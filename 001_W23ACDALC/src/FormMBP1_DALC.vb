' Saves, reads and deletes one company's form records in that company's Access database: a header
' row in tbl_FormMbp1_2 with detail rows in tbl_FormMBP1 that point back to it through FlagN1. The
' constructor registers the connection name, and each method then builds its own ConClass from
' that name, opens it, and closes it in Finally. No connection is held between calls. Insert and
' DeleteRec run inside a transaction and report their outcome through the Message of the
' BrasatiaException passed ByRef; whether they commit or roll back depends only on that message.
' The readers return DataSets whose table names the callers read by.
Imports BrasatiaException
Imports W23ACEntity
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Public Class FormMBP1_DALC
    Implements IDisposable
    ''' <summary>
    ''' Connection name registered with ConClass by the constructor, built as DBComp &amp; company
    ''' id &amp; AcExtension; every method passes it to a new ConClass.
    ''' </summary>
    Dim strConnection As String
    ''' <summary>
    ''' Holds the caller's exception object during Insert and DeleteRec so Finally can read the
    ''' Message that decides commit or rollback.
    ''' </summary>
    Private webexception As BrasatiaException.BrasatiaException
    Dim disposed As Boolean = False 'To detect redundant calls
    ''' <summary>
    ''' Registers the company's database with ConClass under the same name stored in strConnection.
    ''' For CompID 12 the name is DatabaseSetup.DBComp &amp; "12" &amp; ModuleConstants.AcExtension.
    ''' </summary>
    Sub New(ByVal CompID As Integer)

        Dim bln_con As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, ModuleConstants.DBServer, DatabaseSetup.DBCompPwd, _
                                        DatabaseSetup.DBComp & CompID & ModuleConstants.AcExtension)
        strConnection = DatabaseSetup.DBComp & CompID & ModuleConstants.AcExtension

    End Sub
    ''' <summary>
    ''' Only records that disposal happened; there is nothing to release because no connection
    ''' outlives a method call.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposed = False Then
        End If
        disposed = True

    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose

        Dispose(True)
        GC.SuppressFinalize(Me)

    End Sub
    ''' <summary>
    ''' Saves one header and its detail rows as a single transaction. It first deletes the detail
    ''' IDs in arr_RowsDeleted, then inserts or updates the header, then writes each detail with
    ''' FlagN1 set to the header's ID. Example: deleted {5, 9}, a header with ID 0 that gets new ID
    ''' 42, and details with IDs 0 and 7. Rows 5 and 9 are deleted, the first detail is inserted and
    ''' detail 7 is updated, both with FlagN1 42. The commit happens only if Message still equals
    ''' ConIntRecordCreated at the end. The id is returned either way.
    ''' </summary>
    Public Function Insert(ByVal alist_FormMBP1 As ArrayList, ByVal alist_FormMBP1_2 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal arr_RowsDeleted As ArrayList) As Integer
        Dim id As Integer
        Dim conn_AC As New ConClass(strConnection)
        Dim comand_mdb As OleDbCommand
        Dim objFormBP1 As FormMBP1
        Dim objFormMBP1_2 As FormMBP1_2
        Dim ok_Flag As Boolean = True
        ' Aliases the caller's object, so every Message set below is seen by the caller through
        ' the ByRef argument.
        Me.webexception = webexception
        Try
            ' If the connection doesn't open, nothing below sets Message, so Finally commits or
            ' rolls back according to the message the caller passed in.
            If conn_AC.Open() = True Then
                If conn_AC.BeginTransaction = True Then
                    Me.webexception = webexception
                    ' The enumerator over detail rows is taken before the header is saved and is
                    ' consumed by whichever branch runs.
                    Dim en As IEnumerator = alist_FormMBP1.GetEnumerator
                    Dim add_pack As Integer = 0

                    comand_mdb = New OleDbCommand
                    'checking the arr_RowsDeleted for deletion
                    If Not arr_RowsDeleted Is Nothing AndAlso arr_RowsDeleted.Count > 0 Then
                        For i As Integer = 0 To arr_RowsDeleted.Count - 1
                            Dim strQry As String = "Delete from tbl_FormMBP1 where ID = " & arr_RowsDeleted.Item(i)
                            comand_mdb.CommandType = CommandType.Text
                            comand_mdb.CommandText = strQry.ToString
                            conn_AC.ExecuteNonQuery(comand_mdb)
                        Next
                    End If
                    ' Only the first element is used as the header. An empty list throws here,
                    ' which the Catch turns into ConFormSaveError and a rollback.
                    objFormMBP1_2 = DirectCast(alist_FormMBP1_2.Item(0), FormMBP1_2)
                    ' ID 0 marks a header that doesn't exist yet; any other value is updated in
                    ' place and keeps its ID.
                    If objFormMBP1_2.ID = 0 Then 'Insert
                        comand_mdb = New OleDbCommand

                        If DatabaseSetup.GetInsertQuery(objFormMBP1_2, comand_mdb, "tbl_FormMbp1_2") = True Then
                            If conn_AC.ExecuteNonQuery(comand_mdb) > 0 Then
                                ' The new key is read through the same connection and transaction
                                ' that inserted the row, before anything is committed.
                                id = DatabaseSetup.GetNewInsertedID(conn_AC, "tbl_FormMbp1_2")
                                If id > 0 Then
                                    Me.webexception.Message = WcModuleConst.ConIntRecordCreated
                                    ' With no detail rows the loop does nothing, and the header's
                                    ' ConIntRecordCreated message alone lets the transaction
                                    ' commit.
                                    While en.MoveNext
                                        objFormBP1 = DirectCast(en.Current, FormMBP1)
                                        If objFormBP1.ID = 0 Then
                                            comand_mdb = New OleDbCommand
                                            ' Links each detail to its header whether it is new or
                                            ' existing, so a detail can end up under the header
                                            ' being saved.
                                            objFormBP1.FlagN1 = id
                                            If DatabaseSetup.GetInsertQuery(objFormBP1, comand_mdb, "tbl_FormMBP1") = True Then
                                                If conn_AC.ExecuteNonQuery(comand_mdb) > 0 Then
                                                    Me.webexception.Message = WcModuleConst.ConIntRecordCreated
                                                Else
                                                    Me.webexception.Message = ConFormSaveError

                                                    Exit While
                                                End If
                                            Else
                                                Me.webexception.Message = ConFormSaveError
                                                Exit While
                                            End If
                                        Else
                                            comand_mdb = New OleDbCommand
                                            objFormBP1.FlagN1 = id
                                            If DatabaseSetup.GetUpdateQuery(objFormBP1, comand_mdb, "tbl_FormMBP1") = True Then
                                                If conn_AC.ExecuteNonQuery(comand_mdb) > 0 Then
                                                    Me.webexception.Message = WcModuleConst.ConIntRecordCreated
                                                Else
                                                    Me.webexception.Message = ConFormSaveError
                                                    Exit While
                                                End If
                                            Else
                                                Me.webexception.Message = ConFormSaveError
                                                Exit While
                                            End If

                                        End If
                                        ' Saving moves to the next detail only while the message
                                        ' isn't ConFormSaveError. The first failed detail ends the
                                        ' loop and leads to rollback.
                                        If Me.webexception.Message <> ConFormSaveError Then
                                            Continue While
                                        Else
                                            Exit While
                                        End If

                                    End While

                                End If
                            Else
                                Me.webexception.Message = ConFormSaveError
                            End If
                        Else
                            Me.webexception.Message = ConFormSaveError
                        End If


                    Else 'Update
                        comand_mdb = New OleDbCommand
                        ' Same flow as the insert branch, except the header's existing ID is used
                        ' instead of asking the database for a new one.
                        If DatabaseSetup.GetUpdateQuery(objFormMBP1_2, comand_mdb, "tbl_FormMbp1_2") = True Then
                            If conn_AC.ExecuteNonQuery(comand_mdb) > 0 Then
                                id = CInt(objFormMBP1_2.ID)
                                If id > 0 Then
                                    Me.webexception.Message = WcModuleConst.ConIntRecordCreated
                                    While en.MoveNext
                                        objFormBP1 = DirectCast(en.Current, FormMBP1)
                                        If objFormBP1.ID = 0 Then
                                            comand_mdb = New OleDbCommand
                                            objFormBP1.FlagN1 = id
                                            If DatabaseSetup.GetInsertQuery(objFormBP1, comand_mdb, "tbl_FormMBP1") = True Then
                                                If conn_AC.ExecuteNonQuery(comand_mdb) > 0 Then
                                                    Me.webexception.Message = WcModuleConst.ConIntRecordCreated
                                                Else
                                                    Me.webexception.Message = ConFormSaveError

                                                    Exit While
                                                End If
                                            Else
                                                Me.webexception.Message = ConFormSaveError
                                                Exit While
                                            End If
                                        Else
                                            comand_mdb = New OleDbCommand
                                            objFormBP1.FlagN1 = id
                                            If DatabaseSetup.GetUpdateQuery(objFormBP1, comand_mdb, "tbl_FormMBP1") = True Then
                                                If conn_AC.ExecuteNonQuery(comand_mdb) > 0 Then
                                                    Me.webexception.Message = WcModuleConst.ConIntRecordCreated
                                                Else
                                                    Me.webexception.Message = ConFormSaveError
                                                    Exit While
                                                End If
                                            Else
                                                Me.webexception.Message = ConFormSaveError
                                                Exit While
                                            End If

                                        End If
                                        If Me.webexception.Message <> ConFormSaveError Then
                                            Continue While
                                        Else
                                            Exit While
                                        End If

                                    End While

                                End If
                            Else
                                Me.webexception.Message = ConFormSaveError
                            End If
                        Else
                            Me.webexception.Message = ConFormSaveError
                        End If
                    End If

                Else
                    Me.webexception.Message = ConFormSaveError
                End If

            End If

        Catch ex As Exception

            ' Any exception, including a failed cast or Item(0) on an empty list, becomes
            ' ConFormSaveError and so causes a rollback.
            Me.webexception.Message = ConFormSaveError
        Finally
            ' The single decision point: an exact match with ConIntRecordCreated commits, and any
            ' other message rolls back and clears ok_Flag.
            If Me.webexception.Message = WcModuleConst.ConIntRecordCreated Then
                Dim bln_commit As Boolean = conn_AC.Commit
            Else
                Dim bln_rollback As Boolean = conn_AC.RollBack
                ok_Flag = False
            End If

            conn_AC.Close()
            conn_AC = Nothing

        End Try
        Return id
    End Function
    ''' <summary>
    ''' Returns the headers whose Flag_n2 equals FYear as table "tbl_FormMbp1_2". An unopened
    ''' connection gives an empty DataSet, and exceptions are rethrown after Finally closes the
    ''' connection.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer) As DataSet
        Dim ds As New DataSet
        Dim conn_Ac As New ConClass(strConnection)
        Dim String_tables As New ArrayList
        Dim String_values As New ArrayList
        Dim comands_mdb As OleDbCommand
        Try
            If conn_Ac.Open = True Then

                comands_mdb = New OleDbCommand
                ' Each entry in String_tables is paired by position with the table name at the
                ' same index in String_values.
                String_tables.Add("select * from tbl_FormMbp1_2 Where Flag_n2= " & FYear & " ")
                String_values.Add("tbl_FormMbp1_2")

                comands_mdb.CommandType = CommandType.Text
                ds = conn_Ac.GetDataSet(comands_mdb, String_tables, String_values)
            End If
        Catch ex As Exception
            Throw
        Finally
            conn_Ac.Close()
            comands_mdb = Nothing
            conn_Ac = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Returns the detail rows belonging to header ID_tbl2, matched through FlagN1, as table
    ''' "tbl_FormMBP1".
    ''' </summary>
    Public Function GetDataFormMBP1(ByVal _frmType As String, ByVal ID_tbl2 As Integer) As DataSet
        Dim ds As New DataSet
        Dim conn_Ac As New ConClass(strConnection)
        Dim String_tables As New ArrayList
        Dim String_values As New ArrayList
        Dim comands_mdb As OleDbCommand
        Try
            If conn_Ac.Open = True Then
                comands_mdb = New OleDbCommand
                String_tables.Add("select * from tbl_FormMbp1 Where FlagN1= " & ID_tbl2)
                String_values.Add("tbl_FormMBP1")


                comands_mdb.CommandType = CommandType.Text
                ds = conn_Ac.GetDataSet(comands_mdb, String_tables, String_values)
            End If
        Catch ex As Exception
            Throw
        Finally
            Dim bln_close_con As Boolean = conn_Ac.Close
            comands_mdb = Nothing
            conn_Ac = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Returns True when at least one header has Flag_n2 equal to FYear. Returns False when none
    ''' does or the connection doesn't open.
    ''' </summary>
    Public Function CheckRecordExist(ByVal FYear As Integer) As Boolean
        Dim conn_Ac As New ConClass(strConnection)
        Dim comands_mdb As OleDbCommand
        Dim boln As Boolean = False
        Try
            If conn_Ac.Open = True Then


                comands_mdb = New OleDbCommand


                comands_mdb.CommandText = "select count(*) from tbl_FormMbp1_2 Where Flag_n2= " & FYear & " "


                ' The scalar count goes through Convert.ToString before CInt. Returning from
                ' inside Try still runs Finally, which closes the connection.
                If CInt(Convert.ToString(conn_Ac.ExecuteScalar(comands_mdb))) > 0 Then
                    Return True
                End If

            End If
        Catch ex As Exception
            Throw
        Finally
            Dim bln_close_con As Boolean = conn_Ac.Close
            comands_mdb = Nothing
            conn_Ac = Nothing
        End Try

        Return boln

    End Function

    ' Form 3B's figures (Comp_TEMP: total employees, their remuneration) for a company and year
    ' (every year's when none is given).
    Public Function GetComp_TEMP(ByVal CompId As Integer, Optional ByVal FYear As Integer = 0) As DataSet
        Dim ds As New DataSet
        Dim conn_Ac As New ConClass(strConnection)
        Try
            If conn_Ac.Open = True Then
                ' OLE DB binds "?" placeholders by position, so FYear is added twice: once for
                ' Fyear = ? and once for ? = 0. With FYear 0 the second test is true for every
                ' row, so all years are returned; with FYear 3 only rows whose Fyear is 3 are
                ' returned.
                Dim cmd As New OleDbCommand("select * from Comp_TEMP where CompanyId = ? and (Fyear = ? or ? = 0)")
                cmd.Parameters.Add(New OleDbParameter("CompanyId", CompId))
                cmd.Parameters.Add(New OleDbParameter("Fyear", FYear))
                cmd.Parameters.Add(New OleDbParameter("AnyYear", FYear))
                ' Exceptions are swallowed by the empty Catch, so a failure returns an empty
                ' DataSet rather than throwing.
                ds = conn_Ac.GetDataSet(cmd)
                ' The single result table is renamed so callers can find it as "Comp_TEMP".
                If ds.Tables.Count > 0 Then ds.Tables(0).TableName = "Comp_TEMP"
            End If
        Catch ex As Exception
        Finally
            conn_Ac.Close()
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Loads four result sets in one call: company details as "CompDtls", directors under the name
    ''' held in tblDIR_Directormas, the company master as "cb_ListOfCompanies", and
    ''' digital-signature row 1 as "ResponsibilityDtls".
    ''' </summary>
    Public Function GetDataDirector() As DataSet
        Dim ds As New DataSet
        Dim conn_Ac As New ConClass(strConnection)
        Dim String_tables As New ArrayList
        Dim String_values As New ArrayList
        Dim comands_mdb As OleDbCommand
        Try
            If conn_Ac.Open = True Then

                comands_mdb = New OleDbCommand

                ' This list mixes bare table names with select statements; each entry is still
                ' paired by index with a result name.
                String_tables.Add("tbl_CompDtls")
                String_values.Add("CompDtls")
                String_tables.Add("tbl_Directors")
                String_values.Add(tblDIR_Directormas)

                String_tables.Add("select * from tbl_CMP_Master ")
                String_values.Add("cb_ListOfCompanies")
                String_tables.Add("select * from tbl_DigiSignatureDtls Where ID = 1")
                String_values.Add("ResponsibilityDtls")

                comands_mdb.CommandType = CommandType.Text
                ds = conn_Ac.GetDataSet(comands_mdb, String_tables, String_values)
            End If
        Catch ex As Exception
            Throw
        Finally
            Dim bln_close_con As Boolean = conn_Ac.Close
            comands_mdb = Nothing
            conn_Ac = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns the same detail rows as GetDataFormMBP1: rows of tbl_FormMBP1 whose FlagN1 equals
    ''' id.
    ''' </summary>
    Public Function Getdatadirchange(ByVal id As Integer) As DataSet
        Dim ds As New DataSet
        Dim conn_Ac As New ConClass(strConnection)
        Dim String_tables As New ArrayList
        Dim String_values As New ArrayList
        Dim comands_mdb As OleDbCommand
        Try
            If conn_Ac.Open = True Then


                comands_mdb = New OleDbCommand

                String_tables.Add("select * from tbl_FormMBP1 Where FlagN1=" & id & " ")
                String_values.Add("tbl_FormMBP1")

                comands_mdb.CommandType = CommandType.Text
                ds = conn_Ac.GetDataSet(comands_mdb, String_tables, String_values)
            End If
        Catch ex As Exception
            Throw
        Finally
            conn_Ac.Close()

            comands_mdb = Nothing
            conn_Ac = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Loads five result sets for one year and header: the company master, the year's headers
    ''' filtered on two fixed FIa_S and Fie_S texts as "LoanInsertDetails" and "ResponsibilityDtls",
    ''' the header with ID ID_tbl2, and that header's detail rows.
    ''' </summary>
    Public Function GetData_FormMBP1_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer) As DataSet
        Dim ds As New DataSet
        Dim conn_Ac As New ConClass(strConnection)
        Dim String_tables As New ArrayList
        Dim String_values As New ArrayList
        Dim comands_mdb As OleDbCommand
        Try
            If conn_Ac.Open = True Then
                comands_mdb = New OleDbCommand

                String_tables.Add("select * from tbl_CMP_Master ")
                String_values.Add("cb_ListOfCompanies")
                String_tables.Add("select * from tbl_FormMbp1_2 Where Flag_n2= " & FYear & " and FIa_S='Transaction with directors (Loans)'")
                String_values.Add("LoanInsertDetails")
                String_tables.Add("select * from tbl_FormMbp1_2 Where Flag_n2= " & FYear & " and Fie_S='Transaction with directors (Transfer for Effect)'")
                String_values.Add("ResponsibilityDtls")


                String_tables.Add("select * from tbl_FormMbp1_2 Where ID= " & ID_tbl2)
                String_values.Add("tbl_FormMbp1_2")
                String_tables.Add("select * from tbl_FormMbp1 Where FlagN1= " & ID_tbl2)
                String_values.Add("tbl_FormMBP1")

                comands_mdb.CommandType = CommandType.Text
                ds = conn_Ac.GetDataSet(comands_mdb, String_tables, String_values)
            End If
        Catch ex As Exception
            Throw
        Finally
            Dim bln_close_con As Boolean = conn_Ac.Close
            comands_mdb = Nothing
            conn_Ac = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Deletes a header and its detail rows in one transaction, and returns True only if the commit
    ''' path was taken.
    ''' </summary>
    Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim conn_AC As New ConClass(strConnection)
        Dim comand_mdb As OleDbCommand

        Try
            Me.webexception = webexception


            If conn_AC.Open() = True Then


                'deleting from tbl_FormMbp1_2
                If conn_AC.BeginTransaction = True Then


                    comand_mdb = New OleDbCommand
                    comand_mdb.CommandType = CommandType.Text
                    comand_mdb.CommandText = "Delete from tbl_FormMbp1_2 Where ID = " & id
                    ' Detail rows are removed only when the header delete hit at least one row.
                    ' When no header has this id, Message isn't set, so Finally rolls back unless
                    ' the caller's message already said deleted.
                    If conn_AC.ExecuteNonQuery(comand_mdb) > 0 Then
                        'deleting from tbl_FormMBP1
                        comand_mdb.CommandType = CommandType.Text
                        comand_mdb.CommandText = "Delete from tbl_FormMBP1 Where FlagN1 = " & id
                        ' The check is >= 0, so a header with no detail rows still counts as
                        ' deleted.
                        If conn_AC.ExecuteNonQuery(comand_mdb) >= 0 Then

                            Me.webexception.Message = WcModuleConst.ConIntRecordDeleted
                        Else
                            Me.webexception.Message = WcModuleConst.ConIntRecordExist

                        End If
                    End If
                Else
                    Me.webexception.Message = WcModuleConst.ConIntRecordExist
                End If

            End If
        Catch ex As Exception
            Me.webexception.Message = WcModuleConst.ConIntRecordExist
        Finally
            If Me.webexception.Message = WcModuleConst.ConIntRecordDeleted Then
                Dim bln_commit As Boolean = conn_AC.Commit
            Else
                Dim bln_rollback As Boolean = conn_AC.RollBack
            End If
            Dim bln_close_con As Boolean = conn_AC.Close
            comand_mdb = Nothing
            conn_AC = Nothing
        End Try

        ' The return is derived from the same message test Finally used, so True always matches a
        ' commit.
        Return Me.webexception.Message = WcModuleConst.ConIntRecordDeleted
    End Function

End Class
