Imports W23AC.Entity
Imports System.Data.OleDb
Imports Brasatia.Web

''' <summary>
''' Repairs the organisation database and then every company database in turn. The public
''' RepairDatabase reads COMPREGISTER from the organisation database and applies the message and
''' field-length fixes over that same open connection. It then closes that connection and runs
''' the table-dropping pass, first on the master database (id 1) and then on each CompId read
''' from COMPREGISTER. The RepairDatabase overloads differ only by parameter type: ConClass
''' selects the organisation pass and Integer selects a company pass. The company pass keeps its
''' connection in the ConComp field, replacing it at the start of each call and clearing it in
''' Finally, so passes run strictly one after another.
''' </summary>
<Serializable()> Public Class RepairDatabase_DALC
    Implements IDisposable

    Private webex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Holds the connection of the database being emptied by the Integer overload of
    ''' RepairDatabase; each call assigns a new ConClass here and its Finally closes it and sets
    ''' the field back to Nothing, so between calls it holds no connection.
    ''' </summary>
    Dim ConComp As ConClass
    ''' <summary>
    ''' Calls CreateAccessConnection for the organisation database before any repair method
    ''' runs; DatabaseSetup.DBOrganisation is the same name RepairDatabase later hands to the
    ''' ConClass constructor, so this call comes first.
    ''' </summary>
    Public Sub New()
        Dim bResult As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", "YOUR_DB_PASSWORD", DatabaseSetup.DBOrganisation)
    End Sub

    ''' <summary>
    ''' Order matters here: COMPREGISTER is read while the organisation connection is open, the
    ''' organisation fixes run on that same connection, and only after Con is closed do the
    ''' company passes start. The DataSet keeps its rows after Con is closed, so the company
    ''' loop can still walk them.
    ''' </summary>
    Public Function RepairDatabase() As Boolean
        Dim bReturnValue As Boolean = False
        Dim Con As New ConClass(DatabaseSetup.DBOrganisation)
        Dim o As OleDbCommand
        Dim ds As New DataSet
        Dim dRow As System.Data.DataRow

        ' GetDataSet takes a column list and a table-name list instead of SQL text; each list
        ' holds a single entry in this call.
        Dim alCol As New ArrayList
        Dim alSqlValues As New ArrayList

        Try
            ' If the organisation database does not open, nothing is repaired at all,
            ' including the master and company databases.
            If Con.Open = True Then
#Region "Getting Company Table Records"

                o = New OleDbCommand
                alCol.Add("*")
                alSqlValues.Add("COMPREGISTER")
                ' With TableDirect the command names a table rather than a query, and the
                ' check further down looks the result up by that same name, COMPREGISTER.
                o.CommandType = CommandType.TableDirect
                ds = Con.GetDataSet(o, alCol, alSqlValues)

                ' Runs the ConClass overload on the still-open organisation connection; that
                ' overload catches its own exceptions, so a failure there does not stop the
                ' master and company passes below.
                Dim bResult As Boolean = Me.RepairDatabase(Con)
                ' Con is closed and cleared before any company pass, and each pass closes its
                ' own ConComp, so at most one database connection is open at any moment.
                Con.Close()
                o = Nothing
                Con = Nothing

