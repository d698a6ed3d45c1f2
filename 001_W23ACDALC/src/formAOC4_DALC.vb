Imports RegistrationCommn.FILE_23AC
Imports W23ACEntity
Imports System.Data
Imports System.Data.OleDb
Public Class formAOC4_DALC
    Implements IDisposable
#Region " Class Member Declarations "
    ''' <summary>
    ''' Holds only the per-company database file name (DBComp followed by the company id and
    ''' ".mdb"), not a full connection string; every method passes it to a fresh ConClass, so no
    ''' connection stays open between calls.
    ''' </summary>
    Private connStr As String
    ''' <summary>
    ''' Set from the caller's webexception argument at the start of each write method; its
    ''' Message is then set to "OK" or "Error" after each statement and read in the Finally
    ''' block to choose commit or rollback.
    ''' </summary>
    Private webEx As BrasatiaException.BrasatiaException
    Private disposed As Boolean = False
#End Region
#Region " Constructor and Destructor "
    ''' <summary>
    ''' Registers the company's Access file with ConClass under the "FILE_23AC" key, using the
    ''' shared database path and password, before any method here opens it. For CompID 7 both
    ''' calls use the file name DBComp &amp; "7.mdb".
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "FILE_23AC", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        connStr = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub
    ''' <summary>
    ''' Only sets the disposed flag. The class keeps no open connection or command between
    ''' calls, because each method closes its own ConClass in a Finally block.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub
    Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Call OverLoad sub Dispose.
        Dispose(True)
        ' Prevent Finalize from being called.
        ' Since everything has been explicitly
        ' freed, Finalize is uneccesary.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#Region " Insert "
    ''' <returns>True or False</returns>
    Public Function Insert(ByVal alist_Formaoc4 As ArrayList, ByVal alist_FrmAoc4 As ArrayList, ByVal alistAoc4Ex As ArrayList, ByVal alistAoc4ex1 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' A new connection object per call; the transaction it begins covers every statement
        ' for all four lists, so they are committed or rolled back together.
        Dim conObj As New ConClass(connStr)
        Dim Comm As OleDbCommand
        Dim frmobj As Form_AOC4
        Dim FrmEx As Frm_AOC4Ex
        Dim Ex As Aoc4Party
        Dim Ext As AocPartyTras
        Dim isInserted As Boolean = False
        webEx = webexception
        Try
            ' If Open or BeginTransaction returns False, no rows are written. The Finally
            ' block still runs and chooses between Commit and RollBack from whatever Message
            ' holds.
            If conObj.Open Then
                If conObj.BeginTransaction() Then
                    ' Lists are written in a fixed order: Form_AOC4 rows first, then
                    ' Frm_AOC4Ex, Aoc4Party and AocPartyTras. These are the tables that
                    ' GetData joins by financial year and id.
                    For Each frmobj In alist_Formaoc4
                        ' An Id of 0 marks a row not yet stored, so an INSERT is built. Any
                        ' other Id is treated as an existing row and an UPDATE is built
                        ' against the named table.
                        If frmobj.Id = 0 Then
                            Comm = New OleDbCommand
                            ' GetInsertQuery fills Comm from the entity's values for the given
                            ' table and returns False if it cannot. In that case the row is
                            ' marked as an error and the loop stops at once.
                            If DatabaseSetup.GetInsertQuery(frmobj, Comm, "Form_AOC4") Then
                                If conObj.ExecuteNonQuery(Comm) > 0 Then
                                    webEx.Message = "OK"
                                Else
                                    webEx.Message = "Error"
                                End If
                            Else
                                webEx.Message = "Error"
                                Exit For
                            End If
                        Else
                            Comm = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(frmobj, Comm, "Form_AOC4") Then
                                If conObj.ExecuteNonQuery(Comm) > 0 Then
                                    webEx.Message = "OK"
                                Else
                                    webEx.Message = "Error"
                                    Exit For
                                End If
                            End If
                        End If
                        ' Stops this list on the first failing row so that no more rows from
                        ' it are written.
                        If webEx.Message = "Error" Then
                            Exit For
                        End If
                    Next
                    ' A failed list ends the writing here, so a later list's "OK" cannot hide
                    ' the failure from the commit in Finally.
                    If webEx.Message = "Error" Then Exit Try
                    ' Frm_AOC4Ex rows follow the same rule: Id 0 means insert, anything else
                    ' means update.
                    For Each FrmEx In alist_FrmAoc4
                        If FrmEx.Id = 0 Then
                            Comm = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(FrmEx, Comm, "Frm_AOC4Ex") Then
                                If conObj.ExecuteNonQuery(Comm) > 0 Then
                                    webEx.Message = "OK"
                                Else
                                    webEx.Message = "Error"
                                End If
                            Else
                                webEx.Message = "Error"
                                Exit For
                            End If
                        Else
                            Comm = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(FrmEx, Comm, "Frm_AOC4Ex") Then
                                If conObj.ExecuteNonQuery(Comm) > 0 Then
                                    webEx.Message = "OK"
                                Else
                                    webEx.Message = "Error"
                                    Exit For
                                End If
                            End If
                        End If
                        If webEx.Message = "Error" Then
                            Exit For
                        End If
                    Next
                    If webEx.Message = "Error" Then Exit Try
                    ' Aoc4Party rows follow the same insert-or-update rule.
                    For Each Ex In alistAoc4Ex
                        If Ex.Id = 0 Then
                            Comm = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(Ex, Comm, "Aoc4Party") Then
                                If conObj.ExecuteNonQuery(Comm) > 0 Then
                                    webEx.Message = "OK"
                                Else
                                    webEx.Message = "Error"
                                End If
                            Else
                                webEx.Message = "Error"
                                Exit For
                            End If
                        Else
                            Comm = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(Ex, Comm, "Aoc4Party") Then
                                If conObj.ExecuteNonQuery(Comm) > 0 Then
                                    webEx.Message = "OK"
                                Else
                                    webEx.Message = "Error"
                                    Exit For
                                End If
                            End If
                        End If
                        If webEx.Message = "Error" Then
                            Exit For
                        End If
                    Next
                    If webEx.Message = "Error" Then Exit Try
                    ' AocPartyTras rows are written last, with the same check at the end of
                    ' each pass.
                    For Each Ext In alistAoc4ex1
                        If Ext.Id = 0 Then
                            Comm = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(Ext, Comm, "AocPartyTras") Then
                                If conObj.ExecuteNonQuery(Comm) > 0 Then
                                    webEx.Message = "OK"
                                Else
                                    webEx.Message = "Error"
                                End If
                            Else
                                webEx.Message = "Error"
                                Exit For
                            End If
                        Else
                            Comm = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(Ext, Comm, "AocPartyTras") Then
                                If conObj.ExecuteNonQuery(Comm) > 0 Then
                                    webEx.Message = "OK"
                                Else
                                    webEx.Message = "Error"
                                    Exit For
                                End If
                            End If
                        End If
                        If webEx.Message = "Error" Then
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch xp As Exception
            ' Any exception from building or running a statement marks the whole call as an
            ' error, so the Finally block rolls everything back.
            webEx.Message = "Error"
        Finally
            ' Commits only when Message is exactly "OK" at this point; any other value rolls
            ' back. If all four lists are empty, nothing in this call sets Message, so the
            ' result depends on the value the caller passed in.
            If webEx.Message = "OK" Then
                Dim CommitFlag As Boolean = conObj.Commit
                isInserted = CommitFlag
            Else
                isInserted = False
                Dim CommitFlag As Boolean = conObj.RollBack
            End If
            ' The connection is closed on every path, after the commit or rollback.
            conObj.Close()
            conObj = Nothing
        End Try
        Return isInserted
    End Function
#End Region
#Region " GetData "
    ''' <summary>
    ''' this function returns dataset 
    ''' </summary>
    ''' <returns>A dataset</returns>
    Public Function GetData(ByVal fyear As Integer) As DataSet
        ' Opens its own connection without a transaction, because this method only reads.
        Dim conObj As New ConClass(connStr)
        Dim Comm As OleDbCommand
        Dim Ds As New DataSet
        ' aParent collects query text and aChild collects table names. Both are filled in
        ' step, so entry n of one matches entry n of the other: the Form_AOC4 query is paired
        ' with "Form_AOC4", and so on.
        Dim aParent As New ArrayList
        Dim aChild As New ArrayList
        Try
            If conObj.Open Then
                Comm = New OleDbCommand
                ' The answers saved on the screen for the year, read back by their keys (FlagC1); those
                ' of its three previous years (lblYear1..3) are saved under those years.
                For n As Integer = 0 To 3
                    Comm.Parameters.AddWithValue("@FYear" & n, fyear - n)
                Next
                aParent.Add("select * from Form_AOC4 where (FYear = ? and FlagC1 not like '%lblYear_') or (FYear = ? and FlagC1 like '%lblYear1') or (FYear = ? and FlagC1 like '%lblYear2') or (FYear = ? and FlagC1 like '%lblYear3')")
                aChild.Add("Form_AOC4")
                ' Each query joins the four tables on financial year and id columns. The year
                ' is concatenated into the SQL as an integer, not passed as a parameter.
                Dim i As Integer = aParent.Add("select Form_AOC4.*,Frm_AOC4Ex.*,Aoc4Party.*,AocPartyTras.* from Form_AOC4,Frm_AOC4Ex,Aoc4Party,AocPartyTras where Form_AOC4.AocFyear = Frm_AOC4Ex.FrmAocFyear and Form_AOC4.FAocId = Frm_AOC4Ex.FrmAocId and Frm_AOC4Ex.FrmAocFyear = Aoc4Party.EAocFyear and Frm_AOC4Ex.FrmAocId = Aoc4Party.EAocId and Aoc4Party.EPartyCode = AocPartyTras.TAocFyear WHERE Form_AOC4.AocFyear>=" & fyear & " AND Form_AOC4.AocFyear<=" & fyear - 1 & " AND Form_AOC4.AocFyear<=" & fyear - 1 & ";")
                Dim i1 As Integer = aChild.Add("Form_AOC4")
                Dim j As Integer = aParent.Add("select Form_AOC4.*,Frm_AOC4Ex.*,Aoc4Party.*,AocPartyTras.* from Form_AOC4,Frm_AOC4Ex,Aoc4Party,AocPartyTras where Form_AOC4.AocFyear = Frm_AOC4Ex.FrmAocFyear and Form_AOC4.FAocId = Frm_AOC4Ex.FrmAocId and Frm_AOC4Ex.FrmAocFyear = Aoc4Party.EAocFyear and Frm_AOC4Ex.FrmAocId = Aoc4Party.EAocId and Aoc4Party.EPartyCode = AocPartyTras.TAocFyear　WHERE Frm_AOC4Ex.FrmAocFyear>=" & fyear)
                Dim j1 As Integer = aChild.Add("Frm_AOC4Ex")
                Dim l As Integer = aParent.Add("select Form_AOC4.*,Frm_AOC4Ex.*,Aoc4Party.*,AocPartyTras.* from Form_AOC4,Frm_AOC4Ex,Aoc4Party,AocPartyTras where Form_AOC4.AocFyear = Frm_AOC4Ex.FrmAocFyear and Form_AOC4.FAocId = Frm_AOC4Ex.FrmAocId and Frm_AOC4Ex.FrmAocFyear = Aoc4Party.EAocFyear and Frm_AOC4Ex.FrmAocId = Aoc4Party.EAocId and Aoc4Party.EPartyCode = AocPartyTras.TAocFyear　WHERE Aoc4Party.EAocFyear >= " & fyear)
                Dim l1 As Integer = aChild.Add("Aoc4Party")
                Dim m As Integer = aParent.Add("select Form_AOC4.*,Frm_AOC4Ex.*,Aoc4Party.*,AocPartyTras.* from Form_AOC4,Frm_AOC4Ex,Aoc4Party,AocPartyTras where Form_AOC4.AocFyear = Frm_AOC4Ex.FrmAocFyear and Form_AOC4.FAocId = Frm_AOC4Ex.FrmAocId and Frm_AOC4Ex.FrmAocFyear = Aoc4Party.EAocFyear and Frm_AOC4Ex.FrmAocId = Aoc4Party.EAocId and Aoc4Party.EPartyCode = AocPartyTras.TAocFyear　WHERE AocPartyTras.TAocFyear >= " & fyear)
                Dim m1 As Integer = aChild.Add("AocPartyTras")

                ' Comm carries only the command type; the query text goes to GetDataSet
                ' through aParent together with the matching aChild names.
                Comm.CommandType = CommandType.Text
                ' Ds is replaced only when GetDataSet returns. If Open fails or an exception
                ' is raised, the caller gets the empty DataSet created above.
                Ds = conObj.GetDataSet(Comm, aParent, aChild)
            End If
        Catch ex As Exception
        Finally
            ' Closes the connection whether or not the read succeeded; errors caught above are
            ' not reported to the caller.
            Dim cstatus As Boolean = conObj.Close
            Comm = Nothing
            conObj = Nothing
        End Try
        Return Ds
    End Function
#End Region 'Region End
#Region " DeleteRecEx "
    ''' <summary>
    ''' Deletes the Frm_AOC4Ex rows whose FrmAocId matches each id in alistId, all inside one
    ''' transaction. The outcome is reported through webexception.Message.
    ''' </summary>
    Public Function DeleteRecEx(ByVal alistId As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim conObj As New ConClass(connStr)
        Dim Comm As OleDbCommand
        Dim success As Boolean = False
        Try
            webEx = webexception
            If conObj.Open Then
                If conObj.BeginTransaction() Then
                    ' One command is reused for every id. Its text stays the same and only the
                    ' parameter value changes on each pass.
                    Comm = New OleDbCommand
                    Comm.CommandType = CommandType.Text
                    ' With an empty alistId the loop does not run and Message keeps the
                    ' caller's value, which alone then decides between Commit and RollBack.
                    For iCounter As Integer = 0 To alistId.Count - 1 Step 1
                        Comm.CommandText = "DELETE * FROM Frm_AOC4Ex WHERE FrmAocId = ?"
                        ' Parameters are cleared on each pass so that exactly one value is
                        ' bound. OleDb binds by position to the "?" placeholder, so the
                        ' "@FrmAocId" name is only a label.
                        Comm.Parameters.Clear()
                        Comm.Parameters.AddWithValue("@FrmAocId", alistId.Item(iCounter))
                        ' Each pass overwrites Message, so the commit decision follows the
                        ' result for the last id. For ids {5, 9}, if id 9 matches no row
                        ' Message ends as "Error" and the delete of id 5 is rolled back as
                        ' well.
                        If conObj.ExecuteNonQuery(Comm) > 0 Then
                            webEx.Message = "OK"
                        Else
                            webEx.Message = "Error"
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            webEx.Message = "Error"
        Finally
            ' Commit or rollback follows the same rule as in Insert: only an exact "OK"
            ' commits.
            If webEx.Message = "OK" Then
                Dim CommitFlag As Boolean = conObj.Commit
            Else
                success = False
                Dim CommitFlag As Boolean = conObj.RollBack
            End If
            conObj.Close()
            Comm = Nothing
            conObj = Nothing
        End Try
        Return success
    End Function

#End Region
#Region " DeleteRecEx1 "
    ''' <summary>
    ''' Deletes Aoc4Party rows by EAocId for each id in alistId, with the same transaction
    ''' handling, parameter reuse and last-result rule as DeleteRecEx.
    ''' </summary>
    Public Function DeleteRecEx1(ByVal alistId As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim conObj As New ConClass(connStr)
        Dim Comm As OleDbCommand
        Dim success As Boolean = False
        Try
            webEx = webexception
            If conObj.Open Then
                If conObj.BeginTransaction() Then
                    Comm = New OleDbCommand
                    Comm.CommandType = CommandType.Text
                    For iCounter As Integer = 0 To alistId.Count - 1 Step 1
                        ' Only the EAocId column is matched, so every party row carrying that
                        ' id is removed, whatever its financial year.
                        Comm.CommandText = "DELETE * FROM Aoc4Party WHERE EAocId = ?"
                        Comm.Parameters.Clear()
                        Comm.Parameters.AddWithValue("@EAocId", alistId.Item(iCounter))
                        If conObj.ExecuteNonQuery(Comm) > 0 Then
                            webEx.Message = "OK"
                        Else
                            webEx.Message = "Error"
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            webEx.Message = "Error"
        Finally
            ' A last delete that removes nothing leaves "Error", which rolls back every
            ' earlier delete made in this call.
            If webEx.Message = "OK" Then
                Dim CommitFlag As Boolean = conObj.Commit
            Else
                success = False
                conObj.RollBack()
            End If
            conObj.Close()
            Comm = Nothing
            conObj = Nothing
        End Try
        Return success
    End Function
#End Region
#Region " DeleteRecEx2 "
    ''' <summary>
    ''' Deletes AocPartyTras rows by TAocId for each id in alistId, using the same per-id loop
    ''' and commit rule as the other delete methods.
    ''' </summary>
    Public Function DeleteRecEx2(ByVal alistId As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim conObj As New ConClass(connStr)
        Dim Comm As OleDbCommand
        Dim success As Boolean = False
        Try
            webEx = webexception
            If conObj.Open Then
                If conObj.BeginTransaction() Then
                    Comm = New OleDbCommand
                    Comm.CommandType = CommandType.Text
                    For iCounter As Integer = 0 To alistId.Count - 1 Step 1
                        ' The statement is matched on TAocId only, so every transaction row
                        ' with that id is removed.
                        Comm.CommandText = "DELETE * FROM AocPartyTras WHERE TAocId = ?"
                        Comm.Parameters.Clear()
                        Comm.Parameters.AddWithValue("@TAocId", alistId.Item(iCounter))
                        If conObj.ExecuteNonQuery(Comm) > 0 Then
                            webEx.Message = "OK"
                        Else
                            webEx.Message = "Error"
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            webEx.Message = "Error"
        Finally
            If webEx.Message = "OK" Then
                Dim CommitFlag As Boolean = conObj.Commit
            Else
                success = False
                Dim CommitFlag As Boolean = conObj.RollBack
            End If
            ' The close result is stored but not used; the connection is released on every
            ' path.
            Dim CloseStatus As Boolean = conObj.Close
            Comm = Nothing
            conObj = Nothing
        End Try
        Return success
    End Function
#End Region
#Region " DeleteExcelTemp "
    ''' <summary>
    ''' Removes every Form_AOC4 row for one financial year in a single statement within a
    ''' transaction. Related rows in the other three tables are not touched here.
    ''' </summary>
    Public Function DeleteExcelTemplete(ByVal _Fyear As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim conObj As New ConClass(connStr)
        Dim Comm As OleDbCommand
        Dim success As Boolean = False
        Try
            webEx = webexception
            If conObj.Open Then
                If conObj.BeginTransaction() Then
                    Comm = New OleDbCommand
                    Comm.CommandType = CommandType.Text
                    ' The year is concatenated as an integer and matched where the Form_AOC4 entity
                    ' saves it (FYear): _Fyear 12 gives "DELETE * FROM Form_AOC4 where FYear = 12".
                    Comm.CommandText = "DELETE * FROM Form_AOC4 where FYear = " & _Fyear
                    ' A year with no Form_AOC4 rows affects zero rows and sets "Error", so the
                    ' call ends in a rollback instead of a commit.
                    If conObj.ExecuteNonQuery(Comm) > 0 Then
                        webEx.Message = "OK"
                    Else
                        webEx.Message = "Error"
                    End If
                End If
            End If
        Catch ex As Exception
            webEx.Message = "Error"
        Finally
            ' Same commit rule as the other write methods: commit only on an exact "OK",
            ' otherwise roll back, then close the connection.
            If webEx.Message = "OK" Then
                Dim CommitFlag As Boolean = conObj.Commit
            Else
                success = False
                Dim CommitFlag As Boolean = conObj.RollBack
            End If
            Dim CloseStatus As Boolean = conObj.Close
            Comm = Nothing
            conObj = Nothing
        End Try
        Return success
    End Function
#End Region
End Class
