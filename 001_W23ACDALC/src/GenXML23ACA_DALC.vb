Imports Brasatia.Web.WebUtil23AC
Imports System.Data.OleDb
Imports W23ACEntity

''' <summary>
''' Reads and writes the col_task records of one company's Access database file, which is chosen
''' by company number in the constructor. Every public method builds its own ConClass from the
''' stored file name, opens it, does its work and closes it in Finally, so no connection stays
''' open between calls. Insert, deleteGetData and DeleteRec run inside a transaction and commit
''' only when the affected-row counts show success; otherwise they roll back. Insert records its
''' commit-or-rollback verdict as a string in the Message of the caller's exception object, and
''' its Finally block reads that string. GetData swallows errors and returns whatever DataSet it
''' has.
''' </summary>
Public Class GenXML23ACA_DALC
    Implements IDisposable

    ''' <summary>
    ''' Holds only the company file name, for example DBComp &amp; "7.MDB" for CompID 7, which
    ''' each method hands to a new ConClass.
    ''' </summary>
    Dim constr As String
    ''' <summary>
    ''' Set by Insert to the caller's webexception, so the status string written through it is
    ''' kept on that object.
    ''' </summary>
    Dim wex As BrasatiaException.BrasatiaException
    Dim disposed As Boolean = False

    Public Sub New(ByVal CompID As Integer)

        ' Sets up the connection with the shared path and password before the file name is
        ' stored for later ConClass instances.
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "\", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".MDB")
        constr = DatabaseSetup.DBComp & CompID & ".MDB"

    End Sub

    ' Dispose(Boolean) method that distinguishes between deterministic and 
    ' nondeterministic cleanup.
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        ' Releases nothing else, because each method already closes its own ConClass in
        ' Finally.
        Me.disposed = True
    End Sub

    ' Call the Dispose(Boolean) method when the Dispose method is called and
    ' call the SuppressFinalize method in the Dispose() 
    ' method to take this object off the finalization queue. This prevents 
    ' finalization code for this object from executing a second time.

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Records with Id 0 are inserted and all others are updated, all in one transaction that
    ''' commits only if the last status written is "CommitTransaction"; returns False whenever
    ''' it rolls back.
    ''' </summary>
    Public Function Insert(ByVal alist_ValueAddtion As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim con As ConClass
        Dim cmd As OleDbCommand
        Dim genEntity As GenXML23ACA
        Dim RetVal As Boolean = True

        con = New ConClass(constr)
        wex = webexception
        wex.Message = ""

        Try
            If con.Open() = True Then
                If con.BeginTransaction() = True Then
                    ' With an empty list the loop never runs, so the cleared Message leads
                    ' to a rollback.
                    For Each genEntity In alist_ValueAddtion
                        If genEntity.Id = 0 Then
                            cmd = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(genEntity, cmd, genEntity.GetTableName) = True Then
                                ' A single affected row is enough for success. Because each
                                ' record overwrites Message, a failure must stop the loop at
                                ' once so that a later success cannot mask it.
                                If con.ExecuteNonQuery(cmd) > 0 Then
                                    wex.Message = "CommitTransaction"
                                Else
                                    wex.Message = "Rollback"
                                End If
                            Else
                                wex.Message = "Rollback"
                                Exit For
                            End If
                        Else
                            cmd = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(genEntity, cmd, genEntity.GetTableName) = True Then
                                If con.ExecuteNonQuery(cmd) > 0 Then
                                    wex.Message = "CommitTransaction"
                                Else
                                    wex.Message = "Rollback"
                                    Exit For
                                End If
                            Else
                                wex.Message = "Rollback"
                                Exit For
                            End If
                        End If

                        ' This part is used when multiple insert/update is performed in loop. If in any case error comes than it can be handle 
                        If wex.Message = "Rollback" Then
                            Exit For

                        End If
                    Next

                End If 'End of  If con.BeginTransaction = True Then
            End If 'End of If con.Open() = True Then
        Catch ex As Exception
            ' Any exception during the batch forces the rollback path in Finally.
            wex.Message = "Rollback"
        Finally

            'if CommitTransaction then commit transaction
            If wex.Message = "CommitTransaction" Then
                con.Commit()
            Else
                con.RollBack()
                RetVal = False
            End If
            con.Close()
            con = Nothing

        End Try


        Return RetVal

    End Function

    ''' <summary>
    ''' Returns the empty DataSet created below if the connection does not open or an exception
    ''' is thrown, because the Catch block is empty.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer) As DataSet

        Dim con As ConClass
        Dim cmd As OleDbCommand


        con = New ConClass(constr)
        Dim ds As DataSet = New DataSet

        Dim param As ArrayList = New ArrayList
        Dim datacolumn As ArrayList = New ArrayList

        Try
            If con.Open() = True Then

                cmd = New OleDbCommand

                ' param and datacolumn are filled in step, so the entry at each index of one
                ' list belongs with the same index of the other; how each pair becomes a query
                ' is up to ConClass.GetDataSet.
                ' The year's rows under the name the screen reads, their Id also as _id.
                cmd.Parameters.Add(New OleDbParameter("FYear", FYear))
                param.Add("select GenXML23ACA.*, Id as _id from GenXML23ACA where FYear = ?")
                datacolumn.Add("generateXML23ACA")
                ' The same rows for the older 23ACA screen, which keeps a row's Id in the column it reads as TurnoverForex.
                param.Add("select GenXML23ACA.*, Id as TurnoverForex from GenXML23ACA where FYear = ?")
                datacolumn.Add("DATA_GenXML23ACA_DEFAULT")

                cmd.CommandType = CommandType.Text

                ds = con.GetDataSet(cmd, param, datacolumn)

            End If 'End of If con.Open() = True Then
        Catch ex As Exception
        Finally
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try
        Return ds

    End Function

    ''' <summary>
    ''' Deletes every col_task row of one fy and commits only if at least one row was removed,
    ''' so a year without tasks returns False and rolls back.
    ''' </summary>
    Public Function deleteGetData(ByVal FYear As Integer) As Boolean

        Dim cmd As OleDbCommand
        Dim retVal As Boolean = False
        Dim con As New ConClass(constr)
        Try
            If con.Open() = True Then
                If con.BeginTransaction() = True Then


                    cmd = New OleDbCommand
                    cmd.CommandType = CommandType.Text
                    ' The integer is concatenated directly into the SQL, so non-numeric input
                    ' cannot reach this text.
                    cmd.CommandText = "Delete from col_task where fy=" & FYear

                    If con.ExecuteNonQuery(cmd) > 0 Then
                        retVal = True
                    Else
                        retVal = False
                    End If
                End If 'End of  If con.BeginTransaction = True Then
            End If 'End of If con.Open() = True Then
        Catch ex As Exception
            retVal = False
        Finally
            If retVal = True Then
                con.Commit()
            Else
                con.RollBack()
            End If
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try
        Return retVal

    End Function

    ''' <summary>
    ''' Removes the single col_task row with the given ID; an ID that matches nothing returns
    ''' False after a rollback.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer) As Boolean

        Dim cmd As OleDbCommand
        Dim retVal As Boolean = False
        Dim con As New ConClass(constr)
        Try
            If con.Open() = True Then
                If con.BeginTransaction() = True Then


                    cmd = New OleDbCommand
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "Delete from col_task where ID=" & id

                    If con.ExecuteNonQuery(cmd) > 0 Then
                        retVal = True
                    Else
                        retVal = False
                    End If
                End If 'End of  If con.BeginTransaction = True Then
            End If 'End of If con.Open() = True Then
        Catch ex As Exception
            retVal = False
        Finally
            ' This decision also covers the case where Open or BeginTransaction failed,
            ' because retVal keeps its initial False.
            If retVal = True Then
                con.Commit()
            Else
                con.RollBack()
            End If
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try
        Return retVal

    End Function

End Class
