Imports W23ACEntity
Imports BrasatiaException

''' <summary>
''' Keeps certificate master records in the shared organisation database, not a per-company one. The
''' constructor registers that connection, and each method then opens its own ConClass on the same
''' database and closes it in Finally. Insert saves a list of records in one transaction, and
''' CheckCertificateExist guards against duplicate display names. GetDataProduct reads all records
''' and GetDetail reads one by Id. DeleteRec removes one record by Id in its own transaction.
''' </summary>
Public Class CertificateMaster_DALC
    Implements IDisposable
#Region "Constructor"

    ''' <summary>
    ''' Uses the common password and the organisation database name, so every instance points at the
    ''' same file whichever company is open.
    ''' </summary>
    Public Sub New()

        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, _
        DatabaseSetup.AccProvider, DatabaseSetup.DBCommPWD, DatabaseSetup.DBOrganisation)

    End Sub
#End Region


#Region "IDisposable Members"
    Dim _disposed As Boolean
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me._disposed Then
            If disposing Then

            End If
        End If
        Me._disposed = True
    End Sub
    Public Sub Dispose() Implements System.IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "Private methods and Veriables"
    ' The table of the CertificateMaster entity (its name begins with a digit, so it is bracketed).
    Private Const CertificateTable As String = "[20D_CertificateMaster]"
    Dim web_Exception As BrasatiaException.BrasatiaException
#End Region

#Region "Insert"
    ''' <summary>
    ''' Follows the capital structure save: rows with ID 0 are inserted and the others updated. The
    ''' first failing row stops the loop, and the final message text decides commit or rollback.
    ''' True means the whole list committed; with an empty list the result rests on the message the
    ''' caller passed in.
    ''' </summary>
    Public Function Insert(ByVal alist_Certificate As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim blnReturn As Boolean = True
        Dim Con As New ConClass(DatabaseSetup.DBOrganisation)
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim _CertificateMaster As CertificateMaster
        Try
            web_Exception = webexception
            If Con.Open() Then
                If Con.BeginTransaction() Then
                Dim rowno As Integer
                For Each _CertificateMaster In alist_Certificate
                    If _CertificateMaster.ID = 0 Then
                        Cmd = New System.Data.OleDb.OleDbCommand
                        If DatabaseSetup.GetInsertQuery(_CertificateMaster, Cmd, CertificateTable) Then
                            If Con.ExecuteNonQuery(Cmd) > 0 Then
                                web_Exception.Message = "Success"
                            Else
                                web_Exception.Message = "Error in inserting Data in " & CertificateTable
                            End If
                        Else
                            web_Exception.Message = "Error in inserting Data in " & CertificateTable
                            Exit For
                        End If
                    Else
                        Cmd = New System.Data.OleDb.OleDbCommand
                        If DatabaseSetup.GetUpdateQuery(_CertificateMaster, Cmd, CertificateTable) Then
                            If Con.ExecuteNonQuery(Cmd) > 0 Then
                                web_Exception.Message = "Success"
                            Else
                                web_Exception.Message = "Error in inserting Data in " & CertificateTable
                                Exit For
                            End If
                        Else
                            web_Exception.Message = "Error in inserting Data in " & CertificateTable
                            Exit For
                        End If
                    End If
                    ' An insert that changed no rows only sets the message, so this check is what
                    ' ends the loop for it.
                    If web_Exception.Message = "Error in inserting Data in " & CertificateTable Then
                        Exit For
                    End If
                Next
            End If
            End If
        Catch ex As Exception
            web_Exception.Message = "Error in inserting Data in " & CertificateTable
        Finally
            ' Only the exact text "Success" commits; any other message, including one left by the
            ' caller, rolls back.
            If web_Exception.Message = "Success" Then
                Con.Commit()
            Else
                Con.RollBack()
                blnReturn = False
            End If
            Dim val As Boolean = Con.Close()
            Con = Nothing
        End Try

        Return blnReturn
    End Function
#End Region

#Region "Get Product Data"
    Public Function GetDataProduct() As System.Data.DataSet
        Dim Con As New ConClass(DatabaseSetup.DBOrganisation)
        Dim Ds As New System.Data.DataSet
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim TableNames As New ArrayList
        Dim ColumnNames As New ArrayList
        Try
            If Con.Open() Then
                Cmd = New System.Data.OleDb.OleDbCommand
                ' The first list gets "*" and the second the certificate table name; GetDetail
                ' fills the same two lists with an Id filter instead.
                TableNames.Add("*")
                ColumnNames.Add(CertificateTable)
                Cmd.CommandType = Data.CommandType.StoredProcedure
                Ds = Con.GetDataSet(Cmd, TableNames, ColumnNames)
            End If
        Catch ex As Exception

        Finally
            Con.Close()
            Cmd = Nothing
            Con = Nothing
        End Try
        Return Ds
    End Function

#End Region

#Region "Check CertificateExist"
    ''' <summary>
    ''' Returns True when another record already uses the trimmed display name. The given Id is
    ''' excluded, so editing record 5 does not count its own row, while a new record passed with Id
    ''' 0 is compared against all rows. Any error returns False, the same as finding no duplicate.
    ''' </summary>
    Public Function CheckCertificateExist(ByVal DisplayName As String, ByVal Id As Integer) As Boolean
        Dim Con As New ConClass(DatabaseSetup.DBOrganisation)
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim blnReturn As Boolean = False
        Try
            If Con.Open() Then
                Cmd = New System.Data.OleDb.OleDbCommand

                Cmd.CommandType = Data.CommandType.Text
                ' OLE DB binds the ? by position, so the parameter's name does not matter; the
                ' integer Id is concatenated.
                Cmd.CommandText = "Select count(*) from " & CertificateTable & " where DisplayName=? AND Id <>" & Id
                Cmd.Parameters.AddWithValue("@DisplayName", DisplayName.Trim)

                If CInt(Con.ExecuteScalar(Cmd)) > 0 Then
                    blnReturn = True
                End If
            End If
        Catch ex As Exception

        Finally
            Con.Close()
            Con = Nothing
            Cmd = Nothing
        End Try
        Return blnReturn
    End Function
