Imports System.Data.OleDb
Imports W23ACEntity

''' <summary>
''' Stores, removes and lists the Word document records of one company's Access database. The
''' constructor registers that company's database file with ConClass and keeps its file name. Every
''' other method opens its own ConClass on that name and closes it before returning. Insert and
''' DeleteDocument run inside a transaction and share the caller's BrasatiaException through a
''' field; its Message decides whether they commit ("i") or roll back. The two Get methods return a
''' DataSet, which is empty if anything fails.
''' </summary>
Public Class WordDocMaster_DALC
    Implements IDisposable

    Public Sub New(ByVal CompID As Integer)
        Dim compName As String
        ' The file name is DatabaseSetup.DBComp followed by the company number and ".mdb"; for
        ' CompID 7, that is DBComp & "7.mdb".
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "Provider=Microsoft.ACE.OLEDB.12.0;Persist Security Info='';Data Source=", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        compName = DatabaseSetup.DBComp & CompID & ".mdb"
        ' Every method builds its ConClass from this name, so all of them act on the company
        ' chosen here.
        strCompName = compName
    End Sub

    Dim strCompName As String
    ''' <summary>
    ''' Holds the caller's ByRef exception object for the length of a call, so the private Insert
    ''' can write errors into the same object the caller reads.
    ''' </summary>
    Dim WebtelexceptionWordDocMaster As BrasatiaException.BrasatiaException
    Private Disposed As Boolean

    Public Sub Dispose() Implements System.IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Only sets the Disposed flag, because each method opens and closes its own connection and
    ''' nothing is held between calls.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)

        ' Check to see if Dispose has already been called.
        If Not (Disposed) Then
            If (disposing) Then

            End If
        End If
        Disposed = True
    End Sub

    ''' <summary>
    ''' Saves every record in one transaction and returns True only when the transaction was
    ''' committed.
    ''' </summary>
    Public Function Insert(ByVal alist_WordDocMaster As System.Collections.ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim con As New ConClass(strCompName)
        Dim WordDocMaster As WordDocMaster
        Dim Result As Integer
        Dim InsertSuccess As Boolean = True

        Dim openValue As Boolean

        Try
            Dim tranValue As Boolean

            WebtelexceptionWordDocMaster = webexception

            openValue = con.Open()

            If (openValue = True) Then
                If (True) Then
                    tranValue = con.BeginTransaction()

                    If (tranValue = True) Then

                        ' From here on, Message holds the outcome of the last record; after the
                        ' loop it decides commit or rollback. With an empty list it keeps the
                        ' caller's value.
                        WebtelexceptionWordDocMaster = webexception

                        For Each WordDocMaster In alist_WordDocMaster
                            ' An Id of 0 marks a record that has not been saved yet; any other Id
                            ' is saved as an update to the existing row.
                            If (WordDocMaster.Id = 0) Then
                                ' The private Insert returns the new row's Id, not a row count, so
                                ' a result of 0 also covers a failed Id lookup.
                                Result = Insert(WordDocMaster, con, "CmTxDo")
                                If (Result > 0) Then
                                    WebtelexceptionWordDocMaster.Message = "i"

                                Else
                                    ' Leaving the loop at the first failure keeps "e" in Message,
                                    ' so the Finally block rolls back every record already written
                                    ' in this call.
                                    WebtelexceptionWordDocMaster.Message = "e"
                                    Exit For
                                End If
                            Else
                                Dim cmd As New OleDb.OleDbCommand
                                If DatabaseSetup.GetUpdateQuery(WordDocMaster, cmd, "CmTxDo") = True Then
                                    If (con.ExecuteNonQuery(cmd) > 0) Then
                                        WebtelexceptionWordDocMaster.Message = "i"
                                    Else
                                        WebtelexceptionWordDocMaster.Message = "e"
                                        Exit For
                                    End If
                                Else
                                    WebtelexceptionWordDocMaster.Message = "e"
                                    Exit For
                                End If
                            End If

                        Next
                    End If
                End If

            End If

        Catch ex As Exception
            WebtelexceptionWordDocMaster.Message = "e"
            WebtelexceptionWordDocMaster.DatabaseError = ex.Message
        Finally
            ' Anything other than "i", including "e" set by the Catch block, rolls back the work
            ' and returns False.
            If WebtelexceptionWordDocMaster.Message = "i" Then
                con.Commit()
            Else
                Dim rollbackValue As Boolean = con.RollBack()
                InsertSuccess = False
            End If

            Dim closeValue As Boolean

            closeValue = con.Close()

            con = Nothing
        End Try
        Return InsertSuccess
    End Function

    ''' <summary>
    ''' Returns the Id of the inserted row, or 0 when no query could be built, no row was written or
    ''' no new Id could be read back.
    ''' </summary>
    Private Function Insert(ByVal obj As Entity_BaseClass, ByRef con As ConClass, ByVal tablename As String) As Integer
        Dim Result As Integer
        Dim cmd As New OleDb.OleDbCommand
        Dim Id As Integer = 0
        If (DatabaseSetup.GetInsertQuery(obj, cmd, tablename) = True) Then

            Result = con.ExecuteNonQuery(cmd)
            If (Result > 0) Then
                ' The new Id is read through the same con, so the lookup runs on the open
                ' connection and transaction of the caller.
                Id = DatabaseSetup.GetNewInsertedID(con, tablename)
                If (Id = 0) Then
                    WebtelexceptionWordDocMaster.DatabaseError = "Unable To Get Current Id From " & tablename
                    WebtelexceptionWordDocMaster.Message = "e"
                End If
            End If
        End If
        cmd = Nothing
        Return Id
    End Function

    ''' <summary>
    ''' Removes every CmTxDo row whose DOCID matches.
    ''' </summary>
    Public Function DeleteDocument(ByVal DocId As Integer, ByRef Webexeption As BrasatiaException.BrasatiaException) As Boolean

        Dim cmdDeleteString As OleDbCommand
        Dim DeleteSuccess As Boolean = True
        Dim openValue As Boolean
        Dim con As New ConClass(strCompName)
        Dim Result As Integer
        Try
            WebtelexceptionWordDocMaster = Webexeption

            openValue = con.Open()
            If (openValue = True) Then
                Dim tranValue As Boolean = con.BeginTransaction
                If (tranValue = True) Then
                    cmdDeleteString = New OleDbCommand
                    cmdDeleteString.CommandType = CommandType.Text
                    ' DocId is an Integer, so joining it into the text adds no quoting.
                    cmdDeleteString.CommandText = "Delete * from CmTxDo Where DOCID=" & DocId

                    Result = con.ExecuteNonQuery(cmdDeleteString)

                    ' When no row matches, Message becomes "e", so the delete is rolled back and
                    ' the method returns False.
                    If (Result = 0) Then

                        WebtelexceptionWordDocMaster.Message = "e"
                    Else
                        WebtelexceptionWordDocMaster.Message = "i"
                    End If

                End If
            End If
        Catch ex As Exception
            WebtelexceptionWordDocMaster.Message = "e"
            WebtelexceptionWordDocMaster.DatabaseError = ex.Message
        Finally
            ' Message is "i" only when rows were deleted or the caller's Message was already "i"
            ' and the delete did not run; anything else rolls back.
            If WebtelexceptionWordDocMaster.Message = "i" Then
                con.Commit()
            Else
                Dim rollbackValue As Boolean = con.RollBack()
                DeleteSuccess = False
            End If
            Dim closeValue As Boolean
            closeValue = con.Close()
            con = Nothing
        End Try
        Return DeleteSuccess
    End Function

    ''' <summary>
    ''' Lists the documents of one form code and financial year.
    ''' </summary>
    Public Function GetData(ByVal FrmType As String, ByVal Fyear As Integer) As DataSet
        Dim cmdSelect As OleDbCommand
        Dim con As New ConClass(strCompName)
        Dim ds As New DataSet
        Dim ArrQWhereCondition As New ArrayList
        Dim ArrTableName As New ArrayList

        Try
            Dim openValue As Boolean
            openValue = con.Open()

            If (openValue = True) Then
                If (True) Then
                    cmdSelect = New OleDbCommand
                    ' FrmType is trimmed and single quotes are doubled, so a code of "O'B " is
                    ' matched as 'O''B'.
                    ArrQWhereCondition.Add("select * from CmTxDo where FYear= " & Fyear & " and FlagC1='" & FrmType.Trim.Replace("'", "''") & "'")

                    ' The documents that Insert stores, by year and FlagC1.
                    ArrTableName.Add("CmTxDo")

                    cmdSelect.CommandType = CommandType.Text
                    ds = con.GetDataSet(cmdSelect, ArrQWhereCondition, ArrTableName)
                End If
            End If
        Catch ex As Exception

        Finally
            Dim closeValue As Boolean
            closeValue = con.Close()
            cmdSelect = Nothing
            con = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Returns every CmDocMaster row as a table named CMDOCMASTER. An exception leaves the new,
    ''' empty DataSet as the result.
    ''' </summary>
    Public Function GetDataDocMaster() As DataSet
        Dim cmdSelect As OleDbCommand
        Dim con As New ConClass(strCompName)
        Dim ds As New DataSet
        Dim ArrQWhereCondition As New ArrayList
        Dim ArrTableName As New ArrayList

        Try
            Dim openValue As Boolean
            openValue = con.Open()

            If (openValue = True) Then
                If (True) Then
                    cmdSelect = New OleDbCommand
                    ArrQWhereCondition.Add("select * from CMDOcMaster ")

                    ArrTableName.Add("CMDOCMASTER")

                    cmdSelect.CommandType = CommandType.Text
                    ds = con.GetDataSet(cmdSelect, ArrQWhereCondition, ArrTableName)
                End If
            End If
        Catch ex As Exception

        Finally
            Dim closeValue As Boolean
            closeValue = con.Close()
            cmdSelect = Nothing
            con = Nothing
        End Try
        Return ds
    End Function

End Class