#End Region

                ' Id 1 is the special case that opens the master database Company_Master_Tbl
                ' instead of a numbered company file; it runs whether or not COMPREGISTER
                ' returned any rows.
                Me.RepairDatabase(1)

                ' If COMPREGISTER is missing or empty, only the organisation and master passes
                ' have run.
                If ds IsNot Nothing AndAlso ds.Tables("COMPREGISTER") IsNot Nothing Then
                    For Each dRow In ds.Tables("COMPREGISTER").Rows
                        ' A row whose CompId is 1 sends the master database through the pass a
                        ' second time. A DBNull CompId makes CInt throw, and the Catch below
                        ' then ends the loop, so the companies after that row are not
                        ' processed.
                        Dim bCompanyResult As Boolean = Me.RepairDatabase(CInt(dRow.Item("CompId")))
                    Next
                End If
                bReturnValue = True

            End If

        Catch ex As Exception
            ' Lands here when reading COMPREGISTER fails, a CompId cannot be converted, or a
            ' company pass throws before entering its own Try. Any such exception ends the
            ' whole run.
            bReturnValue = False
        End Try

        Return bReturnValue

    End Function

    ''' <summary>
    ''' Drops a fixed list of tables from one database chosen by iCompanyId.
    ''' CreateAccessConnection is called with DatabaseSetup.DBCompPwd and exactly the name the
    ''' ConClass constructor then receives, so each database is registered just before it is
    ''' opened. Both calls sit outside the Try, so an exception from them goes straight to the
    ''' caller and Finally does not run.
    ''' </summary>
    Private Function RepairDatabase(ByVal iCompanyId As Integer) As Boolean

        Dim bReturnValue As Boolean = False

        ' Only the value 1 selects the master database; every other id, including 0 or a
        ' negative number, is turned into a company file name.
        If iCompanyId = 1 Then
            Dim bResult As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, "Company_Master_Tbl")
            ConComp = New ConClass("Company_Master_Tbl")
        Else
            ' The id is concatenated with no padding, so id 12 gives DatabaseSetup.DBComp
            ' followed by "12.ac", and id -2 gives DatabaseSetup.DBComp followed by "-2.ac".
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & iCompanyId & ".ac")
            ConComp = New ConClass(DatabaseSetup.DBComp & iCompanyId & ".ac")
        End If

        Try

            ' If the database does not open, no table is dropped, but Finally still calls
            ' Close on ConComp.
            If ConComp.Open Then

                Dim Sql As String
                ' Each DROP goes through ExecuteSql in this fixed order. If one of them lets
                ' an exception out, every statement after it is skipped, and Finally still
                ' closes the connection.
                Sql = "DROP TABLE Temp_Booking_Rpt"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Temp_Day2Day_Rpt_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Temp_Vouchers_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Temp_Booking_Rpt"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Tmp_bank_reconcillition"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Account_Masters_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE AddressBook_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE ADR_Agent_Vendor_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE ADR_Air_vendor_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE ADR_Car_Vendor_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE ADR_Cruise_Vendor_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE ADR_Hotel_suppliers_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE ADR_Rail_Vendor_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE AlertMessageDetail_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE AlertMessages_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE ApproverTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE ApproveTypeTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE ArchprofileTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Archprofileyear_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE AutoIdTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Bank_Misc_Voucher_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Bank_Reconcillition_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Banking_Book"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE BankMaster"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Banks_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Booking_FareBreakup"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Booking_RptTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Booking_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Calender_months_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Cash_Book"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Cash_Misc_Voucher_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Chart_Of_Accounts_Classes"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Chart_of_Accounts_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Chart_of_Accounts_Groups"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Chart_of_Accounts_Lines"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Chart_of_Accounts_SubGroups"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Chart_of_Accounts_TypesTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE ClassDef_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Client_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Client_CategorySQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Client_GroupsSQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Code_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE CompanyCurrencyRateTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Company_Master_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Company_SuperAccounts_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE CompanyCurrencyTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE CompanyExchangeRate_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Serial_Number_Books_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Contact_Address_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Contact_SuperAccounts_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Contacts_Selection_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE PNR_FreeText_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Client_Emails_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Client_Interests_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Client_PreferencesTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Client_Tel_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Company_General_Preferences_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Company_Logintype_Selection_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Contacts_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Currencies_Symbols_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Currency_Exchange_Rates_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Custom_Entries_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE DayToDay_Rpt_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Default_Columns_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Defaults_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE DetailEntries_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Deptwise_Staff"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Emp_Category_Selection_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Emp_photos_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Emp_ProposedLeave_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Emp_Skills_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE error_Calllog_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Error_log_tbl"
                ExecuteSql(Sql, ConComp)
                ' These names match tables that the organisation pass updates, but here they
                ' are dropped from the master or company database held by ConComp; the
                ' organisation database is not touched by this method.
                Sql = "DROP TABLE Errormessage_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE exceptionfortouchtypes_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE FareType_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Fareunits_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Finical_Year_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE First_Name_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE FixedAsset_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE flexitext_Rpt_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Frequency_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE FrequentTravellerTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE General_Entries_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE General_Journal"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Gift_Categories_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Gift_Details_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Gift_Vouchers_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE GiftLog_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Group_airline_commission_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Group_car_commission_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Group_cruise_commission_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Group_hotel_commission_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Group_rail_commission_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE GUIDE_ADRESSES_TBL"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE GuidingSchedule_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Hotel_NamesSQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Hotel_Ratings_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Hotel_requirements_sqlsvrtbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Hotel_Rooms_sqlsvrtbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Hotel_Servicers_sqlsvrtbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Hotel_Types_sqlsvrtbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Hotel1_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Image_TBL"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Imprest_Detail_Abstract_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Isdcode_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Itinerary"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Manual_Categories_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE main_client_selection_sqlsvrtbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Mass_Emails_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Mass_Letters_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Mass_Letters_Recepient"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Matrix_Detail_Tab"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE MediaDetailTBL"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE MediaMaster_TBL"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE meritbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Multicurrency_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Newsletter_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE OptionTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Origin_tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Payable_Tax_Detail_Tab"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Payment_Detail_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Payment_Terms_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE pnr_form_values"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Profession_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE provider_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Rail_Stations"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Range_Budget_SQLSvrTbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE RangeDetail_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE RangeMaster_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Reculuring_Rpt_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Recurring_Journal_Tbl"
                ExecuteSql(Sql, ConComp)
                Sql = "DROP TABLE Registration_Info_Tbl"
                ' Registration_Info_Tbl ends the sequence; any table not named in this list
                ' stays in the database.
                ExecuteSql(Sql, ConComp)

            End If
        Catch ex As Exception

            ' Catches an exception from Open or from any DROP, so the caller's loop moves on
            ' to the next company instead of stopping.
            bReturnValue = False

        Finally

            ' Close runs on every path that reached the Try, and clearing the field leaves no
            ' connection on ConComp once the pass is over.
            Dim bClosed As Boolean = ConComp.Close
            ConComp = Nothing

        End Try

        Return bReturnValue

    End Function

#Region "REPAIR DATABASE OF a ORGANISATION ON A SPECIFIC MACHINE"
    ''' <summary>
    ''' Applies in-place fixes to the organisation database over the caller's open connection,
    ''' which this method neither opens nor closes. The steps run in order, and the first
    ''' exception skips all later steps; it is caught here so the caller continues with the
    ''' company passes.
    ''' </summary>
    Private Function RepairDatabase(ByVal Con As ConClass) As Boolean
        Dim bReturnValue As Boolean = False

        Try

            Dim Sql As String
            ' The WHERE clause matches on Code, not ErrorID, so every row with Code 46 gets
            ' this text. Row 587 below is also inserted with Code 46, so on any later run this
            ' UPDATE overwrites its message as well.
            Sql = "UPDATE Errormessage_Tbl SET ErrorMessage = 'Record could not be saved in Accounts Database..Try later...' WHERE Code = 46"
            ExecuteSql(Sql, Con)

            ' Error 587 is inserted only when no row with that ErrorID exists, so running the
            ' repair again adds no duplicate.
            Sql = "SELECT Count(*) FROM Errormessage_Tbl WHERE ErrorID = 587"
            If GetRecordCount(Sql, Con) <= 0 Then
                Sql = "Insert into Errormessage_Tbl(ErrorID,ErrorMessage,SolutionMessage,Code,Errortype,ErrorId_Type,Application) values (587,' A Payment Voucher cannot be entered for a Cash Customer account.','<<..Under Development..>>',46,'ERROR',587,'ACCOUNTS')"
                ExecuteSql(Sql, Con)
            End If

            ' Each call adds a Code_Tbl length entry only if no entry with that column name
            ' exists yet. An existing FirstName entry therefore keeps its stored length rather
            ' than being set to 80.
            Me.UpdateCode_Tbl("contacts_tbl", "FirstName", 80, Con)
            Me.UpdateCode_Tbl("contacts_tbl", "Department", 50, Con)
            Me.UpdateCode_Tbl("contacts_tbl", "JobDescription", 100, Con)
            Me.UpdateCode_Tbl("contacts_tbl", "Reports_To", 80, Con)

            ' Both message columns are converted to the Access long-text type on every run,
            ' after the UPDATE and INSERT above have already written to them.
            Sql = "ALTER TABLE Errormessage_Tbl ALTER COLUMN Errormessage longtext"
            ExecuteSql(Sql, Con)

            Sql = "ALTER TABLE Errormessage_Tbl ALTER COLUMN Solutionmessage longtext"
            ExecuteSql(Sql, Con)

        Catch ex As Exception
            bReturnValue = False
        End Try

        Return bReturnValue

    End Function

    ''' <summary>
    ''' Adds a Code_Tbl row recording MasterName, ColumnName and a field length, unless a row
    ''' with that ColumnName already exists. The lookup does not filter on MasterName, so a
    ''' FirstName entry under any other master also counts as present and blocks the insert.
    ''' OleDb binds parameters by position, not by name, so the order of the Add calls must
    ''' match the order of the placeholders in the SQL.
    ''' </summary>
    Private Sub UpdateCode_Tbl(ByVal MasterName As String, ByVal ColumnName As String, ByVal Length As Double, ByVal Query As ConClass)
        Dim cmd1 As OleDbCommand
        cmd1 = New OleDbCommand
        cmd1.CommandType = CommandType.Text
        cmd1.CommandText = "SELECT Count(*) FROM Code_Tbl WHERE ColumnName = @ColumnName"

        Dim para As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@ColumnName", ColumnName, OleDbType.Char))
        ' A count above zero leaves Code_Tbl unchanged; only the Else branch writes anything.
        If CInt(Query.ExecuteScalar(cmd1)) > 0 Then

        Else
            ' The insert gets a new command rather than reusing cmd1, because cmd1 still
            ' carries the lookup's @ColumnName parameter, and positional binding would
            ' otherwise pair it with the first placeholder of the insert.
            cmd1 = New OleDbCommand
            Dim strSql As String
            strSql = "Insert into Code_Tbl(MasterName,ColumnName,FieldLength)" & _
                     "Values(@MasterName,@ColumnName,@Length)"
            Dim para2 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@MasterName", MasterName, OleDbType.Char))
            Dim para1 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@ColumnName", ColumnName, OleDbType.Char))
            Dim para4 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@Length", Length, OleDbType.VarWChar))
            cmd1.CommandText = strSql
            cmd1.CommandType = CommandType.Text

            Dim iResult As Integer = Query.ExecuteNonQuery(cmd1)
        End If
    End Sub

    ''' <summary>
    ''' Runs the given query text unchanged and with no parameters, then converts the first
    ''' value of the result with CInt. The callers pass Count(*) queries, where a result above
    ''' zero means the row is already present.
    ''' </summary>
    Private Function GetRecordCount(ByVal SqlQuery As String, ByVal Con As ConClass) As Integer
        Dim cmd As OleDbCommand
        Dim RecordCount As Integer
        cmd = New OleDbCommand
        cmd.CommandText = SqlQuery
        cmd.CommandType = CommandType.Text
        RecordCount = CInt(Con.ExecuteScalar(cmd))
        Return RecordCount
    End Function

    ''' <summary>
    ''' Runs one parameterless statement through Con and keeps the affected-row count only in a
    ''' local variable, so callers get no result back.
    ''' </summary>
    Private Sub AlterColumn(ByVal Sql As String, ByVal Con As ConClass)
        Dim cmd1 As OleDbCommand
        cmd1 = New OleDbCommand
        cmd1.CommandText = Sql
        cmd1.CommandType = CommandType.Text
        Dim iResult As Integer = Con.ExecuteNonQuery(cmd1)
    End Sub

    ''' <summary>
    ''' Runs the given text as one statement on Con, with no parameters. Every DROP, UPDATE,
    ''' INSERT and ALTER in the repair passes goes through here, so the text reaches the
    ''' database exactly as built in this class.
    ''' </summary>
    Private Sub ExecuteSql(ByVal Sql As String, ByVal Con As ConClass)
        Dim cmd As OleDbCommand
        cmd = New OleDbCommand
        cmd.CommandText = Sql
        cmd.CommandType = CommandType.Text
        Dim iResult As Integer = Con.ExecuteNonQuery(cmd)
    End Sub

    ''' <summary>
    ''' Creates a Code_Tbl header for TableName (upper-cased, Status 1) plus a linked
    ''' Code_Detail_Tbl row, but only when no header with the trimmed, upper-cased name exists.
    ''' Both inserts share one transaction on Query. The header's new id is fetched before the
    ''' detail insert. The transaction is committed only if the detail insert affects a row;
    ''' otherwise it is rolled back.
    ''' </summary>
    Private Sub UpdateMasterTable(ByVal TableName As String, ByVal NewColumnName As String, ByVal MasterTable As String, ByVal MasterCode As String, ByVal NewColumnType As Integer, ByVal NewColumnLength As Integer, ByVal Query As ConClass)
        Dim cmd1 As OleDbCommand
        cmd1 = New OleDbCommand

        cmd1.CommandType = CommandType.Text
        cmd1.CommandText = "SELECT Count(*) FROM Code_Tbl WHERE MasterName = @MasterName"
        ' Trimming and upper-casing the lookup means "clients" and "Clients" both find a
        ' stored header named CLIENTS.
        Dim para1 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@MasterName", TableName.Trim().ToUpper(), OleDbType.Char))
        If CInt(Query.ExecuteScalar(cmd1)) = 0 Then
            cmd1 = New OleDbCommand
            Dim iNewId As Integer
            Dim strSql As String
            strSql = "Insert into Code_Tbl(MasterName,Status)" & _
                     "Values(@MasterName,@Status)"
            cmd1.Parameters.Add(DatabaseSetup.AddParameter("@MasterName", TableName.ToUpper(), OleDbType.Char))
            Dim para2 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@Status", 1, OleDbType.Integer))
            cmd1.CommandText = strSql
            cmd1.CommandType = CommandType.Text

            ' The transaction opens before the header insert, so the rollback below also
            ' removes the header when the detail insert writes nothing.
            Dim blTransaction As Boolean = Query.BeginTransaction()
            Dim iResult As Integer = Query.ExecuteNonQuery(cmd1)
            ' The id assigned to the header just inserted becomes CodeId in the detail row;
            ' this is what links Code_Detail_Tbl back to Code_Tbl.
            iNewId = DatabaseSetup.GetNewInsertedID(Query, "Code_Tbl")
            If iNewId > 0 Then
                cmd1 = New OleDbCommand
                strSql = "Insert into Code_Detail_Tbl(CodeId,NewColumnName,MasterTable,MasterCode)" & _
                         "Values(@CodeId,@NewColumnName,@MasterTable,@MasterCode)"
                Dim para3 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@CodeId", iNewId, OleDbType.Integer))
                Dim para4 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@NewColumnName", NewColumnName, OleDbType.Char))
                Dim para5 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@MasterTable", MasterTable, OleDbType.Char))
                Dim para6 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@MasterCode", MasterCode, OleDbType.Char))
                cmd1.CommandText = strSql
                cmd1.CommandType = CommandType.Text

                ' One Commit covers both inserts; a detail insert that affects no row rolls
                ' back the header along with it.
                If Query.ExecuteNonQuery(cmd1) > 0 Then
                    Dim blReturnValue As Boolean = Query.Commit
                Else
                    Dim blReturnValue As Boolean = Query.RollBack
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same flow as UpdateMasterTable: a transactional Code_Tbl header followed by
    ''' a Code_Detail_Tbl row that carries its id. The difference is that the header here also
    ''' stores ColumnName next to the upper-cased TableName and Status 1.
    ''' </summary>
    Private Sub UpdateMaster(ByVal TableName As String, ByVal ColumnName As String, ByVal NewColumnName As String, ByVal MasterTable As String, ByVal MasterCode As String, ByVal NewColumnType As Integer, ByVal NewColumnLength As Integer, ByVal Query As ConClass)
        Dim cmd1 As OleDbCommand
        cmd1 = New OleDbCommand

        cmd1.CommandType = CommandType.Text
        cmd1.CommandText = "SELECT Count(*) FROM Code_Tbl WHERE MasterName = @MasterName"
        cmd1.Parameters.Add(DatabaseSetup.AddParameter("@MasterName", TableName.Trim().ToUpper(), OleDbType.Char))
        If CInt(Query.ExecuteScalar(cmd1)) = 0 Then
            cmd1 = New OleDbCommand
            Dim iNewId As Integer
            Dim strSql As String
            strSql = "Insert into Code_Tbl(MasterName,ColumnName,Status)" & _
                     "Values(@MasterName,@ColumnName,@Status)"
            Dim para1 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@MasterName", TableName.ToUpper(), OleDbType.Char))
            Dim para2 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@ColumnName", ColumnName, OleDbType.Char))
            Dim para3 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@Status", 1, OleDbType.Integer))
            cmd1.CommandText = strSql
            cmd1.CommandType = CommandType.Text

            ' Opening the transaction before the header insert lets the commit or rollback
            ' below decide both rows together.
            Query.BeginTransaction()
            Dim iResult As Integer = Query.ExecuteNonQuery(cmd1)
            iNewId = DatabaseSetup.GetNewInsertedID(Query, "Code_Tbl")
            If iNewId > 0 Then
                cmd1 = New OleDbCommand
                strSql = "Insert into Code_Detail_Tbl(CodeId,NewColumnName,MasterTable,MasterCode)" & _
                         "Values(@CodeId,@NewColumnName,@MasterTable,@MasterCode)"
                Dim para4 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@CodeId", iNewId, OleDbType.Integer))
                cmd1.Parameters.Add(DatabaseSetup.AddParameter("@NewColumnName", NewColumnName, OleDbType.Char))
                Dim para5 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@MasterTable", MasterTable, OleDbType.Char))
                Dim para6 As OleDbParameter = cmd1.Parameters.Add(DatabaseSetup.AddParameter("@MasterCode", MasterCode, OleDbType.Char))
                cmd1.CommandText = strSql
                cmd1.CommandType = CommandType.Text

                If Query.ExecuteNonQuery(cmd1) > 0 Then
                    Dim blReturnValue As Boolean = Query.Commit
                Else
                    Dim blReturnValue As Boolean = Query.RollBack
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts an ErrorType row with the trimmed description and iCode only when no row already
    ''' holds that trimmed description, so " ERROR " and "ERROR" count as the same entry. An
    ''' existing description keeps its stored Code even if iCode differs.
    ''' </summary>
    Private Sub AddErrorType(ByVal sErrorType As String, ByVal iCode As Integer, ByVal Query As ConClass)
        Dim cmd As OleDbCommand
        cmd = New OleDbCommand
        cmd.CommandType = CommandType.Text
        cmd.CommandText = "SELECT Count(*) FROM ErrorType WHERE Description = @MasterName"
        Dim para1 As OleDbParameter = cmd.Parameters.Add(DatabaseSetup.AddParameter("@MasterName", sErrorType.Trim(), OleDbType.Char))
        If CInt(Query.ExecuteScalar(cmd)) = 0 Then
            ' A fresh command discards the lookup's @MasterName parameter, which positional
            ' OleDb binding would otherwise pair with the insert's first placeholder.
            cmd = New OleDbCommand
            cmd.Parameters.Clear()
            Dim Sql As String
            Sql = "Insert into ErrorType(Description,Code)" & _
                  "values (@Description,@Code)"
            cmd.Parameters.Add(DatabaseSetup.AddParameter("@Description", sErrorType.Trim(), OleDbType.Char))
            Dim para2 As OleDbParameter = cmd.Parameters.Add(DatabaseSetup.AddParameter("@Code", iCode, OleDbType.Integer))
            cmd.CommandText = Sql
            cmd.CommandType = CommandType.Text

            Dim iResult As Integer = Query.ExecuteNonQuery(cmd)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors AddErrorType for the Application table: a row keyed by the trimmed application
    ''' name is added once, with Code set from iCode. A name that already exists keeps its
    ''' stored Code.
    ''' </summary>
    Private Sub AddApplication(ByVal sApplication As String, ByVal iCode As Integer, ByVal Query As ConClass)
        Dim cmd As OleDbCommand
        cmd = New OleDbCommand
        cmd.CommandType = CommandType.Text
        cmd.CommandText = "SELECT Count(*) FROM Application WHERE ApplicationName = @MasterName"
        Dim para1 As OleDbParameter = cmd.Parameters.Add(DatabaseSetup.AddParameter("@MasterName", sApplication.Trim(), OleDbType.Char))
        If CInt(Query.ExecuteScalar(cmd)) = 0 Then
            cmd = New OleDbCommand
            cmd.Parameters.Clear()
            Dim Sql As String
            Sql = "Insert into Application(ApplicationName,Code)" & _
                  "values (@ApplicationName,@ApplicationCode)"
            Dim para2 As OleDbParameter = cmd.Parameters.Add(DatabaseSetup.AddParameter("@ApplicationName", sApplication.Trim(), OleDbType.Char))
            Dim para3 As OleDbParameter = cmd.Parameters.Add(DatabaseSetup.AddParameter("@ApplicationCode", iCode, OleDbType.Integer))
            cmd.CommandText = Sql
            cmd.CommandType = CommandType.Text

            Dim iResult As Integer = Query.ExecuteNonQuery(cmd)
        End If
    End Sub
#End Region
#Region " IDisposable Support "
    ''' <summary>
    ''' Records that Dispose has run; Dispose(Boolean) sets it on every call.
    ''' </summary>
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

    '' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' Tells the garbage collector not to run finalisation for this instance once Dispose
        ' has run, as the standard disposable pattern requires.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
