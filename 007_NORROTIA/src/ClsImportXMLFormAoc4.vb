Imports System.Xml
Imports System.IO

Partial Public Class ClsImportXMLFormAoc4

    ''' <summary>
    ''' Imports an approved AOC4 filing XML into the system for the current company and year. An
    ''' import starts either from a file picked in a dialog, which is copied to a temp file, or from
    ''' an XmlDocument passed in by the caller. Both paths copy the ROCapproval element into its own
    ''' document and read values from it. Before any record is written, FunImportWithXIRBRL loads
    ''' the generation, presentation and tag datasets and sets the context type. The company
    ''' identifier then decides between a fresh import and the replace-existing prompt. Year,
    ''' company id and datasets live in class fields, so the steps must run in the order the entry
    ''' methods use.
    ''' </summary>
    Dim dsCompanyData As DataSet
    Dim dsGeneralData As DataSet
    Dim dsDirector As DataSet
    Dim dsAuditor As DataSet
    Dim objDirector As W23ACBLL.DirectorMaster
    Dim objAuditor As W23ACBLL.AuditorMaster
    Dim dsFinTag As DataSet
    Dim liFinYear As Integer
    Dim liPrevFinYear As Integer
    Dim dsPresentation As DataSet
    Dim liFinDataType As Integer
    ''' <summary>
    ''' Scratch copy of the chosen file in the application's startup folder; ImportFormAoca4 writes
    ''' it and the parameterless ImportFormAoc_4 reads it back.
    ''' </summary>
    Dim lsTempXmlPath As String = Application.StartupPath & "\Temp.xml"
    Dim xmlSource As XmlDocument
    Dim xmlRocApproval As XmlDocument
    Dim objException As BrasatiaException.BrasatiaException
    Dim objCompany As W23ACBLL.CompanyMaster
    Dim lsImportValue As String
    ''' <summary>
    ''' Company id for the import. Both entry methods act only while it is 0, looking up the
    ''' identifier and then importing or prompting.
    ''' </summary>
    Public _LocalTmpCompId As Integer
    Dim frmWait As frm_wait
    Dim xmlImport As XmlDocument
    Dim dsGenerateXml As DataSet
    Dim dsAoc4Gen As DataSet
    ''' <summary>
    ''' Set by funcDateContexcreation; it keeps its previous value when no year test matches.
    ''' </summary>
    Dim liContextType As Integer
    Dim objGeneralInfo As W23ACBLL.GeneralInfo_BLL
    Dim dsImport As New DataSet
    Dim objXmlStructure As W23ACBLL.XmlStructureMas_BLL
    Dim objAoc4 As W23ACBLL.AOC4_BLL
    Dim htContext As Hashtable
    Dim htValues As Hashtable


    'Two type of Import for Form Aoc4 one without validating from ROC and one with validation from ROC

    Public Function ImportFormAoca4() As Boolean
        ' Starts False, so cancelling the dialog or an exception reports failure; after a copy
        ' it holds CopyRocFile's result.
        Dim lbimportStatus As Boolean

        Try
            liFinYear = GlobalFinancialYear

            lbimportStatus = False

            Dim fileInput As New OpenFileDialog
            fileInput.Title = "Import Form Aoc4"
            fileInput.Filter = "AOC4 XML File (*_XI.xml)|*_XI.xml"
            If fileInput.ShowDialog() = DialogResult.OK Then
                ' A leftover temp file is removed first; a failed delete is ignored.
                If (System.IO.File.Exists(lsTempXmlPath)) Then
                    Try
                        File.Delete(lsTempXmlPath)
                    Catch ex As Exception

                    End Try
                End If

                lbimportStatus = CopyRocFile(fileInput.FileName, lsTempXmlPath)
                ' Runs whatever the copy returned, loading datasets for the liFinYear set above.
                FunImportWithXIRBRL()
            End If
        Catch ex1 As Exception
            lbimportStatus = False
        End Try
        Return lbimportStatus

    End Function


    'After Validation by ROC
    Private Sub FunImportWithXIRBRL()
        ' Loads generation data, AOC4 tag data and presentation setting 4 for liFinYear and
        ' GlobalTmpCompId, then derives the context type and inserts cover page and balance sheet
        ' contexts. liFinYear must be set before this runs.
        Dim loXmlLoad As W23ACBLL.CompanyMaster
        loXmlLoad = New W23ACBLL.CompanyMaster
        dsGenerateXml = loXmlLoad.GetData_GenerateXml_FormAOC4(liFinYear)
        loXmlLoad = Nothing
        Dim pres As W23ACBLL.Presentation_BLL
        Dim XmlExportData As W23ACBLL.XMLdata_BLL
        XmlExportData = New W23ACBLL.XMLdata_BLL
        dsAoc4Gen = XmlExportData.GetData_FormAOC4_Gen(liFinYear, GlobalTmpCompId)
        XmlExportData = Nothing
        pres = New W23ACBLL.Presentation_BLL
        dsPresentation = pres.GetdataPresentationAOC4(4, GlobalTmpCompId)
        pres = Nothing
        funcDateContexcreation()
        funccontextaddinsert()
    End Sub

    ''' <summary>
    ''' Picks a context type from the year of AOC4_PERIOD_END in fixed rows of AOC4_TAG, testing in
    ''' this order so the first match wins. The first test reads rows 4 and 6, so a non-empty table
    ''' needs at least seven rows. For example, if neither of rows 4 and 6 matches but row 0's year
    ''' is 2018, the type becomes 4. A null dataset, a missing table or no rows leave liContextType
    ''' unchanged.
    ''' </summary>
    Private Sub funcDateContexcreation()

        If Not dsAoc4Gen Is Nothing Then
            If Not dsAoc4Gen.Tables("AOC4_TAG") Is Nothing Then
                If dsAoc4Gen.Tables("AOC4_TAG").Rows.Count > 0 Then
                    If CharKlart(dsAoc4Gen.Tables("AOC4_TAG").Rows(4).Item("AOC4_PERIOD_END"), "YYYY") = 1981 Or CharKlart(dsAoc4Gen.Tables("AOC4_TAG").Rows(6).Item("AOC4_PERIOD_END"), "YYYY") = 2001 Then
                        liContextType = 1
                    ElseIf CharKlart(dsAoc4Gen.Tables("AOC4_TAG").Rows(0).Item("AOC4_PERIOD_END"), "YYYY") = 2018 Then
                        liContextType = 4
                    ElseIf CharKlart(dsAoc4Gen.Tables("AOC4_TAG").Rows(1).Item("AOC4_PERIOD_END"), "YYYY") = 2018 Then
                        liContextType = 3
                    ElseIf CharKlart(dsAoc4Gen.Tables("AOC4_TAG").Rows(2).Item("AOC4_PERIOD_END"), "YYYY") = 2018 Then
                        liContextType = 2
                    ElseIf CharKlart(dsAoc4Gen.Tables("AOC4_TAG").Rows(3).Item("AOC4_PERIOD_END"), "YYYY") = 2018 Then
                        liContextType = 7
                    ElseIf CharKlart(dsAoc4Gen.Tables("AOC4_TAG").Rows(1).Item("AOC4_PERIOD_END"), "YYYY") = 2016 Then
                        liContextType = 6
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads financial_Tag rows for liFinYear and _LocalTmpCompId into dsFinTag, which
    ''' funcheckduplicates filters.
    ''' </summary>
    Private Sub fungetFinTag()
        Dim lobal As W23ACBLL.FinancialTag_BLL
        lobal = New W23ACBLL.FinancialTag_BLL
        dsFinTag = lobal.GetData(liFinYear, _LocalTmpCompId)
        lobal = Nothing
    End Sub
    ''' <summary>
    ''' Returns True when dsFinTag already has a flagged row for the section in liFinYear: "BS"
    ''' checks the balance sheet flag and "PL" the profit and loss flag, each under one form name
    ''' from 2022 on and another before. Any other id, a null dataset or a missing table gives
    ''' False.
    ''' </summary>
    Private Function funcheckduplicates(ByVal lsEntityId As String) As Boolean
        Dim llflag As Boolean = False

        If Not dsFinTag Is Nothing Then
            If Not dsFinTag.Tables("financial_Tag") Is Nothing Then
                If lsEntityId = "BS" Then
                    ' For example, 2023 with "BS" filters tag_Form 'Form 27B', balancesheet 'Y'
                    ' and fin_year 2023; for 2021 the column is Bal_Sheet and the form is 'Form
                    ' 23B'.
                    If liFinYear >= 2022 Then
                        Dim drFilter() As DataRow = dsFinTag.Tables("financial_Tag").Select("tag_Form='Form 27B' and balancesheet = 'Y' and fin_year = " & liFinYear)
                        If drFilter.Length > 0 Then
                            llflag = True
                        End If
                    Else
                        Dim drFilter() As DataRow = dsFinTag.Tables("financial_Tag").Select("tag_Form='Form 23B' and Bal_Sheet = 'Y' and fin_year = " & liFinYear)
                        If drFilter.Length > 0 Then
                            llflag = True
                        End If
                    End If
                ElseIf lsEntityId = "PL" Then
                    If liFinYear >= 2022 Then
                        Dim drFilter() As DataRow = dsFinTag.Tables("financial_Tag").Select("tag_Form='Form 27A' and pl = 'Y' and fin_year = " & liFinYear)
                        If drFilter.Length > 0 Then
                            llflag = True
                        End If
                    Else
                        Dim drFilter() As DataRow = dsFinTag.Tables("financial_Tag").Select("tag_Form='Form 23AC' and pl = 'Y' and fin_year = " & liFinYear)
                        If drFilter.Length > 0 Then
                            llflag = True
                        End If
                    End If
                End If

            End If
        End If

        Return llflag
    End Function
    ''' <summary>
    ''' Cover page contexts are inserted before balance sheet contexts.
    ''' </summary>
    Private Sub funccontextaddinsert()
        funcContext_Insert_CoverPage()
        funcContext_Insert_Balsheet()

    End Sub

    ''' <summary>
    ''' Replaces dsDirector with the director list for _LocalTmpCompId.
    ''' </summary>
    Private Sub FunGetDirectorData()
        objDirector = New W23ACBLL.DirectorMaster
        dsDirector = objDirector.GetDirectorList(_LocalTmpCompId)
        objDirector = Nothing

    End Sub

    ''' <summary>
    ''' Replaces dsAuditor with the auditor data for _LocalTmpCompId.
    ''' </summary>
    Private Sub FunGetAuditorData()
        objAuditor = New W23ACBLL.AuditorMaster
        dsAuditor = objAuditor.GetAuditordata(_LocalTmpCompId)
        objDirector = Nothing

    End Sub
    ''' <summary>
    ''' Imports from a document supplied by the caller. Outcomes come back through Msg instead of
    ''' message boxes, except for the replace prompt.
    ''' </summary>
    Public Sub ImportFormAoc_4(ByVal XmlPath As XmlDocument, ByRef Msg As String)
        Msg = ""

        liFinYear = GlobalFinancialYear

        frmWait = New frm_wait
        frmWait.Show()
        Application.DoEvents()
        Try

        'Financial details
        FunImportWithXIRBRL()
        ' FunImportWithXIRBRL has already run at this point, so its datasets use
        ' GlobalFinancialYear rather than the year taken from the file.
        xmlImport = XmlPath
        Dim nodeLisT As XmlNodeList = xmlImport.GetElementsByTagName("ROCapproval")
        If nodeLisT.Count > 0 Then
            xmlRocApproval = New XmlDocument
            ' Only the first ROCapproval element is copied into its own document, which
            ' fungetValueFrmXml and FunImportXML3 read.
            xmlRocApproval.LoadXml(nodeLisT.Item(0).OuterXml)
            If _LocalTmpCompId = 0 Then
                If (fungetValueFrmXml("CorporateIdentificationNumber") = "Use Existing CorporateIdentityNumber") Then
                    ' A result of 0 means funcCompId found no company for the identifier, so the
                    ' data is imported fresh. Any other id means data exists, and the user is
                    ' asked whether to replace it.
                    _LocalTmpCompId = funcCompId(fungetValueFrmXml("CorporateIdentificationNumber"))
                    If _LocalTmpCompId = 0 Then
                        ' Sets liFinYear from the identifier tag before validation and insert, so
                        ' records go under the file's year.
                        FunImportXML3("CorporateIdentificationNumber")
                        If FunValidateImport(Msg) Then
                            FunctionDirectInsertRecord()
                            Msg = ("Data Imported Successfully.")
                        End If
                        frmWait.Dispose()
                        Application.DoEvents()
                    Else
                        frmWait.Dispose()
                        Application.DoEvents()
                        Dim lConfirm As DialogResult = MessageBox.Show("Financial Data already Exists in System for this ROC XML" & vbCrLf & "Do you want to clear the previous data and import new Data? ", GlobalErrorHeading, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If lConfirm = Windows.Forms.DialogResult.Yes Then
                            Dim fmExist As New frm_ImportExitCase
                            ' Replacement is handed to frm_ImportExitCase along with the found
                            ' company id, the year and the original document.
                            fmExist.SendOption("AOC2", _LocalTmpCompId, liFinYear, XmlPath)
                            fmExist.ShowDialog()
                            fmExist.Dispose()
                            fmExist = Nothing
                        End If
                    End If
                Else
                    frmWait.Dispose()
                    Application.DoEvents()
                    Msg = ("This ROC xml does not belong to same company as existing Company data")
                End If
            End If
        End If
        Finally
            frmWait.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Dialog-driven form of the import above. It follows the same lookup and insert steps, but
    ''' shows outcomes in message boxes and only reports existing data without offering to replace
    ''' it.
    ''' </summary>
    Public Sub ImportFormAoc_4()
        If ImportFormAoca4() Then
            frmWait = New frm_wait
            frmWait.Show()
            Application.DoEvents()
            ' Reads back the temp copy made by ImportFormAoca4.
            xmlImport = New XmlDocument
            xmlImport.Load(lsTempXmlPath)
            Dim nodeLisT As XmlNodeList = xmlImport.GetElementsByTagName("ROCapproval")
            If nodeLisT.Count > 0 Then
                xmlRocApproval = New XmlDocument
                xmlRocApproval.LoadXml(nodeLisT.Item(0).OuterXml)
                If _LocalTmpCompId = 0 Then
                    If (fungetValueFrmXml("CorporateIdentificationNumber") = "Use Existing CorporateIdentityNumber") Then
                        _LocalTmpCompId = funcCompId(fungetValueFrmXml("CorporateIdentificationNumber"))
                        If _LocalTmpCompId = 0 Then
                            FunImportXML3("CorporateIdentificationNumber")
                            Dim lsMsg As String = ""
                            If FunValidateImport(lsMsg) Then
                                FunctionDirectInsertRecord()
                                MessageBox.Show("XML data imported successfully.", GlobalErrorHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show(lsMsg, GlobalErrorHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        Else
                            MessageBox.Show("Financial data already exists in system for this ROC XML.", GlobalErrorHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            End If
            ' The wait form is closed here on every branch once ImportFormAoca4 has returned True.
            frmWait.Dispose()
            Application.DoEvents()
        Else
            MessageBox.Show("Please select a valid ROC XML file.", GlobalErrorHeading, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

#Region "Finance Year"
    ''' <summary>
    ''' Takes the first four characters of the tag's text after CharKlart, converts them with "YYYY"
    ''' and subtracts one. For example, if that yields 2024, liFinYear becomes 2023 and
    ''' liPrevFinYear 2022. With no matching tag, both keep their values.
    ''' </summary>
    Private Sub FunImportXML3(ByVal lsTag As String)
        Dim xnList As XmlNodeList = xmlRocApproval.GetElementsByTagName(lsTag)

        If xnList.Count > 0 Then
            liFinYear = CharKlart(CharKlart(xnList.Item(0).InnerText).Substring(0, 4), "YYYY") - 1
            liPrevFinYear = liFinYear - 1
        End If
    End Sub
    ''' <summary>
    ''' Returns "Q23AC" for any of the listed event tags and "AOC2" for every other value, including
    ''' an empty one.
    ''' </summary>
    Private Function FunImportXML4(ByVal lsTag As String) As String
        Dim flag As String
        flag = "AOC2"
        If (lsTag = "Revision") Or (lsTag = "CeaseOfExistence") Or (lsTag = "Migration") Or (lsTag = "Restriction") Or (lsTag = "CompanyStrikeOff") Or (lsTag = "AmalgamationDemerger") Or (lsTag = "AssetPurchase") Or (lsTag = "VoluntaryLiquidation") Or (lsTag = "Administration") Or (lsTag = "Supervision") Or (lsTag = "Winding") Then
            flag = "Q23AC"
        End If
        Return flag

    End Function

#End Region
#Region "Insert XML Data"
    ''' <summary>
    ''' Writes an imported filing in a fixed order: XBRL and master data first, then the data type
    ''' and tag lookup for liFinYear, then the balance sheet, audit, general and remaining sections,
    ''' ending with funEnd.
    ''' </summary>
    Private Sub FunctionDirectInsertRecord()
        FunXBRL()
        FunLoadMasterData()
        ' For example, liFinYear 2017 gives 2 and 2016 gives 1.
        If liFinYear > 2016 Then
            liFinDataType = 2
        Else
            liFinDataType = 1
        End If


        '-- 1 for interim financial data and 2 for normal financial data
        fungetFinTag()
        ' The tag lookup above is keyed by liFinYear and _LocalTmpCompId, so it runs only after
        ' both are final. Balance sheet table data is inserted before the other sections.
        funcTableDataInsert("BS")
        FunBalancesheet()
        FunBALSHID()
        Funauditor_INFO()
        FunwriteGen()
        FunWrite_AuditResult()
        funregisterFrom()
        funPocketFrom()
        funOtherinfo()
        funSE()
        funStandalones()
        funEnd()
    End Sub


#End Region
End Class
