Imports System.Data.OleDb
Public Class XMLData66_DALC : Implements IDisposable
	''' <summary>
	''' Holds the company database file name (DBComp, then CompID, then ".MDB"), not SQL text;
	''' every GetData passes it to ConClass.
	''' </summary>
	Dim strsql As String
	Dim objWebExp As BrasatiaException.BrasatiaException
	Dim m_disposed As Boolean
	''' <summary>
	''' Registers the Access connection for one company before any query can run. For CompID 7
	''' the file is DBComp &amp; "7.MDB" under DBPath.
	''' </summary>
	Public Sub New(ByVal CompID As Integer)
		ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "W23AC", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".MDB")
		strsql = DatabaseSetup.DBComp & CompID & ".MDB"
	End Sub
	''' <summary>
	''' Returns an empty DataSet when Open gives False or anything throws, because the exception
	''' is caught and dropped.
	''' </summary>
	Public Function GetData() As DataSet
		Dim cmdObj As OleDbCommand
		Dim ConObj As ConClass = New ConClass(strsql)
		Dim dsReturn As DataSet = New DataSet()
		Dim paramlist As ArrayList = New ArrayList()
		Dim valuelist As ArrayList = New ArrayList()
		Try
			Dim blnRetVal As Boolean = ConObj.Open
			If blnRetVal = True Then
				cmdObj = New OleDbCommand()
				' paramlist and valuelist are parallel: entry i of one pairs with entry i of
				' the other, so both must always be added to together.
				paramlist.Add("ScheduleData")
				valuelist.Add("tbl_XMLData66")
				paramlist.Add("PARACOMP")
				valuelist.Add("ID")
				cmdObj.CommandType = CommandType.StoredProcedure

				dsReturn = ConObj.GetDataSet(cmdObj, paramlist, valuelist)
			End If
		Catch excp As Exception
		Finally
			' Close runs even when Open failed or GetDataSet threw; its result is ignored.
			Dim blnSucceded As Boolean = ConObj.Close
			cmdObj = Nothing
			ConObj = Nothing

		End Try

		Return (dsReturn)
       End Function

       ''' <summary>
       ''' Filters on one financial year and form type, with the flag fixed at "Y". Failures also
       ''' yield an empty DataSet.
       ''' </summary>
       Public Function GetData(ByVal FYear As Integer, ByVal _frmtype As String) As DataSet
           Dim cmdObj As OleDbCommand
           Dim ConObj As ConClass = New ConClass(strsql)
           Dim dsReturn As DataSet = New DataSet()
           Dim strFlag As String
           Dim paramlist As ArrayList = New ArrayList()
           Dim valuelist As ArrayList = New ArrayList()
           strFlag = "Y"
           Try
               Dim blnRetVal As Boolean = ConObj.Open

               If blnRetVal = True Then
                   cmdObj = New OleDbCommand()
                   ' The values saved on the screen for the year and form type, under the name the screen reads.
                   cmdObj.Parameters.Add(New OleDbParameter("FYear", FYear))
                   cmdObj.Parameters.Add(New OleDbParameter("Form", _frmtype))
                   paramlist.Add("select * from [tblGeneralInfo] where Fyear = ? and FlagC1 = ?")
                   valuelist.Add("tblGeneralInfo")
                   ' Quotes in the form type are doubled so it stays inside its quoted literal,
                   ' e.g. O'X becomes O''X. FYear is an Integer, so it is inserted without
                   ' quoting.
                   paramlist.Add("paraFYear=" & FYear & " AND paraForm='" & Replace(_frmtype, "'", "''") & "' AND ParaFlag='" & strFlag & "'")
                   valuelist.Add("")

                   cmdObj.CommandType = CommandType.StoredProcedure
                   dsReturn = ConObj.GetDataSet(cmdObj, paramlist, valuelist)
               End If
           Catch excp As Exception
           Finally
               Dim blnSucceded As Boolean = ConObj.Close
               cmdObj = Nothing
               ConObj = Nothing
           End Try

           Return (dsReturn)
       End Function
       ''' <summary>
       ''' Returns employees for one year, ordered by EmpName. Six paired entries are sent in a
       ''' fixed order that GetDataSet receives unchanged.
       ''' </summary>
       Public Function GetData_Form66_Gen(ByVal FYear As Integer) As DataSet
           Dim cmdObj As OleDbCommand
           Dim ConObj As ConClass = New ConClass(strsql)
           Dim dsReturn As DataSet = New DataSet()
           Dim paramlist As ArrayList = New ArrayList()
           Dim valuelist As ArrayList = New ArrayList()
           Try
               Dim blnRetVal As Boolean = ConObj.Open
               If blnRetVal = True Then
                   cmdObj = New OleDbCommand()
                   ' The values saved on the Form 66 screen for the year, under the name the XML writer reads.
                   cmdObj.Parameters.Add(New OleDbParameter("FYear", FYear))
                   cmdObj.Parameters.Add(New OleDbParameter("Form", "FORM66"))
                   paramlist.Add("select * from [tblGeneralInfo] where Fyear = ? and FlagC1 = ?")
                   valuelist.Add("tblGeneralInfo")
                   paramlist.Add("sp_AC_GetDistinctEmployee")
                   valuelist.Add("Def")
                   paramlist.Add("paraFYear=" & FYear)
                   valuelist.Add("")
                   paramlist.Add("ParaFlag='Y'")
                   valuelist.Add("")
                   ' Passes the bare year alone, e.g. FYear 2019 gives "2019", with an empty
                   ' paired value.
                   paramlist.Add("" & FYear & "")
                   valuelist.Add("")
                   ' Leaves out employees whose status is Resigned.
                   paramlist.Add("ParaEmpStatus<>'Resigned'")
                   valuelist.Add("")
                   paramlist.Add("PARAORDER='EmpName'")
                   valuelist.Add("")
                   cmdObj.CommandType = CommandType.StoredProcedure
                   dsReturn = ConObj.GetDataSet(cmdObj, paramlist, valuelist)
               End If
           Catch excp As Exception
           Finally
               Dim blnSucceded As Boolean = ConObj.Close
               cmdObj = Nothing
               ConObj = Nothing
           End Try

           Return (dsReturn)

       End Function
       ''' <summary>
       ''' Only sets m_disposed. Nothing is released here, because each query opens and closes its
       ''' own ConClass.
       ''' </summary>
       Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
           If Not m_disposed Then

           End If
           m_disposed = True
       End Sub

       Public Overloads Sub Dispose() Implements IDisposable.Dispose
           Dispose(True)
           ' Stops the finalizer from running for an object that is already disposed.
           GC.SuppressFinalize(Me)
       End Sub
   End Class
