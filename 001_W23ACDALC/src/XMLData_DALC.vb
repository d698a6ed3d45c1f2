Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO.Path
Imports W23ACEntity
Imports WebUtil23AC

Public Class XMLData_DALC
    Implements IDisposable
    Private pv_ConnStr As String
    Private pv_BrasatiaException As BrasatiaException.BrasatiaException
    Private disposed As Boolean = False

    ''' <summary>
    ''' Example: CompID 42 gives the file name DBComp &amp; "42.mdb". CreateAccessConnection
    ''' receives DBPath, an empty second argument, the company password and that file name. Its
    ''' Boolean result is not checked, so construction goes on even when it reports failure.
    ''' </summary>
    Sub New(ByVal CompID As Integer)
        Dim _stat As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        ' Holds only the file name, not a full connection string. Every query method below hands
        ' it to a new ConClass, so they all read the company file prepared above.
        pv_ConnStr = DatabaseSetup.DBComp & CompID & ".mdb"
        pv_CompId = CompID
    End Sub
    ' The company the MGT-7 values are read for.
    Private pv_CompId As Integer

    ''' <summary>
    ''' Sends three pairs: the tblComp query keyed by CompID, then "*" with AuditorName, then
    ''' "Letter" with AuditorRemarks. Returns what GetDataSet builds, or the empty DataSet made at
    ''' declaration when Open returns False. Exceptions are passed on to the caller.
    ''' </summary>
    Public Function GetData() As System.Data.DataSet

        Dim objOleDbCommand As OleDbCommand
        Dim _objOleDbConClass As New ConClass(pv_ConnStr)
        Dim _RetDataSet As New DataSet
        ' Each add to _SelectColNames is matched by exactly one add to _FilterColNames, so both
        ' lists reach GetDataSet with the same count (three here). Adding or removing an entry on
        ' one side only would shift every later pair out of step.
        Dim _SelectColNames As New ArrayList
        Dim _FilterColNames As New ArrayList
        Dim _intFirst As Integer
        Try
            If _objOleDbConClass.Open() Then

                objOleDbCommand = New OleDbCommand


                ' The first pair is always a full SELECT on tblComp paired with CompID, and each
                ' query method below starts the same way.
                _intFirst = _SelectColNames.Add("select * from [tblComp]")
                _intFirst = _FilterColNames.Add("CompID")

                'add selection
                _intFirst = _SelectColNames.Add("*")
                ' The index is not kept here, but ArrayList.Add appends the same way whether or
                ' not its result is assigned.
                _FilterColNames.Add("AuditorName")
                _SelectColNames.Add("Letter")
                _intFirst = _FilterColNames.Add("AuditorRemarks")

                ' Only CommandType is set. The command reaches GetDataSet with no CommandText,
                ' connection or parameters assigned here, and the SQL travels in the lists
                ' instead.
                objOleDbCommand.CommandType = System.Data.CommandType.Text
                'now get the result

                _RetDataSet = _objOleDbConClass.GetDataSet(objOleDbCommand, _SelectColNames, _FilterColNames)


            End If
        Catch ex As Exception
            Throw
        Finally
            ' Close is called whether or not Open succeeded, because it sits in Finally. Its
            ' Boolean result is not acted on.
            Dim _stat As Boolean = _objOleDbConClass.Close()
            objOleDbCommand = Nothing
            _objOleDbConClass = Nothing

        End Try
        ' Exceptions reach the caller, while a failed open and an empty result both come back
        ' as a DataSet.
        Return _RetDataSet
    End Function

    ''' <summary>
    ''' Sends only two pairs: the tblComp query keyed by CompID, then "*" with CompName. Unlike
    ''' GetData, it sends no auditor or Letter entries.
    ''' </summary>
    Public Function GetDatareport() As System.Data.DataSet

        Dim objOleDbCommand As OleDbCommand
        Dim _objOleDbConClass As New ConClass(pv_ConnStr)
        Dim _RetDataSet As New DataSet
        Dim _SelectColNames As New ArrayList
        Dim _FilterColNames As New ArrayList
        Dim _intFirst As Integer

        Try
            If _objOleDbConClass.Open() Then
                objOleDbCommand = New OleDbCommand


                _intFirst = _SelectColNames.Add("select * from [tblComp]")
                _intFirst = _FilterColNames.Add("CompID")

                'add selection
                _intFirst = _SelectColNames.Add("*")
                _FilterColNames.Add("CompName")


                ' Same hand-off as GetData: a text command with no SQL of its own, plus the two
                ' paired lists.
                objOleDbCommand.CommandType = System.Data.CommandType.Text
                'now get the result

                _RetDataSet = _objOleDbConClass.GetDataSet(objOleDbCommand, _SelectColNames, _FilterColNames)


            End If
        Catch ex As Exception
        Finally
            Dim _stat As Boolean = _objOleDbConClass.Close()
            objOleDbCommand = Nothing
            _objOleDbConClass = Nothing

        End Try
        Return _RetDataSet
    End Function
    ''' <summary>
    ''' A single pair, "Letter" with AuditorRemarks, and no tblComp query in front of it. This is
    ''' the same pair that ends GetData.
    ''' </summary>
    Public Function GetDataauditor() As System.Data.DataSet

        Dim objOleDbCommand As OleDbCommand
        Dim _objOleDbConClass As New ConClass(pv_ConnStr)
        Dim _RetDataSet As New DataSet
        Dim _SelectColNames As New ArrayList
        Dim _FilterColNames As New ArrayList
        Dim _intFirst As Integer

        Try
            If _objOleDbConClass.Open() Then
                objOleDbCommand = New OleDbCommand


                _intFirst = _SelectColNames.Add("Letter")
                _intFirst = _FilterColNames.Add("AuditorRemarks")


                ' With only one pair, the DataSet depends entirely on how GetDataSet treats a list
                ' that does not begin with a SELECT.
                objOleDbCommand.CommandType = System.Data.CommandType.Text
                'now get the result

                _RetDataSet = _objOleDbConClass.GetDataSet(objOleDbCommand, _SelectColNames, _FilterColNames)


            End If
        Catch ex As Exception
        Finally
            ' Runs even if Open failed or GetDataSet threw, so the ConClass is closed on every
            ' path.
            Dim _stat As Boolean = _objOleDbConClass.Close()
            objOleDbCommand = Nothing
            _objOleDbConClass = Nothing

        End Try
        Return _RetDataSet
    End Function

    ''' <summary>
    ''' Builds 17 pairs for FYear. The select list mixes full SQL statements, aliased subquery
    ''' expressions, bare year strings, WHERE and ORDER BY fragments, and empty strings. Each one is
    ''' matched with a column name or "" in the filter list, so both order and count are part of
    ''' what GetDataSet receives.
    ''' </summary>
    Public Function GetData_Form23AC_Gen(ByVal FYear As Integer) As System.Data.DataSet

        Dim objOleDbCommand As OleDbCommand
        Dim _objOleDbConClass As New ConClass(pv_ConnStr)
        Dim _RetDataSet As New DataSet
        Dim _SelectColNames As New ArrayList
        Dim _FilterColNames As New ArrayList
        Dim _intFirst As Integer
        Dim _prevYear As Integer
        Try
            If _objOleDbConClass.Open() Then

                objOleDbCommand = New OleDbCommand
                ' The figures and sections saved for the year (and the year before), under the names the 23AC XML reads.
                objOleDbCommand.Parameters.Add(New OleDbParameter("FYear", FYear))
                objOleDbCommand.Parameters.Add(New OleDbParameter("PrevYear", FYear - 1))
                _SelectColNames.Add("select * from [Form23ACBalanceSheet] where [Glcm_Year] = ?")
                _FilterColNames.Add("Form23ACBalanceSheet")
                _SelectColNames.Add("select * from [Form23ACFixAssets] where [Glcm_Year] = ?")
                _FilterColNames.Add("Form23ACFixAssets")
                For Each section As String In {"Form23ACAuditStatus", "Form23ACDirectors", "Form23ACGeneral", "Form23ACDetail"}
                    _SelectColNames.Add("select * from [" & section & "]")
                    _FilterColNames.Add(section)
                Next
                _SelectColNames.Add("select * from [Form23ACBalanceSheet] where [Glcm_Year] = ? or [Glcm_Year] = ?")
                _FilterColNames.Add("Form23ACFinancials")
                _SelectColNames.Add("select * from [Form23ACBalanceSheet] where [Glcm_Year] = ? and [FrmType] = 'ProfitLoss'")
                _FilterColNames.Add("Form23ACIncomeDetail")

                _intFirst = _SelectColNames.Add("select * from [tblComp]  ")
                _intFirst = _FilterColNames.Add("CompID")
                ' "@CompID" stays as literal text in the SQL, and no parameter is added to the
                ' command. Each amount is rounded before summing: 10.004 + 10.004 gives 10.00 +
                ' 10.00 = 20.00, whereas rounding the total 20.008 would give 20.01.
                _intFirst = _SelectColNames.Add("select sum(round(amount,2)) as AmountSum from tblallparticulars WHERE compid = " & "@CompID" & " and particularsid like '511%' and fyear=" & FYear & "")
                _intFirst = _FilterColNames.Add("ICAIMRACCMemberNO")
                _intFirst = _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("CompName")
                ' Correlated subquery. For each tblComp row it sums that company's Amount for
                ' FYear where FK_ParticularsID is 4106, 3106, 11061 or 2100. Str turns the sum
                ' into text, with a leading space for a positive value.
                _intFirst = _SelectColNames.Add("(select Str(Sum(Amount)) from tblAllParticulars where tblAllParticulars.CompID = tblComp.CompID AND tblAllParticulars.Fyear = " & FYear & " AND (FK_ParticularsID =4106 OR FK_ParticularsID=3106 OR FK_ParticularsID=11061 OR FK_ParticularsID=2100)) as Amount")
                _intFirst = _FilterColNames.Add("")
                ' Same shape as Amount but over 4101, 1101 and 3101. The alias Amount1 keeps the
                ' two columns apart in one select.
                _intFirst = _SelectColNames.Add("(select Str(Sum(Amount)) from tblAllParticulars where tblAllParticulars.CompID = tblComp.CompID AND tblAllParticulars.Fyear = " & FYear & " AND (FK_ParticularsID  =4101 OR FK_ParticularsID=1101 OR FK_ParticularsID=3101)) as Amount1")
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("Letter")
                ' Concatenating with "" turns the Integer into text, e.g. 2016 becomes "2016".
                _intFirst = _SelectColNames.Add("" & FYear)
                _intFirst = _FilterColNames.Add("")
                ' Counts joined tblComp/tblAllParticulars rows for FYear whose dateofincor matches
                ' '2011*'. The same count for FYear - 1 comes later in the list.
                _SelectColNames.Add("select  count(*) as  NovDataEntrycount  from [tblComp]   INNER JOIN  tblAllParticulars ON  (tblComp.CompID=tblAllParticulars.CompID)  where  dateofincor Like '2011*' and tblAllParticulars.Fyear= " & FYear)
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("")
                _FilterColNames.Add("AuditorRemarks")
                _intFirst = _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("")
                _SelectColNames.Add("" & FYear)
                _intFirst = _FilterColNames.Add("")
                ' Both branches keep the current-year test Tag_AuthSharedCap < 20681.159. They
                ' differ only in the range applied to the prior year.
                If FYear <= 2015 Then
                    ' FYear, an Integer, becomes text when the String array is filled. For FYear
                    ' 2015 this concatenates to " WHERE (tblAllParticulars.Fyear= 2015 AND
                    ' Tag_AuthSharedCap < 20681.159) OR (tblAllParticulars.Fyear= 2014 AND
                    ' Tag_AuthSharedCap between 40000 and 60000)".
                    Dim myArray As String() = {" WHERE (tblAllParticulars.Fyear= ", FYear, " AND Tag_AuthSharedCap < 20681.159) OR (tblAllParticulars.Fyear= ", (FYear - 1).ToString, " AND Tag_AuthSharedCap between 40000 and 60000)"}

                    _SelectColNames.Add(String.Concat(myArray))
                    _intFirst = _FilterColNames.Add("")
                Else
                    ' For FYear 2016 the fragment ends "(tblAllParticulars.Fyear= 2015 AND
                    ' Tag_AuthSharedCap between 2000000 and 2800000)".
                    Dim myArray As String() = {" WHERE (tblAllParticulars.Fyear= ", FYear, " AND Tag_AuthSharedCap < 20681.159) OR (tblAllParticulars.Fyear= ", (FYear - 1).ToString, " AND Tag_AuthSharedCap between 2000000 and 2800000)"}
                    _intFirst = _SelectColNames.Add(String.Concat(myArray))
                    _intFirst = _FilterColNames.Add("")
                End If
                ' Follows the WHERE fragment from either branch directly, so the filter and the
                ' ordering sit in adjacent pair positions.
                _intFirst = _SelectColNames.Add("ORDER BY tblComp.CompID")
                _FilterColNames.Add("")
                _SelectColNames.Add("select count(*) as count  from [tblComp]  ")
                _FilterColNames.Add("")
                ' Example: FYear 2016 gives 2015. The prior-year count and range below use this
                ' value, and that range stays 40000–60000 whatever side of the 2015 split FYear
                ' falls on.
                _prevYear = FYear - 1
                _intFirst = _SelectColNames.Add("select  count(*) as  NovDataEntrycount  from [tblComp]   INNER JOIN  tblAllParticulars ON  (tblComp.CompID=tblAllParticulars.CompID)  where  dateofincor Like '2011*' and tblAllParticulars.Fyear= " & _prevYear)
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add(" WHERE (tblAllParticulars.Fyear= " & _prevYear & " AND Tag_AuthSharedCap between 40000 and 60000)")
                _intFirst = _FilterColNames.Add("")

                ' The command carries no SQL of its own, so all 17 pairs reach GetDataSet in the
                ' order built above.
                objOleDbCommand.CommandType = System.Data.CommandType.Text
                'now get the result

                _RetDataSet = _objOleDbConClass.GetDataSet(objOleDbCommand, _SelectColNames, _FilterColNames)


            End If
        Catch ex As Exception
            Throw
        Finally
            Dim _stat As Boolean = _objOleDbConClass.Close()
            objOleDbCommand = Nothing
            _objOleDbConClass = Nothing

        End Try
        ' Returns an empty DataSet if the company file could not be opened.
        Return _RetDataSet
    End Function
    ''' <summary>
    ''' Builds ten pairs. The CompID, AmountSum and CompName entries match the 23AC set, but here
    ''' the year-dependent WHERE fragment comes before the year string and the Letter pair, and
    ''' there is no ORDER BY.
    ''' </summary>
    Public Function GetData_Form23ACA_Gen(ByVal FYear As Integer) As System.Data.DataSet

        Dim objOleDbCommand As OleDbCommand
        Dim _objOleDbConClass As New ConClass(pv_ConnStr)
        Dim _RetDataSet As New DataSet
        Dim _SelectColNames As New ArrayList
        Dim _FilterColNames As New ArrayList
        Dim _intFirst As Integer
        Dim _prevYear As Integer
        Try
            If _objOleDbConClass.Open() Then

                objOleDbCommand = New OleDbCommand
                ' The rows saved on the 23ACA screen for the year, under the name the XML writer reads.
                objOleDbCommand.Parameters.Add(New OleDbParameter("FYear", FYear))
                _SelectColNames.Add("select * from [Form23ACA] where Fyear = ?")
                _FilterColNames.Add("Form23ACA")


                _intFirst = _SelectColNames.Add("select * from [tblComp]  ")
                _intFirst = _FilterColNames.Add("CompID")
                _intFirst = _SelectColNames.Add("select sum(round(amount,2)) as AmountSum from tblallparticulars WHERE compid = " & "@CompID" & " and particularsid like '511%' and fyear=" & FYear)
                _FilterColNames.Add("ICAIMRACCMemberNO")
                _intFirst = _SelectColNames.Add("")
                _FilterColNames.Add("CompName")
                ' Unlike the Amount column in GetData_Form23AC_Gen, this one also includes
                ' FK_ParticularsID 1105.
                _intFirst = _SelectColNames.Add("(select Str(Sum(Amount)) from tblAllParticulars where tblAllParticulars.CompID = tblComp.CompID AND tblAllParticulars.Fyear = " & FYear & " AND (FK_ParticularsID =4106 OR FK_ParticularsID=1105  OR FK_ParticularsID=3106 OR FK_ParticularsID=11061 OR FK_ParticularsID=2100)) as Amount")
                _FilterColNames.Add("")
                ' Despite its alias, AmountPrev filters on FYear itself, not FYear - 1, over 4106,
                ' 3106, 1106, 1107 and 2100.
                _SelectColNames.Add("(select Str(Sum(Amount)) from tblAllParticulars where tblAllParticulars.CompID = tblComp.CompID AND tblAllParticulars.Fyear = " & FYear & " AND (FK_ParticularsID  =4106 OR FK_ParticularsID=3106 OR FK_ParticularsID=1106 OR FK_ParticularsID=1107 OR FK_ParticularsID=2100)) as AmountPrev")
                _intFirst = _FilterColNames.Add("")
                ' Same year split as the 23AC set: 2015 or earlier uses 40000–60000 for the prior
                ' year, and later years use 2000000–2800000.
                If FYear <= 2015 Then
                    Dim myArray As String() = {" WHERE (tblAllParticulars.Fyear= ", FYear, " AND Tag_AuthSharedCap < 20681.159) OR (tblAllParticulars.Fyear= ", (FYear - 1).ToString, " AND Tag_AuthSharedCap between 40000 and 60000)"}

                    _SelectColNames.Add(String.Concat(myArray))
                    _intFirst = _FilterColNames.Add("")
                Else
                    Dim myArray As String() = {" WHERE (tblAllParticulars.Fyear= ", FYear, " AND Tag_AuthSharedCap < 20681.159) OR (tblAllParticulars.Fyear= ", (FYear - 1).ToString, " AND Tag_AuthSharedCap between 2000000 and 2800000)"}
                    _SelectColNames.Add(String.Concat(myArray))
                    _intFirst = _FilterColNames.Add("")
                End If
                ' The year string goes in after the WHERE fragment. In the 23AC set it comes
                ' before.
                _SelectColNames.Add("" & FYear)
                _intFirst = _FilterColNames.Add("")
                _SelectColNames.Add("")
                ' Letter is paired with an empty select entry, as in the other form sets.
                _intFirst = _FilterColNames.Add("Letter")
                _intFirst = _SelectColNames.Add("select count(*) as count  from [tblComp]  ")
                _intFirst = _FilterColNames.Add("")
                _prevYear = FYear - 1
                ' This prior-year fragment always uses 40000–60000, even when the branch above
                ' chose 2000000–2800000.
                _SelectColNames.Add(" WHERE (tblAllParticulars.Fyear= " & _prevYear & " AND Tag_AuthSharedCap between 40000 and 60000)")
                _FilterColNames.Add("")

                objOleDbCommand.CommandType = System.Data.CommandType.Text
                'now get the result

                _RetDataSet = _objOleDbConClass.GetDataSet(objOleDbCommand, _SelectColNames, _FilterColNames)


            End If
        Catch ex As Exception
        Finally
            Dim _stat As Boolean = _objOleDbConClass.Close()
            objOleDbCommand = Nothing
            _objOleDbConClass = Nothing

        End Try
        Return _RetDataSet
    End Function
    ''' <summary>
    ''' Builds the largest set, 25 pairs. It opens like the 23AC set, then adds the AmountPrev
    ''' column, several year strings, the prior-year count and range fragments, a three-year capital
    ''' filter and a plain current-year WHERE.
    ''' </summary>
    Public Function GetData_FormAOC4_Gen(ByVal FYear As Integer) As System.Data.DataSet

        Dim objOleDbCommand As OleDbCommand
        Dim _objOleDbConClass As New ConClass(pv_ConnStr)
        Dim _RetDataSet As New DataSet
        Dim _SelectColNames As New ArrayList
        Dim _FilterColNames As New ArrayList
        Dim _intFirst As Integer
        Dim _prevYear As Integer
        Try
            If _objOleDbConClass.Open() Then
                objOleDbCommand = New OleDbCommand


                _SelectColNames.Add("select * from [tblComp]")
                _intFirst = _FilterColNames.Add("CompID")
                _SelectColNames.Add("select sum(round(amount,2)) as AmountSum from tblallparticulars WHERE compid = " & "@CompID" & " and particularsid like '511%' and fyear=" & FYear & "")
                _FilterColNames.Add("ICAIMRACCMemberNO")
                _intFirst = _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("CompName")
                ' This entry and the next hold only the company and FYear conditions of the
                ' subquery, and nothing is appended to them here.
                _intFirst = _SelectColNames.Add("(select Str(Sum(Amount)) from tblAllParticulars where tblAllParticulars.CompID = tblComp.CompID AND tblAllParticulars.Fyear = " & FYear)
                _FilterColNames.Add("")
                _SelectColNames.Add("(select Str(Sum(Amount)) from tblAllParticulars where tblAllParticulars.CompID = tblComp.CompID AND tblAllParticulars.Fyear = " & FYear)
                _intFirst = _FilterColNames.Add("")
                ' As in the 23ACA set, AmountPrev sums FYear rows, not FYear - 1 rows.
                _intFirst = _SelectColNames.Add("(select Str(Sum(Amount)) from tblAllParticulars where tblAllParticulars.CompID = tblComp.CompID AND tblAllParticulars.Fyear = " & FYear & " AND (FK_ParticularsID  =4106 OR FK_ParticularsID=3106 OR FK_ParticularsID=1106 OR FK_ParticularsID=1107 OR FK_ParticularsID=2100)) as AmountPrev")
                _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("Letter")
                _SelectColNames.Add("" & FYear)
                _intFirst = _FilterColNames.Add("")
                ' Current-year count of joined rows whose dateofincor matches '2011*'. The
                ' prior-year count follows further down.
                _intFirst = _SelectColNames.Add("select  count(*) as  NovDataEntrycount  from [tblComp]   INNER JOIN  tblAllParticulars ON  (tblComp.CompID=tblAllParticulars.CompID)  where  dateofincor Like '2011*' and tblAllParticulars.Fyear= " & FYear)
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("AuditorRemarks")
                _intFirst = _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("" & FYear)
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("" & FYear)
                _intFirst = _FilterColNames.Add("")
                ' Same split as the other form sets, keyed on FYear <= 2015.
                If FYear <= 2015 Then
                    Dim myArray As String() = {" WHERE (tblAllParticulars.Fyear= ", FYear, " AND Tag_AuthSharedCap < 20681.159) OR (tblAllParticulars.Fyear= ", (FYear - 1).ToString, " AND Tag_AuthSharedCap between 40000 and 60000)"}
                    _intFirst = _SelectColNames.Add(String.Concat(myArray))
                    _FilterColNames.Add("")
                Else
                    Dim myArray As String() = {" WHERE (tblAllParticulars.Fyear= ", FYear, " AND Tag_AuthSharedCap < 20681.159) OR (tblAllParticulars.Fyear= ", (FYear - 1).ToString, " AND Tag_AuthSharedCap between 2000000 and 2800000)"}
                    _SelectColNames.Add(String.Concat(myArray))
                    _intFirst = _FilterColNames.Add("")
                End If
                ' ORDER BY again follows the year-dependent WHERE fragment directly.
                _SelectColNames.Add("ORDER BY tblComp.CompID")
                _FilterColNames.Add("")

                _intFirst = _SelectColNames.Add("select count(*) as count  from [tblComp]  ")
                _FilterColNames.Add("")
                _prevYear = FYear - 1
                _intFirst = _SelectColNames.Add("select  count(*) as  NovDataEntrycount  from [tblComp]   INNER JOIN  tblAllParticulars ON  (tblComp.CompID=tblAllParticulars.CompID)  where  dateofincor Like '2011*' and tblAllParticulars.Fyear= " & _prevYear)
                _intFirst = _FilterColNames.Add("")
                ' The prior-year range fragment is fixed at 40000–60000, as in the other sets.
                _intFirst = _SelectColNames.Add(" WHERE (tblAllParticulars.Fyear= " & _prevYear & " AND Tag_AuthSharedCap between 40000 and 60000)")
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("" & FYear)
                _intFirst = _FilterColNames.Add("")
                ' For FYear 2020 this concatenates to "2020 AND Tag_AuthSharedCap < 20681.159) OR
                ' (tblAllParticulars.Fyear= 2019 AND Tag_AuthSharedCap < 20681.159) OR
                ' (tblAllParticulars.Fyear= 2018". It applies the same cap test to three
                ' consecutive years and ends on the oldest year with nothing after it.
                Dim capArray As String() = {"", FYear, " AND Tag_AuthSharedCap < 20681.159) OR (tblAllParticulars.Fyear= ", FYear - 1, " AND Tag_AuthSharedCap < 20681.159) OR (tblAllParticulars.Fyear= ", FYear - 2, ""}
                _intFirst = _SelectColNames.Add(String.Concat(capArray))
                _intFirst = _FilterColNames.Add("")
                ' Plain current-year filter with no capital condition, e.g. "where
                ' tblAllParticulars.Fyear=2020".
                _SelectColNames.Add("where tblAllParticulars.Fyear=" & FYear)
                _intFirst = _FilterColNames.Add("")
                ' The three year strings that close the list are identical.
                _intFirst = _SelectColNames.Add("" & FYear)
                _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("" & FYear)
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("" & FYear)
                _intFirst = _FilterColNames.Add("")

                objOleDbCommand.CommandType = System.Data.CommandType.Text
                'now get the result

                _RetDataSet = _objOleDbConClass.GetDataSet(objOleDbCommand, _SelectColNames, _FilterColNames)


            End If
        Catch ex As Exception
            Throw
        Finally
            Dim _stat As Boolean = _objOleDbConClass.Close()
            objOleDbCommand = Nothing
            _objOleDbConClass = Nothing

        End Try
        Return _RetDataSet
    End Function

    ''' <summary>
    ''' The first query joins tblComp to tblAllParticulars on CompID, so it yields one row per
    ''' particulars row rather than one per company. The entries after it add the Amount and Amount1
    ''' subqueries for Fyear.
    ''' </summary>
    Public Function GetDataVAlidation(ByVal Fyear As Integer) As System.Data.DataSet

        Dim objOleDbCommand As OleDbCommand
        Dim _objOleDbConClass As New ConClass(pv_ConnStr)
        Dim _RetDataSet As New DataSet
        Dim _SelectColNames As New ArrayList
        Dim _FilterColNames As New ArrayList
        Dim _intFirst As Integer

        Try
            If _objOleDbConClass.Open() Then
                objOleDbCommand = New OleDbCommand


                _intFirst = _SelectColNames.Add("SELECT * from [tblComp] inner join tblAllParticulars on tblAllParticulars.CompID=tblComp.CompID  ")
                _intFirst = _FilterColNames.Add("CompID")
                ' Same four particulars IDs as the 23AC Amount column, so validation and that form
                ' set total the same rows.
                _SelectColNames.Add("(select Str(Sum(Amount)) from tblAllParticulars where tblAllParticulars.CompID = tblComp.CompID AND tblAllParticulars.Fyear = " & Fyear & " AND (FK_ParticularsID =4106 OR FK_ParticularsID=3106 OR FK_ParticularsID=11061 OR FK_ParticularsID=2100)) as Amount")
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("(select Str(Sum(Amount)) from tblAllParticulars where tblAllParticulars.CompID = tblComp.CompID AND tblAllParticulars.Fyear = " & Fyear & " AND (FK_ParticularsID  =4101 OR FK_ParticularsID=1101 OR FK_ParticularsID=3101)) as Amount1")
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("(select Str(Sum(Amount)) from tblAllParticulars where tblAllParticulars.CompID = tblComp.CompID AND tblAllParticulars.Fyear = " & Fyear & " AND (FK_ParticularsID  =4101 OR FK_ParticularsID=1101 OR FK_ParticularsID=3101)) as Amount1")
                _intFirst = _FilterColNames.Add("")
                objOleDbCommand.CommandType = System.Data.CommandType.Text
                'now get the result

                _RetDataSet = _objOleDbConClass.GetDataSet(objOleDbCommand, _SelectColNames, _FilterColNames)


            End If
        Catch ex As Exception
        Finally
            ' The Close result is discarded here, while the earlier methods assign it to _stat.
            ' Either way, nothing checks it.
            _objOleDbConClass.Close()
            objOleDbCommand = Nothing
            _objOleDbConClass = Nothing

        End Try
        Return _RetDataSet
    End Function

    ''' <summary>
    ''' Builds seven pairs: the common CompID, AmountSum, CompName and Letter entries, then three
    ''' year strings. There are no amount subqueries or capital filters.
    ''' </summary>
    Public Function GetData_Form20B_Gen(ByVal FYear As Integer) As System.Data.DataSet

        Dim objOleDbCommand As OleDbCommand
        Dim _objOleDbConClass As New ConClass(pv_ConnStr)
        Dim _RetDataSet As New DataSet
        Dim _SelectColNames As New ArrayList
        Dim _FilterColNames As New ArrayList
        Dim _intFirst As Integer

        Try
            If _objOleDbConClass.Open() Then
                objOleDbCommand = New OleDbCommand
                ' The company's and the year's values for the Form 20B XML (Form20BData: Seq names a
                ' value, Data holds it), under the name the XML writer reads.
                objOleDbCommand.Parameters.Add(New OleDbParameter("FYear", FYear))
                objOleDbCommand.Parameters.Add(New OleDbParameter("CompId", pv_CompId))
                _SelectColNames.Add("select * from [Form20BData] where (Fyear = ? or Fyear is null) and (CompanyId = ? or CompanyId is null)")
                _FilterColNames.Add("Form20BData")


                _SelectColNames.Add("select * from [tblComp] ")
                _FilterColNames.Add("CompID")
                ' Same per-company sum of rounded amounts for particulars matching '511%' as the
                ' other form sets. It is tied to the company only through the "@CompID" text.
                _intFirst = _SelectColNames.Add("select sum(round(amount,2)) as AmountSum from tblallparticulars WHERE compid = " & "@CompID" & " and particularsid like '511%' and fyear=" & FYear)
                _FilterColNames.Add("ICAIMRACCMemberNO")
                _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("CompName")
                _intFirst = _SelectColNames.Add("")
                _FilterColNames.Add("Letter")
                ' "" & FYear & "" yields the same text as "" & FYear, e.g. "2017".
                _intFirst = _SelectColNames.Add("" & FYear & "")
                _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("" & FYear & "")
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("" & FYear)
                _intFirst = _FilterColNames.Add("")



                objOleDbCommand.CommandType = System.Data.CommandType.Text
                'now get the result

                _RetDataSet = _objOleDbConClass.GetDataSet(objOleDbCommand, _SelectColNames, _FilterColNames)


            End If
        Catch ex As Exception
        Finally
            _objOleDbConClass.Close()
            objOleDbCommand = Nothing
            _objOleDbConClass = Nothing

        End Try
        Return _RetDataSet
    End Function

    Public Function GetData_FormMGT7(ByVal FYear As Integer) As System.Data.DataSet

        Dim objOleDbCommand As OleDbCommand
        Dim _objOleDbConClass As New ConClass(pv_ConnStr)
        Dim _RetDataSet As New DataSet
        Dim _SelectColNames As New ArrayList
        Dim _FilterColNames As New ArrayList
        Dim _intFirst As Integer

        Try
            If _objOleDbConClass.Open() Then

                objOleDbCommand = New OleDbCommand
                ' The company's and the year's values for the MGT-7 XML (MGT7Data: Prefix names a
                ' value, DataValue holds it), under the name the XML writer's layout rows give.
                objOleDbCommand.Parameters.Add(New OleDbParameter("FYear", FYear))
                objOleDbCommand.Parameters.Add(New OleDbParameter("CompId", pv_CompId))
                _SelectColNames.Add("select * from [MGT7Data] where (Fyear = ? or Fyear is null) and (CompanyId = ? or CompanyId is null)")
                _FilterColNames.Add("MGT7Data")


                _intFirst = _SelectColNames.Add("select * from [tblComp] ")
                _FilterColNames.Add("CompID")
                _intFirst = _SelectColNames.Add("select sum(round(amount,2)) as AmountSum from tblallparticulars WHERE compid = " & "@CompID" & " and particularsid like '511%' and fyear=" & FYear & "")
                _intFirst = _FilterColNames.Add("ICAIMRACCMemberNO")
                _intFirst = _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("CompName")
                _intFirst = _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("Letter")

                ' Each tblcomp_opt query selects a single column and is paired with "", so no
                ' column name accompanies it. The block below changes only the column and, in
                ' places, the section code.
                _intFirst = _SelectColNames.Add("select AGMDate from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '92' and fyear=" & FYear)
                _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("select EGMDate1 from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '92' and fyear=" & FYear)
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("select ShortFormBalInAGM from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '92' and fyear=" & FYear)
                _intFirst = _FilterColNames.Add("")
                _SelectColNames.Add("select EGMDate2 from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '92' and fyear=" & FYear)
                _intFirst = _FilterColNames.Add("")
                _SelectColNames.Add("select EGMDate3 from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '92' and fyear=" & FYear)
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("select EGMDate4 from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '92' and fyear=" & FYear)
                _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("select EGMDate5 from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '92' and fyear=" & FYear)
                _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("select ActualAGMDate from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '92' and fyear=" & FYear)
                _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("select ReasonForNoAGMToday from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '92' and fyear=" & FYear)
                _intFirst = _FilterColNames.Add("")
                _SelectColNames.Add("select ReasonForNotSubmissionDR from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '92' and fyear=" & FYear)
                _FilterColNames.Add("")
                ' Only this query uses section '94'. The following ones switch to '27' and then to
                ' '97', so the queries stay grouped by section.
                _intFirst = _SelectColNames.Add("select NoticeForAGMSubject from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '94' and fyear=" & FYear)
                _intFirst = _FilterColNames.Add("")
                _SelectColNames.Add("select GroupName from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '27' and fyear=" & FYear)
                _intFirst = _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("select ResultOfTheGroup from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '27' and fyear=" & FYear)
                _intFirst = _FilterColNames.Add("")
                _SelectColNames.Add("select RelatedPartyDesc from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '97' and fyear=" & FYear)
                _intFirst = _FilterColNames.Add("")
                _SelectColNames.Add("select RelatedNameOfParty from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '97' and fyear=" & FYear)
                _FilterColNames.Add("")
                _intFirst = _SelectColNames.Add("select RelatedSalientTerms from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '97' and fyear=" & FYear)
                _intFirst = _FilterColNames.Add("")
                _SelectColNames.Add("select RelatedDurationOfContractWith from tblcomp_opt WHERE compid = " & "@CompID" & " and tag_section = '97' and fyear=" & FYear)
                _FilterColNames.Add("")

                objOleDbCommand.CommandType = System.Data.CommandType.Text
                'now get the result

                _RetDataSet = _objOleDbConClass.GetDataSet(objOleDbCommand, _SelectColNames, _FilterColNames)


            End If
        Catch ex As Exception
            Throw
        Finally
            ' Closes the company-file connection on every path, including when Open returned
            ' False.
            _objOleDbConClass.Close()
            objOleDbCommand = Nothing
            _objOleDbConClass = Nothing

        End Try
        Return _RetDataSet
    End Function

    ''' <summary>
    ''' Reads the firm's name, address, taluka and district from tblOrganisation through the
    ''' DBOrganisation database rather than the company file in pv_ConnStr. It returns an empty
    ''' DataSet on any failure.
    ''' </summary>
    Public Function GetData_fromorgnigation(ByVal Fyear As Integer) As System.Data.DataSet

        Dim objOleDbCommand As OleDbCommand
        Dim _objOleFirmnameConClass As New ConClass(DatabaseSetup.DBOrganisation)
        Dim _RetFirmDataSet As New DataSet
        Dim _SelectColNames As New ArrayList
        Dim _FilterColNames As New ArrayList
        Dim _intFirst As Integer

        Try
            If _objOleFirmnameConClass.Open Then

                objOleDbCommand = New OleDbCommand

                ' There is no WHERE clause, so every tblOrganisation row is requested.
                _intFirst = _SelectColNames.Add("select Firmname,firmaddress,Talukas,Districts from tblOrganisation")
                _intFirst = _FilterColNames.Add("")
                ' The second pair is empty on both sides, keeping the two lists the same length.
                _intFirst = _SelectColNames.Add("")
                _intFirst = _FilterColNames.Add("")

                objOleDbCommand.CommandType = System.Data.CommandType.Text
                'now get the result

                _RetFirmDataSet = _objOleFirmnameConClass.GetDataSet(objOleDbCommand, _SelectColNames, _FilterColNames)


            End If
        Catch ex As Exception
        Finally
            ' Closes the organisation connection, not a company one. This class never holds both
            ' open at once.
            Dim _stat As Boolean = _objOleFirmnameConClass.Close()
            objOleDbCommand = Nothing
            _objOleFirmnameConClass = Nothing

        End Try
        Return _RetFirmDataSet
    End Function

    ''' <summary>
    ''' Only records that disposal happened. The instance keeps just the file name string, and each
    ''' query method opens and closes its own ConClass, so no connection is left here to release.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

        ' Do nothing if the object has already been disposed.
        If Not Me.disposed Then
            ' Release any other unmanaged resources here.
        End If
        ' Set to True whatever its previous value, so repeated Dispose calls change nothing.
        Me.disposed = True

    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Dispose of unmanaged resources.
        Me.Dispose(True)
        ' The class declares no finalizer. The call still tells the garbage collector not to run
        ' finalization for this object.
        System.GC.SuppressFinalize(Me)

    End Sub

End Class
