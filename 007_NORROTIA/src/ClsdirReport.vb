Imports System.IO
Imports BrasatiaException
Imports WebControlCS
Imports Net.Sgoliver.NRtfTree.Core
Public Class ClsdirReport
    Private htReport As New Hashtable
    ''' <summary>
    ''' Folder holding the RTF templates, under the application's start-up directory;
    ''' ReplaceRptInFrm looks for the requested template file here and copies it from here, so the
    ''' template itself is never edited.
    ''' </summary>
    Public rtfpath As String = Application.StartupPath & "\RegTemplate\Rtf"
    Private strTemplateName As String = ""
    Public outputpath As String = ""
    ''' <summary>
    ''' Working and output folder under the start-up directory. The constructor creates it if it is
    ''' absent, the GUID-named working copy and the finished report are both written here, and
    ''' ReplaceRptInFrm always returns a path inside it.
    ''' </summary>
    Private exportPath As String = Application.StartupPath & "\ExportFiles"
    Private intRowIndex As Integer
    Private strGuid As String = Guid.NewGuid.ToString
    Private intColIndex As Integer

    Private memberId As Integer
    Private intSeq As Integer
    Private intCount As Integer

    Private intPage As Integer
    Private strTitle As String

    Private dsXmlData As DataSet

    Private categoryId As Integer ' Category Id
    Private applicationId As Integer = 0 ' Application ID
    ''' <summary>
    ''' These date strings come from the constructor and are only rendered through
    ''' UtilHelper.NumberToDate when they are non-blank after trimming; a blank or all-space value
    ''' makes its template field empty instead.
    ''' </summary>
    Private strDateMinr As String
    Private strDateCom As String
    Private strDateSec As String
    ''' <summary>
    ''' Caller-supplied free-text values. The ones that reach the template are passed through
    ''' fn_ChkObjectForClient and written as they are, with no formatting.
    ''' </summary>
    Private strNaOwner As String
    Private strDnOnTireC As String
    Private strNoShare As String
    Private strRecordLine As String
    Private strDCession As String

    ''' <summary>
    ''' dsReportFinal is loaded once by LoadReportData, and its entity-list rows feed the
    ''' per-occurrence fields, picked by the seq counter. dsShareList is replaced on every
    ''' LoadShareList call.
    ''' </summary>
    Private dsReportFinal, dsShareList As DataSet
    ''' <summary>
    ''' Loaded from the working copy inside ReplaceRptInFrm; every SetNodeText call in the fill loop
    ''' writes into this tree before it is handed to CopyRtfTree.
    ''' </summary>
    Private objRtfTree As Net.Sgoliver.NRtfTree.Core.RtfTree
    ''' <summary>
    ''' Filled once in LoadReportData for the member and category given to the constructor; every
    ''' Get* lookup below filters one of its tables by an application id.
    ''' </summary>
    Private dsReportData As DataSet
    Private objTransBll As W23ACBLL.TarnsAddintional_BLL
    Private objException As BrasatiaException.BrasatiaException

    Private objShareLedgerBll As W23ACBLL.ShareLedgerFolio_BLL
    ''' <summary>
    ''' Stores the caller's ids and field values, makes sure the export folder exists, and then
    ''' loads all report data at once, so building an instance already performs the data access.
    ''' Fields must be assigned before LoadReportData runs because it reads memberId, categoryId and
    ''' applicationId.
    ''' </summary>
    Public Sub New(ByVal memId As Integer, ByVal cateId As Integer, ByVal applId As Integer, ByVal dateminr As String, ByVal datecom As String, ByVal datesec As String, ByVal naowenerpar As String, ByVal dnontirecpar As String, ByVal noshrepar As String, ByVal recodlinepar As String, ByVal dcessionpar As String)
        memberId = memId
        categoryId = cateId
        applicationId = applId
        strDateMinr = dateminr
        strDateCom = datecom
        strDateSec = datesec
        strNaOwner = naowenerpar
        strDnOnTireC = dnontirecpar
        strNoShare = noshrepar
        strRecordLine = recodlinepar
        strDCession = dcessionpar
        ' A failure to create the folder is rethrown, so construction fails here rather than
        ' later inside ReplaceRptInFrm's handlers.
        If Not System.IO.Directory.Exists(exportPath) Then
            Try
                Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(exportPath)
            Catch e As Exception
                Throw
            End Try
        End If
        ' Runs last, after every id field has been set, because the data calls take those ids as
        ' arguments.
        LoadReportData()
    End Sub
    ''' <summary>
    ''' Loads the three datasets the report draws on. The XML data supplies the registrar details,
    ''' read from its first row later. GetReportdata supplies per-application lookup tables, and
    ''' GetReportFinal supplies the transaction rows.
    ''' </summary>
    Private Sub LoadReportData()
        ' Held as Object, so GetXMLData is bound at run time; the BLL reference is dropped right
        ' after the call.
        Dim xml As Object = New W23ACBLL.XMLdata_BLL
        dsXmlData = xml.GetXMLData(GlobalObjects.intpara)
        xml = Nothing

        ' A new exception holder is passed to both BLL calls below; nothing in this class reads it
        ' afterwards.
        objException = BrasatiaException.BrasatiaException.getNewObject()
        objTransBll = New W23ACBLL.TarnsAddintional_BLL
        ' dsReportData is filtered by member and category, while dsReportFinal also takes the
        ' application id; both references outlive the BLL object that produced them.
        dsReportData = objTransBll.GetReportdata(memberId, categoryId, intpara, objException)
        dsReportFinal = objTransBll.GetReportFinal(memberId, applicationId, categoryId, intpara, objException)
        objTransBll = Nothing

    End Sub
    ''' <summary>
    ''' Builds the report and returns exportPath plus FName. It copies the template to a GUID-named
    ''' working file, deletes any earlier output with the same name, loads and fills the RTF tree
    ''' tag by tag, then copies, clears and saves it as FName. Almost every step is wrapped in an
    ''' empty handler; a failed load or save is rethrown after the working file is deleted, but the
    ''' path is still returned when the template is missing or another step failed.
    ''' Callers must therefore check that the file exists rather than trust the return value.
    ''' </summary>
    Public Function ReplaceRptInFrm(ByVal Templatefilename As String, ByVal FName As String, ByVal place As String, ByVal dd As System.Windows.Forms.DateTimePicker, ByVal dirName As String, ByVal desg As String) As String
        If File.Exists(rtfpath & "\" & Templatefilename) = True Then
            Dim tempfile As String = Nothing
            Dim failure As Exception = Nothing
            Try
                ' A new GUID per call gives each run its own working file, so concurrent or
                ' repeated runs do not share a copy; the delete just below only matters on a name
                ' collision.
                Dim filename As String = Guid.NewGuid.ToString & ".rtf"
                tempfile = filename
                If File.Exists(exportPath & "\" & tempfile) Then
                    Try
                        File.Delete(exportPath & "\" & tempfile)
                    Catch ex As Exception

                    End Try
                End If
                ' Overwrite is allowed. The check after the copy gates all further work, so a
                ' failed copy skips filling and saving, yet the path is still returned.
                File.Copy(rtfpath & "\" & Templatefilename, exportPath & "\" & tempfile, True)
                If File.Exists(exportPath & "\" & tempfile) = True Then
                    ' Any earlier report with the same name is removed first so the save below
                    ' writes a fresh file; if the delete fails (for example a locked file), the
                    ' error is ignored and the later save may fail silently as well.
                    If File.Exists(exportPath & "\" & FName) Then
                        Try
                            File.Delete(exportPath & "\" & FName)
                        Catch ex As Exception

                        End Try
                    End If
                    Try
                        ' A load error is kept and rethrown, so the filling below is skipped and
                        ' the error reaches the caller.
                        objRtfTree = New Net.Sgoliver.NRtfTree.Core.RtfTree
                        Dim uid = objRtfTree.LoadRtfFile(exportPath & "\" & tempfile)
                    Catch ex As Exception
                        failure = ex
                        Throw
                    End Try
                    ' Each of these header tags is passed Rows.Count - 1 of the entity list, the
                    ' index of its last row: with four rows the index is 3, and with an empty
                    ' table it is -1.
                    SetNodeText("CifNo", objRtfTree, dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows.Count - 1)
                    SetNodeText("SecCifNo", objRtfTree, dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows.Count - 1)
                    SetNodeText("CorpName", objRtfTree, dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows.Count - 1)
                    ' Counts how often each tag key has been seen. The first occurrence gets seq 0
                    ' and each repeat one more, so a key appearing three times in the template
                    ' reads entity rows 0, 1 and 2 of dsReportFinal, filling repeated table lines
                    ' in order.
                    Dim htdirectors As New Hashtable
                    Try
                        Dim RowIndex As Integer = 0
                        Dim colIndex As Integer = 0
                        Dim seq As Integer = 0
                        ' Only nodes matched by the GlobalObjects.scrIdList selector are visited,
                        ' in document order, which is what makes the seq numbering follow the
                        ' template's layout.
                        For Each Noderow As RtfTreeNode In objRtfTree.RootNode.SelectNodes(GlobalObjects.scrIdList)
                            ' The per-node handler means an exception, such as a seq beyond the
                            ' last entity row or a missing column, skips just this node and leaves
                            ' its template text in place while the loop continues.
                            Try
                                Dim items As ArrayList = GetRtfNodeAttr(Noderow)
                                ' A node is processed only when its first attribute is non-empty
                                ' and its sixth is present; other selected nodes are neither
                                ' counted nor filled.
                                If items(0).ToString <> "" And Not items(5) Is Nothing Then
                                    seq = 0
                                    ' An existing key is bumped and re-read, so seq ends as the
                                    ' new count; a new key is stored as 0 and seq stays 0.
                                    If htdirectors(items(1)) IsNot Nothing Then
                                        seq = htdirectors(items(1))
                                        htdirectors(items(1)) = seq + 1
                                        seq = htdirectors(items(1))
                                    Else
                                        htdirectors.Add(items(1), 0)
                                        seq = htdirectors(items(1))
                                    End If
                                    ' The key's sdtvar is compared against GlobalObjects field
                                    ' constants in turn and the first match wins; a tag matching
                                    ' none of them is still counted in htdirectors but keeps its
                                    ' template text.
                                    If items(1).sdtvar = GlobalObjects.fldIntsTable Then
                                        SetNodeText(items(1), GlobalObjects.fldValue)

                                    ElseIf items(1).sdtvar = GlobalObjects.fldRegNo Then
                                        ' Registrar line built from the first registrar row:
                                        ' number, name and address separated by spaces, a comma
                                        ' before the post code, and the whole string upper-cased.
                                        SetNodeText(items(1), (fn_ChkObjectForClient(dsXmlData.Tables(GlobalObjects.tabRegistrarData).Rows(0)(GlobalObjects.tabRegNoValue)) & " " & fn_ChkObjectForClient(dsXmlData.Tables(GlobalObjects.tabRegistrarData).Rows(0)(GlobalObjects.tabRegName)) & " " & fn_ChkObjectForClient(dsXmlData.Tables(GlobalObjects.tabRegistrarData).Rows(0)(GlobalObjects.tabRegAddress)) & ", " & fn_ChkObjectForClient(dsXmlData.Tables(GlobalObjects.tabRegistrarData).Rows(0)(GlobalObjects.tabRegPostCode))).ToString.ToUpper)
                                    ElseIf items(1).sdtvar = GlobalObjects.fldCOISIN Then

                                        ' Taken from the first row of the entity list in
                                        ' dsReportData, not from dsReportFinal, so it is the same
                                        ' for every occurrence of this tag.
                                        SetNodeText(items(1), fn_ChkObjectForClient(dsReportData.Tables(GlobalObjects.fldtabEntityList).Rows(0)(GlobalObjects.tabEntityName)))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldRuleSec Then
                                        ' Company number, a comma, then the share-type text that
                                        ' GetShareTypeText gives for the numeric share type code.
                                        SetNodeText(items(1), fn_ChkObjectForClient(dsReportData.Tables(GlobalObjects.fldtabEntityList).Rows(0)(GlobalObjects.tabCompanyNo)) & ", " & GetShareTypeText(fn_ChkObjectForClient(dsReportData.Tables(GlobalObjects.fldtabEntityList).Rows(0)(GlobalObjects.tabShareType))))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldLedCount Then
                                        ' GetSharePersonName reloads the share list from the BLL
                                        ' on every call, so each occurrence of this tag costs a
                                        ' fresh data fetch.
                                        SetNodeText(items(1), GetSharePersonName(applicationId))

                                    ElseIf items(1).sdtvar = GlobalObjects.fldRegDate Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(GetTradeFirstName(applicationId)))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldRegYear Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(GetAdviceName(applicationId)))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldCivID Then
                                        ' GetTotalAmount returns an Integer that sums share units
                                        ' and receipt amount for the application.
                                        SetNodeText(items(1), GetTotalAmount(applicationId))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldLiabCap Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(GetCompanyContactName(applicationId)))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldAuthShares Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(GetTradeAddress(applicationId)))
                                    ElseIf items(1).sdtvar = GlobalObjects.tabCitizencode Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(GetCitizenCode(applicationId)))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldPaidUpShares Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(GetAdviceAddress(applicationId)))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldPaidUpAmount Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(GetTradeCity(applicationId)))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldStateText Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(GetTradeStateCode(applicationId)))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldCurrencyText Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(GetTradeCurrency(applicationId)))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldTradeCorpName Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(GetTradeCorpName(applicationId)))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldTradeRegNo Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(GetTradeRegNo(applicationId)))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldTradePostCode Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(GetTradePostCode(applicationId)))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldDateMin Then
                                        ' Blank or all-space date strings write an empty field;
                                        ' any other value is converted by UtilHelper.NumberToDate.
                                        ' The same pattern repeats for the other three dates.
                                        If fn_ChkObjectForClient(strDateMinr).ToString.Trim.Length > 0 Then
                                            SetNodeText(items(1), UtilHelper.NumberToDate(strDateMinr))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldDateCom Then
                                        If fn_ChkObjectForClient(strDateCom).ToString.Trim.Length > 0 Then
                                            SetNodeText(items(1), UtilHelper.NumberToDate(strDateCom))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldDateSec Then
                                        If fn_ChkObjectForClient(strDateSec).ToString.Trim.Length > 0 Then
                                            SetNodeText(items(1), UtilHelper.NumberToDate(strDateSec))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldNowner Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(strNaOwner))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldNoshre Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(strNoShare))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldRecodel Then
                                        SetNodeText(items(1), fn_ChkObjectForClient(strRecordLine))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldSecNontire Then
                                        If fn_ChkObjectForClient(strDCession).ToString.Trim.Length > 0 Then
                                            SetNodeText(items(1), UtilHelper.NumberToDate(strDCession))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldNumDoc Then
                                        ' A missing advice row makes GetAdviceAmount return
                                        ' Nothing, which VB compares equal to "", so that case and
                                        ' a non-positive amount both leave the field blank.
                                        If GetAdviceAmount(applicationId) = "" Then
                                            SetNodeText(items(1), "")
                                        Else
                                            SetNodeText(items(1), GetAdviceAmount(applicationId))
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldCompName Then
                                        ' Yields cheque number and bank name joined by a slash, or
                                        ' Nothing when there is no matching advice row or no
                                        ' cheque number.
                                        SetNodeText(items(1), GetAdviceChequeBank(applicationId))
                                    ElseIf items(1).sdtvar = GlobalObjects.fldTransDetail Then
                                        ' From here on, fields read row seq of the entity list; a
                                        ' transaction with a blank description falls back to its
                                        ' exchange column.
                                        Dim sdd As String = fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabTransxDesc)).ToString
                                        If sdd.Trim.Length > 0 Then
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabTransxDesc)))
                                        Else
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabTransxExchange)))
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldSharetext Then
                                        ' The same stocks column also feeds the fldShareAmounttext
                                        ' branch below, formatted by
                                        ' UtilHelper.fn_ChkNumericValueForTextbox in both places.
                                        If fn_ChkObjectToString(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabTransxStocks)).Trim.Length > 0 Then
                                            SetNodeText(items(1), UtilHelper.fn_ChkNumericValueForTextbox(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabTransxStocks)))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldTransxShare Then
                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabTranxUnits)).ToString.Trim.Length > 0 Then
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabTranxUnits)))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If

                                    ElseIf items(1).sdtvar = GlobalObjects.fldTransxAmount Then

                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabTransxAmount)).ToString.Trim.Length > 0 Then
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabTransxAmount)))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldCurrPriShCnt Then
                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabPrinShCnt)).ToString.Trim.Length > 0 Then
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabPrinShCnt)))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldTotalShCnt Then

                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabCPTName)).ToString.Trim.Length > 0 Then
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabCPTName)))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldShareAmountPriSh Then

                                        If fn_ChkObjectToString(fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabAmountPriSh))).Trim.Length > 0 Then

                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabAmountPriSh)))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldShareAmounttext Then

                                        If fn_ChkObjectToString(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabTransxStocks)).Trim.Length > 0 Then

                                            SetNodeText(items(1), UtilHelper.fn_ChkNumericValueForTextbox(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabTransxStocks)))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldAmountPaidText Then
                                        ' A blank payable amount writes a single space rather than
                                        ' an empty string, unlike most neighbouring branches.
                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabAmountPayable)).ToString.Trim.Length > 0 Then
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabAmountPayable)))
                                        Else
                                            SetNodeText(items(1), " ")
                                        End If

                                    ElseIf items(1).sdtvar = GlobalObjects.fldSharePemData Then
                                        ' This is the only branch that checks seq against the row
                                        ' count before indexing. A tag occurring more often than
                                        ' there are rows writes a space here instead of throwing.
                                        If dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows.Count > seq Then
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabCPTIDNOValueP)))
                                        Else
                                            SetNodeText(items(1), " ")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldNoPartyCurIss Then

                                        ' The value returned with the "0" argument is compared
                                        ' numerically at run time: a stored 3 writes 3, while 0 or
                                        ' a negative number writes the integer 0. The two
                                        ' party-count branches that follow work the same way.
                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabNoPartiesCurrentIssue), "0") > 0 Then
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabNoPartiesCurrentIssue), "0"))

                                        Else
                                            SetNodeText(items(1), 0)
                                        End If

                                    ElseIf items(1).sdtvar = GlobalObjects.fldNoPartiesApply Then
                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabNumberApplicants), "0") > 0 Then
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabNumberApplicants), "0"))

                                        Else
                                            SetNodeText(items(1), 0)
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldNoParties Then
                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabNumberUsers), "0") > 0 Then
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabNumberUsers), "0"))

                                        Else
                                            SetNodeText(items(1), 0)
                                        End If

                                    ElseIf items(1).sdtvar = GlobalObjects.fldPriceOfferText Then
                                        ' Trim is applied directly to the returned value, and a
                                        ' non-blank price is formatted by
                                        ' fn_ChkNumericValueForTextbox; a blank price writes a
                                        ' single space.
                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabPriceOffer)).Trim.Length > 0 Then
                                            SetNodeText(items(1), UtilHelper.fn_ChkNumericValueForTextbox(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabPriceOffer)))
                                        Else
                                            SetNodeText(items(1), " ")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldTotalAmountShare Then

                                        ' Unlike the party counts, a non-positive value here
                                        ' writes an empty string rather than 0. The next three
                                        ' branches follow the same positive-or-blank rule on their
                                        ' own columns.
                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabPriceOfferShare), "0") > 0 Then
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabPriceOfferShare), "0"))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldDisShareCat Then

                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabCheckDisString), "0") > 0 Then

                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabCheckDisString), "0"))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldAmntCur Then

                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabExchgtext), "0") > 0 Then

                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabExchgtext), "0"))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldDisAmntCur Then
                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabcomments), "0") > 0 Then
                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabcomments), "0"))
                                        Else
                                            SetNodeText(items(1), "")
                                        End If

                                    ElseIf items(1).sdtvar = GlobalObjects.fldShareCatDis Then
                                        ' Written as stored when non-blank; there is no numeric
                                        ' test on this column.
                                        If fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabFinalTypedispraction)).ToString.Trim.Length > 0 Then

                                            SetNodeText(items(1), fn_ChkObjectForClient(dsReportFinal.Tables(GlobalObjects.tabEntityList).Rows(seq)(GlobalObjects.tabFinalTypedispraction)))
                                        Else
                                            SetNodeText(items(1), "")

                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldNoticePubName Then
                                        ' The place argument is written only when non-blank after
                                        ' trimming.
                                        If fn_ChkObjectToString(place).Trim.Length > 0 Then

                                            SetNodeText(items(1), place)
                                        Else
                                            SetNodeText(items(1), "")
                                        End If
                                    ElseIf items(1).sdtvar = GlobalObjects.fldCurrentdate Then
                                        ' Only the date part of the picker's value is written; the
                                        ' time of day is dropped.
                                        SetNodeText(items(1), dd.Value.Date)
                                    ElseIf items(1).sdtvar = GlobalObjects.fldDirName Then
                                        SetNodeText(items(1), dirName)

                                    ElseIf items(1).sdtvar = GlobalObjects.fldDesg Then
                                        SetNodeText(items(1), desg)
                                    End If
                                End If
                            Catch ex As Exception

                            End Try

                        Next

                        ' The filled objRtfTree is passed to CopyRtfTree along with finalTree, and
                        ' ClearRtfTree then runs on finalTree. Only finalTree is saved, so what
                        ' those two calls produce is exactly what reaches FName.
                        Dim finalTree As Net.Sgoliver.NRtfTree.Core.RtfTree
                        CopyRtfTree(finalTree, objRtfTree)

                        ClearRtfTree(finalTree)

                        Try
                            Try
                                ' A save error is kept and raised to the caller once the working
                                ' copy has been removed.
                                finalTree.SaveRtf(exportPath & "\" & FName)
                            Catch ex As Exception
                                failure = ex
                            End Try
                        Catch ex As Exception

                        End Try

                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception

            Finally
                Try
                    If tempfile IsNot Nothing AndAlso File.Exists(exportPath & "\" & tempfile) Then File.Delete(exportPath & "\" & tempfile)
                Catch ex As Exception

                End Try
            End Try
            If failure IsNot Nothing Then Throw failure
        Else
            ' The dialog result is not checked; after the message the method still falls through
            ' to return the output path.
            MessageBox.Show("Template file is missing.Kindly copy template files to the location", MB_EXCLAMATION, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        ' Reached on every path except a failed load or save, with the export folder and FName
        ' joined by a backslash.
        Return exportPath & "\" & FName
    End Function
    ''' <summary>
    ''' Replaces dsShareList with a new fetch each time. It uses its own exception holder and
    ''' releases both the BLL and that holder afterwards, so no state but dsShareList survives the
    ''' call.
    ''' </summary>
    Private Sub LoadShareList()
        objException = BrasatiaException.BrasatiaException.getNewObject()
        If dsShareList IsNot Nothing Then
            dsShareList = Nothing
        End If
        objShareLedgerBll = New W23ACBLL.ShareLedgerFolio_BLL
        dsShareList = objShareLedgerBll.GetDataListsplist(intpara, objException)

        If objShareLedgerBll IsNot Nothing Then
            objShareLedgerBll = Nothing
        End If
        If objException IsNot Nothing Then
            objException = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Filters the share-person table of the freshly loaded list by appending appid to
    ''' GlobalObjects.fldCPTAppID, so that constant must form a valid DataTable filter once the
    ''' number is added. With several matches the loop leaves the last row's name, and with none, or
    ''' on any error, it returns Nothing.
    ''' </summary>
    Private Function GetSharePersonName(ByVal appid As Integer) As String
        Dim str As String
        LoadShareList()

        Try
            If dsShareList IsNot Nothing Then
                If dsShareList.Tables(GlobalObjects.tabSharePerson) IsNot Nothing Then
                    If dsShareList.Tables(GlobalObjects.tabSharePerson).Rows.Count > 0 Then
                        Dim dr() As System.Data.DataRow = dsShareList.Tables(GlobalObjects.tabSharePerson).Select(GlobalObjects.fldCPTAppID & appid)
                        For Each rowITem As System.Data.DataRow In dr
                            str = fn_ChkObjectForClient(rowITem(GlobalObjects.tabCPTName))
                        Next
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

        Return str
    End Function
    ''' <summary>
    ''' Maps share type 0, 1 and 2 to their GlobalObjects labels; any other number yields an empty
    ''' string.
    ''' </summary>
    Private Function GetShareTypeText(ByVal str As Integer) As String
        Dim ret As String = ""
        Select Case str
            Case 0
                ret = GlobalObjects.brSameShr
            Case 1
                ret = GlobalObjects.brDiffShr
            Case 2
                ret = GlobalObjects.brOtherShr
        End Select
        Return ret
    End Function

    ''' <summary>
    ''' The Get* helpers that follow share one pattern: check that dsReportData, the table and its
    ''' rows exist, filter by application id, and read the first matching row. If any check fails
    ''' the function ends without a Return and yields Nothing.
    ''' </summary>
    Private Function GetTradeFirstName(ByVal applid As Integer) As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Select(GlobalObjects.fldApplID & applid)
                    If dr.Length > 0 Then
                        Return fn_ChkObjectForClient(dr(0)(GlobalObjects.tabTradeCheckFirstName))

                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Filters the advice table with fldCPTAppID, whereas the trade-address helpers filter with
    ''' fldApplID, so the two tables are keyed through different constants.
    ''' </summary>
    Private Function GetAdviceName(ByVal applid As Integer) As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabAdviceCheck) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabAdviceCheck).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabAdviceCheck).Select(GlobalObjects.fldCPTAppID & applid)
                    If dr.Length > 0 Then
                        Return fn_ChkObjectForClient(dr(0)(GlobalObjects.tabRadviceName))

                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Only a positive amount is formatted through fn_ChkNumericValueForTextbox; zero or negative
    ''' gives "", and no matching row gives Nothing.
    ''' </summary>
    Private Function GetAdviceAmount(ByVal applid As Integer) As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabAdviceCheck) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabAdviceCheck).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabAdviceCheck).Select(GlobalObjects.fldCPTAppID & applid)
                    If dr.Length > 0 Then


                        If fn_ChkObjectForClient(dr(0)(GlobalObjects.tabAdviceAmount), "0") > 0 Then
                            Return UtilHelper.fn_ChkNumericValueForTextbox(dr(0)(GlobalObjects.tabAdviceAmount))

                        Else
                            Return ""
                        End If

                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' For cheque number 004512 the result is 004512, a slash, then the bank name. A blank cheque
    ''' number returns Nothing even when a bank name is stored.
    ''' </summary>
    Private Function GetAdviceChequeBank(ByVal applid As Integer) As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabAdviceCheck) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabAdviceCheck).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabAdviceCheck).Select(GlobalObjects.fldCPTAppID & applid)
                    If dr.Length > 0 Then
                        If fn_ChkObjectForClient(dr(0)(GlobalObjects.tabAdviceChkNumber)).ToString.Trim.Length > 0 Then

                            Return fn_ChkObjectForClient(dr(0)(GlobalObjects.tabAdviceChkNumber)) & "/" & fn_ChkObjectForClient(dr(0)(GlobalObjects.tabAdviceBankName))

                        End If
                    End If

                End If
            End If
        End If
    End Function

    Private Function GetTradePostCode(ByVal applid As Integer) As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Select(GlobalObjects.fldApplID & applid)
                    If dr.Length > 0 Then
                        Return fn_ChkObjectForClient(dr(0)(GlobalObjects.TabTradeCheckPostCode))

                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds prefix, first name and last name separated by spaces, then a comma and any other
    ''' name: parts P, F, L and O give "P F L, O". With several matching company rows the last one
    ''' wins, and with none the result is Nothing.
    ''' </summary>
    Private Function GetCompanyContactName(ByVal applid As Integer) As String
        Dim ret As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabCompanyInfo) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabCompanyInfo).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabCompanyInfo).Select(GlobalObjects.fldAppID & applid)
                    For Each Row As Data.DataRow In dr
                        ret = fn_ChkObjectForClient(Row(GlobalObjects.tabCprefix)) & " " & fn_ChkObjectForClient(Row(GlobalObjects.tabCFstName)) & " " & fn_ChkObjectForClient(Row(GlobalObjects.tabCLstName)) & ", " & fn_ChkObjectForClient(Row(GlobalObjects.tabCOtherName))
                    Next
                End If
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Reads the citizen code from the company-info table with the same last-match rule as
    ''' GetCompanyContactName.
    ''' </summary>
    Private Function GetCitizenCode(ByVal applid As Integer) As String
        Dim ret As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabCompanyInfo) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabCompanyInfo).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabCompanyInfo).Select(GlobalObjects.fldAppID & applid)
                    For Each Row As Data.DataRow In dr
                        ret = fn_ChkObjectForClient(Row(GlobalObjects.tabCitizencode))
                    Next
                End If
            End If
        End If
        Return ret
    End Function

    Private Function GetTradeAddress(ByVal applid As Integer) As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Select(GlobalObjects.fldApplID & applid)

                    If dr.Length > 0 Then

                        Return fn_ChkObjectForClient(dr(0)(GlobalObjects.tabTradeCheckAdd))
                    End If
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' The advice address is read from the trade-check address table, not from the advice table
    ''' used by the other advice helpers.
    ''' </summary>
    Private Function GetAdviceAddress(ByVal applid As Integer) As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Select(GlobalObjects.fldApplID & applid)
                    If dr.Length > 0 Then
                        Return fn_ChkObjectForClient(dr(0)(GlobalObjects.tabAdviceAddress))

                    End If
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Unlike its neighbours, this filter is built from fldCPIAppID rather than
    ''' GlobalObjects.fldApplID, so it depends on that constant naming a usable column.
    ''' </summary>
    Private Function GetTradeCity(ByVal applid As Integer) As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Select(fldCPIAppID & applid)
                    If dr.Length > 0 Then
                        Return fn_ChkObjectForClient(dr(0)(GlobalObjects.TabTradeCheckCity))
                    End If
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Translates the stored state name into a code through GetStateCode, so a name outside its
    ''' list prints as empty.
    ''' </summary>
    Private Function GetTradeStateCode(ByVal applid As Integer) As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Select(GlobalObjects.fldApplID & applid)
                    If dr.Length > 0 Then
                        Return GetStateCode(fn_ChkObjectForClient(dr(0)(GlobalObjects.tabTradeCheckStatename)))
                    End If
                End If
            End If
        End If

    End Function
    ''' <summary>
    ''' Matches the state name exactly against nine GlobalObjects name constants, without trimming
    ''' it first, and returns the paired value constant; any other text returns an empty string.
    ''' </summary>
    Private Function GetStateCode(ByVal str As String) As String
        Dim ret As String = ""

        Select Case str
            Case GlobalObjects.fldJohorName
                ret = GlobalObjects.fldJohorValue
            Case GlobalObjects.fldKelantanName
                ret = GlobalObjects.fldKelantanValue
            Case GlobalObjects.fldTrengganuName
                ret = GlobalObjects.fldTrengganuValue
            Case GlobalObjects.fldKedahName
                ret = GlobalObjects.fldKedahValue
            Case GlobalObjects.fldPulauPinangName
                ret = GlobalObjects.fldPulauPinangValue
            Case GlobalObjects.fldPerlisName
                ret = GlobalObjects.fldPerlisValue
            Case GlobalObjects.fldPerakName
                ret = GlobalObjects.fldPerakValue
            Case GlobalObjects.fldPahangName
                ret = GlobalObjects.fldPahangValue
            Case GlobalObjects.fldNSembilanName
                ret = GlobalObjects.fldNSembilanValue
        End Select

        Return ret
    End Function

    ''' <summary>
    ''' The national-id column is translated into a currency code by GetCurrencyCode, so only the
    ''' five listed countries print anything.
    ''' </summary>
    Private Function GetTradeCurrency(ByVal applid As Integer) As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Select(GlobalObjects.fldApplID & applid)
                    If dr.Length > 0 Then
                        Return GetCurrencyCode(fn_ChkObjectForClient(dr(0)(GlobalObjects.tabTradeCheckNationalID)))
                    End If
                End If
            End If
        End If

    End Function

    Private Function GetTradeCorpName(ByVal applid As Integer) As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Select(GlobalObjects.fldApplID & applid)
                    If dr.Length > 0 Then
                        Return fn_ChkObjectForClient(dr(0)(GlobalObjects.tabTradeCheckCorpName))
                    End If
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' When a matching row exists this returns the fixed GlobalObjects.tabRegNoText, whatever the
    ''' row contains; without a match it returns Nothing.
    ''' </summary>
    Private Function GetTradeRegNo(ByVal applid As Integer) As String
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabTradeCheckAddress).Select(GlobalObjects.fldApplID & applid)
                    If dr.Length > 0 Then

                        Return GlobalObjects.tabRegNoText

                    End If
                End If
            End If
        End If

    End Function
    ''' <summary>
    ''' The input is trimmed and then matched against five country constants, each mapped to its
    ''' currency constant; unlisted countries give an empty string.
    ''' </summary>
    Private Function GetCurrencyCode(ByVal str As String) As String
        Dim ret As String = ""

        Select Case str.Trim
            Case GlobalObjects.fldMalaysia
                ret = GlobalObjects.fldMYR
            Case GlobalObjects.fldHongKong
                ret = GlobalObjects.fldHKD
            Case GlobalObjects.fldUnitedKingdom
                ret = GlobalObjects.fldGBP
            Case GlobalObjects.fldUnitedStates
                ret = GlobalObjects.fldUSD
            Case GlobalObjects.fldJapan
                ret = GlobalObjects.fldJPY
        End Select

        Return ret
    End Function

    ''' <summary>
    ''' Adds the units of the first matching share-person row in dsReportData, not dsShareList, to
    ''' the amount of the first matching receipt-advice row: 100 units and 250 give 350, and no
    ''' matches give 0. The receipt lookup runs only when the share-person table exists, even if
    ''' that table has no rows.
    ''' </summary>
    Private Function GetTotalAmount(ByVal applId As Integer) As Integer
        Dim amo As Integer = 0
        If dsReportData IsNot Nothing Then
            If dsReportData.Tables(GlobalObjects.tabSharePerson) IsNot Nothing Then
                If dsReportData.Tables(GlobalObjects.tabSharePerson).Rows.Count > 0 Then
                    Dim dr() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabSharePerson).Select(GlobalObjects.fldCPTAppID & applId)
                    If dr.Length > 0 Then
                        ' Each value is converted through fn_ChkObjectForClient with False and
                        ' then added to the Integer total, so the result is always a whole number.
                        amo += fn_ChkObjectForClient(dr(0)(GlobalObjects.tabTranxUnits), False)
                    End If
                End If
                If dsReportData.Tables(GlobalObjects.tabReceiptadvices).Rows.Count > 0 Then
                    Dim dr1() As System.Data.DataRow = dsReportData.Tables(GlobalObjects.tabReceiptadvices).Select(GlobalObjects.tabRadvappid & applId)
                    If dr1.Length > 0 Then
                        amo += fn_ChkObjectForClient(dr1(0)(GlobalObjects.tabRadviceamount), False)
                    End If
                End If
            End If
        End If
        Return amo
    End Function


End Class
