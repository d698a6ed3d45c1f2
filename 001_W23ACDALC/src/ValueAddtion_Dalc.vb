Imports W23ACEntity

''' <summary>
''' Saves and reads Value_Addition_Master rows in one company's database, which is chosen by the
''' company id given at construction.
''' </summary>
Public Class ValueAddtion_Dalc
    Implements IDisposable
    Dim constringforoff As String
    Dim webex As BrasatiaException.BrasatiaException
    Dim disposedValue As Boolean = False        ' To detect redundant calls
    ''' <summary>
    ''' The database name is the DBComp prefix followed by the id and .mdb, so CompID 12 gives
    ''' DBComp &amp; "12.mdb"; the same name is kept in constringforoff for every later ConClass.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        constringforoff = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then

        End If
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Writes all records in one transaction. An Id of 0 means a new row, and any other Id updates
    ''' the existing one. The outcome is reported through webexception.Message: "00" after each
    ''' success, and "15" on the first failure, which stops the loop.
    ''' </summary>
    Public Function Insert(ByVal alist_ValueAddtion As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim ConComp As New ConClass(constringforoff)

        Dim res As Boolean = True
        Me.webex = webexception
        Me.webex.Message = "15"
        Try
            If ConComp.Open() Then
                If ConComp.BeginTransaction() Then
                    Me.webex.Message = "00"

                    Dim command As OleDb.OleDbCommand
                    For Each objValueAddtion As ValueAddtion In alist_ValueAddtion
                        If objValueAddtion.Id = 0 Then
                            command = New OleDb.OleDbCommand
                            If DatabaseSetup.GetInsertQuery(objValueAddtion, command, "Value_Addition_Master") Then
                                If ConComp.ExecuteNonQuery(command) > 0 Then
                                    Me.webex.Message = "00"
                                Else
                                    Me.webex.Message = "15"
                                End If
                            Else
                                Me.webex.Message = "15"
                                Exit For
                            End If
                        Else
                            command = New OleDb.OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(objValueAddtion, command, "Value_Addition_Master") Then
                                If ConComp.ExecuteNonQuery(command) > 0 Then
                                    Me.webex.Message = "00"
                                Else
                                    Me.webex.Message = "15"
                                    Exit For
                                End If
                            Else
                                Me.webex.Message = "15"
                                Exit For
                            End If
                        End If
                        If Me.webex.Message = "15" Then
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Me.webex.Message = "15"
        Finally
            ' Commit depends only on the last Message value. It starts at "15" and becomes "00"
            ' once the transaction begins, so an empty list commits, and a connection or
            ' transaction that did not open rolls back.
            If Me.webex.Message = "00" Then
                ConComp.Commit()
            Else
                ConComp.RollBack()
                res = False
            End If
            ConComp.Close()
            ConComp = Nothing
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Returns the records of one financial year. When the connection does not open or the read
    ''' throws, the exception is discarded and the DataSet created here is returned, empty unless it
    ''' was filled.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer) As DataSet
        Dim ConComp As New ConClass(constringforoff)
        Dim mdlDataset As New DataSet
        Dim command As OleDb.OleDbCommand
        Dim ArrayOfTables As New ArrayList
        Dim ArrayOfData As New ArrayList
        Try
            If ConComp.Open Then
                command = New OleDb.OleDbCommand
                ArrayOfTables.Add("Select * From Value_Addition_Master where Financial_Year_Id=" & FYear)
                ArrayOfData.Add("Value_Addition_Master")
                command.CommandType = CommandType.StoredProcedure
                mdlDataset = ConComp.GetDataSet(command, ArrayOfTables, ArrayOfData)
            End If
        Catch ex As Exception

        Finally
            Dim res2 As Boolean = ConComp.Close
            command = Nothing
            ConComp = Nothing
        End Try
        Return mdlDataset
    End Function
End Class
