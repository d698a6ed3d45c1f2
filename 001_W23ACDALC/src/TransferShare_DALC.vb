Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports BrasatiaException
Imports System.Data.OleDb
Imports W23ACEntity

''' <summary>
''' Supplies applicant lists and transaction rows for the share transfer screens and reports, and
''' deletes an applicant's transaction rows; each call opens and closes its own connection.
''' </summary>
Public Class TransferShare_DALC
    Inherits BaseDALC

    ''' <summary>
    ''' Built in the constructor from the company id, so every method of one instance reads the same
    ''' per-company database file.
    ''' </summary>
    Dim strConnString As String
    Dim exceptionDictonary As Dictionary(Of String, String)
    ''' <summary>
    ''' Points at the status object passed to DeletedataTrans; its Message carries the result and is
    ''' read again in Finally.
    ''' </summary>
    Dim exceptionObj As BrasatiaException.BrasatiaException
    Dim intCompid As Integer

    Public Sub New(ByVal compId As Integer)
        MyBase.New(compId)
        intCompid = compId
        ' extract connection string
        strConnString = DatabaseSetup.DBComp & compId.ToString & ".que"
    End Sub

    ''' <summary>
    ''' Returns each distinct name and id pair from tblApplicantTransaction, so an applicant
    ''' recorded under two names gives two rows; on failure the empty DataSet created at the start
    ''' is returned.
    ''' </summary>
    Public Function Getformdata() As DataSet
        'Get connection 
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


                lstParameters.Add("Select distinct Applicantname,Applicantmasterid from tblApplicantTransaction")
                lstFields.Add("Applicantmasterid")

                cmd.CommandType = CommandType.Text
                DSReturn = objcom.GetDataSet(cmd, lstParameters, lstFields)
            End If

        Catch ex As Exception

        Finally
            objcom.Close()
            cmd = Nothing
            objcom = Nothing
        End Try
        Return DSReturn
    End Function

    ''' <summary>
    ''' Removes every tblApplicantTransaction row of one applicant in a single transaction: three
    ''' rows for id 5 are deleted and committed together, or none are kept deleted if anything
    ''' fails.
    ''' </summary>
    Public Function DeletedataTrans(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim objCon As ConClass
        Dim cmd As OleDb.OleDbCommand
        objCon = New ConClass(strConnString)
        Dim blnSuccess As Boolean = False
        Try
            Me.exceptionObj = webexception
            If objCon.Open() Then

                If objCon.BeginTransaction Then

                    cmd = New OleDb.OleDbCommand()
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "Delete from tblApplicantTransaction where ApplicantMasterId = " & id & ""


                    ' Any positive count means success; 0 means the applicant had no rows, which
                    ' sets the failure message and causes a rollback.
                    If (objCon.ExecuteNonQuery(cmd) > 0) Then
                        exceptionObj.Message = DatabaseSetup.DeleteSuceessfully
                    Else
                        exceptionObj.Message = DatabaseSetup.DeletionFailed

                    End If


                End If

            End If

        Catch ex As Exception
            exceptionObj.Message = DatabaseSetup.DeletionFailed

        Finally

            ' Only the success message leads to Commit; every other message, including the one set
            ' in the Catch, rolls back.
            If exceptionObj.Message = DatabaseSetup.DeleteSuceessfully Then
                blnSuccess = True
                objCon.Commit()
            Else
                blnSuccess = False
                objCon.RollBack()
            End If
            objCon.Close()
            cmd = Nothing
            objCon = Nothing

        End Try
        Return blnSuccess
    End Function

    ''' <summary>
    ''' Runs the same distinct name and id query as Getformdata and returns it under the same
    ''' Applicantmasterid name.
    ''' </summary>
    Public Function GetformdataTranssfer() As DataSet
        'Get connection 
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


                Dim paramMaster As Integer = lstParameters.Add("Select distinct Applicantname,Applicantmasterid from tblApplicantTransaction")
                Dim fieldMaster As Integer = lstFields.Add("Applicantmasterid")

                cmd.CommandType = CommandType.Text

                DSReturn = objcom.GetDataSet(cmd, lstParameters, lstFields)

            End If

        Catch ex As Exception

        Finally
            objcom.Close()
            cmd = Nothing
            objcom = Nothing
        End Try
        Return DSReturn
    End Function
    ''' <summary>
    ''' Selects one applicant's transaction rows for a given Member value and an inclusive
    ''' [Applicant code] range taken from disfrom and disto.
    ''' </summary>
    Public Function GetformdataReprt(ByVal authId As Integer, ByVal MemberId As Integer, ByVal disfrom As Integer, ByVal disto As String) As DataSet
        'Get connection 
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


                ' disto goes through Val, which reads only its leading number: disfrom 100 with
                ' disto "120" gives "between 100 and 120", while disto "12a" becomes 12.
                Dim paramMaster As Integer = lstParameters.Add("select * from tblApplicantTransaction where Applicantmasterid=" + CStr(authId) + " And Member=" + CStr(MemberId) + " And  [Applicant code] between " & disfrom & " and  " & CStr(Val(disto)) & "")
                lstFields.Add("Applicantmasterid")

                cmd.CommandType = CommandType.Text

                DSReturn = objcom.GetDataSet(cmd, lstParameters, lstFields)

            End If

        Catch ex As Exception

        Finally
            objcom.Close()
            cmd = Nothing
            objcom = Nothing
        End Try
        Return DSReturn
    End Function
    ''' <summary>
    ''' Returns every tblApplicantTransaction row for the applicant id, with no member or code
    ''' filter.
    ''' </summary>
    Public Function GetformdatatransferReprt(ByVal authId As Integer) As DataSet
        'Get connection 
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


                lstParameters.Add("select * from tblApplicantTransaction where Applicantmasterid=" + CStr(authId) + "")
                Dim fieldMaster As Integer = lstFields.Add("Applicantmasterid")

                cmd.CommandType = CommandType.Text

                DSReturn = objcom.GetDataSet(cmd, lstParameters, lstFields)

            End If

        Catch ex As Exception

        Finally
            ' Close runs in Finally, so the connection is released even after an exception.
            objcom.Close()
            cmd = Nothing
            objcom = Nothing
        End Try
        Return DSReturn
    End Function
End Class
