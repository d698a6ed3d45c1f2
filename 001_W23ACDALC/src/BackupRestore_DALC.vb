Imports System.io
Imports W23ACEntity
Imports System.Data.OleDb
Imports BrasatiaException
''' <summary>
''' Company list, status changes and login registration against the organisation database. Each
''' method opens its own ConClass, runs one command or transaction, and closes in Finally, so no
''' connection is held between calls.
''' </summary>
<Serializable()> Public Class BackupRestore_DALC
    Implements IDisposable
    ''' <summary>
    ''' Holds the caller's exception object during Insertassese so the Finally block can read the
    ''' status message.
    ''' </summary>
    Dim webex As BrasatiaException.BrasatiaException
#Region "ConstructorDestructor"
    Public Sub New()
        ' Sets up the Access connection for DatabaseSetup.DBPath. The returned flag stays in a
        ' local and is never checked.
        Dim reg As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, W23ACIC.Constants.dbProvider, W23ACIC.Constants.Password, DatabaseSetup.DBOrganisation)
    End Sub

    Public Sub New(ByVal path As String)
        ' Same setup as the default constructor, but for the database at path. Methods still open
        ' it through the DBOrganisation value.
        Dim reg As Boolean = ConClass.CreateAccessConnection(path, W23ACIC.Constants.dbProvider, W23ACIC.Constants.Password, DatabaseSetup.DBOrganisation)
    End Sub
#End Region
#Region "GetAccessPassword"
    ''' <summary>
    ''' Requests each company with its id, display name and login id (read by the restore screen),
    ''' and the Login table, through GetDataSet, which receives the queries and the table names as
    ''' two parallel lists. No CommandText is set here. If the connection does not open or an
    ''' exception is swallowed, an empty DataSet is returned.
    ''' </summary>
    Public Function GetTempDataAssessee() As System.Data.DataSet
        Dim cmd As OleDbCommand
        Dim dtTemp As New DataSet
        Dim alColName As New ArrayList
        Dim alTable As New ArrayList
        Dim constr As New ConClass(DatabaseSetup.DBOrganisation)
        Try
            If constr.Open Then
                cmd = New OleDbCommand
                Dim iIndex As Integer = alColName.Add("SELECT comaster.id AS A23AC_ID_COMPANY, comaster.DisplayName AS display_name, comaster.CompanyName, Assessee.LoginID FROM comaster LEFT JOIN Assessee ON Assessee.AssesseeID = comaster.id")
                Dim aIndex As Integer = alTable.Add("Company")

                Dim iIndex1 As Integer = alColName.Add("SELECT * FROM Login")
                Dim aIndex1 As Integer = alTable.Add("Login")
                cmd.CommandType = CommandType.Text
                dtTemp = constr.GetDataSet(cmd, alColName, alTable)
            End If
        Catch ex As Exception
        Finally
            Dim bolret As Boolean = constr.Close
            cmd = Nothing
            constr = Nothing
        End Try
        Return dtTemp
    End Function
#End Region
#Region "CreateNewDB"
    ''' <summary>
    ''' Runs the same chained three-insert transaction as DBInsertassese in Backup_Restore_Dalc, but
    ''' without the file check or database copy, and returns the new Company ID. Id stays 0 unless
    ''' the Company insert yields one. Entries are CompanyList, Login and AsseesseeLogin at indexes
    ''' 0, 1 and 2.
    ''' </summary>
    Public Function Insertassese(ByVal alist_Assessee As ArrayList, ByRef webexeption As BrasatiaException.BrasatiaException) As Integer
        Dim Id As Integer
        Dim constr As New ConClass(DatabaseSetup.DBOrganisation)
        Dim cmd As OleDbCommand
        Dim retid As Integer
        Dim RetBool As Boolean = False

        Try
            Me.webex = webexeption
            If (constr.Open()) Then
                ' The Return still passes through Finally, which rolls back and closes the
                ' connection.
                If NOT constr.BeginTransaction Then
                    webex.Message = W23ACIC.CommonMessages.Err_5
                    Return RetBool
                End If
                Dim company As W23ACEntity.CompanyList
                Dim login As W23ACEntity.Login
                Dim loginasse As W23ACEntity.AsseesseeLogin
                company = alist_Assessee(0)
                cmd = New OleDbCommand
                If DatabaseSetup.GetInsertQuery(company, cmd, "comaster") Then
                    retid = constr.ExecuteNonQuery(cmd)
                    If retid > 0 Then  ' Query Return id 
                        ' This ID is reused below as the link's AssesseeID and is what the method
                        ' returns.
                        Id = DatabaseSetup.GetNewInsertedID(constr, "comaster")
                        If Id > 0 Then
                            login = alist_Assessee(1)
                            cmd = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(login, cmd, "Login") Then
                                If constr.ExecuteNonQuery(cmd) > 0 Then
                                    Dim Logid As Integer
                                    Logid = DatabaseSetup.GetNewInsertedID(constr, "Login")
                                    If Logid > 0 Then
                                        loginasse = alist_Assessee(2)
                                        ' Replaces the link entry's IDs with the ones just
                                        ' assigned, e.g. Company 7 and Login 15.
                                        loginasse.AssesseeID = Id
                                        loginasse.LoginID = Logid
                                        cmd = New OleDbCommand
                                        If DatabaseSetup.GetInsertQuery(loginasse, cmd, "Assessee") Then  'For Diffrent  States
                                            If constr.ExecuteNonQuery(cmd) > 0 Then
                                                webex.Message = W23ACIC.CommonMessages.Err_1
                                            Else
                                                webex.Message = W23ACIC.CommonMessages.Err_5
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            webex.Message = W23ACIC.CommonMessages.Err_5
                        End If
                    Else
                        webex.Message = W23ACIC.CommonMessages.Err_5
                    End If
                Else
                    webex.Message = W23ACIC.CommonMessages.Err_5
                End If
            Else
                webex.Message = W23ACIC.CommonMessages.Err_5
            End If
        Catch ex As Exception
            webex.Message = W23ACIC.CommonMessages.Err_5
        Finally
            ' Commits only when the last insert set Err_1. Any other message, including one left
            ' after a swallowed exception, rolls back.
            If webex.Message = W23ACIC.CommonMessages.Err_1 Then
                Dim blnc As Boolean = constr.Commit()
            Else
                constr.RollBack()
                RetBool = False
                Id = 0
            End If
            Dim b As Boolean = constr.Close
            constr = Nothing
            cmd = Nothing
        End Try
        Return Id

    End Function
#End Region
#Region "GetCompanyList"
    ''' <summary>
    ''' Requests each company not marked deleted with its id, display name and user number (read by the backup and delete screens). Returns an empty DataSet when the connection fails to
    ''' open or an exception is swallowed.
    ''' </summary>
    Public Function GetDataCompanyList() As DataSet
        Dim cmd As OleDbCommand
        Dim dtTemp As New DataSet
        Dim alColName As New ArrayList
        Dim alTable As New ArrayList
        Dim constr As New ConClass(DatabaseSetup.DBOrganisation)
        Try
            If constr.Open Then
                cmd = New OleDbCommand
                Dim iIndex As Integer = alColName.Add("SELECT comaster.id AS comp_id, comaster.DisplayName AS display_name, 0 AS user_no, comaster.CompanyName AS [Company Name] FROM comaster WHERE comaster.Status <> 'True'")
                Dim aIndex As Integer = alTable.Add("Company")
                cmd.CommandType = CommandType.Text
                dtTemp = constr.GetDataSet(cmd, alColName, alTable)
            End If
        Catch ex As Exception
        Finally
            Dim b As Boolean = constr.Close
            cmd = Nothing
            constr = Nothing
        End Try
        Return dtTemp
    End Function
#End Region
#Region "UpdateCompanyStatus"
    ''' <summary>
    ''' Writes Status 'False', the same value RestoreDeletedComp writes, for one ID. Returns the
    ''' affected row count, or FAILURE if the connection does not open.
    ''' </summary>
    Public Function UpdateDatabase(ByVal Id As Integer) As Integer

        Dim constr As New ConClass(DatabaseSetup.DBOrganisation)
        Dim cmd As OleDbCommand
        Dim aResult As Integer
        Dim ds As New DataSet()
        Dim arlistColNames As New ArrayList
        Dim arlistTables As New ArrayList()
        aResult = W23ACIC.Constants.FAILURE
        Try
            If (constr.Open()) Then
                cmd = New OleDbCommand()
                ' Id is an Integer, so only its digits enter the SQL text.
                cmd.CommandText = "update Company set Company.Status='False' where Company.ID=" & Id
                cmd.CommandType = CommandType.Text
                aResult = constr.ExecuteNonQuery(cmd)
            End If
            ' Close is called here and again in Finally.
            Dim b As Boolean = constr.Close
        Catch ex As Exception

        Finally
            constr.Close()
            cmd = Nothing
            constr = Nothing
        End Try
        Return aResult

    End Function
#End Region
#Region "RestoreCompanyification"
    ''' <summary>
    ''' Requests each company (as the restore screen reads it, table companymaster) with restore 0
    ''' when DeleteComp marked it deleted (Status) and 1 otherwise.
    ''' </summary>
    Public Function LoadRestorecompany() As DataSet
        Dim cmd As OleDbCommand
        Dim dtTemp As New DataSet
        Dim alColName As New ArrayList
        Dim alTable As New ArrayList
        Dim constr As New ConClass(DatabaseSetup.DBOrganisation)
        Try
            If constr.Open Then
                cmd = New OleDbCommand
                alColName.Add("SELECT comaster.id AS F_C_U, comaster.DisplayName AS f_descriptio, comaster.CompanyName AS description, IIf(comaster.Status = 'True', 0, 1) AS restore FROM comaster")
                Dim aIndex As Integer = alTable.Add("companymaster")
                cmd.CommandType = CommandType.Text
                dtTemp = constr.GetDataSet(cmd, alColName, alTable)
            End If
        Catch ex As Exception
        Finally
            Dim b As Boolean = constr.Close
            cmd = Nothing
            constr = Nothing
        End Try
        Return dtTemp
    End Function
#End Region
#Region "DeleteCompanification"
    ''' <summary>
    ''' Marks a company deleted by setting Status to 'True'. Returns the affected row count (0 when
    ''' no row has that ID), or FAILURE when the connection does not open.
    ''' </summary>
    Public Function DeleteComp(ByVal Id As String) As Integer
        Dim cmd As OleDbCommand
        Dim constr As New ConClass(DatabaseSetup.DBOrganisation)
        Dim i As Integer = W23ACIC.Constants.FAILURE
        Try
            If constr.Open Then
                cmd = New OleDbCommand
                cmd = New OleDbCommand
                ' Id is "<Table1>a<!ATTL START!>b</Table1>": one company id each (the companies are in comaster).
                i = 0
                For Each one As String In Id.Replace("<Table1>", "").Replace("</Table1>", "").Split(New String() {"<!ATTL START!>"}, StringSplitOptions.None)
                    cmd = New OleDbCommand
                    cmd.CommandText = "update comaster set comaster.Status='" & "True" & "' where comaster.ID=?"
                    cmd.Parameters.AddWithValue("@ID", one)
                    cmd.CommandType = CommandType.Text
                    i += constr.ExecuteNonQuery(cmd)
                Next
            End If
        Catch ex As Exception
        Finally
            Dim b As Boolean = constr.Close
            cmd = Nothing
            constr = Nothing

        End Try
        Return i
    End Function
#End Region
#Region "LoadDeletedCompanification"

    ''' <summary>
    ''' Reverses DeleteComp by setting Status back to 'False', with the same return values.
    ''' </summary>
    Public Function RestoreDeletedComp(ByVal Id As String) As Integer
        Dim cmd As OleDbCommand
        Dim constr As New ConClass(DatabaseSetup.DBOrganisation)
        Dim i As Integer = W23ACIC.Constants.FAILURE
        Try
            If constr.Open Then
                cmd = New OleDbCommand
                cmd = New OleDbCommand
                ' Id is the restore screen's query naming each company id as "like '%a%'".
                i = 0
                For Each one As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(Id, "like '%(.*?)%'")
                    cmd = New OleDbCommand
                    cmd.CommandText = "update comaster set comaster.Status='" & "False" & "' where comaster.ID=?"
                    cmd.Parameters.AddWithValue("@ID", one.Groups(1).Value)
                    cmd.CommandType = CommandType.Text
                    i += constr.ExecuteNonQuery(cmd)
                Next
            End If
        Catch ex As Exception
        Finally
            Dim b As Boolean = constr.Close
            cmd = Nothing
            constr = Nothing
        End Try
        Return i
    End Function
#End Region
#Region "Destructor"
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is released. Only the flag changes, so later Dispose calls have no further
        ' effect.
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
