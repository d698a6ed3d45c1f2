Imports System.IO
Imports System.Data.OleDb
Imports W23ACEntity
Imports BrasatiaException
Imports RegistrationCommn

''' <summary>
''' Keeps the organisation-level records (companies, logins, assessee links, registrations and word
''' documents) and manages one Access file per company. Write methods run their steps in one
''' transaction and decide commit or rollback from objException.Message in the Finally block. Read
''' methods return a DataSet that stays empty when the database cannot be opened or a query throws.
''' </summary>
Public Class CompanyMaster
    Implements IDisposable
    ''' <summary>
    ''' Insert, Update, CheckCompanyExist, CheckAssesseeExist, InsertRegistrationInfo and
    ''' CreateAccessConnection assign this field and set it to Nothing when they finish. The other
    ''' readers declare a local of the same name that hides it. Two calls running at once on one
    ''' instance would share this connection.
    ''' </summary>
    Dim objConnect As ConClass
    ''' <summary>
    ''' Holds the same reference the caller passed in, copied from the ByRef parameter of Insert,
    ''' Update or InsertDocMaster. CreateDatabase and InsertCmd write into it without checking it,
    ''' so it must be assigned before they run. Its Message text doubles as the success flag read in
    ''' each Finally block.
    ''' </summary>
    Dim objException As BrasatiaException.BrasatiaException
    Private disposedValue As Boolean

    Public Sub New()
        ' Calls ConClass.CreateAccessConnection with the folder, credentials and organisation file
        ' name before any method opens DBOrganisation. The Boolean it returns is kept in a local
        ' and nothing here acts on it, so construction goes ahead whatever it reports.
        Dim blDataBase As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "YOUR_DB_USER", "YOUR_DB_PASSWORD", DatabaseSetup.DBOrganisation)

    End Sub

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The flag is set on every call, so calling Dispose a second time goes through the same
        ' two steps again with no other effect.
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "CompanyInfo"
    ''' <summary>
    ''' Insert
    ''' </summary>
    Public Function Insert(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' alist_Company must hold a CompanyList at index 0, a Login at index 1 and an
        ' AsseesseeLogin at index 2, and the whole list is also handed to ComDetailMaster.Insert.
        ' The three rows are inserted under one transaction. Then the company's database file is
        ' created and its details are written, and only a MESSAGE_SUCCESS outcome commits.
        objException = webexception
        objConnect = New ConClass(DatabaseSetup.DBOrganisation)
        Dim ilCompany As Integer
        Dim ilLogin As Integer
        Dim bReturn As Boolean = True


        Dim objCompany As CompanyList
        Dim objAssessee As AsseesseeLogin
        Dim objLogin As Login
        Dim sCmd As OleDbCommand


        Try
            'Create DataBase Connection
            If objConnect.Open() Then
                'Begin Transaction
                If objConnect.BeginTransaction Then
                    ' The ArrayList items are converted implicitly. An item of another type throws
                    ' InvalidCastException, which the Catch records as a failure, and Finally then
                    ' decides the outcome from Message.
                    objCompany = alist_Company.Item(0)
                    objException = webexception
                    'Create Objects To Insert
                    sCmd = New OleDbCommand()
                    If DatabaseSetup.GetInsertQuery(objCompany, sCmd, ComapnyMaster_Table) Then
                        If objConnect.ExecuteNonQuery(sCmd) > 0 Then
                            ' The new company id is read through the same open connection and
                            ' transaction that made the insert. Any value not above zero ends the
                            ' chain, and the rollback then removes the company row.
                            ilCompany = DatabaseSetup.GetNewInsertedID(objConnect, ComapnyMaster_Table)
                            If ilCompany > 0 Then
                                objLogin = alist_Company.Item(1)
                                sCmd = New OleDbCommand()
                                If DatabaseSetup.GetInsertQuery(objLogin, sCmd, Login_Table) Then
                                    If objConnect.ExecuteNonQuery(sCmd) > 0 Then
                                        ilLogin = DatabaseSetup.GetNewInsertedID(objConnect, Login_Table)
                                        If ilLogin > 0 Then
                                            'Get Details
                                            objAssessee = alist_Company.Item(2)
                                            ' These two assignments change the caller's
                                            ' AsseesseeLogin object, so after the call it carries
                                            ' the new company id and login id even if the
                                            ' transaction is rolled back.
                                            objAssessee.AssesseeID = ilCompany
                                            objAssessee.LoginID = ilLogin
                                            sCmd = New OleDbCommand()

                                            If DatabaseSetup.GetInsertQuery(objAssessee, sCmd, Login_Assessee_Table) Then


                                                If objConnect.ExecuteNonQuery(sCmd) > 0 Then
                                                    'Create Database with folder name as companyid
                                                    If CreateDatabase(ilCompany) Then
                                                        'Insert Company Details
                                                        Dim objCompDetailMaster As ComDetailMaster
                                                        objCompDetailMaster = New ComDetailMaster(ilCompany)
                                                        ' The details start at item 3 (after the company, login
                                                        ' and assessee rows), and ComDetailMaster.Insert returns
                                                        ' True when it rolled back.
                                                        ' The file copy is outside the database transaction,
                                                        ' so when the detail insert fails the freshly copied
                                                        ' file is deleted here. The rollback in Finally then
                                                        ' removes the three organisation rows.
                                                        If Not objCompDetailMaster.Insert(alist_Company.GetRange(3, alist_Company.Count - 3), objException) Then
                                                            objException.Message = DatabaseSetup.MESSAGE_SUCCESS
                                                        Else
                                                            DeleteEmptyOrganisation(ilCompany)
                                                            objException.Message = DatabaseSetup.MESSAGE_FAILED
                                                        End If
                                                    End If

                                                Else
                                                    objException.Message = DatabaseSetup.MESSAGE_FAILED
                                                End If
                                            End If
                                        End If

                                    End If
                                End If

                            Else
                                objException.Message = DatabaseSetup.MESSAGE_FAILED
                            End If
                        Else
                            objException.Message = DatabaseSetup.MESSAGE_FAILED
                        End If
                    Else
                        objException.Message = DatabaseSetup.MESSAGE_FAILED
                    End If

                Else
                    objException.Message = DatabaseSetup.MESSAGE_FAILED
                End If
            Else
                objException.Message = DatabaseSetup.MESSAGE_FAILED
            End If

        Catch ex As Exception
            objException.Message = DatabaseSetup.MESSAGE_FAILED
            objException.DatabaseError = ex.Message
        Finally
            ' Only the exact MESSAGE_SUCCESS text commits. Any other value, including one set by
            ' an exception caught above, rolls back all three inserts and makes the function
            ' return False.
            If objException.Message = DatabaseSetup.MESSAGE_SUCCESS Then
                objConnect.Commit()
            Else
                objConnect.Rollback()
                bReturn = False
            End If
            objConnect.Close()
            objConnect = Nothing
            sCmd = Nothing
        End Try


        Return bReturn
    End Function
    ''' <summary>
    ''' Insert with company id
    ''' </summary>
    Public Function Insert(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByRef CompId As Integer) As Boolean
        ' Follows the same steps and list layout as the Insert overload above and also reports the
        ' new company id through CompId.
        objException = webexception
        objConnect = New ConClass(DatabaseSetup.DBOrganisation)
        Dim ilCompany As Integer
        Dim bReturn As Boolean = True


        Dim objCompany As CompanyList
        Dim objAssessee As AsseesseeLogin
        Dim objLogin As Login
        Dim sCmd As OleDbCommand


        Try
            'Create DataBase Connection
            If objConnect.Open() Then
                'Begin Transaction
                If objConnect.BeginTransaction Then
                    objCompany = alist_Company.Item(0)
                    objException = webexception
                    'Create Objects To Insert
                    sCmd = New OleDbCommand()
                    If DatabaseSetup.GetInsertQuery(objCompany, sCmd, ComapnyMaster_Table) Then
                        If objConnect.ExecuteNonQuery(sCmd) > 0 Then
                            ilCompany = DatabaseSetup.GetNewInsertedID(objConnect, ComapnyMaster_Table)
                            If ilCompany > 0 Then
                                objLogin = alist_Company.Item(1)
                                sCmd = New OleDbCommand()
                                If DatabaseSetup.GetInsertQuery(objLogin, sCmd, Login_Table) Then
                                    If objConnect.ExecuteNonQuery(sCmd) > 0 Then
                                        Dim ilLogin As Integer = DatabaseSetup.GetNewInsertedID(objConnect, Login_Table)
                                        If ilLogin > 0 Then
                                            'Get Details
                                            objAssessee = alist_Company.Item(2)
                                            objAssessee.AssesseeID = ilCompany
                                            objAssessee.LoginID = ilLogin
                                            sCmd = New OleDbCommand()

                                            If DatabaseSetup.GetInsertQuery(objAssessee, sCmd, Login_Assessee_Table) Then


                                                If objConnect.ExecuteNonQuery(sCmd) > 0 Then
                                                    'Create Database with folder name as companyid
                                                    If CreateDatabase(ilCompany) Then
                                                        'Insert Company Details
                                                        Dim objCompDetailMaster As ComDetailMaster
                                                        objCompDetailMaster = New ComDetailMaster(ilCompany)
                                                        If Not objCompDetailMaster.Insert(alist_Company.GetRange(3, alist_Company.Count - 3), objException) Then
                                                            objException.Message = DatabaseSetup.MESSAGE_SUCCESS
                                                        Else
                                                            DeleteEmptyOrganisation(ilCompany)
                                                            objException.Message = DatabaseSetup.MESSAGE_FAILED
                                                        End If
                                                    End If

                                                Else
                                                    objException.Message = DatabaseSetup.MESSAGE_FAILED
                                                End If
                                            End If
                                        End If

                                    End If
                                End If

                            Else
                                objException.Message = DatabaseSetup.MESSAGE_FAILED
                            End If
                        Else
                            objException.Message = DatabaseSetup.MESSAGE_FAILED
                        End If
                    Else
                        objException.Message = DatabaseSetup.MESSAGE_FAILED
                    End If

                Else
                    objException.Message = DatabaseSetup.MESSAGE_FAILED
                End If
            Else
                objException.Message = DatabaseSetup.MESSAGE_FAILED
            End If

        Catch ex As Exception
            objException.Message = DatabaseSetup.MESSAGE_FAILED
            objException.DatabaseError = ex.Message
        Finally
            If objException.Message = DatabaseSetup.MESSAGE_SUCCESS Then
                objConnect.Commit()
                ' CompId is written only after Commit, so on failure the caller's variable keeps
                ' whatever value it had before the call.
                CompId = ilCompany
            Else
                objConnect.RollBack()
                bReturn = False
            End If
            objConnect.Close()
            objConnect = Nothing
            sCmd = Nothing
        End Try

        Return bReturn
    End Function
    ''' <summary>
    ''' CreateDatabase
    ''' </summary>
    Private Function CreateDatabase(ByVal ilCompEntity As Integer) As Boolean
        ' Copies the database at DBPath, the template every company starts from, to a per-company
        ' file beside it and overwrites any file already there with that name. On failure it records the reason in objException.DatabaseError and
        ' returns False, so objException must already be set.
        Dim bReturn As Boolean = True

        Try
            ' Example: DBPath "C:\Data\T.mdb" and company 12 copy it to C:\Data\T.mdb12.mdb. The
            ' Exists check gives the readable "File Not Exist" error instead of a copy exception.
            If System.IO.File.Exists(DatabaseSetup.DBPath) Then
                ' Passing True as the overwrite argument means a stale file left by an earlier
                ' company with the same id is replaced rather than causing an IOException.
                System.IO.File.Copy(DatabaseSetup.DBPath, DatabaseSetup.DBPath & ilCompEntity & ".mdb", True)
            Else
                objException.DatabaseError = "File Not Exist"
                objException.Message = DatabaseSetup.MESSAGE_FAILED
                bReturn = False
            End If

        Catch ae As Exception
            objException.DatabaseError = ae.Message
            bReturn = False
            objException.Message = DatabaseSetup.MESSAGE_FAILED
        End Try

        Return bReturn
    End Function
    ''' <summary>
    ''' DeleteEmptyOrganisation
    ''' </summary>
    Private Sub DeleteEmptyOrganisation(ByVal ilNewOrgId As Integer)
        ' Builds the file path exactly as CreateDatabase does, so the two must change together or
        ' cleanup will miss the file. Delete errors are ignored, leaving the already-failed result
        ' unchanged.
        Try
            If File.Exists(DatabaseSetup.DBPath & ilNewOrgId & ".mdb") Then
                File.Delete(DatabaseSetup.DBPath & ilNewOrgId & ".mdb")
            End If

        Catch ae As Exception

        End Try
    End Sub

    ''' <summary>
    ''' CheckExist
    ''' </summary>
    Public Function CheckOrgDatabaseExist() As Boolean
        Dim bReturn As Boolean = False
        ' DBPath is the database file itself: CreateAccessConnection registers DBOrganisation with
        ' DBPath as its Data Source, and CreateDatabase copies DBPath.
        If System.IO.File.Exists(DatabaseSetup.DBPath) Then
            bReturn = True
        End If
        Return bReturn
    End Function

    Public Function GetGlobalData() As DataSet
        Dim dsReturn As New DataSet
        ' GetDataSet receives two parallel lists: alist_Tables gives what to read and
        ' alist_TableNames gives the name of each resulting DataTable, index by index. The command
        ' carries only its CommandType.
        Dim objConnect As New ConClass(DatabaseSetup.DBOrganisation)
        Dim alist_Tables As New ArrayList
        Dim alist_TableNames As New ArrayList
        Dim sCmd As OleDbCommand
        Try
            If objConnect.Open() Then
                sCmd = New OleDbCommand
                'New
                alist_Tables.Add(User_Registration_Table)
                ' The DataTables here are named after id-column constants rather than table names,
                ' so callers must look them up by DBTabelCOl._User_Registration_Id, _Login_ID and
                ' _Registration_Id.
                alist_TableNames.Add(DBTabelCOl._User_Registration_Id)
                'Login
                alist_Tables.Add(Login_Table)
                alist_TableNames.Add(DBTabelCOl._Login_ID)
                'Product Regis
                alist_Tables.Add(ProductRegistration_table)
                alist_TableNames.Add(DBTabelCOl._Registration_Id)
                sCmd.CommandType = CommandType.Text
                dsReturn = objConnect.GetDataSet(sCmd, alist_Tables, alist_TableNames)
            End If

        Catch ex As Exception

        Finally
            Dim bClose As Boolean = objConnect.Close()
            sCmd = Nothing
            objConnect = Nothing
        End Try
        Return dsReturn
    End Function
    ''' <summary>
    ''' CheckCompanyExist 
    ''' </summary>
    Public Function CheckCompanyExist() As Boolean
        objConnect = New ConClass(DatabaseSetup.DBOrganisation)
        Dim sCmd As OleDbCommand
        Dim bReturn As Boolean = False
        Try
            If objConnect.Open() Then
                sCmd = New OleDbCommand
                sCmd.CommandType = CommandType.Text
                ' Returns True once comaster has at least one row. A failed open or a query error
                ' leaves the result False, the same as an empty table.
                sCmd.CommandText = "Select Count(*) from comaster"
                If CInt(objConnect.ExecuteScalar(sCmd)) > 0 Then
                    bReturn = True
                End If
            End If
        Catch ex As Exception

        Finally
            DirectCast(objConnect, ConClass).Close()
            objConnect = Nothing
            sCmd = Nothing
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' get company and login info together
    ''' </summary>
    Public Function GetDataCompanyLogin() As DataSet
        ' Returns the companies and users in the columns the login reads, and the assessee-link
        ' table, each DataTable named by its own constant. On any failure the DataSet comes back empty.
        Dim objConnect As New ConClass(DatabaseSetup.DBOrganisation)
        Dim ds_GetDetails As New DataSet
        Dim sCmd As OleDbCommand
        Dim colName As String
        Dim tblName As String
        Dim alist_TableNames As ArrayList = New ArrayList
        Dim alist_Tables As ArrayList = New ArrayList

        Try
            If objConnect.Open Then
                sCmd = New OleDbCommand()
                'Company
                alist_Tables.Add("SELECT id AS COCODE, CompanyName AS COMPCODE, id AS PATCODE FROM " & ComapnyMaster_Table)
                alist_TableNames.Add(CompanyLogin_Table)
                'Login
                alist_Tables.Add("SELECT a.AssesseeID AS COCODE, l.LoginName AS USERCODE, l.LoginPassword AS [PASSWORD] FROM " & Login_Table & " l INNER JOIN " & Login_Assessee_Table & " a ON a.LoginID = l.id")
                alist_TableNames.Add(UsersLogin_Table)
                'Login Assessee
                alist_Tables.Add(Login_Assessee_Table)
                alist_TableNames.Add(Login_Assessee_Table)
                ' The company list (frm_CompMasterList) reads the companies and the groups too.
                alist_Tables.Add("*")
                alist_TableNames.Add("CompanyMain")
                alist_Tables.Add("*")
                alist_TableNames.Add("GroupMaster")

                sCmd.CommandType = CommandType.Text

                'Create DataSet For To Get Records
                ds_GetDetails = objConnect.GetDataSet(sCmd, alist_Tables, alist_TableNames)

            End If
        Catch ae As Exception


        Finally
            objConnect.Close()
            sCmd = Nothing
            objConnect = Nothing
        End Try
        Return ds_GetDetails

    End Function
#End Region

#Region "LoginInfo"

    Public Function CheckAssesseeExist(ByVal DisplayName As String) As Boolean
        objConnect = New ConClass(DatabaseSetup.DBOrganisation)
        Dim sCmd As OleDbCommand
        Dim bReturn As Boolean = False
        Try
            If objConnect.Open() Then
                sCmd = New OleDbCommand
                sCmd.CommandType = CommandType.Text
                ' OleDb binds "?" placeholders by position, so the parameter name passed to
                ' AddWithValue is ignored and only the order matters.
                sCmd.CommandText = "Select Count(*) from Assessee where " & DBTabelCOl._Assessee_DisplayName & " = ?"
                ' Trim makes "  Acme " and "Acme" count as the same name. A DisplayName of Nothing
                ' makes Trim throw, and the swallowed exception returns False.
                sCmd.Parameters.AddWithValue("?", DisplayName.Trim)
                If CInt(objConnect.ExecuteScalar(sCmd)) > 0 Then
                    bReturn = True
                End If
            End If
        Catch ex As Exception

        Finally
            objConnect.Close()
            objConnect = Nothing
            sCmd = Nothing
        End Try
        Return bReturn
    End Function

#End Region

#Region "CompanyInfo Update"
    ''' <summary>
    ''' update company information
    ''' </summary>
    Public Function Update(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Uses only indexes 0 (CompanyList) and 1 (Login) of alist_Company directly, then passes
        ' the full list to ComDetailMaster.Update for the company's own database. Each update must
        ' affect at least one row, so an id that no longer matches a row fails and rolls
        ' everything back.
        objException = webexception
        objConnect = New ConClass(DatabaseSetup.DBOrganisation)
        Dim bReturn As Boolean = True
        Dim objCompany As CompanyList
        Dim objLogin As Login
        Dim sCmd As OleDbCommand

        Try
            'Create DataBase Connection
            If objConnect.Open() Then
                'Begin Transaction
                If objConnect.BeginTransaction Then
                    objCompany = alist_Company.Item(0)
                    objException = webexception
                    'Create Objects To Update
                    sCmd = New OleDbCommand()
                    If DatabaseSetup.GetUpdateQuery(objCompany, sCmd, ComapnyMaster_Table) Then
                        If objConnect.ExecuteNonQuery(sCmd) > 0 Then
                            objLogin = alist_Company.Item(1)
                            sCmd = New OleDbCommand()
                            If DatabaseSetup.GetUpdateQuery(objLogin, sCmd, Login_Table) Then
                                If objConnect.ExecuteNonQuery(sCmd) > 0 Then
                                    Dim objCompDetailMaster As ComDetailMaster
                                    objCompDetailMaster = New ComDetailMaster(objCompany.ID)
                                    ' The details from item 3 on, as Insert hands them; False means done.
                                    If Not objCompDetailMaster.Update(alist_Company.GetRange(3, alist_Company.Count - 3), objException) Then
                                        objException.Message = DatabaseSetup.MESSAGE_SUCCESS
                                    Else
                                        objException.Message = DatabaseSetup.MESSAGE_FAILED
                                    End If
                                Else
                                    objException.Message = DatabaseSetup.MESSAGE_FAILED
                                End If
                            Else
                                objException.Message = DatabaseSetup.MESSAGE_FAILED
                            End If
                        Else
                            objException.Message = DatabaseSetup.MESSAGE_FAILED
                        End If
                    Else
                        objException.Message = DatabaseSetup.MESSAGE_FAILED
                    End If

                Else
                    objException.Message = DatabaseSetup.MESSAGE_FAILED
                End If
            Else
                objException.Message = DatabaseSetup.MESSAGE_FAILED
            End If

        Catch ex As Exception
            objException.Message = DatabaseSetup.MESSAGE_FAILED
            objException.DatabaseError = ex.Message
        Finally
            If objException.Message = DatabaseSetup.MESSAGE_SUCCESS Then
                objConnect.Commit()
            Else
                objConnect.RollBack()
                bReturn = False
            End If
            objConnect.Close()
            objConnect = Nothing
            sCmd = Nothing
        End Try

        Return bReturn
    End Function
    ''' <summary>
    ''' Get Company Information
    ''' </summary>
    Public Function GetDataCompany(ByVal CompId As Integer) As DataSet
        Dim objConnect As New ConClass(DatabaseSetup.DBOrganisation)
        Dim ds_GetDetails As New DataSet
        Dim sCmd As OleDbCommand
        Dim colName As String
        Dim tblName As String
        Dim alist_TableNames As ArrayList = New ArrayList
        Dim alist_Tables As ArrayList = New ArrayList
        Try
            If objConnect.Open Then
                sCmd = New OleDbCommand()
                'Company
                ' A company's row is its id; its logins are linked through the assessee table.
                alist_Tables.Add(ComapnyMaster_Table & " where id = " & CompId)
                alist_TableNames.Add(ComapnyMaster_Table)
                'Login
                alist_Tables.Add(Login_Table & " where id IN (SELECT LoginID FROM " & Login_Assessee_Table & " WHERE AssesseeID = " & CompId & ") order by " & DBTabelCOl._Login_DateCreated & " DESC")
                alist_TableNames.Add(Login_Table)

                sCmd.CommandType = CommandType.Text

                'Create DataSet For To Get Records
                ds_GetDetails = objConnect.GetDataSet(sCmd, alist_Tables, alist_TableNames)

            End If
        Catch ae As Exception

        Finally
            objConnect.Close()
            sCmd = Nothing
            objConnect = Nothing
        End Try
        Return ds_GetDetails
    End Function
    ''' <summary>
    ''' Get Product Registration numbers order by product id
    ''' </summary>
    Public Function GetDataProduct() As DataSet
        Dim objConnect As New ConClass(DatabaseSetup.DBOrganisation)
        Dim ds_GetDetails As New DataSet
        Dim sCmd As OleDbCommand
        Dim colName As String
        Dim tblName As String
        Dim alist_TableNames As ArrayList = New ArrayList
        Dim alist_Tables As ArrayList = New ArrayList
        Try
            If objConnect.Open Then
                sCmd = New OleDbCommand()
                'Product Registration
                alist_Tables.Add(ProductRegistration_table)
                ' Registrations come back unordered in a table named _Registration_Id. Web
                ' products are sorted by their label-order column in a table named _WebProduct_Id.
                alist_TableNames.Add(DBTabelCOl._Registration_Id)
                alist_Tables.Add(WebProduct_table & " order by " & DBTabelCOl._WebProduct_LabelOrder)
                alist_TableNames.Add(DBTabelCOl._WebProduct_Id)

                sCmd.CommandType = CommandType.Text

                'Create DataSet For To Get Records
                ds_GetDetails = objConnect.GetDataSet(sCmd, alist_Tables, alist_TableNames)

            End If
        Catch ae As Exception

        Finally
            Dim bClose As Boolean = objConnect.Close()
            sCmd = Nothing
            objConnect = Nothing
        End Try
        Return ds_GetDetails
    End Function
    Public Function GetData_GenerateXml_Form23AC(ByVal Fyear As Integer) As DataSet
        Dim objConnect As New ConClass(DatabaseSetup.DBOrganisation)
        Dim ds_GetDetails As New DataSet
        Dim sCmd As OleDbCommand
        Dim colName As String
        Dim tblName As String
        Dim alist_TableNames As ArrayList = New ArrayList
        Dim alist_Tables As ArrayList = New ArrayList
        Try
            If objConnect.Open Then
                sCmd = New OleDbCommand()
                ' The Form 23AC XML layout for the year and the company (cls_Generatexml_Form23AC).
                sCmd.Parameters.Add(New OleDbParameter("Fyear", Fyear))
                alist_Tables.Add("select * from [Form23ACLayout] where [Glcm_Year] is null or [Glcm_Year] = ? order by [Seq], [Field_Name]")
                alist_TableNames.Add("Form23ACLayout")
                alist_Tables.Add("select * from [comaster]")
                alist_TableNames.Add("Form23ACCompany")
                'Product Registration
                If Fyear >= FORMAT23AC_FYEAR Then
                    ' The bare RegValid column acts as the last condition, so in Access only rows
                    ' where it is non-zero (True) pass, together with RegType 1.
                    alist_Tables.Add(ProductRegistration_table & " where " & DBTabelCOl._Registration_year & " = " & FORMAT23AC_FYEAR & " and " & DBTabelCOl._Registration_RegType & " = 1 and " & DBTabelCOl._Registration_RegValid)
                    alist_TableNames.Add(DBTabelCOl._Registration_Id)
                End If
                'Product Registration
                alist_Tables.Add(ProductRegistration_table & " order by " & DBTabelCOl._Registration_year & " desc")
                ' This entry has the same DataTable name as the filtered one above, so when both
                ' are requested two tables share _Registration_Id.
                alist_TableNames.Add(DBTabelCOl._Registration_Id)
                'Webproduct
                alist_Tables.Add(WebProduct_table & " order by " & DBTabelCOl._WebProduct_LabelOrder)
                alist_TableNames.Add(DBTabelCOl._WebProduct_Id)

                sCmd.CommandType = CommandType.Text

                'Create DataSet For To Get Records
                ds_GetDetails = objConnect.GetDataSet(sCmd, alist_Tables, alist_TableNames)

            End If
        Catch ae As Exception

        Finally
            Dim bClose As Boolean = objConnect.Close()
            sCmd = Nothing
            objConnect = Nothing
        End Try
        Return ds_GetDetails
    End Function
    ''' <summary>
    ''' GetData_FromOrgnigation
    ''' </summary>
    Public Function GetData_FromOrgnigation() As DataSet
        Dim objConnect As New ConClass(DatabaseSetup.DBOrganisation)
        Dim ds_GetDetails As New DataSet
        Dim sCmd As OleDbCommand
        Dim colName As String
        Dim tblName As String
        Dim alist_TableNames As ArrayList = New ArrayList
        Dim alist_Tables As ArrayList = New ArrayList
        Try
            If objConnect.Open Then
                sCmd = New OleDbCommand()
                'Product Registration
                alist_Tables.Add(ProductRegistration_table & " order by " & DBTabelCOl._Registration_year & " desc")
                alist_TableNames.Add(DBTabelCOl._Registration_Id)
                'Webproduct
                alist_Tables.Add(WebProduct_table & " order by " & DBTabelCOl._WebProduct_LabelOrder)
                alist_TableNames.Add(DBTabelCOl._WebProduct_Id)

                sCmd.CommandType = CommandType.Text

                'Create DataSet For To Get Records
                ds_GetDetails = objConnect.GetDataSet(sCmd, alist_Tables, alist_TableNames)

            End If
        Catch ae As Exception

        Finally
            Dim bClose As Boolean = objConnect.Close()
            sCmd = Nothing
            objConnect = Nothing
        End Try
        Return ds_GetDetails
    End Function

    ''' <summary>
    ''' Executes the caller's SQL text exactly as given, with no transaction. It returns True only
    ''' when exactly one row is affected, so zero or several rows both give False.
    ''' </summary>
    Public Function InsertRegistrationInfo(ByVal InsQry As String) As Boolean
        objConnect = New ConClass(DatabaseSetup.DBOrganisation)
        Dim bReturnStatus As Boolean
        Dim sCmd As OleDbCommand
        sCmd = New OleDbCommand
        bReturnStatus = False
        Try
            If objConnect.Open Then
                sCmd.CommandType = CommandType.Text
                sCmd.CommandText = InsQry
                If objConnect.ExecuteNonQuery(sCmd) = 1 Then
                    bReturnStatus = True
                End If
            End If

        Catch ae As Exception
            bReturnStatus = False
        Finally
            Dim bClose As Boolean = objConnect.Close()
            sCmd = Nothing
            objConnect = Nothing
        End Try
        Return bReturnStatus
    End Function
    Public Function GetRegistrationInformation() As DataSet
        Dim objConnect As New ConClass(DatabaseSetup.DBOrganisation)
        Dim objDataSet As New DataSet
        Dim sCmd As OleDbCommand
        ' With As New, each of the two variables gets its own new ArrayList, so the name list and
        ' the table list are separate objects.
        Dim alist_TableNames, alist_Tables As New ArrayList
        Try
            If objConnect.Open Then
                sCmd = New OleDbCommand
                'User Registration
                alist_Tables.Add(UserRegistration_table)
                ' The single User Registration table is named after the _Contact_Person column
                ' constant, and callers must use that name to find it.
                alist_TableNames.Add(DBTabelCOl._Contact_Person)
                sCmd.CommandType = CommandType.Text
                objDataSet = objConnect.GetDataSet(sCmd, alist_Tables, alist_TableNames)
            End If
        Catch ae As Exception
        Finally
            Dim bClose As Boolean = objConnect.Close()
            sCmd = Nothing
            objConnect = Nothing
        End Try

        Return objDataSet
    End Function


#End Region

#Region "CompanyDetails"

    ''' <summary>
    ''' Reads comaster, then for each company opens that company's own file and adds its Assessee
    ''' table to the same DataSet. The result is the company table plus one table per company, named
    ''' by its id, for example "7".
    ''' </summary>
    Public Function GetDataCompanyDetails() As DataSet
        Dim objConnect As New ConClass(DatabaseSetup.DBOrganisation)
        Dim ds_GetDetails As New DataSet
        Dim sCmd As OleDbCommand
        Dim colName As String
        Dim tblName As String
        Dim alist_TableNames As ArrayList = New ArrayList
        Dim alist_Tables As ArrayList = New ArrayList
        Dim drAssesse As DataRow
        Try
            If objConnect.Open Then
                sCmd = New OleDbCommand()
                'Company
                alist_Tables.Add(ComapnyMaster_Table)
                alist_TableNames.Add(ComapnyMaster_Table)
                sCmd.CommandType = CommandType.Text
                'Create DataSet For To Get Records
                ds_GetDetails = objConnect.GetDataSet(sCmd, alist_Tables, alist_TableNames)
                ' The organisation connection is closed before the loop, because each call to
                ' CreateAccessConnection opens another database through the shared objConnect
                ' field.
                objConnect.Close()
                sCmd = Nothing
                objConnect = Nothing
                If Not ds_GetDetails Is Nothing Then
                    If Not ds_GetDetails.Tables(ComapnyMaster_Table) Is Nothing Then
                        For Each drAssesse In ds_GetDetails.Tables(ComapnyMaster_Table).Rows
                            ' A company whose file is missing, or whose id would repeat a table
                            ' name already in the DataSet, adds no table; the error is absorbed
                            ' inside CreateAccessConnection.
                            Dim bCreate As Boolean = CreateAccessConnection(CInt(drAssesse(DBTabelCOl._Company_Id)), ds_GetDetails)
                        Next
                    End If
                End If

            End If
        Catch ex As Exception
            If Not objConnect Is Nothing Then
                objConnect.Close()
            End If
        End Try

        Return ds_GetDetails
    End Function

    Private Function CreateAccessConnection(ByVal ilOrgId As Integer, ByVal ds_GetDetails As DataSet) As Boolean
        Dim sCmd As OleDbCommand
        Dim dsGetData As New DataSet
        Dim bReury As Boolean = False
        ' Calls ConClass.CreateAccessConnection for the company file DBComp & ilOrgId & ".mdb"
        ' with the company password. The ConClass below is then built on that file name instead of
        ' the organisation database.
        Dim bRet As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "YOUR_DB_USER", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & ilOrgId & ".mdb")
        objConnect = New ConClass(DatabaseSetup.DBComp & ilOrgId & ".mdb")
        Dim alist_TableNames As New ArrayList
        Dim alist_Tables As New ArrayList
        dsGetData = New DataSet
        Try
            If objConnect.Open() Then
                sCmd = New OleDbCommand
                'Assesse
                alist_Tables.Add(Assessee_Table)
                ' The table name is added as a boxed Integer, not a String, so the Assessee
                ' DataTable is named by the company id's digits.
                alist_TableNames.Add(ilOrgId)
                ' The company's CIN joins the same table, under the name the importers search.
                sCmd.Parameters.Add(New OleDbParameter("Id", ilOrgId))
                alist_Tables.Add("select CompanyCIN as tnm_CompanyCIN from tblCompanyMaster where Id = ?")
                alist_TableNames.Add(ilOrgId)

                sCmd.CommandType = CommandType.Text
                dsGetData = objConnect.GetDataSet(sCmd, alist_Tables, alist_TableNames)

                If Not dsGetData Is Nothing Then
                    If Not dsGetData.Tables(0) Is Nothing Then
                        ' A DataTable can belong to only one DataSet, so adding the original from
                        ' dsGetData would throw ArgumentException; Copy makes a detached table
                        ' with the same rows. AcceptChanges then marks all rows unchanged.
                        ds_GetDetails.Tables.Add(dsGetData.Tables(0).Copy())
                        ds_GetDetails.AcceptChanges()
                    End If
                End If
            End If
        Catch ex As Exception
            bReury = False
        Finally
            objConnect.Close()
            objConnect = Nothing
        End Try
        Return bReury
    End Function
