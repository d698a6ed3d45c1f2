Imports W23ACEntity
Imports BrasatiaException
Imports System.Data.OleDb
Imports Brasatia.Web.WebUtil23AC
Public Class Form_SH6_DALC
    Implements IDisposable

    Dim connectionString As String
    Dim webexception As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Forms the per-company database file name from DBComp, the company id and EXT (company 7
    ''' gives DBComp &amp; "7" &amp; EXT). It keeps that name as the connection string that
    ''' every method passes to its own ConClass.
    ''' </summary>
    Sub New(ByVal CompID As Integer)
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", _
                         DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & DatabaseSetup.EXT)
        connectionString = DatabaseSetup.DBComp & CompID & DatabaseSetup.EXT
    End Sub
#Region "  Dispose Function  "
    Private disposed As Boolean = False

    ''' <summary>
    ''' Each data method opens and closes its own ConClass, so an instance holds no open
    ''' connection between calls. This routine only records that disposal has happened.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
                '@ dispose managed resources
            End If

        End If
        Me.disposed = True
    End Sub


    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' @ take yourself off the Finalization queue 
        ' @ to prevent finalization code for this object
        ' @ from executing a second time.
        GC.SuppressFinalize(Me)
    End Sub

#End Region
    ''' <summary>
    ''' Saves every record in one transaction and returns 1 if it was committed, otherwise 0.
    ''' The outcome text is written onto the caller's webexception object, which also decides
    ''' the commit in Finally.
    ''' </summary>
    Public Function Insert(ByVal alist_From_SH_6 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim result As Integer
        Dim objCon As New ConClass(connectionString)
        Dim objRS As OleDbCommand
        Dim record As RegisterSH_6
        Try
            ' Stores the caller's object in the field so the status messages set below reach
            ' the caller.
            Me.webexception = webexception

            If objCon.Open Then

                ' If the transaction cannot be started, no record is written. The Finally
                ' block then decides using whatever message the caller's object already
                ' carried.
                If objCon.BeginTransaction Then  ' new
                    For Each record In alist_From_SH_6



                        ' An Id of 0 marks a new entry to insert; any other Id is treated as
                        ' an existing row to update.
                        If record.Id = 0 Then   ' insert
                            objRS = New OleDbCommand
                            ' GetInsertQuery fills objRS from the record's values for table
                            ' RegisterSH_6 and returns False if it could not build the
                            ' command.
                            If DatabaseSetup.GetInsertQuery(record, objRS, "RegisterSH_6") Then
                                ' A row count of zero means nothing was written. The loop
                                ' stops so that the whole batch is rolled back.
                                If objCon.ExecuteNonQuery(objRS) > 0 Then
                                    Me.webexception.Message = DatabaseSetup.TRANSACTION_SUCCESS_MESSAGE
                                Else
                                    Me.webexception.Message = DatabaseSetup.TRANSACTION_FAIL_MESSAGE
                                    Exit For
                                End If
                            Else
                                Me.webexception.Message = DatabaseSetup.TRANSACTION_FAIL_MESSAGE
                            End If
                        Else   ' update
                            objRS = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(record, objRS, "RegisterSH_6") Then
                                If objCon.ExecuteNonQuery(objRS) > 0 Then
                                    Me.webexception.Message = DatabaseSetup.TRANSACTION_SUCCESS_MESSAGE
                                Else
                                    Me.webexception.Message = DatabaseSetup.TRANSACTION_FAIL_MESSAGE
                                    Exit For
                                End If
                            Else
                                Me.webexception.Message = DatabaseSetup.TRANSACTION_FAIL_MESSAGE
                                Exit For
                            End If


                        End If
                        ' Stops at the first failure from any branch, including a failed
                        ' insert-query build, which has no Exit For of its own.
                        If Me.webexception.Message = DatabaseSetup.TRANSACTION_FAIL_MESSAGE Then Exit For
                    Next
                End If  ' End Transaction
            End If
        Catch ex As Exception
            Me.webexception.Message = DatabaseSetup.TRANSACTION_FAIL_MESSAGE
        Finally
            ' Commits only if the last message written is the success text. With an empty
            ' list, the loop never runs and the caller's incoming message decides. For
            ' example, two records where the second update hits no row leave the fail text, so
            ' both are rolled back and 0 is returned.
            If Me.webexception.Message = DatabaseSetup.TRANSACTION_SUCCESS_MESSAGE Then
                objCon.Commit()
                result = 1
            Else
                objCon.RollBack()
                result = 0
            End If
            objCon.Close()
            objCon = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns all RegisterSH_6 rows, or only those whose tDate lies in an inclusive range. If
    ''' the connection does not open or the query throws, the result is an empty DataSet.
    ''' </summary>
    Public Function GetData(ByVal DateFrom As Integer, ByVal DateTO As Integer) As DataSet
        Dim objRS As New OleDbCommand
        Dim objCon As ConClass = New ConClass(connectionString)
        Dim objDS As New DataSet
        Dim alist As New ArrayList
        Dim alistParamater As New ArrayList
        Try
            If objCon.Open Then
                objRS = New OleDbCommand
                Dim strQuery As String = "Select * from RegisterSH_6"
                ' Filters only when both bounds are positive. DateFrom 5 and DateTO 9 add
                ' "where tDate >= 5 and tDate <= 9"; if either is 0, every row is returned.
                If DateFrom > 0 And DateTO > 0 Then
                    strQuery = strQuery & " where " & "tDate >= " & DateFrom & _
                    " and " & "tDate <= " & DateTO
                End If

                ' The query list and the name list are paired by position. Query 0 goes with
                ' the name "RegisterSH_6" when GetDataSet builds the result.
                Dim index As Integer = alist.Add(strQuery)
                Dim j As Integer = alistParamater.Add("Form_SH6")

                objRS.CommandType = CommandType.Text
                objDS = objCon.GetDataSet(objRS, alist, alistParamater)
            End If
        Catch ex As Exception
        Finally
            objCon.Close()
            objRS = Nothing
            objCon = Nothing
        End Try
        Return objDS
    End Function


    ''' <summary>
    ''' Deletes the row with the given ID inside a transaction and returns True only when at
    ''' least one row was removed and committed. An ID that matches no row yields the fail text,
    ''' a rollback and False.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim objCon As New ConClass(connectionString)
        Dim objRS As OleDbCommand
        Dim result As Boolean = False
        Try
            Me.webexception = webexception

            If objCon.Open Then
                If objCon.BeginTransaction Then  ' new
                    objRS = New OleDbCommand
                    objRS.CommandType = CommandType.Text
                    objRS.CommandText = "delete from RegisterSH_6 where " & "ID = " & id


                    If objCon.ExecuteNonQuery(objRS) > 0 Then
                        Me.webexception.Message = DatabaseSetup.TRANSACTION_SUCCESS_MESSAGE
                    Else
                        Me.webexception.Message = DatabaseSetup.TRANSACTION_FAIL_MESSAGE
                    End If
                End If  ' End Transaction
            End If
        Catch ex As Exception
            Me.webexception.Message = DatabaseSetup.TRANSACTION_FAIL_MESSAGE
        Finally
            If Me.webexception.Message = DatabaseSetup.TRANSACTION_SUCCESS_MESSAGE Then
                objCon.Commit()
                result = True
            Else
                result = False
                objCon.RollBack()
            End If
            objCon.Close()
            objRS = Nothing
            objCon = Nothing
        End Try
        Return result
    End Function


    ''' <summary>
    ''' Deletes every ID in the list inside one transaction, reusing a single command object and
    ''' changing only its text for each ID. Commit or rollback in Finally depends on the message
    ''' left after the loop.
    ''' </summary>
    Public Function DeleteRecEX(ByVal alistId As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim objCon As New ConClass(connectionString)
        Dim objRS As OleDbCommand
        Dim result As Boolean = False
        Dim i As Integer
        Try
            Me.webexception = webexception

            If objCon.Open Then

                If objCon.BeginTransaction Then  ' new
                    objRS = New OleDbCommand
                    objRS.CommandType = CommandType.Text
                    For i = 0 To alistId.Count - 1
                        ' Each element is converted with CInt. An element that cannot be
                        ' converted throws, which sets the fail text and rolls back all
                        ' deletes in the batch.
                        objRS.CommandText = "delete from RegisterSH_6 where " & "ID = " & CInt(alistId(i))

                        If objCon.ExecuteNonQuery(objRS) > 0 Then
                            Me.webexception.Message = DatabaseSetup.TRANSACTION_SUCCESS_MESSAGE
                        Else
                            Me.webexception.Message = DatabaseSetup.TRANSACTION_FAIL_MESSAGE
                            Exit For
                        End If
                    Next

                End If  ' End Transaction
            End If
        Catch ex As Exception
            Me.webexception.Message = DatabaseSetup.TRANSACTION_FAIL_MESSAGE
        Finally
            If Me.webexception.Message = DatabaseSetup.TRANSACTION_SUCCESS_MESSAGE Then
                objCon.Commit()
                result = True
            Else
                result = False
                objCon.RollBack()
            End If
            objCon.Close()
            objRS = Nothing
            objCon = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns the number of rows in RegisterSH_6. It returns 0 both for an empty table and
    ''' when the connection or query fails, because the exception is caught here.
    ''' </summary>
    Public Function CheckRecordExistNew() As Integer
        Dim count As Integer = 0
        Dim objRS As OleDbCommand
        Dim objCon As ConClass = New ConClass(connectionString)
        Try
            If objCon.Open Then
                objRS = New OleDbCommand
                objRS.CommandType = CommandType.Text
                objRS.CommandText = "select count(*) from RegisterSH_6  "

                count = CInt(objCon.ExecuteScalar(objRS))
            End If
        Catch ex As Exception
        Finally
            Dim st As Boolean = objCon.Close()
            objRS = Nothing
            objCon = Nothing
        End Try
        Return count
    End Function

End Class