#End Region

#Region "GetDetails"
    Public Function GetDetail(ByVal _CertificateId As Integer) As System.Data.DataSet
        Dim Con As New ConClass(DatabaseSetup.DBOrganisation)
        Dim Ds As New System.Data.DataSet
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim TableNames As New ArrayList
        Dim ColumnNames As New ArrayList
        Try
            If Con.Open() Then
                Cmd = New System.Data.OleDb.OleDbCommand
                ' E.g. _CertificateId 12 gives "Id=12"; errors are swallowed and an empty DataSet
                ' comes back.
                TableNames.Add("Id=" & _CertificateId)
                ColumnNames.Add(CertificateTable)
                Cmd.CommandType = Data.CommandType.StoredProcedure
                Ds = Con.GetDataSet(Cmd, TableNames, ColumnNames)
            End If
        Catch ex As Exception

        Finally
            Dim val As Boolean = Con.Close()
            Cmd = Nothing
            Con = Nothing
        End Try
        Return Ds
    End Function
#End Region

#Region "DeleteRec"

    ''' <summary>
    ''' Returns True only when a row was deleted and committed. An Id with no matching row affects
    ''' nothing, so the transaction rolls back and False is returned, as on any error.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer) As Boolean
        Dim success As Boolean = False
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim strsql As String
        Dim Con As New ConClass(DatabaseSetup.DBOrganisation)
        Try
            If Con.Open() Then
                If (Con.BeginTransaction()) Then
                    Cmd = New System.Data.OleDb.OleDbCommand

                    Cmd.CommandType = CommandType.Text

                    strsql = "DELETE FROM " & CertificateTable & " WHERE Id = " & id

                    Cmd.CommandText = strsql
                    If Con.ExecuteNonQuery(Cmd) > 0 Then
                        success = True
                    Else
                        success = False
                    End If
                End If

            End If

        Catch ex As Exception
            success = False


        Finally
            ' success starts False, so a failed open or begin also lands in the rollback branch.
            If success Then
                Dim val As Boolean = Con.Commit()
            Else
                Dim val As Boolean = Con.RollBack()
            End If

            Dim val1 As Boolean = Con.Close()

            Cmd = Nothing
            Con = Nothing

        End Try
        Return success

    End Function

#End Region

End Class