#End Region

#Region "Format"
    ''' <summary>
    ''' Insert
    ''' </summary>
    Public Function InsertDocMaster(ByVal alist_WordDocMaster As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Saves every WordDocMaster in the list under one transaction: rows whose Id is
        ' DEFAULT_ZERO are inserted and the rest are updated. The first failure stops the loop,
        ' and Finally then rolls back every earlier item, so the list is saved in full or not at
        ' all.
        objException = webexception
        Dim objConnect As New ConClass(DatabaseSetup.DBOrganisation)
        Dim ilReturnID As Integer
        Dim bReturnStatus As Boolean = True
        Dim objBase As W23ACEntity.WordDocMaster
        Dim sCmd As Object

        Try
            If objConnect.Open() Then
                'create connection
                If objConnect.BeginTransaction Then
                    'insert base class
                    objException = webexception
                    For Each objBase In alist_WordDocMaster
                        If objBase.Id = DatabaseSetup.DEFAULT_ZERO Then
                            'insert
                            ilReturnID = InsertCmd(objBase, objConnect, WordDocMaster_Table)
                            If ilReturnID > DatabaseSetup.DEFAULT_ZERO Then
                                objException.Message = DatabaseSetup.MESSAGE_SUCCESS
                            Else
                                objException.Message = DatabaseSetup.MESSAGE_FAILED
                                Exit For
                            End If

                        Else
                            sCmd = New OleDbCommand()
                            If DatabaseSetup.GetUpdateQuery(objBase, sCmd, WordDocMaster_Table) Then
                                If objConnect.ExecuteNonQuery(sCmd) > DatabaseSetup.DEFAULT_ZERO Then
                                    objException.Message = DatabaseSetup.MESSAGE_SUCCESS
                                Else
                                    objException.Message = DatabaseSetup.MESSAGE_FAILED
                                    Exit For
                                End If
                            Else
                                objException.Message = DatabaseSetup.MESSAGE_FAILED
                                Exit For
                            End If
                        End If
                    Next
                End If
            End If
        Catch ae As Exception
            ' Setting MESSAGE_FAILED here makes the Finally block roll back whatever part of the
            ' list was already written.
            objException.Message = DatabaseSetup.MESSAGE_FAILED
            objException.DatabaseError = ae.Message
        Finally
            If objException.Message = DatabaseSetup.MESSAGE_SUCCESS Then
                objConnect.Commit()
            Else
                objConnect.RollBack()
                bReturnStatus = False
            End If
            objConnect.Close()
            objConnect = Nothing
        End Try

        Return bReturnStatus
    End Function

    ''' <summary>
    ''' Returns the new row's id, or DEFAULT_ZERO when the query cannot be built, no row is affected
    ''' or no id is found. Only the last case writes MESSAGE_FAILED plus the table name into
    ''' objException. It runs on the caller's connection, so the insert joins the caller's open
    ''' transaction.
    ''' </summary>
    Private Function InsertCmd(ByVal objObject As W23ACEntity.Entity_BaseClass, ByRef objConnect As ConClass, ByVal sTableName As String) As Integer
        Dim sCmd As Object = New OleDbCommand()
        Dim ilReturn As Integer = DatabaseSetup.DEFAULT_ZERO
        If DatabaseSetup.GetInsertQuery(objObject, sCmd, sTableName) Then
            If objConnect.ExecuteNonQuery(sCmd) > DatabaseSetup.DEFAULT_ZERO Then
                ilReturn = DatabaseSetup.GetNewInsertedID(objConnect, sTableName)
                If ilReturn = DatabaseSetup.DEFAULT_ZERO Then
                    objException.DatabaseError = DatabaseSetup.MESSAGE_FAILED & sTableName
                    objException.Message = DatabaseSetup.MESSAGE_FAILED
                End If
            End If
        End If
        sCmd = Nothing
        Return ilReturn
    End Function

#End Region

End Class
