Imports System
Imports System.Text.RegularExpressions
Imports BrasatiaException
Imports W23ACEntity

Partial Public Class ShareLedgerFolio_DALC
    Inherits BaseDALC

#Region " Class Member Declarations "

    ''' <summary>
    ''' Company id kept so ReturncurrId can rebuild the same database path that the constructor
    ''' stores in OleDbCn.
    ''' </summary>
    Dim intComp As Integer
    ''' <summary>
    ''' Rebuilt on every query. Each method adds one entry: the key is the table name it later reads
    ''' from the returned DataSet ("tbl" or "transferallot"), and the value is the query text handed
    ''' to GetData. Because it is a field, it holds only the most recent request.
    ''' </summary>
    Dim lstFields As Dictionary(Of String, String)
    ''' <summary>
    ''' Path of the company's Access file, made of the DBComp root, the id and "\ACT.mdb"; for
    ''' example, id 12 gives DBComp &amp; "12\ACT.mdb". Deletedatafolio opens its connection with
    ''' it.
    ''' </summary>
    Private OleDbCn As String
    ''' <summary>
    ''' Points at the exception object the caller passes to ReturncurrId or Deletedatafolio. Their
    ''' Finally blocks read the Message set during the call to choose between commit and rollback.
    ''' </summary>
    Dim li_BrasatiaException As BrasatiaException.BrasatiaException

