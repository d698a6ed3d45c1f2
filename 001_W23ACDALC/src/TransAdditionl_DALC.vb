Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports BrasatiaException
Imports System.Data.OleDb
Imports W23ACEntity
''' <summary>
''' Reads report and form data from the company's Access database and deletes group rows; every
''' method builds its own ConClass connection and closes it in Finally, so no connection outlives a
''' call.
''' </summary>
Public Class TransAdditionl_DALC
    Inherits BaseDALC

    ''' <summary>
    ''' Set once in the constructor and used by every method to build its ConClass, so all calls on
    ''' one instance read the same company database.
    ''' </summary>
    Dim strConnString As String
    Dim exceptionDictonary As Dictionary(Of String, String)
    ''' <summary>
    ''' Holds the status object passed to Deletedataadd; the method writes its result message here
    ''' and reads it back in Finally to choose between commit and rollback.
    ''' </summary>
    Dim exceptionObj As BrasatiaException.BrasatiaException
    Dim intCompid As Integer

    Public Sub New(ByVal compId As Integer)
        MyBase.New(compId)
        ' The company id becomes a folder name in the path: for compId 7 the path is DBComp, then
        ' 7, then the separators and 23ACSys_Data.mdb, so each company has its own data file.
        intCompid = compId
        ' extract connection string
        strConnString = DatabaseSetup.DBComp & compId.ToString & ".que"
    End Sub
    ''' <summary>
    ''' Returns the tblPGroupMaster rows with the fixed group code under the name groupId; if Open
    ''' returns False or anything throws, the empty DataSet created at the start is returned instead
    ''' of Nothing.
    ''' </summary>
    Public Function Getformdata() As DataSet
        Dim objcon As New ConClass(strConnString)
        Dim cmd As New OleDbCommand()
        Dim DSReturn As New DataSet()
        Dim lstParameters As New ArrayList()
        ' Each query is added together with one result name, so the two lists passed to GetDataSet
        ' keep the same length and order.
        Dim lstFields As New ArrayList()
        Try
            If objcon.Open() Then

                cmd = New OleDbCommand()
                Dim index As Int32 = lstParameters.Add("SELECT * FROM tblPGroupMaster where groupcode=1023 ")

                lstFields.Add("groupId")

                cmd.CommandType = CommandType.Text

                DSReturn = objcon.GetDataSet(cmd, lstParameters, lstFields)

            End If
        Catch ex As Exception

        Finally
            ' Runs whether or not Open succeeded, and also after an exception.
            objcon.Close()
            cmd = Nothing
            objcon = Nothing
        End Try
        Return DSReturn
    End Function
    ''' <summary>
    ''' Builds seven lookups for the report filters and loads them in one GetDataSet call. The
    ''' category queries embed cateId as text, so cateId 3 yields "...Category= 3". Only the date,
    ''' type and child queries depend on cateId.
    ''' </summary>
    Public Function GetDataReprtList(ByVal MemId As Integer, ByVal cateId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim objcom As ConClass
        objcom = New ConClass(strConnString)
        Dim cmd As OleDbCommand
        cmd = New OleDbCommand()
        Dim DSReturn As DataSet
        DSReturn = New DataSet()
        Dim lstParameters As ArrayList
        lstParameters = New ArrayList()
        Dim lstFields As ArrayList
        lstFields = New ArrayList()
        Try

            If (objcom.Open) Then
                cmd = New OleDbCommand()

                ' Gives the distinct applicant id, code and name of every applicant that has a
                ' transaction row, whatever its Member value.
                Dim paramMaster As Integer = lstParameters.Add("SELECT distinct sharesFrom.Applicantmasterid, sharesFrom.Applicantcode,sharesFrom.Applicantname FROM (SELECT tblApplicantMaster.Applicantmasterid, tblApplicantTransaction.Applicantname, tblApplicantTransaction.Applicantcode FROM tblApplicantMaster INNER JOIN tblApplicantTransaction ON tblApplicantMaster.Applicantmasterid = tblApplicantTransaction.Applicantmasterid)  AS [sharesFrom]")
                Dim fieldMaster As Integer = lstFields.Add("Fromname")
                Dim paramDated As Integer = lstParameters.Add("SELECT distinct tblTransactionMaster.Dated FROM tblTransactionMaster where tblTransactionMaster.Category= " + CStr(cateId))
                Dim fieldDated As Integer = lstFields.Add("Dated")
                Dim paramTrantype As Integer = lstParameters.Add("SELECT distinct tblTransactionMaster.Trantype FROM tblTransactionMaster where tblTransactionMaster.Category= " + CStr(cateId))
                lstFields.Add("trantype")
                ' Unlike the Fromname list, this one keeps only applicants whose transaction rows
                ' have Member=0.
                Dim paramApplicant As Integer = lstParameters.Add("SELECT distinct Applicantmasterid, Applicantname, Applicantcode FROM tblApplicantTransaction where Member=0")
                Dim fieldApplicant As Integer = lstFields.Add("Applicantmasterid")
                ' Child rows reach the category through their parent master row, joined on
                ' Transid.
                Dim paramChildFrom As Integer = lstParameters.Add("SELECT tblTransactionChild.* FROM tblTransactionChild inner join tblTransactionMaster on tblTransactionChild.Transid=tblTransactionMaster.Transid where tblTransactionMaster.Category= " + CStr(cateId))
                Dim fieldChildFrom As Integer = lstFields.Add("TransChild")
                ' This query has no category filter, so it lists every distinct last-modified
                ' value in tblTransactionMaster; it still pairs with the Lastmodified name on the
                ' next line.
                lstParameters.Add("SELECT distinct tblTransactionMaster.Lastmodified FROM tblTransactionMaster")
                Dim fieldLastmode As Integer = lstFields.Add("Lastmodified")
                ' This is the same fixed-code group query as in Getformdata, returned here as
                ' groupId.
                Dim paramGroup As Integer = lstParameters.Add("SELECT * FROM tblPGroupMaster where groupcode=1023 ")
                lstFields.Add("groupId")

                DSReturn = objcom.GetDataSet(cmd, lstParameters, lstFields)

            End If



        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message
        Finally
            objcom.Close()
            cmd = Nothing
            objcom = Nothing
        End Try
        Return DSReturn
    End Function
    ''' <summary>
    ''' Returns the code and name of one member applicant (Member=1) joined to welcome letters;
    ''' ApplicantMasterId filters the applicant, the letter's Applicantmasterid and the letter's
    ''' CustId. For id 12, rows come back only where a welcomeletters row has Applicantmasterid 12
    ''' and CustId 12, because the Where on the joined table drops applicants without such a letter.
    ''' </summary>
    Public Function GetDataFinalreport(ByVal MemId As Integer, ByVal ApplicantMasterId As Integer, ByVal cateId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim objcom As ConClass
        objcom = New ConClass(strConnString)
        Dim cmd As OleDbCommand
        cmd = New OleDbCommand()
        Dim DSReturn As DataSet
        DSReturn = New DataSet()
        Dim lstParameters As ArrayList
        lstParameters = New ArrayList()
        Dim lstFields As ArrayList
        lstFields = New ArrayList()
        Try

            If (objcom.Open) Then


                cmd = New OleDbCommand()


                Dim paramMaster As Integer = lstParameters.Add("SELECT distinct sharesFrom.Applicantmasterid, sharesFrom.Applicantcode,sharesFrom.Applicantname,welcomeletters.* FROM (SELECT tblApplicantMaster.Applicantmasterid, tblApplicantTransaction.Applicantname, tblApplicantTransaction.Applicantcode FROM tblApplicantMaster INNER JOIN tblApplicantTransaction ON tblApplicantMaster.Applicantmasterid = tblApplicantTransaction.Applicantmasterid where tblApplicantTransaction.Applicantmasterid =" + CStr(ApplicantMasterId) + " and tblApplicantTransaction.Member=1 )  AS [sharesFrom] left join welcomeletters on welcomeletters.Applicantmasterid=" + CStr(ApplicantMasterId) + " where welcomeletters.CustId = " + CStr(ApplicantMasterId) + "")



                Dim fieldMaster As Integer = lstFields.Add("userId")

                DSReturn = objcom.GetDataSet(cmd, lstParameters, lstFields)

            End If



        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message
        Finally
            objcom.Close()
            cmd = Nothing
            objcom = Nothing
        End Try
        Return DSReturn
    End Function

    ''' <summary>
    ''' This is the non-member version (Member=0): the letter is joined on the applicant's own id
    ''' but filtered by CustId equal to MemId, so applicant 12 with MemId 40 returns the letters of
    ''' applicant 12 that have CustId 40. tblMemberDetails adds no selected column, and DISTINCT
    ''' collapses the repeated rows its join can produce.
    ''' </summary>
    Public Function GetDataFinalNonMemberreport(ByVal MemId As Integer, ByVal ApplicantMasterId As Integer, ByVal cateId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim objcom As ConClass
        objcom = New ConClass(strConnString)
        Dim cmd As OleDbCommand
        cmd = New OleDbCommand()
        Dim DSReturn As DataSet
        DSReturn = New DataSet()
        Dim lstParameters As ArrayList
        lstParameters = New ArrayList()
        Dim lstFields As ArrayList
        lstFields = New ArrayList()
        Try

            If (objcom.Open) Then
                cmd = New OleDbCommand()


                Dim paramMaster As Integer = lstParameters.Add("SELECT distinct sharesFrom.Applicantmasterid, sharesFrom.Applicantcode,sharesFrom.Applicantname,welcomeletters.* FROM (SELECT tblApplicantMaster.Applicantmasterid, tblApplicantTransaction.Applicantname, tblApplicantTransaction.Applicantcode FROM tblApplicantMaster INNER JOIN tblApplicantTransaction ON tblApplicantMaster.Applicantmasterid = tblApplicantTransaction.Applicantmasterid where tblApplicantTransaction.Applicantmasterid =" + CStr(ApplicantMasterId) + " and tblApplicantTransaction.Member=0 )  AS [sharesFrom] left join welcomeletters on welcomeletters.Applicantmasterid=sharesFrom.Applicantmasterid left join tblMemberDetails on tblMemberDetails.CustId = " + CStr(MemId) + " where welcomeletters.CustId = " + CStr(MemId) + "")
                Dim fieldMaster As Integer = lstFields.Add("userId")

                DSReturn = objcom.GetDataSet(cmd, lstParameters, lstFields)

            End If



        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message
        Finally
            objcom.Close()
            cmd = Nothing
            objcom = Nothing
        End Try
        Return DSReturn
    End Function
    ''' <summary>
    ''' Deletes the tblPgroupMaster row with the given GroupId inside a transaction; it commits and
    ''' returns True only when at least one row was removed, and otherwise rolls back and returns
    ''' False.
    ''' </summary>
    Public Function Deletedataadd(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim objCon As ConClass
        Dim cmd As OleDb.OleDbCommand
        objCon = New ConClass(strConnString)
        Dim blnSuccess As Boolean = False
        Try
            Me.exceptionObj = webexception
            exceptionObj.Message = DatabaseSetup.DeletionFailed
            If objCon.Open() Then
                If objCon.BeginTransaction Then

                    cmd = New OleDb.OleDbCommand()
                    cmd.CommandType = CommandType.Text

                    cmd.CommandText = "Delete from tblPgroupMaster where GroupId=" & id & ""


                    ' The row count from ExecuteNonQuery decides the outcome: 1 marks success,
                    ' while 0 (no such GroupId) marks failure and leads to a rollback.
                    If (objCon.ExecuteNonQuery(cmd) > 0) Then
                        exceptionObj.Message = DatabaseSetup.DeleteSuceessfully
                    Else
                        exceptionObj.Message = DatabaseSetup.DeletionFailed

                    End If


                End If

            End If


        Catch ex As Exception
            ' An error during the delete sets the failure message, so Finally rolls back.
            exceptionObj.Message = DatabaseSetup.DeletionFailed

        Finally

            ' Commit or rollback is chosen by comparing the message text, so setting the success
            ' message above is the only path to Commit.
            If exceptionObj.Message = DatabaseSetup.DeleteSuceessfully Then
                blnSuccess = True
                objCon.Commit()
            Else
                blnSuccess = False
                objCon.RollBack()
            End If
            ' The transaction is ended by Commit or RollBack before the connection is closed.
            objCon.Close()
            cmd = Nothing
            objCon = Nothing

        End Try
        Return blnSuccess
    End Function
End Class
