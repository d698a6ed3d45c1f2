Imports W23ACEntity
Imports BrasatiaException
Imports System.Data.OleDb
''' <summary>
''' Holds only the company connection string and the caller's error object. Every method creates its
''' own ConClass on ConStr and closes it before returning, so no connection is kept between calls.
''' </summary>
Public Class GeneralInfo_DALC
    Implements System.IDisposable
#Region " Variable Initialization"
    ''' <summary>
    ''' Built once in the constructor from the company id. Every method makes a fresh ConClass from
    ''' it, so all reads and writes of one instance go to the same company database.
    ''' </summary>
    Private ConStr As String
    ''' <summary>
    ''' Set to the caller's webexception once a save or delete starts. Its Message is the single
    ''' flag the Finally blocks test to choose between Commit and RollBack.
    ''' </summary>
    Private BrasatiaExc As BrasatiaException.BrasatiaException
   
#End Region
    ''' <summary>
    ''' CompID picks the database: it is joined between DatabaseSetup.DBComp and
    ''' DatabaseSetup.DBImgPwd, so CompID 7 gives DBComp &amp; "7" &amp; DBImgPwd, and that joined
    ''' text is passed as the fourth argument below.
    ''' </summary>
    Sub New(ByVal CompID As Integer)
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBName, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & DatabaseSetup.DBImgPwd)
        ' Repeats the fourth argument of the call above, so every later ConClass is built from the
        ' same text the connection was created with.
        ConStr = DatabaseSetup.DBComp & CompID & DatabaseSetup.DBImgPwd
    End Sub
#Region " IDisposable Pattern Implementation "
    'To detect redundant calls to Dispose
    Private disposed As Boolean = False

    'IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The disposed flag lets only the first call pass this test.
        If Not Me.disposed Then
            If disposing Then

            End If
        End If
        Me.disposed = True
    End Sub

    'Dispose 
    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        ' Standard disposal step: tells the runtime not to run a finalizer for this object after
        ' explicit disposal.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
  

    ''' <summary>
    ''' insert data in tblGeneralInfo table 
    ''' </summary>
    Public Function Insert(ByVal alist_GenInfo As ArrayList, ByVal alist_SigningDate As ArrayList, ByVal alist_AuditorSRN As ArrayList, ByVal alist_AudReport1 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Saves four lists in one transaction, in this order: general info, signing dates, auditor
        ' SRNs, auditor report rows. An item with Id 0 is inserted and any other Id updates the
        ' existing row. Signing dates and report rows flagged FlagN1 are deleted instead. Nothing
        ' is committed unless Message equals MSG_SUCESS when Finally runs.
        Dim ConnClass As New ConClass(ConStr)
        Dim Dcmd As OleDbCommand
        Dim agenInfo As GeneralInformation
        Dim auditorReport As Auditor_report
        Dim arrRow As Object
        Dim SignDate As SigningDate
        Dim AudSRN As AuditorSRN
        Dim flg As Boolean = True
        Me.BrasatiaExc = webexception
        Try
            ' If the connection or the transaction cannot be started, no rows are touched and
            ' control goes straight to Finally.
            If ConnClass.Open() Then
                If ConnClass.BeginTransaction() Then
                    ' The field already refers to the caller's object; from here on each
                    ' outcome is written into it.
                    Me.BrasatiaExc = webexception
                    Dim rowNo As Integer
                    ' For Each casts every item to GeneralInformation. An item of another type
                    ' raises an exception, which the Catch below turns into a rollback.
                    For Each agenInfo In alist_GenInfo
                        ' An ID of 0 marks an entity not yet stored; any other value is taken as
                        ' the key of an existing row.
                        If agenInfo.ID = 0 Then
                            Dcmd = New OleDbCommand
                            ' GetInsertQuery prepares Dcmd from the entity for the named table. A
                            ' False result counts as a failure and ends the loop.
                            If DatabaseSetup.GetInsertQuery(agenInfo, Dcmd, "tblGeneralInfo") Then
                                ' ExecuteNonQuery returns the affected-row count. Zero is treated
                                ' as a failure even though no exception was raised.
                                If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                    Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                Else
                                    ' This branch does not leave the loop itself; the test at the
                                    ' bottom of the loop does.
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                End If
                            Else
                                Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                Exit For
                            End If
                        Else
                            Dcmd = New OleDbCommand
                            ' When GetUpdateQuery returns False, no command runs and Message keeps
                            ' its previous value. The same holds in every update branch of this
                            ' class.
                            If DatabaseSetup.GetUpdateQuery(agenInfo, Dcmd, "tblGeneralInfo") Then
                                ' The affected-row count is kept in rowNo. An update whose ID is
                                ' no longer in the table yields 0 and stops the loop with the
                                ' error message.
                                rowNo = ConnClass.ExecuteNonQuery(Dcmd)
                                If rowNo > 0 Then
                                    Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            End If
                        End If
                        ' Shared stop test for every branch, so any error set during this pass
                        ' ends the loop before the next item.
                        If Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                            Exit For
                        End If
                    Next
                    ' Signing dates use the Id rule with FlagN1 taking precedence: a flagged row
                    ' is deleted, an unflagged row with Id 0 is inserted, and any other row is
                    ' updated.
                    For Each SignDate In alist_SigningDate
                        If SignDate.FlagN1 = True Then
                            Dcmd = New OleDbCommand
                            Dcmd.CommandType = CommandType.Text
                            ' The Id is joined into the SQL text as a number. A flagged row with
                            ' Id 0 deletes nothing, so ExecuteNonQuery returns 0 and the whole
                            ' save is rolled back.
                            Dcmd.CommandText = "Delete from tblSigningDate where Id = " & SignDate.Id
                            If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                            Else
                                Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                Exit For
                            End If
                        Else
                            If SignDate.Id = 0 Then
                                Dcmd = New OleDbCommand
                                ' As with general info, a False from GetInsertQuery counts as a
                                ' failure and stops this list.
                                If DatabaseSetup.GetInsertQuery(SignDate, Dcmd, "tblSigningDate") Then
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            Else
                                Dcmd = New OleDbCommand
                                If DatabaseSetup.GetUpdateQuery(SignDate, Dcmd, "tblSigningDate") Then
                                    rowNo = ConnClass.ExecuteNonQuery(Dcmd)
                                    If rowNo > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                End If
                            End If
                        End If
                        If Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                            Exit For
                        End If
                    Next
                    ' Auditor SRN rows have no delete path here: every item is either inserted (Id
                    ' 0) or updated.
                    For Each AudSRN In alist_AuditorSRN
                        If AudSRN.Id = 0 Then
                            Dcmd = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(AudSRN, Dcmd, "tblAuditorSRN") Then
                                If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                    Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            Else
                                Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                Exit For
                            End If
                        Else
                            Dcmd = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(AudSRN, Dcmd, "tblAuditorSRN") Then
                                rowNo = ConnClass.ExecuteNonQuery(Dcmd)
                                If rowNo > 0 Then
                                    Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            End If
                        End If
                        If Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                            Exit For
                        End If
                    Next
                    ' Report rows use the same three-way choice as signing dates: FlagN1 deletes
                    ' by Id, Id 0 inserts, and anything else updates.
                    For Each auditorReport In alist_AudReport1
                        If auditorReport.FlagN1 = True Then
                            Dcmd = New OleDbCommand
                            Dcmd.CommandType = CommandType.Text
                            Dcmd.CommandText = "Delete from tblAuditor_report where Id = " & auditorReport.Id
                            If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                            Else
                                Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                Exit For
                            End If
                        Else
                            If auditorReport.Id = 0 Then
                                Dcmd = New OleDbCommand
                                If DatabaseSetup.GetInsertQuery(auditorReport, Dcmd, "tblAuditor_report") Then
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            Else
                                Dcmd = New OleDbCommand
                                If DatabaseSetup.GetUpdateQuery(auditorReport, Dcmd, "tblAuditor_report") Then
                                    rowNo = ConnClass.ExecuteNonQuery(Dcmd)
                                    If rowNo > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                End If
                            End If
                        End If
                        If Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' Any exception in any loop, including a failed Open or a bad cast, lands here and
            ' forces the rollback below.
            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
        Finally
            ' Commit depends only on the final value of Message. With all four lists empty, no
            ' loop writes it, so the value the caller passed in decides.
            If Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS Then
                ConnClass.Commit()
            Else
                ConnClass.RollBack()
                flg = True
            End If
            ' The connection is closed on every path, after the commit or rollback has been
            ' issued.
            ConnClass.Close()
            ConnClass = Nothing
        End Try
        Return flg
    End Function

    ''' <summary>
    ''' Runs only the general-info part of Insert. Each GeneralInformation item is inserted when ID
    ''' is 0 and updated otherwise, all in one transaction. The transaction is committed only when
    ''' Message ends as MSG_SUCESS.
    ''' </summary>
    Public Function InsertFromAudComent(ByVal alist_GenInfo As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim ConnClass As New ConClass(ConStr)
        Dim Dcmd As OleDbCommand
        Dim agenInfo As GeneralInformation
        Dim arrRow As Object
        Dim flg As Boolean = True
        Me.BrasatiaExc = webexception
        Try
            If ConnClass.Open() Then
                If ConnClass.BeginTransaction() Then
                    Me.BrasatiaExc = webexception
                    Dim rowNo As Integer
                    For Each agenInfo In alist_GenInfo
                        If agenInfo.ID = 0 Then
                            Dcmd = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(agenInfo, Dcmd, "tblGeneralInfo") Then
                                If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                    Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                Else
                                    ' A zero-row insert sets the error without leaving the loop;
                                    ' the test at the loop's foot then stops it.
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                End If
                            Else
                                Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                Exit For
                            End If
                        Else
                            Dcmd = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(agenInfo, Dcmd, "tblGeneralInfo") Then
                                rowNo = ConnClass.ExecuteNonQuery(Dcmd)
                                If rowNo > 0 Then
                                    Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            End If
                        End If
                        If Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
        Finally
            ' Same commit rule as Insert: Message must equal MSG_SUCESS exactly, and an empty list
            ' leaves the caller's value in place.
            If Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS Then
                ConnClass.Commit()
            Else
                ConnClass.RollBack()
                flg = True
            End If
            ConnClass.Close()
            ConnClass = Nothing
        End Try
        Return flg
    End Function
    ''' <summary>
    ''' Get data from tblGeneralInfo table 
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer, ByVal _frmtype As String) As DataSet
       
        ' Reads the general-info rows for one year and form type into a table named
        ' tblGeneralInfo. Errors are swallowed, so a failed open or query returns the empty
        ' DataSet created below.
        Dim ConnClass As New ConClass(ConStr)
        Dim Dcmd As OleDbCommand
        Dim State As Boolean
        Dim dsFromInfo As DataSet = New DataSet()
        Dim arrTables As New ArrayList
        Dim arrTableName As New ArrayList
        Dim SQL, SQL1 As String
        Try
            If ConnClass.Open() Then
                Dcmd = New OleDbCommand
                ' The form type is stored in FlagC1 (GeneralInfo_BLL's writers). FYear is wrapped in quotes, so Fyear is compared as text: 2 becomes Fyear ='2'.
                ' Single quotes in _frmtype are doubled, so A'B is sent as 'A''B' and stays inside
                ' the literal.
                arrTables.Add("Select * from tblGeneralInfo where Fyear ='" & FYear & "' and FlagC1='" & Replace(_frmtype, "'", "''") & "'")
                ' Names are added in step with the queries, one per query; the name is how a
                ' result table is found later, as GetDataFyearDate does with
                ' Tables("tblGeneralInfo").
                arrTableName.Add("tblGeneralInfo")
                Dcmd.CommandType = CommandType.Text

                ' The query text travels in arrTables; Dcmd itself carries only the command type.
                dsFromInfo = ConnClass.GetDataSet(Dcmd, arrTables, arrTableName)

            End If
        Catch ex As Exception
       
        Finally
            ConnClass.Close()
            Dcmd = Nothing
            ConnClass = Nothing
        End Try
        Return dsFromInfo
    End Function
    ''' <summary>
    ''' Removes every general-info row for the year and form type in its own transaction. It returns
    ''' True and commits only when at least one row was deleted. Zero matches, an exception or a
    ''' failed open all return False with a rollback.
    ''' </summary>
    Public Function deleteGetData(ByVal FYear As Integer, ByVal _frmtype As String) As Boolean
        Dim ConnClass As ConClass
        Dim Dcmd As OleDbCommand
        Dim flg As Boolean = False
        ConnClass = New ConClass(ConStr)
        Try
            If ConnClass.Open() Then
                If ConnClass.BeginTransaction Then
                    Dcmd = New OleDbCommand
                    Dcmd.CommandType = CommandType.Text
                    ' Uses the same filter and quoting as GetData, so it deletes exactly the rows
                    ' GetData would return.
                    Dcmd.CommandText = "Delete from tblGeneralInfo where Fyear ='" & FYear & "' and FlagC1='" & Replace(_frmtype, "'", "''") & "'"
                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                        flg = True
                    Else
                        flg = False
                    End If
                End If
            End If
        Catch ex As Exception
            flg = False
        Finally
            ' Here flg is both the result and the commit decision: only a delete that removed at
            ' least one row commits.
            If flg Then
                ConnClass.Commit()
            Else
                ConnClass.RollBack()
            End If
            ConnClass.Close()
            Dcmd = Nothing
            ConnClass = Nothing
        End Try
        Return flg
    End Function

    ''' <summary>
    ''' Queries two result sets: the Fyear of the general-info row whose Id equals elename, and
    ''' every YearMaster row with the latest fromdate first. Any error leaves the empty DataSet.
    ''' </summary>
    Public Function GetDataFyear(ByVal elename As String) As DataSet
        Dim ConnClass As New ConClass(ConStr)
        Dim Dcmd As OleDbCommand
        Dim State As Boolean
        Dim dsFromInfo As DataSet = New DataSet()
        Dim arrTables As New ArrayList
        Dim arrTableName As New ArrayList
        Dim SQL, SQL1 As String
        Try
            If ConnClass.Open() Then
                Dcmd = New OleDbCommand
                ' elename is compared as quoted text with its single quotes doubled, so an Id of
                ' 15 is sent as Id = '15'.
                arrTables.Add("select Fyear From tblGeneralInfo where Id = '" & Replace(elename, "'", "''") & "'")
                arrTableName.Add("tblGeneralInfo")
                ' Sorting by fromdate descending puts the most recent financial year in the first
                ' row.
                arrTables.Add("Select * from YearMaster order by fromdate desc")
                arrTableName.Add("YearMaster")
                Dcmd.CommandType = CommandType.Text
                dsFromInfo = ConnClass.GetDataSet(Dcmd, arrTables, arrTableName)
            End If
        Catch ex As Exception


        Finally
            ConnClass.Close()
            Dcmd = Nothing
            ConnClass = Nothing
        End Try
        Return dsFromInfo
    End Function
    ''' <summary>
    ''' Fills PeriodSdate and EndDate from the YearMaster entry for Fyear, falling back to Fyear - 1
    ''' when that id has no rows. YearMaster is read as name/value rows: 'From Date' gives the start
    ''' and 'To Date' the end. Either argument keeps the caller's value when its row is missing or
    ''' an error occurs.
    ''' </summary>
    Public Sub GetDataFyearDate(ByRef PeriodSdate As Long, ByRef EndDate As Long, ByVal Fyear As Integer)
        Dim ConnClass As New ConClass(ConStr)
        Dim Dcmd As OleDbCommand
        Dim dsFromInfo As DataSet = New DataSet()
        Dim arrTables As New ArrayList
        Dim arrTableName As New ArrayList
        Try
            If ConnClass.Open() Then
                Dcmd = New OleDbCommand
                ' Fyear is not quoted here, so id is compared as a number.
                arrTables.Add("Select * from YearMaster where id = " & Fyear)
                ' The result is stored under tblGeneralInfo, the name every lookup below uses.
                arrTableName.Add("tblGeneralInfo")
                Dcmd.CommandType = CommandType.Text
                dsFromInfo = ConnClass.GetDataSet(Dcmd, arrTables, arrTableName)
                If dsFromInfo IsNot Nothing Then
                    If dsFromInfo.Tables.Count > 0 Then
                        If dsFromInfo.Tables("tblGeneralInfo") IsNot Nothing Then
                            ' An empty result triggers one retry with the previous id. There is no
                            ' further fallback if that result is empty too.
                            If dsFromInfo.Tables("tblGeneralInfo").Rows.Count = 0 Then
                                ' The empty table is removed before the retry replaces dsFromInfo.
                                dsFromInfo.Tables.Remove("tblGeneralInfo")
                                arrTables.Clear()
                                arrTableName.Clear()
                                ' Subtraction binds tighter than &, so Fyear 12 produces the text
                                ' id = 11.
                                arrTables.Add("Select * from YearMaster where id = " & Fyear - 1)
                                arrTableName.Add("tblGeneralInfo")
                                ' The same Dcmd is reused; only the query list has changed.
                                Dcmd.CommandType = CommandType.Text
                                dsFromInfo = ConnClass.GetDataSet(Dcmd, arrTables, arrTableName)
                            End If
                        End If
                    End If
                End If

            End If
            ' This block sits outside the Open test. When Open failed, dsFromInfo is the empty
            ' DataSet and looking up the name returns Nothing, so nothing is assigned.
            If dsFromInfo IsNot Nothing Then
                If dsFromInfo.Tables("tblGeneralInfo") IsNot Nothing Then
                    Dim drBoard() As DataRow
                    ' DataTable.Select filters in memory on the name column; the text must match
                    ' 'From Date' exactly as written.
                    drBoard = dsFromInfo.Tables("tblGeneralInfo").Select("name = 'From Date'")
                    ' Only the first match is used. With no match, PeriodSdate keeps the caller's
                    ' value.
                    If drBoard.Length > 0 Then
                        ' The value is turned into text and then converted to Long implicitly.
                        ' Non-numeric text raises an exception, which is caught below and leaves
                        ' EndDate unchanged.
                        PeriodSdate = drBoard(0).Item("value").ToString
                    End If
                    Dim drAudit() As DataRow
                    ' 'To Date' is looked up the same way; a missing row leaves EndDate as passed
                    ' in.
                    drAudit = dsFromInfo.Tables("tblGeneralInfo").Select("name = 'To Date'")
                    If drAudit.Length > 0 Then
                        EndDate = drAudit(0).Item("value").ToString
                    End If
                End If
            End If
        Catch ex As Exception

        Finally
            ConnClass.Close()
            Dcmd = Nothing
            ConnClass = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Loads the signing dates, auditor SRNs and auditor report rows for one year as three tables,
    ''' each named after its source table. These are the tables Insert writes. Errors leave the
    ''' empty DataSet.
    ''' </summary>
    Public Function GetSigningSRN(ByVal Fyear As Integer) As DataSet
        Dim ConnClass As New ConClass(ConStr)
        Dim Dcmd As OleDbCommand
        Dim State As Boolean
        Dim dsFromInfo As DataSet = New DataSet()
        Dim arrTables As New ArrayList
        Dim arrTableName As New ArrayList

        Try
            If ConnClass.Open() Then
                Dcmd = New OleDbCommand

                ' Fyear is compared unquoted here, as a number, unlike the quoted comparison in
                ' GetData.
                arrTables.Add("Select * from tblSigningDate where Fyear =" & Fyear)
                arrTableName.Add("tblSigningDate")
                arrTables.Add("Select * from tblAuditorSRN where Fyear =" & Fyear)
                arrTableName.Add("tblAuditorSRN")
                arrTables.Add("Select * from tblAuditor_report where Fyear =" & Fyear)
                arrTableName.Add("tblAuditor_report")

                Dcmd.CommandType = CommandType.Text
                dsFromInfo = ConnClass.GetDataSet(Dcmd, arrTables, arrTableName)
            End If
        Catch ex As Exception

        Finally
            ConnClass.Close()
            Dcmd = Nothing
            ConnClass = Nothing
        End Try
        Return dsFromInfo
    End Function

    ''' <summary>
    ''' Loads, for one financial-year id, the six tables that InsertFromMGTGenratePDF writes besides
    ''' general info, each under its own table name. Errors leave the empty DataSet.
    ''' </summary>
    Public Function GetDataMGT(ByVal FYear As Integer) As DataSet
        Dim ConnClass As New ConClass(ConStr)
        Dim Dcmd As OleDbCommand
        Dim State As Boolean
        Dim dsFromInfo As DataSet = New DataSet()
        Dim arrTables As New ArrayList
        Dim arrTableName As New ArrayList
        Try
            If ConnClass.Open() Then
                Dcmd = New OleDbCommand
                ' The year column differs by table. It is FYearId for member attendance,
                ' compounding and principal business, and FYId for penalty, stock and holiday.
                arrTables.Add("Select * from tblMemberAttend where FYearId =" & FYear)
                arrTableName.Add("tblMemberAttend")
                arrTables.Add("Select * from tblPenality where FYId =" & FYear)
                arrTableName.Add("tblPenality")
                arrTables.Add("Select * from tblCommpoundingOff where FYearId =" & FYear)
                arrTableName.Add("tblCommpoundingOff")
                arrTables.Add("Select * from tblDetailsStock_Consump where FYId =" & FYear)
                arrTableName.Add("tblDetailsStock_Consump")
                arrTables.Add("Select * from tblPrincipleBusiness where FYearId =" & FYear)
                arrTableName.Add("tblPrincipleBusiness")
                arrTables.Add("Select * from tblHoliday where FYId =" & FYear)
                arrTableName.Add("tblHoliday")
                Dcmd.CommandType = CommandType.Text
                dsFromInfo = ConnClass.GetDataSet(Dcmd, arrTables, arrTableName)
            End If
        Catch ex As Exception

        Finally
            ConnClass.Close()
            Dcmd = Nothing
            ConnClass = Nothing
        End Try
        Return dsFromInfo
    End Function
    ''' <summary>
    ''' Saves general info and six detail lists in one transaction, in parameter order. Each later
    ''' list runs only if Message is not the error value after the list before it. The transaction
    ''' commits only when Message equals MSG_SUCESS at the end.
    ''' </summary>
    Public Function InsertFromMGTGenratePDF(ByVal alist_DirectMaster As ArrayList, ByVal alist_dataMember As ArrayList, ByVal alist_Tbl_Penality As ArrayList, ByVal alist_Tbl_CommpoundingOf As ArrayList, ByVal alist_detailsStock As ArrayList, ByVal Alist_princpalBuss As ArrayList, ByVal Alist_holi As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim ConnClass As New ConClass(ConStr)
        Dim Dcmd As OleDbCommand
        Dim Holiday As Tbl_Holiday_Entity
        Dim Editor As Tbl_MemberAttend_Entity
        Dim detailCopoun As Tbl_CommpoundingOff_Entity
        Dim detailsStock As Tbl_detailsStock_Entity
        Dim detailPenality As Tbl_Penality_Entity
        Dim princpalbusiness As Tbl_princpalBuss_Entity
        Dim objDRBO As GeneralInformation
        Dim flg As Boolean = True
        Me.BrasatiaExc = webexception
        Try
            If ConnClass.Open() Then
                If ConnClass.BeginTransaction Then
                    Me.BrasatiaExc = webexception
                    ' Same rule as Insert: ID 0 inserts and any other ID updates.
                    For Each objDRBO In alist_DirectMaster
                        If objDRBO.ID = 0 Then
                            Dcmd = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(objDRBO, Dcmd, "tblGeneralInfo") Then
                                If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                    Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                Else
                                    ' This branch does not exit the loop, so the next general-info
                                    ' item is still processed.
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                End If
                            Else
                                Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                Exit For
                            End If
                        Else
                            Dcmd = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(objDRBO, Dcmd, "tblGeneralInfo") Then
                                If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                    Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                    ' This guard is repeated before every later list. Once an error is recorded,
                    ' the remaining lists are skipped and Finally rolls back.
                    If Me.BrasatiaExc.Message <> ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                        ' Member attendance rows are only inserted or updated here; deletions go
                        ' through DeleteMember.
                        For Each Editor In alist_dataMember
                            If Editor.Id = 0 Then
                                Dcmd = New OleDbCommand
                                If DatabaseSetup.GetInsertQuery(Editor, Dcmd, "tblMemberAttend") Then
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            Else
                                Dcmd = New OleDbCommand
                                If DatabaseSetup.GetUpdateQuery(Editor, Dcmd, "tblMemberAttend") Then
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                End If
                            End If
                            ' Per-item stop test shared by all branches of this loop.
                            If Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                                Exit For
                            End If
                        Next
                    End If
                    
                    If Me.BrasatiaExc.Message <> ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                        ' Penalty rows: Id 0 inserts and any other Id updates; deletions go
                        ' through DeletePanality.
                        For Each detailPenality In alist_Tbl_Penality
                            If detailPenality.Id = 0 Then
                                Dcmd = New OleDbCommand
                                If DatabaseSetup.GetInsertQuery(detailPenality, Dcmd, "tblPenality") Then
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            Else
                                Dcmd = New OleDbCommand
                                If DatabaseSetup.GetUpdateQuery(detailPenality, Dcmd, "tblPenality") Then
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                End If
                            End If
                            If Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                                Exit For
                            End If
                        Next

                    End If
                    If Me.BrasatiaExc.Message <> ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                        ' Compounding rows follow the same rule; deletions go through
                        ' DeleteDetailCom.
                        For Each detailCopoun In alist_Tbl_CommpoundingOf
                            If detailCopoun.Id = 0 Then
                                Dcmd = New OleDbCommand
                                If DatabaseSetup.GetInsertQuery(detailCopoun, Dcmd, "tblCommpoundingOff") Then
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            Else
                                Dcmd = New OleDbCommand
                                If DatabaseSetup.GetUpdateQuery(detailCopoun, Dcmd, "tblCommpoundingOff") Then
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                End If
                            End If
                            If Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                                Exit For
                            End If
                        Next
                    End If
                    If Me.BrasatiaExc.Message <> ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                        ' Stock rows add a delete path: an existing row with DeleteRow set is
                        ' removed instead of updated.
                        For Each detailsStock In alist_detailsStock
                            If detailsStock.Id = 0 Then
                                Dcmd = New OleDbCommand
                                If DatabaseSetup.GetInsertQuery(detailsStock, Dcmd, "tblDetailsStock_Consump") Then
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            Else
                                Dcmd = New OleDbCommand
                                ' DeleteRow is checked only in the Id <> 0 branch, so a row with
                                ' Id 0 is inserted whatever its flag.
                                If detailsStock.DeleteRow = True Then
                                    Dim objParam As OleDbParameter
                                    ' A single parameter fills the @Id placeholder. OleDb matches
                                    ' parameters by position, so the name in the text serves only
                                    ' as a label.
                                    objParam = Dcmd.Parameters.Add(DatabaseSetup.AddParameter("@Id", detailsStock.Id, OleDbType.Integer))
                                    Dcmd.CommandType = CommandType.Text
                                    ' Deleting a row that is already gone affects 0 rows and fails
                                    ' the whole save.
                                    Dcmd.CommandText = "Delete from tblDetailsStock_Consump where Id =@Id"
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                Else
                                    ' The update fills the Dcmd created above the DeleteRow test.
                                    If DatabaseSetup.GetUpdateQuery(detailsStock, Dcmd, "tblDetailsStock_Consump") Then
                                        If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                            Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                        Else
                                            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                            Exit For
                                        End If
                                    End If

                                End If

                            End If
                            If Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                                Exit For
                            End If
                        Next
                    End If
                    If Me.BrasatiaExc.Message <> ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                        ' Principal business rows use the same insert, delete-if-flagged and
                        ' update choice as stock rows.
                        For Each princpalbusiness In Alist_princpalBuss
                            If princpalbusiness.Id = 0 Then
                                Dcmd = New OleDbCommand
                                If DatabaseSetup.GetInsertQuery(princpalbusiness, Dcmd, "tblPrincipleBusiness") Then
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            Else
                                Dcmd = New OleDbCommand
                                ' DeleteRow is read only for rows that already have an Id, as in
                                ' the stock loop.
                                If princpalbusiness.DeleteRow = True Then
                                    Dim objParam As OleDbParameter
                                    objParam = Dcmd.Parameters.Add(DatabaseSetup.AddParameter("@Id", princpalbusiness.Id, OleDbType.Integer))
                                    Dcmd.CommandType = CommandType.Text
                                    Dcmd.CommandText = "Delete from tblPrincipleBusiness where Id =@Id"
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                Else
                                    If DatabaseSetup.GetUpdateQuery(princpalbusiness, Dcmd, "tblPrincipleBusiness") Then
                                        If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                            Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                        Else
                                            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                            Exit For
                                        End If
                                    End If
                                End If

                            End If
                            If Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                                Exit For
                            End If
                        Next
                    End If
                    If Me.BrasatiaExc.Message <> ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                        ' Holiday rows are the last list written, so when this list has items,
                        ' Finally reads the outcome of its last item.
                        For Each Holiday In Alist_holi
                            If Holiday.Id = 0 Then
                                Dcmd = New OleDbCommand
                                If DatabaseSetup.GetInsertQuery(Holiday, Dcmd, "tblHoliday") Then
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                Else
                                    Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                    Exit For
                                End If
                            Else
                                Dcmd = New OleDbCommand
                                ' Holiday deletes use the same positional @Id parameter as the
                                ' stock and principal-business deletes.
                                If Holiday.DeleteRow = True Then
                                    Dim objParam As OleDbParameter
                                    objParam = Dcmd.Parameters.Add(DatabaseSetup.AddParameter("@Id", Holiday.Id, OleDbType.Integer))
                                    Dcmd.CommandType = CommandType.Text
                                    Dcmd.CommandText = "Delete from tblHoliday where Id =@Id"
                                    If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                        Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                    Else
                                        Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                        Exit For
                                    End If
                                Else
                                    If DatabaseSetup.GetUpdateQuery(Holiday, Dcmd, "tblHoliday") Then
                                        If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                                            Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                                        Else
                                            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                                            Exit For
                                        End If
                                    End If
                                End If

                            End If
                            If Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS Then
                                Exit For
                            End If
                        Next
                    End If

                End If
            End If
        Catch ex As Exception
            ' Exceptions from any list, including a failed cast in For Each, force the rollback.
            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
        Finally
            ' The decision rests on Message alone. When every list is empty, it holds whatever the
            ' caller set.
            If Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS Then
                ConnClass.Commit()
            Else
                ConnClass.RollBack()
                flg = True
            End If
            ConnClass.Close()
            ConnClass = Nothing
        End Try
        Return flg
    End Function
    ''' <summary>
    ''' Deletes the tblMemberAttend rows whose Ids are in alistId, within one transaction. It
    ''' returns False after a commit and True after a rollback.
    ''' </summary>
    Public Function DeleteMember(ByVal alistId As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim ConnClass As New ConClass(ConStr)
        Dim Dcmd As OleDbCommand
        Dim i As Integer
        Dim flg As Boolean = False
        Try
            Me.BrasatiaExc = webexception
            If ConnClass.Open() Then
                If ConnClass.BeginTransaction Then
                    ' One command is built once, and its text is replaced for each Id.
                    Dcmd = New OleDbCommand
                    Dcmd.CommandType = CommandType.Text
                    For i = 0 To alistId.Count - 1
                        ' Each Id is joined into the SQL as it appears in the list: 12 gives
                        ' Delete from tblMemberAttend where Id = 12.
                        Dcmd.CommandText = "Delete from tblMemberAttend where Id = " & alistId(i)
                        ' Message is overwritten on every pass, so the value Finally reads is the
                        ' outcome for the last Id in the list.
                        If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                            Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                        Else
                            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
        Finally
            ' An empty alistId runs no deletes, so the caller's Message decides.
            If Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS Then
                ConnClass.Commit()
            Else
                flg = True
                ConnClass.RollBack()
            End If
            ConnClass.Close()
            Dcmd = Nothing
            ConnClass = Nothing
        End Try
        Return flg
    End Function
    ''' <summary>
    ''' Same steps and same table as DeleteMember: tblMemberAttend rows in alistId are deleted in
    ''' one transaction. The return value is True only after a rollback.
    ''' </summary>
    Public Function DeleteMembersub(ByVal alistId As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim ConnClass As New ConClass(ConStr)
        Dim Dcmd As OleDbCommand
        Dim i As Integer
        Dim flg As Boolean = False
        Try
            Me.BrasatiaExc = webexception
            If ConnClass.Open() Then
                If ConnClass.BeginTransaction Then
                    Dcmd = New OleDbCommand
                    Dcmd.CommandType = CommandType.Text
                    For i = 0 To alistId.Count - 1
                        Dcmd.CommandText = "Delete from tblMemberAttend where Id = " & alistId(i)
                        If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                            Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                        Else
                            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
        Finally
            If Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS Then
                ConnClass.Commit()
            Else
                flg = True
                ConnClass.RollBack()
            End If
            ConnClass.Close()
            Dcmd = Nothing
            ConnClass = Nothing
        End Try
        Return flg
    End Function
    ''' <summary>
    ''' Deletes tblPenality rows by Id in one transaction. It returns True after a rollback and
    ''' False after a commit.
    ''' </summary>
    Public Function DeletePanality(ByVal alistId As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim ConnClass As New ConClass(ConStr)
        Dim Dcmd As OleDbCommand
        Dim i As Integer
        Dim flg As Boolean = False
        Try
            Me.BrasatiaExc = webexception
            If ConnClass.Open Then
                If ConnClass.BeginTransaction() Then
                    Dcmd = New OleDbCommand
                    Dcmd.CommandType = CommandType.Text
                    For i = 0 To alistId.Count - 1
                        ' As in DeleteMember, each pass overwrites Message, so the last Id decides
                        ' commit or rollback.
                        Dcmd.CommandText = "Delete from tblPenality where Id = " & alistId(i)
                        If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                            Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                        Else
                            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
        Finally
            If Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS Then
                ConnClass.Commit()
            Else
                flg = True
                ConnClass.RollBack()
            End If
            ConnClass.Close()
            Dcmd = Nothing
            ConnClass = Nothing
        End Try
        Return flg
    End Function
    ''' <summary>
    ''' Deletes tblCommpoundingOff rows by Id in one transaction. It follows the same last-Id commit
    ''' rule and the same return convention as DeleteMember.
    ''' </summary>
    Public Function DeleteDetailCom(ByVal alistId As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim ConnClass As New ConClass(ConStr)
        Dim Dcmd As OleDbCommand
        Dim i As Integer
        Dim flg As Boolean = False
        Try
            Me.BrasatiaExc = webexception
            If ConnClass.Open() Then
                
                If ConnClass.BeginTransaction() Then
                    Dcmd = New OleDbCommand
                    Dcmd.CommandType = CommandType.Text
                    For i = 0 To alistId.Count - 1
                        Dcmd.CommandText = "Delete from tblCommpoundingOff where Id = " & alistId(i)
                        If ConnClass.ExecuteNonQuery(Dcmd) > 0 Then
                            Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS
                        Else
                            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            Me.BrasatiaExc.Message = ConstantClass.ERR_TYPE_FOR_MAIN_INSERTION_OF_FORMS
        Finally
            If Me.BrasatiaExc.Message = ConstantClass.MSG_SUCESS Then
                ConnClass.Commit()
            Else
                flg = True
                ConnClass.RollBack()
            End If
            ConnClass.Close()
            Dcmd = Nothing
            ConnClass = Nothing
        End Try
        Return flg
    End Function
End Class