#End Region

    ''' <summary>
    ''' The base class receives the same company id, and GetData comes from that base class. The
    ''' company's ACT.mdb name is registered with ConClass, as SubsidiaryComp_DALC does, so that
    ''' ReturncurrId and Deletedatafolio can open it.
    ''' </summary>
    Public Sub New(ByVal compId As Integer)
        MyBase.new(compId)
        intComp = compId
        OleDbCn = DatabaseSetup.DBComp & compId & "\ACT.mdb"
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBPwd, DatabaseSetup.DBCompPwd, OleDbCn)
    End Sub

#Region "&&&&&&&&&&&&&&&&&folio&&&&&&&&&&&&&&&&&&&&&&&&&&&&&"
    ''' <summary>
    ''' Returns every column of vShareLedgerFolioUpdated in a table keyed "tbl". On an exception it
    ''' returns Nothing and reports through webex, so callers must check webex as well as the
    ''' result.
    ''' </summary>
    Public Function GetDataList(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Try
            lstFields = New Dictionary(Of String, String)
            Dim field As String = String.Empty
            field = "vShareLedgerFolioUpdated.*"
            lstFields.Add("tbl", field)
            ds = GetData(lstFields, webex)
        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Lists folios from the name view with their transmission type and removal reason names,
    ''' keeping only DATATYPE 0 rows, sorted by FolioNo.
    ''' </summary>
    Public Function GetDataListTrsName(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Try
            lstFields = New Dictionary(Of String, String)
            Dim field As String = String.Empty
            ' Both joins are left joins, so a folio whose reason ids match no master row is still
            ' listed, with null names. RemovalReasonMaster.name is aliased RemoveReasonName so it
            ' can be told apart from other name columns.
            field = "vShareLedgerFolioUpdatedTrsName.*,TransmissionTypeName,RemovalReasonMaster.name as RemoveReasonName from vShareLedgerFolioUpdatedTrsName left join TransmissionTypeMaster on vShareLedgerFolioUpdatedTrsName.TRSNameRemovalReasonId=TransmissionTypeMaster.Id left join RemovalReasonMaster on vShareLedgerFolioUpdatedTrsName.TRSNAMESHARESHIF_REASON=RemovalReasonMaster.Id where vShareLedgerFolioUpdatedTrsName.DATATYPE=0 order by vShareLedgerFolioUpdatedTrsName.[FolioNo]"
            lstFields.Add("tbl", field)
            ds = GetData(lstFields, webex)
        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Lists folios from the splist view together with the alternate address lines and the country
    ''' of the address each folio points to through SHARESAHFADD.
    ''' </summary>
    Public Function GetDataListSplist(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Try
            lstFields = New Dictionary(Of String, String)
            Dim field As String = String.Empty
            ' Access needs the first join in parentheses before a second join can be chained. The
            ' left joins keep folios that have no address or no country, and the address lines
            ' come back as aaddress1 to aaddress3.
            field = "vShareLedgerFolioUpdatedsplist.*,Address.AlternateAddressLine1 as aaddress1,Address.AlternateAddressLine2 as aaddress2,Address.AtlernateAddressLine3 as aaddress3,CountryMaster.name from ( vShareLedgerFolioUpdatedsplist left join Address on vShareLedgerFolioUpdatedsplist.[SHARESAHFADD]=Address.Id)  left join CountryMaster on Address.AlternateCountry=CountryMaster.Id"
            lstFields.Add("tbl", field)
            ds = GetData(lstFields, webex)
        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function


    ''' <summary>
    ''' Tells whether any folio is linked to the given allotment id. It returns False when the query
    ''' fails, returns no table or row, or the count is zero.
    ''' </summary>
    Public Function IsExistFolio(ByVal ShareAllotmentId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim b As Boolean = False
        Try
            lstFields = New Dictionary(Of String, String)
            ' The id is an Integer, so the concatenated text can hold only digits and a sign.
            lstFields.Add("tbl", "Select count(*) from ShareLedgerFolio where ShareAllotmentId=" & ShareAllotmentId)
            Dim ds As DataSet = GetData(lstFields, webex)
            If Not ds Is Nothing Then
                If Not ds.Tables Is Nothing Then
                    If ds.Tables.Count > 0 Then
                        If Not ds.Tables("tbl") Is Nothing Then
                            If ds.Tables("tbl").Rows.Count > 0 Then
                                ' The empty Then branch inverts the test: a count of 0 leaves b
                                ' False, and a count of 3 sets it True.
                                If Not CDbl(ds.Tables("tbl").Rows(0).Item(0)) > 0 Then
                                Else
                                    b = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message
        End Try
        Return b
    End Function
    ''' <summary>
    ''' Returns the FolioNo held by applicant prmApplicantId under capital AuthCapialId, or an empty
    ''' string when there is none or the query fails.
    ''' </summary>
    Public Function IsExistGetPeronFolio(ByVal AuthCapialId As Integer, ByVal prmApplicantId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim FolioNo As String = ""
        Try
            lstFields = New Dictionary(Of String, String)
            lstFields.Add("tbl", "Select count(*) as cnt,FolioNo from ShareLedgerFolio where ShareAuthCapitalId=" & AuthCapialId & " and ShareLedgerFolio.[SHARESAHOLDERNAME]=" & prmApplicantId & " group by FolioNo")
            Dim ds As DataSet = GetData(lstFields, webex)
            If Not ds Is Nothing Then
                If Not ds.Tables Is Nothing Then
                    If ds.Tables.Count > 0 Then
                        If Not ds.Tables("tbl") Is Nothing Then
                            If ds.Tables("tbl").Rows.Count > 0 Then
                                ' Only a positive cnt leads to a FolioNo; the in-memory Select
                                ' then takes the first row whose cnt is above zero.
                                If CDbl(ds.Tables("tbl").Rows(0).Item("cnt")) > 0 Then
                                    Dim dr() As DataRow = ds.Tables("tbl").Select("cnt>0")
                                    If dr.Length > 0 Then
                                        FolioNo = dr(0).Item("FolioNo").ToString()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message
        End Try
        Return FolioNo
    End Function
    ''' <summary>
    ''' Finds the Distinctive value of the capital's folios whose digits, read as one number, are
    ''' largest. Each value is scored by getLengthNoStr: "1-500" scores 1500 and "501-600" scores
    ''' 501600, so the second wins. On a tie the earlier row is kept, and an empty string is
    ''' returned when no folio matches.
    ''' </summary>
    Public Function GetMaxDistinctiveNo_FromSLFolio(ByVal prmAuthcapialMasterId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim retdistinctive As String = String.Empty
        Dim maxlen As Double = 0
        Dim DiNo As String = String.Empty
        Dim currlen As Double = 0
        Try
            lstFields = New Dictionary(Of String, String)
            lstFields.Add("tbl", " Select * from ShareLedgerFolio where ShareAuthCapitalId=" & prmAuthcapialMasterId)
            Dim dsSLFolio As New DataSet
            dsSLFolio = GetData(lstFields, webex)
            If Not dsSLFolio Is Nothing Then
                If dsSLFolio.Tables.Count > 0 Then
                    If Not dsSLFolio.Tables("tbl") Is Nothing Then                         'There is data rows available
                        If dsSLFolio.Tables("tbl").Rows.Count > 0 Then
                            ' Applies the same capital filter as the SQL, so drArrSLF holds the
                            ' rows just read.
                            Dim drArrSLF() As DataRow = dsSLFolio.Tables("tbl").Select(" ShareAuthCapitalId=" & prmAuthcapialMasterId)
                            For Each dr As DataRow In drArrSLF
                                ' Appending "" turns a DBNull column into an empty string.
                                DiNo = CStr(dr("Distinctive") & "")
                                ' A value with no digits scores 0, and long digit runs are
                                ' scored as a Double so the scan continues over every row.
                                currlen = getLengthNoStr(DiNo)
                                ' The first row seeds the result and its score; while the result
                                ' is still empty, each later row seeds it again.
                                If retdistinctive.Length = 0 Then
                                    retdistinctive = DiNo
                                    maxlen = getLengthNoStr(retdistinctive)
                                End If
                                ' The test is strictly greater, so an equal score does not replace
                                ' the earlier value.
                                If currlen > maxlen Then
                                    retdistinctive = DiNo
                                    maxlen = currlen
                                End If
                                DiNo = ""
                                currlen = 0
                            Next
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message
        End Try

        Return retdistinctive
    End Function
    ''' <summary>
    ''' Same scan as GetMaxDistinctiveNo_FromSLFolio, over the CertificF column of the capital's
    ''' folios.
    ''' </summary>
    Public Function GetMaxCertificNo_FromSLFolio(ByVal prmAuthcapialMasterId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim retdistinctive As String = String.Empty
        Dim maxlen As Double = 0
        Dim DiNo As String = String.Empty
        Dim currlen As Double = 0
        Try
            lstFields = New Dictionary(Of String, String)
            lstFields.Add("tbl", " Select * from ShareLedgerFolio" & " where ShareAuthCapitalId=" & prmAuthcapialMasterId)
            Dim dsSLFolio As DataSet
            dsSLFolio = GetData(lstFields, webex)
            If Not dsSLFolio Is Nothing Then
                If dsSLFolio.Tables.Count > 0 Then
                    'There is data rows available
                    If Not dsSLFolio.Tables("tbl") Is Nothing Then
                        If dsSLFolio.Tables("tbl").Rows.Count > 0 Then
                            Dim drArrSLF As DataRow() = dsSLFolio.Tables("tbl").[Select](" ShareAuthCapitalId=" & prmAuthcapialMasterId)

                            For Each dr As DataRow In drArrSLF
                                DiNo = CStr(dr("CertificF") & "")
                                currlen = getLengthNoStr(DiNo)
                                If retdistinctive.Length = 0 Then
                                    retdistinctive = DiNo
                                    maxlen = getLengthNoStr(retdistinctive)
                                End If
                                If currlen > maxlen Then
                                    retdistinctive = DiNo
                                    maxlen = currlen
                                End If
                                DiNo = ""
                                currlen = 0
                            Next

                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message

        End Try


        Return retdistinctive
    End Function
    ''' <summary>
    ''' Same scan over newcertific in ShareFolioTransfer, with the DataSet table keyed
    ''' "transferallot" instead of "tbl".
    ''' </summary>
    Public Function GetMaxCertificNo_FromSLFolioTransfer(ByVal prmAuthcapialMasterId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim retdistinctive As String = String.Empty
        Dim maxlen As Double = 0
        Dim DiNo As String = String.Empty
        Dim currlen As Double = 0
        Try
            lstFields = New Dictionary(Of String, String)
            lstFields.Add("transferallot", " Select * from ShareFolioTransfer" & " where AuthCapitalId=" & prmAuthcapialMasterId)
            Dim dsSLFolio As DataSet
            dsSLFolio = GetData(lstFields, webex)
            If Not dsSLFolio Is Nothing Then
                If dsSLFolio.Tables.Count > 0 Then
                    'There is data rows available
                    If Not dsSLFolio.Tables("transferallot") Is Nothing Then
                        If dsSLFolio.Tables("transferallot").Rows.Count > 0 Then
                            ' The SQL filters on AuthCapitalId but this Select filters on
                            ' ShareTransferAuthCapitalId, so only rows where both columns equal
                            ' the given id are scanned.
                            Dim drArrSLF As DataRow() = dsSLFolio.Tables("transferallot").[Select](" ShareTransferAuthCapitalId=" & prmAuthcapialMasterId)

                            For Each dr As DataRow In drArrSLF
                                DiNo = CStr(dr("newcertific") & "")
                                currlen = getLengthNoStr(DiNo)
                                If retdistinctive.Length = 0 Then
                                    retdistinctive = DiNo
                                    maxlen = getLengthNoStr(retdistinctive)
                                End If
                                If currlen > maxlen Then
                                    retdistinctive = DiNo
                                    maxlen = currlen
                                End If
                                DiNo = ""
                                currlen = 0
                            Next

                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message

        End Try


        Return retdistinctive
    End Function

    ''' <summary>
    ''' Same scan over the FolioNo column: "F9" scores 9 and "F10" scores 10, so "F10" is returned
    ''' even though it sorts lower as text.
    ''' </summary>
    Public Function GetMaxFolioNoNo_FromSLFolio(ByVal prmAuthcapialMasterId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim retdistinctive As String = String.Empty
        Dim maxlen As Double = 0
        Dim DiNo As String = String.Empty
        Dim currlen As Double = 0
        Try
            lstFields = New Dictionary(Of String, String)
            lstFields.Add("tbl", " Select * from ShareLedgerFolio" & " where ShareAuthCapitalId=" & prmAuthcapialMasterId)
            Dim dsSLFolio As DataSet
            dsSLFolio = GetData(lstFields, webex)
            If Not dsSLFolio Is Nothing Then
                If dsSLFolio.Tables.Count > 0 Then
                    'There is data rows available
                    If Not dsSLFolio.Tables("tbl") Is Nothing Then
                        If dsSLFolio.Tables("tbl").Rows.Count > 0 Then
                            Dim drArrSLF As DataRow() = dsSLFolio.Tables("tbl").[Select](" ShareAuthCapitalId=" & prmAuthcapialMasterId)

                            For Each dr As DataRow In drArrSLF
                                DiNo = CStr(dr("FolioNo") & "")
                                currlen = getLengthNoStr(DiNo)
                                If retdistinctive.Length = 0 Then
                                    retdistinctive = DiNo
                                    maxlen = getLengthNoStr(retdistinctive)
                                End If
                                If currlen > maxlen Then
                                    retdistinctive = DiNo
                                    maxlen = currlen
                                End If
                                DiNo = ""
                                currlen = 0
                            Next

                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message

        End Try


        Return retdistinctive
    End Function
    ''' <summary>
    ''' Joins every run of digits in Lstr in order and parses the result, so "A12-B34" gives 1234
    ''' rather than a length. A string with no digits gives 0, and the number is read as a Double,
    ''' so long digit runs do not overflow.
    ''' </summary>
    Private Function getLengthNoStr(ByVal Lstr As String) As Double
        Dim intresult As String = String.Empty
        Dim mresult As MatchCollection
        mresult = Regex.Matches(Lstr, "[0-9]+")
        For Each m As Match In mresult
            intresult += m.ToString()
        Next
        If intresult.Length = 0 Then Return 0
        Return Convert.ToDouble(intresult)
    End Function

    ''' <summary>
    ''' Same scan over shareallotmentmaster: the SQL filters on authcapitalno, the in-memory Select
    ''' on ShareAuthCapitalId, and the score comes from AuthCapitalNo.
    ''' </summary>
    Public Function GetMaxAllotmentNO(ByVal prmAuthcapialMasterId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim retdistinctive As String = String.Empty
        Dim maxlen As Double = 0
        Dim DiNo As String = String.Empty
        Dim currlen As Double = 0
        Try
            lstFields = New Dictionary(Of String, String)
            lstFields.Add("tbl", " Select * from shareallotmentmaster" & " where authcapitalno=" & prmAuthcapialMasterId)
            Dim dsSLFolio As New DataSet
            dsSLFolio = GetData(lstFields, webex)
            If Not dsSLFolio Is Nothing Then
                If dsSLFolio.Tables.Count > 0 Then
                    'There is data rows available
                    If Not dsSLFolio.Tables("tbl") Is Nothing Then
                        If dsSLFolio.Tables("tbl").Rows.Count > 0 Then
                            Dim drArrSLF As DataRow() = dsSLFolio.Tables("tbl").[Select](" ShareAuthCapitalId=" & prmAuthcapialMasterId)

                            For Each dr As DataRow In drArrSLF
                                DiNo = CStr(dr("AuthCapitalNo") & "")
                                currlen = getLengthNoStr(DiNo)
                                If retdistinctive.Length = 0 Then
                                    retdistinctive = DiNo
                                    maxlen = getLengthNoStr(retdistinctive)
                                End If
                                If currlen > maxlen Then
                                    retdistinctive = DiNo
                                    maxlen = currlen
                                End If
                                DiNo = ""
                                currlen = 0
                            Next

                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            webex.Message = BrasatiaException.Message.ExceptionMessage
            webex.DatabaseError = ex.Message
        End Try

        Return retdistinctive
    End Function
    Public Function ReturncurrId(ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim OleDbCn = DatabaseSetup.DBComp & intComp & "\ACT.mdb"
        Dim cn As New ConClass(OleDbCn)
        Dim iNewId As Integer
        Dim cmd As OleDb.OleDbCommand
        Try
            ' Assigned first in the Try because both Catch and Finally read this object; a Nothing
            ' argument makes the Finally throw.
            li_BrasatiaException = webexception
            If cn.Open() Then
                If cn.BeginTransaction() Then
                    cmd = New OleDb.OleDbCommand
                    cmd.CommandType = CommandType.Text
                    ' The newest ledger row is read from the table, as GetNewInsertedID reads it;
                    ' CInt of a DBNull result (an empty table) throws, and the Catch turns that into
                    ' ExceptionMessage and a return of 0.
                    cmd.CommandText = "Select Max(Id) from ShareLedgerFolio"
                    iNewId = CInt(cn.ExecuteScalar(cmd))
                    li_BrasatiaException.Message = Message.DBSuccessful
                    cmd = Nothing
                End If
            End If
        Catch ex As Exception
            li_BrasatiaException.Message = BrasatiaException.Message.ExceptionMessage
        Finally
            If li_BrasatiaException.Message = BrasatiaException.Message.DBSuccessful Then
                Dim iret As Boolean = cn.Commit()
            Else
                iNewId = 0
                Dim iret As Boolean = cn.RollBack()
            End If
            cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try
        Return iNewId
    End Function

    ''' <summary>
    ''' Deletes the ShareLedgerFolio row with the given Id in one transaction. It returns True only
    ''' when at least one row was removed and committed.
    ''' </summary>
    Public Function Deletedatafolio(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean


        Dim cn As New ConClass(OleDbCn)
        Dim bretval As Boolean = False
        Dim cmd As OleDb.OleDbCommand
        Try
            li_BrasatiaException = webexception
            If cn.Open() Then
                If cn.BeginTransaction() Then
                    cmd = New OleDb.OleDbCommand
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "delete from ShareLedgerFolio where Id=" & id
                    ' An Id that matches no row counts as a failure: the message becomes
                    ' ExceptionMessage, the transaction is rolled back and False is returned.
                    If cn.ExecuteNonQuery(cmd) > 0 Then
                        li_BrasatiaException.Message = Message.DBSuccessful
                    Else
                        li_BrasatiaException.Message = Message.ExceptionMessage
                    End If
                End If
            End If
        Catch ex As Exception
            li_BrasatiaException.Message = BrasatiaException.Message.ExceptionMessage
        Finally
            ' The caller's object ends up holding DBSuccessful or ExceptionMessage, and that value
            ' alone picks commit or rollback.
            If (li_BrasatiaException.Message = BrasatiaException.Message.DBSuccessful) Then
                bretval = True
                Dim iret As Boolean = cn.Commit()
            Else
                bretval = False
                Dim iret As Boolean = cn.RollBack()
            End If
            Dim iRet1 As Boolean = cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try
        Return bretval

    End Function
#End Region
End Class
