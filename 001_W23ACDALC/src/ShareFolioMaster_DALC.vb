Imports W23ACEntity
Imports BrasatiaException
Imports RegistrationCommn
Imports System.Data
Imports System
Imports System.Collections
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Partial Public Class ShareAllotment_DALC : Inherits W23ACDALC.BaseDALC

    Private intCompId As Integer
    ''' <summary>
    ''' Each method replaces this dictionary with a new one before calling GetData, so entries from
    ''' an earlier call never reach a later one, and Dictionary.Add cannot fail on a key left over
    ''' from an earlier call.
    ''' </summary>
    Private hshTableFields As Dictionary(Of String, String)
    ''' <summary>
    ''' The company database's connection name, as BaseDALC registers it: DatabaseSetup.DBComp, the
    ''' company id and ".que". Every ConClass opened in this class points at this one file.
    ''' </summary>
    Private strCompanystring As String
    ''' <summary>
    ''' Holds the error object passed to Deletedataallotment, so that its Finally block can read the
    ''' message set inside the Try block.
    ''' </summary>
    Private webex As BrasatiaException.BrasatiaException

    'To get company string
    Public Sub New(ByVal compId As Integer)
        MyBase.New(compId)
        intCompId = compId
        strCompanystring = DatabaseSetup.DBComp & compId & ".que"
    End Sub

#Region "  Get FL Integrated Software  "

    ''' <summary>
    ''' Passes GetData a single entry keyed by the table name SharecaptlList_ShareAllotment. If
    ''' anything throws, the catch records the error text on webex and the method returns Nothing,
    ''' so callers must check for Nothing before using the DataSet.
    ''' </summary>
    Public Function GetDataList(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        'Purpose : To Get Share Allotment Data

        Dim ds As DataSet = Nothing
        Try
            hshTableFields = New Dictionary(Of String, String)
            Dim stAutCapId As String = String.Empty
            stAutCapId = "AuthCapLst"
            hshTableFields.Add("SharecaptlList_ShareAllotment", stAutCapId)

            ds = GetData(hshTableFields, webex)

        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
#End Region
    ''' <summary>
    ''' Builds exactly the same single-entry request as GetDataList and returns whatever GetData
    ''' produces. On failure webex carries gC_DatabaseError plus the exception text, and the result
    ''' is Nothing.
    ''' </summary>
    Public Function GetDataListPaymentDetail(ByVal sharecategoryId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        'Purpose : To Get Share Allotment Data

        Dim ds As DataSet = Nothing
        Try
            hshTableFields = New Dictionary(Of String, String)
            Dim stAutCapId As String = String.Empty
            stAutCapId = "AuthCapLst"
            hshTableFields.Add("SharecaptlList_ShareAllotment", stAutCapId)

            ds = GetData(hshTableFields, webex)

        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Opens its own connection to the company file and hands GetDataSet five queries at once, each
    ''' paired with the name of the DataTable it should fill. Exceptions are swallowed without
    ''' touching any error object. If the connection does not open, or any step fails, the caller
    ''' gets an empty or partly filled DataSet rather than Nothing.
    ''' </summary>
    Function GetdataPaymentdetails(ByVal catId As Integer) As DataSet
        'Purpose : To Get Payment Details Data

        Dim cn As New ConClass(strCompanystring)
        Dim ds As New DataSet
        Dim ocmd As OleDbCommand

        ' These two lists run in parallel: the query at position i in alParaval fills the table
        ' named at position i in alPara. Adding to one without the other would shift every later
        ' query onto the wrong table name.
        Dim alParaval As New ArrayList
        Dim alPara As New ArrayList
        Try
            If (cn.Open) Then
                ocmd = New OleDbCommand
                Dim strab As String = String.Empty

                ' catId is an Integer, so concatenating it can only put digits (and a leading
                ' minus sign) into the SQL text.
                strab = "select recdshareauthid from ShareAllotment where ShareCategoryId=" & catId
                alParaval.Add(strab)
                alPara.Add("SharecaptlList_ShareAllotment")
                Dim str As String = String.Empty
                str = "select remainshare from ShareCaptlList_ShareAllotment where Id=" & catId
                alParaval.Add(str)
                alPara.Add("SharecaptlList_ShareAllotment1")
                Dim strpp As String = String.Empty
                ' The result of this ShareIncreaseDecrease query is stored under the table name
                ' ShareSchemeApp_Master, so callers must read it by that name. Each distinct
                ' IncrDicrNo is lowered by one, so numbers 3 and 4 come back as Deptid 2 and 3.
                strpp = "select distinct (ShareIncreaseDecrease.IncrDicrNo-1) as Deptid from ShareIncreaseDecrease where UpTo=" & catId

                alParaval.Add(strpp)
                alPara.Add("ShareSchemeApp_Master")

                alParaval.Add("Select ShareallotmentSR.* from ShareallotmentSR")
                alPara.Add("ShareallotmentSR")

                Dim stc As String = String.Empty
                ' The count comes back as a single row with column cnt in the table
                ' SharecaptlList_ShareAllotment3.
                stc = "select count(*) as cnt from ShareAllotment where ShareCategoryId=" & catId
                alParaval.Add(stc)
                alPara.Add("SharecaptlList_ShareAllotment3")

                ' The command itself carries no query text; all SQL travels in alParaval.
                ocmd.CommandType = CommandType.StoredProcedure
                ds = cn.GetDataSet(ocmd, alParaval, alPara)

            End If
        Catch ex As Exception
        Finally
            ' Runs on every path, including when Open returned False, so Close is always called on
            ' the connection object.
            cn.Close()
            ocmd = Nothing
            cn = Nothing
        End Try
        Return ds
    End Function

#Region "Add for getting Max and Last recent Application No."
    ''' <summary>
    ''' Reads the AllotmentNo values for one share category and returns, as text, the one whose
    ''' trailing digits give the highest number by GetCtr. It returns an empty
    ''' string when there are no rows or when an error occurs; errors are reported through webex.
    ''' </summary>
    Public Function GetMaxAllotmentNo_FromAllotment(ByVal catId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        'Purpose : For Getting max Allotment No of Share Allotment

        Dim maxNo As String = String.Empty
        Dim maxCount As Double = 0
        Dim strNo As String = String.Empty
        Dim strCount As Double = 0
        Try
            hshTableFields = New Dictionary(Of String, String)
            hshTableFields.Add("SharecaptlList_ShareAllotment", "select AllotmentNo, ShareCategoryId from ShareAllotment where ShareCategoryId=" & catId)
            Dim ds As DataSet
            ds = GetData(hshTableFields, webex)
            If Not ds Is Nothing Then
                If ds.Tables.Count > 0 Then
                    If Not ds.Tables("SharecaptlList_ShareAllotment") Is Nothing Then
                        If ds.Tables("SharecaptlList_ShareAllotment").Rows.Count > 0 Then
                            Dim rows() As DataRow
                            rows = ds.Tables("SharecaptlList_ShareAllotment").Select("ShareCategoryId=" & catId)
                            Dim row As DataRow
                            For Each row In rows
                                ' A DBNull or missing AllotmentNo becomes an empty string here,
                                ' which GetCtr then has to convert.
                                strNo = ValueFactory.GetString(row("AllotmentNo"), "")
                                strCount = GetCtr(strNo)
                                ' The first row seeds both maxNo and maxCount, so later rows are
                                ' compared with a number that already exists.
                                If maxNo.Length = 0 Then
                                    maxNo = strNo
                                    maxCount = GetCtr(maxNo)
                                End If
                                If strCount > maxCount Then
                                    maxNo = strNo
                                    maxCount = strCount
                                End If
                                strNo = ""
                                strCount = 0.0
                            Next
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
            webex.DatabaseError = ex.Message
        End Try
        Return maxNo
    End Function
    ''' <summary>
    ''' The pattern matches the run of digits at the end of the string. Regex.Matches can also
    ''' return an empty match at the very end, and concatenating all matches leaves just the digits.
    ''' For example, "AL-007" yields "007", which converts to 7.
    ''' </summary>
    Private Function GetCtr(ByVal no As String) As Integer
        'Purpose : For Getting the trailing number of an Allotment No
        Dim mc As MatchCollection
        Dim str As String = String.Empty
        mc = Regex.Matches(no, "([0-9]*)$")
        For Each m As Match In mc
            str = str + m.ToString()
        Next
        ' A string with no trailing digits yields an empty string, and Convert.ToInt32 throws
        ' FormatException; more than Int32 can hold throws OverflowException. In
        ' GetMaxAllotmentNo_FromAllotment either exception is caught and recorded in webex.
        Return Convert.ToInt32(str)
    End Function
#End Region


    ''' <summary>
    ''' Removes all allotment rows of one share category, and then the matching ShareAllotment_recd
    ''' rows, inside one transaction. The work is committed only when both deletes removed at least
    ''' one row and the message was set to gC_DataSave; every other path rolls back and returns
    ''' False.
    ''' </summary>
    Public Function Deletedataallotment(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        'Propose : Delete Record from ShareAllotment Table
        Dim cn As New ConClass(strCompanystring)
        Dim retval As Boolean = False
        Dim ocmd As OleDbCommand
        Try
            ' The field and the parameter refer to the same error object, so the message set here
            ' is visible to the caller as well as to the Finally block.
            webex = webexception
            If cn.Open Then

                If (cn.BeginTransaction) Then


                    ocmd = New OleDbCommand

                    ocmd.CommandType = CommandType.Text
                    ' The parent ShareAllotment rows are deleted first. The ShareAllotment_recd
                    ' delete runs only if this one removed at least one row.
                    ocmd.CommandText = "Delete * from ShareAllotment Where ShareCategoryId =" & id
                    If cn.ExecuteNonQuery(ocmd) > 0 Then
                        ocmd.CommandType = CommandType.Text
                        ocmd.CommandText = "Delete * from ShareAllotment_recd Where ShareCategoryId =" & id
                        ' A category whose allotments have no ShareAllotment_recd rows gets
                        ' gC_DatabaseError here, and the first delete is rolled back with it.
                        If cn.ExecuteNonQuery(ocmd) > 0 Then

                            webex.Message = clsConstantField.gC_DataSave
                        Else
                            webex.Message = clsConstantField.gC_DatabaseError
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
        Finally
            ' Whether to commit or roll back is decided by comparing the message text, not by a
            ' flag. Because of this, any path that sets another message, including the catch,
            ' undoes both deletes together.
            If webex.Message = clsConstantField.gC_DataSave Then
                retval = True
                Dim rollback As Boolean = cn.Commit()
            Else
                retval = False
                Dim rollbacktr As Boolean = cn.RollBack()
            End If
            Dim b As Boolean = cn.Close()
            ocmd = Nothing
            cn = Nothing
        End Try
        Return retval
    End Function
End Class

Partial Public Class ShareAppMaster_DALC : Inherits W23ACDALC.BaseDALC

    Private hshTableFields As Dictionary(Of String, String)
    Private strcompanystring As String
    Private webex As BrasatiaException.BrasatiaException
    Private intCompId As Integer

    Public Sub New(ByVal compId As Integer)
        MyBase.New(compId)
        intCompId = compId
        strcompanystring = DatabaseSetup.DBComp & compId & "\Comp.mdb"
    End Sub

    ''' <summary>
    ''' Sends GetData two entries in one dictionary: the column list
    ''' "recdsharepubissueno,recdapplicationno" under the constant key gC_groupbyfields, and the
    ''' full ShareSchemeApp_Master query under the table name.
    ''' </summary>
    Public Function GetDataList(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        'Purpose : Get Data From Share Scheme Application Master Table

        Dim ds As DataSet = Nothing
        Try
            hshTableFields = New Dictionary(Of String, String)
            hshTableFields.Add(clsConstantField.gC_groupbyfields, "recdsharepubissueno,recdapplicationno")
            Dim strpic As String = String.Empty
            strpic = "select * from ShareSchemeApp_Master"
            hshTableFields.Add("ShareSchemeApp_Master", strpic)

            ds = GetData(hshTableFields, webex)

        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
    'To get Data from Share scheme
    Public Function GetDataListByMasterId(ByVal prmmstId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        'Purpose : Get Data From Share Scheme Application Master Table

        Dim ds As DataSet = Nothing
        Try
            hshTableFields = New Dictionary(Of String, String)
            ' prmmstId is an Integer, so only a number enters the WHERE clause. The table holds
            ' the rows with that Id, or none.
            hshTableFields.Add("ShareSchemeApp_Master", "select * from ShareSchemeApp_Master where Id =" & prmmstId)
            ds = GetData(hshTableFields, webex)

        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function

    'To get Data from Share scheme
    Public Function GetDataListByAmtdue(ByVal prmmstId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        'Purpose : Get Required Amount From Share Scheme Application Master Table

        Dim ds As DataSet = Nothing
        Try
            hshTableFields = New Dictionary(Of String, String)
            ' Only the RequiredAmtAtApp column is fetched, in a table still named
            ' ShareSchemeApp_Master.
            hshTableFields.Add("ShareSchemeApp_Master", "select RequiredAmtAtApp from ShareSchemeApp_Master where Id =" & prmmstId)
            ds = GetData(hshTableFields, webex)

        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function

    'For validation for data
    Public Function IsData(ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        ' Returns True when GetData hands back a ShareSchemeApp_Master table with at least one
        ' row. If GetData returns Nothing, the resulting exception is caught, recorded on webex,
        ' and False is returned.
        Dim dv As Boolean = False
        Try
            hshTableFields = New Dictionary(Of String, String)
            hshTableFields.Add("ShareSchemeApp_Master", "select Count(*) as appNo from ShareSchemeApp_Master")
            Dim opds As DataSet
            opds = GetData(hshTableFields, webex)
            If Not opds.Tables("ShareSchemeApp_Master") Is Nothing Then
                If opds.Tables("ShareSchemeApp_Master").Rows(0)("appNo") > 0 Then
                    dv = True
                End If
            End If
        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
            webex.DatabaseError = ex.Message
        End Try
        Return dv
    End Function
End Class

Partial Public Class ShareBoardMeeting_DALC : Inherits W23ACDALC.BaseDALC

    Private intCompId As Integer
    Private hshTableFields As Dictionary(Of String, String)
    Private strCompanystring As String
    Private webex As BrasatiaException.BrasatiaException

    'To get company string
    Public Sub New(ByVal compId As Integer)
        MyBase.New(compId)
        intCompId = compId
        strCompanystring = DatabaseSetup.DBComp & compId & "\Comp.mdb"
    End Sub

    Public Function GetDataList(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        'Purpose : Get Data From Board Meeting Folio Table

        Dim ds As DataSet = Nothing
        Try
            hshTableFields = New Dictionary(Of String, String)
            ' Reads every BoardMeetingFolio row. On failure it returns Nothing and the error text
            ' is recorded on webex.
            hshTableFields.Add("BoardMeetingFolio", "Select * from BoardMeetingFolio")
            ds = GetData(hshTableFields, webex)

        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function

    Public Function IsDataExist(ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        'To validate Data In DB
        Dim retval As Boolean = False
        Try
            hshTableFields = New Dictionary(Of String, String)
            hshTableFields.Add("BoardMeetingFolio", "select Count(*) cnt from BoardMeetingFolio")
            Dim ds As DataSet = GetData(hshTableFields, webex)
            If Not ds.Tables("BoardMeetingFolio") Is Nothing Then
                If ds.Tables("BoardMeetingFolio").Rows(0)("cnt") > 0 Then

                    retval = True
                End If

            End If

        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
            webex.DatabaseError = ex.Message
        End Try
        Return retval
    End Function

    ''' <summary>
    ''' Deletes the BoardMeetingFolio row with the given Id inside a transaction. It commits and
    ''' returns True only when at least one row was removed; if the Id matches nothing, or an
    ''' exception occurs, it rolls back and returns False.
    ''' </summary>
    Public Function Deletedatafolio(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        'Propose : Delete Record from BoardMeetingFolio Table
        Dim cn As New ConClass(strCompanystring)
        Dim retval As Boolean = False
        Dim ocmd As OleDbCommand
        Try
            webex = webexception
            If cn.Open Then

                If (cn.BeginTransaction) Then


                    ocmd = New OleDbCommand

                    ocmd.CommandType = CommandType.Text
                    ' id is an Integer, so the WHERE clause can only contain a number.
                    ocmd.CommandText = "Delete * from BoardMeetingFolio Where Id =" & id
                    If cn.ExecuteNonQuery(ocmd) > 0 Then
                        webex.Message = clsConstantField.gC_DataSave

                    Else
                        webex.Message = clsConstantField.gC_DatabaseError
                    End If
                End If

            End If
        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
        Finally
            ' As in Deletedataallotment, the message text decides between Commit and RollBack, so
            ' it must be set on every path inside the Try block.
            If webex.Message = clsConstantField.gC_DataSave Then
                retval = True
                Dim rollback As Boolean = cn.Commit()
            Else
                Dim rollbacktr As Boolean = cn.RollBack()
                retval = False
            End If
            cn.Close()
            ocmd = Nothing
            cn = Nothing
        End Try
        Return retval
    End Function

End Class

''' <summary>
''' Unlike the other classes here, this one does not derive from BaseDALC. It opens ConClass
''' connections itself and implements IDisposable using the standard disposing pattern.
''' </summary>
Public Class SharecapitalDetail_Dalc : Implements IDisposable

    Private strCompanystring As String
    Private webex As BrasatiaException.BrasatiaException

#Region "Share Capital Detail"

    ''' <summary>
    ''' The Access connection for this company file is set up through
    ''' ConClass.CreateAccessConnection with the DatabaseSetup path, user and password, before the
    ''' same file path is kept for later ConClass instances.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        '=========================================================================
        ' Description   -   Create database Companystring.
        ' Created Date  -   06 Aug 2015
        '=========================================================================
        Dim b As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBAdmin, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & "\Comp.mdb")
        strCompanystring = DatabaseSetup.DBComp & CompID & "\Comp.mdb"

    End Sub
    ''' <summary>
    ''' Guards Dispose so that its body runs only once, however many times Dispose is called.
    ''' </summary>
    Private disposed As Boolean = False

    ''' <summary>
    ''' No managed or unmanaged resources are released yet; the only effect is to mark the object as
    ''' disposed.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Tells the garbage collector that no finalizer call is needed for this object.
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Writes a batch of ShareCapitaldetail entities in one transaction. An item with ID 0 is
    ''' inserted and any other ID is updated. For example, a list holding IDs 0 and 5 inserts the
    ''' first and updates row 5, and both are committed or rolled back together. A list item of
    ''' another type makes the For Each cast throw, which is caught and leads to a rollback.
    ''' </summary>
    Public Function Insert(ByVal alist_Sharecaptl As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        '=========================================================================
        ' Description   -   Insert Share Capital Authorised
        ' Created Date  -   03-Aug-2015
        '=========================================================================

        Dim cn As New ConClass(strCompanystring)
        Dim retval As Boolean = False
        Dim ocmd As OleDbCommand
        Dim captdetail As W23ACEntity.ShareCapitaldetail
        webex = webexception
        Try

            If cn.Open Then
                If (cn.BeginTransaction) Then
                    Dim n As Integer
                    n = 0
                    For Each captdetail In alist_Sharecaptl
                        If captdetail.ID = 0 Then
                            ocmd = New OleDbCommand()
                            If DatabaseSetup.GetInsertQuery(captdetail, ocmd, "ShareCapitalDetail") Then
                                ' A statement that affects no rows leaves the message unchanged,
                                ' so the batch still commits if earlier items set gC_DataSave.
                                If cn.ExecuteNonQuery(ocmd) > 0 Then webex.Message = clsConstantField.gC_DataSave
                            Else
                                webex.Message = clsConstantField.gC_DatabaseError
                                Exit For
                            End If
                        Else
                            ocmd = New OleDbCommand()
                            If DatabaseSetup.GetUpdateQuery(captdetail, ocmd, "ShareCapitalDetail") Then

                                If cn.ExecuteNonQuery(ocmd) > 0 Then webex.Message = clsConstantField.gC_DataSave
                            Else
                                webex.Message = clsConstantField.gC_DatabaseError
                                Exit For
                            End If
                        End If
                        ' Stops the loop as soon as any item has marked the batch as failed, so no
                        ' further statements run inside a transaction that will be rolled back.
                        If webex.Message = clsConstantField.gC_DatabaseError Then Exit For
                    Next
                End If
            End If
        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
        Finally
            ' Committing depends only on the message text left by the loop or the catch. Any value
            ' other than gC_DataSave rolls back every statement in the batch.
            If webex.Message = clsConstantField.gC_DataSave Then
                Dim a As Boolean
                a = cn.Commit()
                retval = True
            Else
                Dim b As Boolean
                b = cn.RollBack()
            End If
            Dim c As Boolean
            c = cn.Close()
            cn = Nothing
        End Try
        Return retval
    End Function
    ''' <summary>
    ''' Fills two tables from ShareCapitaldetail for one form type, both sorted by IncrDecr
    ''' ascending. ShareCapitaldetail holds the rows whose Fylastyr equals FYear, and GetData holds
    ''' the rows whose Fyearid equals FYear.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer, ByVal FrmType As String) As DataSet
        '=========================================================================
        ' Description   -   Get all Data Shares Capital details
        ' Created Date  -   03-Aug-2015
        '=========================================================================

        Dim cn As New ConClass(strCompanystring)
        Dim ocmd As OleDbCommand
        Dim ds As New DataSet
        Dim alParaval As New ArrayList
        Dim alPara As New ArrayList
        Try
            If cn.Open Then
                ocmd = New OleDbCommand

                ' Single quotes in FrmType are doubled so the value stays inside the SQL string
                ' literal, for example A'B becomes A''B. This first query uses FrmType untrimmed.
                alParaval.Add("Select* from ShareCapitaldetail where Fylastyr=" & FYear & " and formtype='" & FrmType.Replace("'", "''") & "' order by IncrDecr asc")
                alPara.Add("ShareCapitaldetail")
                ' Here FrmType is trimmed before the quotes are doubled, so surrounding spaces are
                ' matched only in the first query. A Nothing FrmType throws, the exception is
                ' swallowed, and the caller gets an empty DataSet.
                alParaval.Add("select * from ShareCapitaldetail where Fyearid=" & FYear & " and formtype='" & FrmType.Trim.Replace("'", "''") & "' order by IncrDecr asc")
                alPara.Add("GetData")
                ocmd.CommandType = CommandType.StoredProcedure
                ds = cn.GetDataSet(ocmd, alParaval, alPara)
            End If
        Catch ex As Exception
        Finally
            Dim b As Boolean = cn.Close
            ocmd = Nothing
            cn = Nothing
        End Try
        Return ds
    End Function
#End Region
End Class

Partial Public Class ShareFolioSetting_DALC : Inherits W23ACDALC.BaseDALC

    Private intCompId As Integer
    Private hshTableFields As Dictionary(Of String, String)
    Private strCompanystring As String
    Private webexception As BrasatiaException.BrasatiaException

    'To get company string
    Public Sub New(ByVal compId As Integer)
        MyBase.New(compId)
        intCompId = compId
        strCompanystring = DatabaseSetup.DBComp & compId & "\Comp.mdb"

    End Sub

    Public Function GetDataList(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        'Purpose:Get all data from ShareFolio table

        Dim ds As DataSet = Nothing
        Try
            hshTableFields = New Dictionary(Of String, String)
            ' Returns every ShareFolioSetting row, or Nothing with the error recorded on webex if
            ' GetData throws.
            hshTableFields.Add("ShareFolioSetting", "Select * from ShareFolioSetting")
            ds = GetData(hshTableFields, webex)

        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Looks up the ShareFolioSetting row whose Id equals AuthCapMasId and returns True when its
    ''' FolioFormat value is numerically greater than zero. A missing row gives False.
    ''' </summary>
    Public Function IsExist_ShareFolioSetting(ByVal AuthCapMasId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim retval As Boolean = False
        Try
            hshTableFields = New Dictionary(Of String, String)

            hshTableFields.Add("ShareFolioSetting", "select * from ShareFolioSetting where Id=" & AuthCapMasId)

            Dim ds As DataSet = GetData(hshTableFields, webex)

            If Not ds Is Nothing Then
                If ds.Tables.Count > 0 Then
                    If Not ds.Tables("ShareFolioSetting") Is Nothing Then
                        If ds.Tables("ShareFolioSetting").Rows.Count > 0 Then
                            ' FolioFormat must hold a String; DBNull or another type makes
                            ' DirectCast throw InvalidCastException. Comparing a String with 0
                            ' makes Visual Basic convert the text to Double first: "3" gives True
                            ' and "0" gives False. Text that is not a number throws, which the
                            ' catch records on webex before False is returned.
                            If DirectCast(ds.Tables("ShareFolioSetting").Rows(0)("FolioFormat"), String) > 0 Then
                                retval = True
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
            webex.DatabaseError = ex.Message
        End Try
        Return retval
    End Function
End Class

Partial Public Class ShareIncreaseDecrease_DALC : Inherits W23ACDALC.BaseDALC

    Private hshTableFields As Dictionary(Of String, String)

    ''' <summary>
    ''' Only passes the company id to BaseDALC. This class keeps no connection string of its own and
    ''' relies on the base GetData for database access.
    ''' </summary>
    Public Sub New(ByVal compId As Integer)
        MyBase.New(compId)
    End Sub

    Public Function GetDataList(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        '=========================================================================
        ' Description   -   Get all data in increase and decrease
        ' Created Date  -   07-Aug-2015
        '=========================================================================
        Dim ds As DataSet = Nothing
        Try
            hshTableFields = New Dictionary(Of String, String)
            ' Reads every ShareIncreaseDecrease row. On failure it returns Nothing, and webex
            ' receives gC_DatabaseError together with the exception text.
            hshTableFields.Add("ShareIncreaseDecrease", "Select * from ShareIncreaseDecrease")
            ds = GetData(hshTableFields, webex)
        Catch ex As Exception
            webex.Message = clsConstantField.gC_DatabaseError
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
End Class
