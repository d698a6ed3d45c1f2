Imports System.Xml
Imports W23ACBLL
Imports BrasatiaException
Imports W23ACEntity
Imports System.IO
Imports WebControlCS
Imports Brasatia.Web.WebUtil23AC
''' <summary>
''' Holds the state of one import run: the source document, the company id and financial year that
''' rows are written under, lookup DataSets from the business layer, and the Hashtables that link
''' the director steps. Every private importer reads xmlCompany and writes through a business-layer
''' object under companyId, so both fields must be set before any importer runs.
''' </summary>
Public Class ClsImportMGT7
    Dim waitForm As frm_wait
    Dim dsCompanyDetails As DataSet
    Dim dsDesignation As DataSet
    Dim dsTagMaster As DataSet
    Dim fYear As Integer
    Dim prevYear As Integer
    Dim dsPdfGeneration As DataSet
    Dim holidayFlag As Integer
    ''' <summary>
    ''' Fixed path under the application folder, shared by every run. ImportFormMGT7 copies the
    ''' chosen file here, and the parameterless ImportBalanceSheet loads it from here, so each
    ''' import overwrites the previous copy.
    ''' </summary>
    Dim tempXmlPath As String = Application.StartupPath + "\Temp\Mgt7.xml"
    Dim xmlSource As XmlDocument
    ''' <summary>
    ''' xmlSource is the whole loaded document. xmlCompany is a separate document built from the
    ''' outer XML of the first CompanyIdentificationNumber element. Every tag lookup in this class
    ''' searches only xmlCompany, so data outside that element is never read.
    ''' </summary>
    Dim xmlCompany As XmlDocument
    ''' <summary>
    ''' Most importers replace this with a fresh object from getNewObject before their batch.
    ''' ImportGeneralInfo and ImportFormFields pass it to Insert without renewing it, so they reuse
    ''' whatever object the previous step left here.
    ''' </summary>
    Dim exceptionObj As BrasatiaException.BrasatiaException
    Dim companyBll As W23ACBLL.CompanyMaster
    Dim tempText As String
    ''' <summary>
    ''' The import paths proceed only while this is zero. Afterwards it holds either the id found by
    ''' GetCompanyIdByCIN or the value CreateCompany sets before its Insert.
    ''' </summary>
    Dim companyId As Integer
    Dim frmWait As frm_wait
    Dim dsRocMaster As New DataSet
    Dim xmlStructureBll As XmlStructureMas_BLL
    Dim generalInfoBll As GeneralInfo_BLL
    Dim mgt7Bll As W23ACBLL.MGT7
    Dim dirMaster As W23ACBLL.DirectorMaster
    Dim stockEntity As W23ACEntity.Tbl_detailsStock_Entity
    Dim additionalBll As W23ACBLL.FormMGtAdditional_BLL
    ''' <summary>
    ''' Director rows for companyId. The list is reloaded after ImportDirectors so that
    ''' GetDirectorId can resolve the directors just inserted.
    ''' </summary>
    Dim dsDirectors As DataSet
    Dim dsMgt7General As DataSet
    ''' <summary>
    ''' The table Tbl_Holiday in this DataSet drives ImportFormFields. In each row, Data names the
    ''' XML tag to read, Name names the element or tag id to store, FlagC2 picks the conversion and
    ''' FlagN8 picks the pass.
    ''' </summary>
    Dim dsImportMgt7 As DataSet
    ''' <summary>
    ''' Maps DIN text to the same text for every director ImportDirectors has attempted. The entry
    ''' is added before the save, so within one instance a DIN is never tried twice, even when its
    ''' save failed.
    ''' </summary>
    Dim htAddedDirectors As New Hashtable
    ''' <summary>
    ''' Gate for the KMP and remuneration steps: only DINs present as keys are imported, and the
    ''' stored value is what GetDirectorId is given to find the director row.
    ''' </summary>
    Dim htDirectorIds As New Hashtable
    ''' <summary>
    ''' Maps a DIN to its cessation date text. ImportDirectorKmp fills it.
    ''' ImportDirectorRemuneration attaches each date to the first remuneration row for that DIN and
    ''' removes it, then writes any dates still left as cessation-only rows.
    ''' </summary>
    Dim htCessationDates As New Hashtable
    ''' <summary>
    ''' Lets the user pick an XML file and copies it to tempXmlPath. Returns False when the dialog
    ''' is cancelled, otherwise whatever fj.aamc reports for the copy. This is the only place fYear
    ''' is taken from dy.vxg, and LoadMasterData uses that year before SetFinancialYear can change
    ''' it.
    ''' </summary>
    Public Function ImportFormMGT7() As Boolean
        Dim isCopied As Boolean = False
        fYear = dy.vxg
        Dim openDialog As New OpenFileDialog
        openDialog.Title = "Open MGT7 file"
        openDialog.Filter = "Xml Files (*.xml)|*.xml"
        If openDialog.ShowDialog = DialogResult.OK Then
            ' Any earlier copy is removed first. A failed delete is ignored, and the copy still
            ' runs.
            If System.IO.File.Exists(tempXmlPath) Then
                Try
                    File.Delete(tempXmlPath)
                Catch ex As Exception

                End Try
            End If
            ' The copy result alone decides whether the parameterless ImportBalanceSheet goes on
            ' to load tempXmlPath.
            isCopied = fj.aamc(openDialog.FileName, tempXmlPath)
        End If
        Return isCopied
    End Function
    ''' <summary>
    ''' Loads every lookup the importers need. LoadDirectorList and LoadImportMgt7Data use companyId
    ''' and fYear as they stand at this moment, not the year SetFinancialYear later reads from the
    ''' file. LoadTagMaster is not part of this set, so dsTagMaster stays Nothing unless it is
    ''' called separately.
    ''' </summary>
    Private Sub LoadMasterData()
        LoadRocMaster()
        LoadCompanyDetails()
        LoadDesignations()
        LoadDirectorList()
        LoadImportMgt7Data()
    End Sub
    ''' <summary>
    ''' Replaces dsDirectors with the director list for the current companyId and releases the
    ''' business object straight after.
    ''' </summary>
    Private Sub LoadDirectorList()
        dirMaster = New W23ACBLL.DirectorMaster
        dsDirectors = dirMaster.GetDirectorList(companyId)
        dirMaster = Nothing
    End Sub
    ''' <summary>
    ''' Fills dsTagMaster for fYear and companyId. IsTagDataAvailable and GetTagDataRecordId read
    ''' only this DataSet, so they report nothing until it has been loaded.
    ''' </summary>
    Private Sub LoadTagMaster()
        Dim tagBll As New W23ACBLL.FinancialTag_BLL
        dsTagMaster = tagBll.GetData(fYear, companyId)
        tagBll = Nothing

    End Sub
    Private Sub LoadRocMaster()
        xmlStructureBll = New XmlStructureMas_BLL
        dsRocMaster = xmlStructureBll.GetData_Form18_Roc(fYear)
        xmlStructureBll = Nothing
    End Sub
    ''' <summary>
    ''' Answers only for the two form names tested below. Any other name, a missing DataSet or a
    ''' missing tbl_TagMaster table gives False. For fYear 2014 or later the result is True when any
    ''' tag row has Id of at least fYear: with fYear 2016, a row with Id 2017 matches and a row with
    ''' Id 2015 does not.
    ''' </summary>
    Private Function IsTagDataAvailable(ByVal formName As String) As Boolean
        Dim isAvailable As Boolean = False
        If dsTagMaster IsNot Nothing Then
            If dsTagMaster.Tables("tbl_TagMaster") IsNot Nothing Then
                If formName = "Eform Khampro" = True Then
                    If fYear >= 2014 Then
                        Dim rows() As DataRow = dsTagMaster.Tables("tbl_TagMaster").Select("Id>=" & fYear)
                        If rows.Length > 0 Then
                            isAvailable = True
                        End If
                    Else
                        Dim rows() As DataRow = dsTagMaster.Tables("tbl_TagMaster").Select("Id to fy like '%" & fYear)
                        If rows.Length > 0 Then
                            isAvailable = True
                        End If
                    End If
                ElseIf formName = "e-Form KMP-4" = True Then
                    If fYear >= 2014 Then
                        Dim rows() As DataRow = dsTagMaster.Tables("tbl_TagMaster").Select("Id>=" & fYear)
                        If rows.Length > 0 Then
                            isAvailable = True
                        End If
                    Else
                        Dim rows() As DataRow = dsTagMaster.Tables("tbl_TagMaster").Select("Id to fy like '%" & fYear)
                        If rows.Length > 0 Then
                            isAvailable = True
                        End If
                    End If
                End If
            End If
        End If
        Return isAvailable
    End Function
    ''' <summary>
    ''' Runs the same import as the parameterless overload, but on a document the caller already
    ''' holds, and reports through Msg instead of message boxes. Msg ends as the success text, the
    ''' CreateCompany error text, the registration-code text, or empty when nothing was attempted.
    ''' This overload never calls ImportFormMGT7, so fYear keeps the value the field already had
    ''' until SetFinancialYear runs.
    ''' </summary>
    Public Sub ImportBalanceSheet(ByVal XmlPath As System.Xml.XmlDocument, ByRef Msg As String)
        Msg = ""
        ' The wait form is shown, and DoEvents lets it paint before the long synchronous load. It
        ' is closed on the success and existing-company paths and disposed at the end of every
        ' path that returns normally.
        frmWait = New frm_wait
        frmWait.Show()
        Application.DoEvents()
        Try
        LoadMasterData()
        xmlSource = XmlPath
        ' Only the first CompanyIdentificationNumber element is used. A document without one
        ' imports nothing and leaves Msg empty.
        Dim cinNodes As XmlNodeList = xmlSource.GetElementsByTagName("CompanyIdentificationNumber")
        If cinNodes.Count > 0 Then
            xmlCompany = New XmlDocument
            ' LoadXml of the element's outer XML makes that element the root of xmlCompany.
            ' Elements outside it cannot be reached by GetTagValue and the importers.
            xmlCompany.LoadXml(cinNodes.Item(0).OuterXml)
            ' Company details are reloaded after the document is read, so the CIN lookup below
            ' sees the current company list.
            LoadCompanyDetails()
            If companyId = 0 Then
                ' ROCCodeDETAILS must read exactly View for the import to run. Any other value,
                ' including a missing tag, ends with the registration-code message below, and
                ' nothing is written.
                If GetTagValue("ROCCodeDETAILS") = "View" Then
                    ' A non-zero result means a company with this CIN is already held, which leads
                    ' to the offer to import into it instead of creating one.
                    companyId = GetCompanyIdByCIN(GetTagValue("tnm_CompanyCIN"))
                    If companyId = 0 Then
                        ' The year is taken from ApplIdDate before the company is created. Every
                        ' importer below stamps its rows with this year.
                        SetFinancialYear("ApplIdDate")
                        If CreateCompany(Msg) = True Then
                            ' The order below matters. Directors are inserted and dsDirectors
                            ' reloaded before any step that resolves director ids.
                            ' ImportDirectorKmp must run before ImportDirectorRemuneration,
                            ' because it fills htCessationDates, which the remuneration step reads
                            ' and empties.
                            Dim isError As Boolean = ImportDirectors()
                            LoadDirectorList()
                            LoadDirectorIds()
                            ImportStockExchanges()
                            ' Optional sections are imported only when their gate says they exist.
                            ' CategoryPref and ExistDetails must read as positive numbers, and
                            ' GetSubsidiaryCount must find at least one subsidiary group.
                            If Val(GetTagValue("CategoryPref")) > 0 Then
                                ImportPrincipalBusiness()
                            End If
                            ImportGeneralInfo()
                            ImportDirectorKmp()
                            ImportSecurityHolders()
                            ImportShareTransfer()
                            ImportSharesBoughtBack()
                            If GetSubsidiaryCount() > 0 Then
                                ImportSubsidiaries()
                            End If
                            ImportFormFields()
                            If Val(GetTagValue("ExistDetails")) > 0 Then
                                ImportHoldingCompanies()
                            End If
                            ImportDebentureTransfer()
                            ImportMemberMeetings()
                            ImportSecurities()
                            ' Penalties are skipped only when InstrumentForm is Yes, and
                            ' compounding only when CompanyPenality is Yes. Any other value,
                            ' including a missing tag, imports them.
                            If GetTagValue("InstrumentForm") <> "Yes" Then
                                ImportPenalties()
                            End If
                            If GetTagValue("CompanyPenality") <> "Yes" Then
                                ImportCompounding()
                            End If
                            ImportDirectorRemuneration()

                            frmWait.Close()
                            Application.DoEvents()
                            Msg = "Data imported successfully."
                        End If
                    Else
                        frmWait.Close()
                        Application.DoEvents()
                        ' Reached when the CIN matches a company already held. On Yes,
                        ' Frm_ImportExitMGT_7 receives the Import Data Gen option, the found id,
                        ' dy.vxg and the caller's document, and is shown modally.
                        If MessageBox.Show("Company not found.Do you want import company in registration masters.", dy.vvc, MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                            Dim importForm As New Frm_ImportExitMGT_7
                            importForm.SendOption("Import Data Gen", companyId, dy.vxg, XmlPath)
                            importForm.ShowDialog
                            importForm = Nothing
                        End If
                    End If
                Else
                    ' Reached when ROCCodeDETAILS is not View. No company or data is written.
                    Msg = "Company has uploaded under GST-ROC Code. File is upload under CIN."
                End If
            End If
        End If
        Finally
        ' Dispose follows Close on the paths that closed the form. On the other paths it is the
        ' only call that removes the form.
        frmWait.Dispose()
        Application.DoEvents()
        End Try
    End Sub
    ''' <summary>
    ''' Maps each DIN in htAddedDirectors that has a row in dsDirectors to the key GetDirectorId
    ''' compares against that row.
    ''' </summary>
    Private Sub LoadDirectorIds()
        If dsDirectors IsNot Nothing AndAlso dsDirectors.Tables("tbl_Director") IsNot Nothing Then
            For Each directorRow As DataRow In dsDirectors.Tables("tbl_Director").Rows
                Dim rowDin As String = ea.vxv(directorRow("DIN"), dv.vqe.zsw)
                Dim rowPan As String = ea.vxv(directorRow("PanNo"), dv.vqe.zsw)
                For Each dinKey As String In htAddedDirectors.Keys
                    If (rowDin = dinKey Or rowPan = dinKey) And htDirectorIds.Contains(dinKey) = False Then
                        htDirectorIds.Add(dinKey, ea.vxz(rowDin, rowPan, ea.vxv(directorRow("full_Name"), dv.vqe.zsw)))
                    End If
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Interactive entry point. It asks for a file, loads the temporary copy and runs the same
    ''' chain of importers as the other overload, with the same ordering rules, reporting each
    ''' outcome in a message box. Nothing is imported when the dialog is cancelled or the copy
    ''' fails.
    ''' </summary>
    Public Sub ImportBalanceSheet()
        If ImportFormMGT7() = True Then
            frmWait = New frm_wait
            frmWait.Show()
            Application.DoEvents()
            LoadMasterData()
            xmlSource = New XmlDocument
            ' With XmlResolver set to Nothing, the loader does not fetch external DTDs or entities
            ' that the file refers to.
            xmlSource.XmlResolver = Nothing
            ' The temporary copy is loaded, not the user's original file.
            xmlSource.Load(tempXmlPath)
            Dim cinNodes As XmlNodeList = xmlSource.GetElementsByTagName("CompanyIdentificationNumber")
            If cinNodes.Count > 0 Then
                xmlCompany = New XmlDocument
                xmlCompany.LoadXml(cinNodes.Item(0).OuterXml)
                LoadCompanyDetails()
                If companyId = 0 Then
                    If GetTagValue("ROCCodeDETAILS") = "View" Then
                        companyId = GetCompanyIdByCIN(GetTagValue("tnm_CompanyCIN"))
                        If companyId = 0 Then
                            SetFinancialYear("ApplIdDate")
                            Dim errMsg As String = ""
                            ' errMsg receives the CreateCompany failure text: the database error,
                            ' or the not-found text when the registry lookup does not confirm the
                            ' CIN.
                            If CreateCompany(errMsg) = True Then
                                ImportDirectors()
                                LoadDirectorList()
                                LoadDirectorIds()
                                ImportStockExchanges()
                                If Val(GetTagValue("CategoryPref")) > 0 Then
                                    ImportPrincipalBusiness()
                                End If
                                ImportGeneralInfo()
                                ImportDirectorKmp()
                                ImportSecurityHolders()
                                ImportShareTransfer()
                                ImportSharesBoughtBack()
                                If GetSubsidiaryCount() > 0 Then
                                    ImportSubsidiaries()
                                End If
                                ImportFormFields()
                                If Val(GetTagValue("ExistDetails")) > 0 Then
                                    ImportHoldingCompanies()
                                End If
                                ImportDebentureTransfer()
                                ImportMemberMeetings()
                                ImportSecurities()
                                If GetTagValue("InstrumentForm") <> "Yes" Then
                                    ImportPenalties()
                                End If
                                If GetTagValue("CompanyPenality") <> "Yes" Then
                                    ImportCompounding()
                                End If
                                ImportDirectorRemuneration()
                                frmWait.Close()
                                Application.DoEvents()
                                MessageBox.Show("Data imported successfully.", dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                frmWait.Close()
                                Application.DoEvents()
                                MessageBox.Show(errMsg, dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            frmWait.Close()
                            Application.DoEvents()
                            MessageBox.Show("Company not found.Do you want import company in registration masters.", dy.vvc, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        End If
                    End If
                End If
            End If
            frmWait.Dispose()
            Application.DoEvents()
        Else
            ' Shown when the dialog was cancelled or the copy returned False.
            MessageBox.Show("Please select xml file", dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Adds one master share-detail entry per child of the first ShareTransNo element, and only
    ''' when NoShareTransfer reads as a positive number. Each child becomes a list of FormMGT7 items
    ''' from GetShareTransferChilds under Type dv.aava.aaak, which sets these entries apart from the
    ''' bought-back ones. A single Insert under companyId follows the loop.
    ''' </summary>
    Private Sub ImportShareTransfer()
        If Val(GetTagValue("NoShareTransfer")) > 0 Then
            Dim nodes As XmlNodeList = xmlCompany.GetElementsByTagName("ShareTransNo")
            If nodes.Count > 0 Then
                If nodes(0).ChildNodes.Count > 0 Then
                    exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                    mgt7Bll = New W23ACBLL.MGT7
                    ' The same mgt7Bll data objects are reused for every child. Only Childs
                    ' changes per row, and AddMasterShareDetailsFormMGT7 is called once per child.
                    For Each node As XmlNode In nodes(0).ChildNodes
                        mgt7Bll.DataSharedetais_MGT_7.ClassName = "DebentureTransfer"
                        mgt7Bll.DataSharedetais_MGT_7.Type = dv.aava.aaak
                        mgt7Bll.DataSharedetais_MGT_7.Fyear = fYear
                        mgt7Bll.DataPEFormMGT7.Childs = GetShareTransferChilds(node)
                        mgt7Bll.AddMasterShareDetailsFormMGT7()
                    Next
                    ' One Insert covers all the rows added in the loop. Its result is not checked.
                    Dim isSaved As Boolean = mgt7Bll.Insert(exceptionObj, companyId)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps each child element that is present to a numbered field id and skips absent ones, so the
    ''' list holds from zero to twelve items. For the same tags the numbers differ from
    ''' GetSharesBoughtChilds: SecurityType is field4 here and field2 there, and TransfereeLastName
    ''' is field9 here and field10 there. The two mappings cannot be shared.
    ''' </summary>
    Private Function GetShareTransferChilds(ByVal XMLRow As System.Xml.XmlNode) As List(Of EntityBaseNew)
        Dim childs As New List(Of EntityBaseNew)
        If XMLRow("ShareTransferNumberinbatch") IsNot Nothing Then
            childs.Add(CreateShareTransferItem("field1", ea.aazp(XMLRow("ShareTransferNumberinbatch").InnerText)))
        End If
        If XMLRow("SecurityType") IsNot Nothing Then
            childs.Add(CreateShareTransferItem("field4", ea.aazp(XMLRow("SecurityType").InnerText)))
        End If
        If XMLRow("SecurityNumber") IsNot Nothing Then
            childs.Add(CreateShareTransferItem("field5", ea.aazp(XMLRow("SecurityNumber").InnerText)))
        End If
        If XMLRow("BatchofSecurities") IsNot Nothing Then
            childs.Add(CreateShareTransferItem("field6", ea.aazp(XMLRow("BatchofSecurities").InnerText)))
        End If
        If XMLRow("CorporateCINorFCGPIN") IsNot Nothing Then
            childs.Add(CreateShareTransferItem("field39", ea.aazp(XMLRow("CorporateCINorFCGPIN").InnerText)))
        End If
        If XMLRow("NamePanofTransferor") IsNot Nothing Then
            childs.Add(CreateShareTransferItem("field25", ea.aazp(XMLRow("NamePanofTransferor").InnerText)))
        End If
        If XMLRow("NamePANnumberoftransferee") IsNot Nothing Then
            childs.Add(CreateShareTransferItem("field10", ea.aazp(XMLRow("NamePANnumberoftransferee").InnerText)))
        End If
        If XMLRow("TransferorFirstName") IsNot Nothing Then
            childs.Add(CreateShareTransferItem("field2", ea.aazp(XMLRow("TransferorFirstName").InnerText)))
        End If
        If XMLRow("TransferorMiddleName") IsNot Nothing Then
            childs.Add(CreateShareTransferItem("field3", ea.aazp(XMLRow("TransferorMiddleName").InnerText)))
        End If
        If XMLRow("TransfereeLastName") IsNot Nothing Then
            childs.Add(CreateShareTransferItem("field9", ea.aazp(XMLRow("TransfereeLastName").InnerText)))
        End If
        If XMLRow("TransfereeFirstName") IsNot Nothing Then
            childs.Add(CreateShareTransferItem("field7", ea.aazp(XMLRow("TransfereeFirstName").InnerText)))
        End If
        If XMLRow("TransfereeMiddleName") IsNot Nothing Then
            childs.Add(CreateShareTransferItem("field8", ea.aazp(XMLRow("TransfereeMiddleName").InnerText)))
        End If
        Return childs

    End Function
    ''' <summary>
    ''' Every item gets Id -50 and FlagC1 dv.aava.aaak, the same value as the Type set on the parent
    ''' entry, plus the current fYear. Bought-back items use -51 and dv.aava.aaam, so the two kinds
    ''' of rows carry different markers.
    ''' </summary>
    Private Function CreateShareTransferItem(ByVal tagid As String, ByVal DataInput As String) As FormMGT7
        Dim item As New FormMGT7
        item.Id = -50
        item.DataInput = DataInput
        item.TagId = tagid
        item.Fyear = fYear
        item.FlagC1 = dv.aava.aaak
        Return item
    End Function

    ''' <summary>
    ''' Same flow as ImportShareTransfer, but gated by ShareBought. It reads the children of the
    ''' first NewShareDtl element and marks the entries with Type dv.aava.aaam.
    ''' </summary>
    Private Sub ImportSharesBoughtBack()
        If Val(GetTagValue("ShareBought")) > 0 Then
            Dim nodes As XmlNodeList = xmlCompany.GetElementsByTagName("NewShareDtl")
            If nodes.Count > 0 Then
                If nodes(0).ChildNodes.Count > 0 Then
                    exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                    mgt7Bll = New W23ACBLL.MGT7
                    For Each node As XmlNode In nodes(0).ChildNodes
                        mgt7Bll.DataSharedetais_MGT_7.ClassName = "DebentureTransfer"
                        mgt7Bll.DataSharedetais_MGT_7.Type = dv.aava.aaam
                        mgt7Bll.DataSharedetais_MGT_7.Fyear = fYear
                        mgt7Bll.DataPEFormMGT7.Childs = GetSharesBoughtChilds(node)
                        mgt7Bll.AddMasterShareDetailsFormMGT7()
                    Next
                    Dim isSaved As Boolean = mgt7Bll.Insert(exceptionObj, companyId)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Numbers the fields in tag order from field1 to field12, so a node with all twelve tags
    ''' yields twelve items. An absent tag is skipped without shifting the numbers of the others: a
    ''' node missing SecurityType still puts SecurityNumber in field3.
    ''' </summary>
    Private Function GetSharesBoughtChilds(ByVal XMLRow As System.Xml.XmlNode) As List(Of EntityBaseNew)
        Dim childs As New List(Of EntityBaseNew)
        If XMLRow("ShareTransferNumberinbatch") IsNot Nothing Then
            childs.Add(CreateSharesBoughtItem("field1", ea.aazp(XMLRow("ShareTransferNumberinbatch").InnerText)))
        End If
        If XMLRow("SecurityType") IsNot Nothing Then
            childs.Add(CreateSharesBoughtItem("field2", ea.aazp(XMLRow("SecurityType").InnerText)))
        End If
        If XMLRow("SecurityNumber") IsNot Nothing Then
            childs.Add(CreateSharesBoughtItem("field3", ea.aazp(XMLRow("SecurityNumber").InnerText)))
        End If
        If XMLRow("BatchofSecurities") IsNot Nothing Then
            childs.Add(CreateSharesBoughtItem("field4", ea.aazp(XMLRow("BatchofSecurities").InnerText)))
        End If
        If XMLRow("CorporateCINorFCGPIN") IsNot Nothing Then
            childs.Add(CreateSharesBoughtItem("field5", ea.aazp(XMLRow("CorporateCINorFCGPIN").InnerText)))
        End If
        If XMLRow("NamePanofTransferor") IsNot Nothing Then
            childs.Add(CreateSharesBoughtItem("field6", ea.aazp(XMLRow("NamePanofTransferor").InnerText)))
        End If
        If XMLRow("NamePANnumberoftransferee") IsNot Nothing Then
            childs.Add(CreateSharesBoughtItem("field7", ea.aazp(XMLRow("NamePANnumberoftransferee").InnerText)))
        End If
        If XMLRow("TransfereeMiddleName") IsNot Nothing Then
            childs.Add(CreateSharesBoughtItem("field8", ea.aazp(XMLRow("TransfereeMiddleName").InnerText)))
        End If
        If XMLRow("TransfereeFirstName") IsNot Nothing Then
            childs.Add(CreateSharesBoughtItem("field9", ea.aazp(XMLRow("TransfereeFirstName").InnerText)))
        End If
        If XMLRow("TransfereeLastName") IsNot Nothing Then
            childs.Add(CreateSharesBoughtItem("field10", ea.aazp(XMLRow("TransfereeLastName").InnerText)))
        End If
        If XMLRow("TransferorFirstName") IsNot Nothing Then
            childs.Add(CreateSharesBoughtItem("field11", ea.aazp(XMLRow("TransferorFirstName").InnerText)))
        End If
        If XMLRow("TransferorMiddleName") IsNot Nothing Then
            childs.Add(CreateSharesBoughtItem("field12", ea.aazp(XMLRow("TransferorMiddleName").InnerText)))
        End If
        Return childs
    End Function
    ''' <summary>
    ''' Id -51 and FlagC1 dv.aava.aaam mark these as bought-back items, matching the Type set in
    ''' ImportSharesBoughtBack.
    ''' </summary>
    Private Function CreateSharesBoughtItem(ByVal tagid As String, ByVal DataInput As String) As FormMGT7
        Dim item As New FormMGT7
        item.Id = -51
        item.DataInput = DataInput
        item.TagId = tagid
        item.Fyear = fYear
        item.FlagC1 = dv.aava.aaam
        Return item
    End Function
    ''' <summary>
    ''' Loads the mapping rows that ImportFormFields walks, for fYear, and the general MGT7 data for
    ''' fYear and companyId. Both use the field values at call time.
    ''' </summary>
    Private Sub LoadImportMgt7Data()
        Dim companyMasterBll As New W23ACBLL.CompanyMaster
        dsImportMgt7 = companyMasterBll.GetData_Import_FormMGT7(fYear)
        companyMasterBll = Nothing
        Dim xmlDataBll As New W23ACBLL.XMLdata_BLL
        dsMgt7General = xmlDataBll.GetData_FormMGT7_Gen(fYear, companyId)
        xmlDataBll = Nothing
    End Sub
    ''' <summary>
    ''' Takes the first four characters of the named tag's text as the year and subtracts one, then
    ''' sets prevYear one lower still. Text starting 2021 gives fYear 2020 and prevYear 2019. When
    ''' the tag is missing, both fields keep their values.
    ''' </summary>
    Private Sub SetFinancialYear(ByVal tagnm As String)
        Dim nodes As XmlNodeList = xmlCompany.GetElementsByTagName(tagnm)
        If nodes.Count > 0 Then
            fYear = ea.vxv(ea.aazp(nodes.Item(0).InnerText).Substring(0, 4), dv.aava.aaak) - 1
            prevYear = fYear - 1
        End If
    End Sub

    ''' <summary>
    ''' Adds two general-info entries flagged abr: the CativeCompany value, and the ApplIdDate value
    ''' stored under the name CApplIdDate, both with plus signs removed. Both go in one Insert. Any
    ''' exception, including one from Insert, is swallowed, so a failure here does not stop the rest
    ''' of the chain.
    ''' </summary>
    Private Sub ImportGeneralInfo()
        Try
            generalInfoBll = New W23ACBLL.GeneralInfo_BLL
            generalInfoBll.Data_GeneralInfo.Data = GetTagValueWithoutPlus("CativeCompany")
            generalInfoBll.Data_GeneralInfo.Fyear = fYear
            generalInfoBll.Data_GeneralInfo.Elementname = "CativeCompany"
            generalInfoBll.Data_GeneralInfo.FlagC1 = "abr"
            generalInfoBll.AddGeneralInfo()
            generalInfoBll.Data_GeneralInfo.Data = GetTagValueWithoutPlus("ApplIdDate")
            generalInfoBll.Data_GeneralInfo.Fyear = fYear
            generalInfoBll.Data_GeneralInfo.Elementname = "CApplIdDate"
            generalInfoBll.Data_GeneralInfo.FlagC1 = "abr"
            generalInfoBll.AddGeneralInfo()
            Dim isSaved As Boolean = generalInfoBll.Insert(companyId, exceptionObj)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies tag values into two stores using the mapping rows in Tbl_Holiday. Both passes walk
    ''' every row sorted by FlagN8, and only rows whose ParaName is Comapny name are used. Rows with
    ''' FlagN8 0 go to both passes, 1 only to the general-info pass, and 2 only to the form pass.
    ''' </summary>
    Private Sub ImportFormFields()
        Dim fieldCount As Integer = 0
        If dsImportMgt7 IsNot Nothing Then
            If dsImportMgt7.Tables("Tbl_Holiday") IsNot Nothing Then
                ' The first pass runs only if some row has FlagN1 MGTform. Once it runs, it
                ' considers every row of the table, not just those rows.
                Dim rows() As DataRow = dsImportMgt7.Tables("Tbl_Holiday").Select("FlagN1='MGTform'", "FlagN8 ASC")
                Dim generalRow As DataRow
                Dim formRow As DataRow
                If rows.Length > 0 Then
                    generalInfoBll = New W23ACBLL.GeneralInfo_BLL
                    Dim allRows() As DataRow = dsImportMgt7.Tables("Tbl_Holiday").Select("", "FlagN8 ASC")
                    For i As Integer = 0 To allRows.Length - 1 Step 1
                        generalRow = allRows(i)
                        ' FlagC2 picks the conversion: 1 strips plus signs, 2 turns a status text
                        ' into a code, and anything else stores the text as read. With FlagC2 of
                        ' 2, Nil gives 0, Active 1, Under Process of Striking Off 2, and any other
                        ' value, including a missing tag, gives 3.
                        If ea.vxv(generalRow("ParaName"), dv.vqe.zsw) = "Comapny name" And (ea.vxv(generalRow("FlagN8"), dv.aava.aaak) = 0 Or ea.vxv(generalRow("FlagN8"), dv.aava.aaak) = 1) Then
                            If ea.aazp(generalRow("FlagC2")) = 1 Then
                                generalInfoBll.Data_GeneralInfo.Data = GetTagValueWithoutPlus(ea.aazp(generalRow("Data")))
                            ElseIf ea.aazp(generalRow("FlagC2")) = 2 Then
                                If GetTagValue(ea.aazp(generalRow("Data"))) = "Nil" Then
                                    generalInfoBll.Data_GeneralInfo.Data = 0
                                ElseIf GetTagValue(ea.aazp(generalRow("Data"))) = "Active" Then
                                    generalInfoBll.Data_GeneralInfo.Data = 1
                                ElseIf GetTagValue(ea.aazp(generalRow("Data"))) = "Under Process of Striking Off" Then
                                    generalInfoBll.Data_GeneralInfo.Data = 2
                                Else
                                    generalInfoBll.Data_GeneralInfo.Data = 3
                                End If
                            Else
                                generalInfoBll.Data_GeneralInfo.Data = GetTagValue(ea.aazp(generalRow("Data")))
                            End If
                            ' The stored element name comes from the row's Name column, not from
                            ' the XML tag that was read.
                            generalInfoBll.Data_GeneralInfo.Elementname = ea.aazp(generalRow("Name"))
                            generalInfoBll.Data_GeneralInfo.Fyear = fYear
                            generalInfoBll.Data_GeneralInfo.FlagC1 = "MGTb_form"
                            generalInfoBll.AddGeneralInfo()
                            fieldCount = fieldCount + 1
                        End If
                    Next

                    ' InsertMGT is called only when at least one row matched this pass.
                    If fieldCount > 0 Then
                        Dim isSaved As Boolean = generalInfoBll.InsertMGT(companyId, exceptionObj)
                    End If

                End If
                fieldCount = 0
                ' The second pass is gated the same way, by FlagN1 MGTab_form, and writes through
                ' mgt7Bll.DataFormMGT7 with the row's Name as the tag id.
                rows = dsImportMgt7.Tables("Tbl_Holiday").Select("FlagN1='MGTab_form'", "FlagN8 ASC")
                If rows.Length > 0 Then
                    mgt7Bll = New W23ACBLL.MGT7
                    Dim allRows() As DataRow = dsImportMgt7.Tables("Tbl_Holiday").Select("", "FlagN8 ASC")
                    For i As Integer = 0 To allRows.Length - 1 Step 1
                        formRow = allRows(i)
                        If ea.vxv(formRow("ParaName"), dv.vqe.zsw) = "Comapny name" And (ea.vxv(formRow("FlagN8"), dv.aava.aaak) = 0 Or ea.vxv(formRow("FlagN8"), dv.aava.aaak) = 2) Then
                            If ea.aazp(formRow("FlagC2")) = 1 Then
                                mgt7Bll.DataFormMGT7.DataInput = GetTagValueWithoutPlus(ea.aazp(formRow("Data")))
                            ElseIf ea.aazp(formRow("FlagC2")) = 2 Then
                                ' In this pass the code 0 comes from the text 203 rather than Nil,
                                ' so Nil falls through to 3 here. Active, Under Process of
                                ' Striking Off and the fallback give the same codes as in the
                                ' first pass.
                                If GetTagValue(ea.aazp(formRow("Data"))) = "203" Then
                                    mgt7Bll.DataFormMGT7.DataInput = 0
                                ElseIf GetTagValue(ea.aazp(formRow("Data"))) = "Active" Then
                                    mgt7Bll.DataFormMGT7.DataInput = 1
                                ElseIf GetTagValue(ea.aazp(formRow("Data"))) = "Under Process of Striking Off" Then
                                    mgt7Bll.DataFormMGT7.DataInput = 2
                                Else
                                    mgt7Bll.DataFormMGT7.DataInput = 3
                                End If
                            Else
                                mgt7Bll.DataFormMGT7.DataInput = GetTagValue(ea.aazp(formRow("Data")))
                            End If
                            mgt7Bll.DataFormMGT7.TagId = ea.aazp(formRow("Name"))
                            mgt7Bll.DataFormMGT7.Fyear = fYear
                            mgt7Bll.AddDataFormMGT7()
                        End If
                        ' fieldCount grows for every row walked, matched or not. The Insert below
                        ' therefore runs whenever the table has any rows at all.
                        fieldCount = fieldCount + 1
                    Next
                    If fieldCount > 0 Then
                        Dim isSaved As Boolean = mgt7Bll.Insert(exceptionObj, companyId)
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Searches every table of dsCompanyDetails except BalanceSheet for a row whose tnm_CompanyCIN
    ''' equals the given text. The name of the first matching table is converted to Integer and
    ''' returned as the company id. With no match or no DataSet, the dv.aavc.aaak default is
    ''' returned.
    ''' </summary>
    Private Function GetCompanyIdByCIN(ByVal CIN As String) As Integer
        Dim foundId As Integer = dv.aavc.aaak
        If dsCompanyDetails IsNot Nothing Then
            For Each Dt As DataTable In dsCompanyDetails.Tables
                If Dt.TableName <> "BalanceSheet" AndAlso Dt.Columns.Contains("tnm_CompanyCIN") Then
                    Dim rows() As DataRow = Dt.Select("tnm_CompanyCIN='" & CIN & "'")
                    If rows.Length > 0 Then
                        foundId = Dt.TableName
                        Exit For
                    End If
                End If
            Next
        End If
        Return foundId
    End Function
    ''' <summary>
    ''' Fetches PDF generation data for the bill number, fYear and companyId into dsPdfGeneration,
    ''' replacing anything loaded before.
    ''' </summary>
    Private Sub LoadPdfGenerationData(ByVal billno As String)
        Dim presentationBll As New W23ACBLL.Presentation_BLL
        dsPdfGeneration = presentationBll.GetdataPDFGeneration(billno, fYear, companyId)
        presentationBll = Nothing
    End Sub
    ''' <summary>
    ''' Returns the text of the first element with this tag name anywhere in xmlCompany, or an empty
    ''' string when there is none. So a missing tag fails the View and Yes comparisons the callers
    ''' make.
    ''' </summary>
    Private Function GetTagValue(ByVal ColumnName As String) As String
        Dim value As String = ""
        Dim nodes As XmlNodeList = xmlCompany.GetElementsByTagName(ColumnName)
        If nodes.Count > 0 Then
            value = ea.aazp(nodes.Item(0).InnerText)
        End If
        Return value
    End Function
    ''' <summary>
    ''' Same first-match lookup, with every plus sign removed. It is used for dates and general-info
    ''' values.
    ''' </summary>
    Private Function GetTagValueWithoutPlus(ByVal ColumnName As String) As String
        Dim value As String = ""
        Dim nodes As XmlNodeList = xmlCompany.GetElementsByTagName(ColumnName)
        If nodes.Count > 0 Then
            value = ea.aazp(nodes.Item(0).InnerText).Replace("+", "")
        End If
        Return value
    End Function
    ''' <summary>
    ''' Same first-match lookup, with every round bracket removed.
    ''' </summary>
    Private Function GetTagValueWithoutBrackets(ByVal ColumnName As String) As String
        Dim value As String = ""
        Dim nodes As XmlNodeList = xmlCompany.GetElementsByTagName(ColumnName)
        If nodes.Count > 0 Then
            value = ea.aazp(nodes.Item(0).InnerText).Replace("(", "").Replace(")", "")
        End If
        Return value
    End Function

    ''' <summary>
    ''' Returns the Id of every tbl_TagMaster row, in table order, whose FlagN8 starts with the
    ''' trimmed ea.aazw value of the element name and whose Fyear equals YYear. The LIKE pattern is
    ''' a prefix match, so several elements can match one name. The list is empty when dsTagMaster
    ''' or its table is missing.
    ''' </summary>
    Public Function GetTagDataRecordId(ByVal elementname As String, ByVal YYear As Integer, ByVal prvYearIndicator As Integer) As ArrayList
        Dim recordIds As New ArrayList
        If dsTagMaster IsNot Nothing Then
            If dsTagMaster.Tables("tbl_TagMaster") IsNot Nothing Then
                Dim rows() As DataRow = dsTagMaster.Tables("tbl_TagMaster").Select("FlagN8 like '" & ea.aazw(elementname).Trim & "%' and Fyear=" & YYear)
                Dim row As DataRow
                For Each row In rows
                    recordIds.Add(row("Id"))
                Next
            End If
        End If
        Return recordIds
    End Function
    ''' <summary>
    ''' Loads mst_designation, the table GetDesignationId searches.
    ''' </summary>
    Private Sub LoadDesignations()
        Dim designationBll As New W23ACBLL.DesignationMaster
        dsDesignation = designationBll.GetDesigList
        designationBll = Nothing
    End Sub
    Private Sub LoadCompanyDetails()
        Dim companyMasterBll As New W23ACBLL.CompanyMaster
        dsCompanyDetails = companyMasterBll.GetDataCompanyDetails

        companyMasterBll = Nothing
    End Sub
    ''' <summary>
    ''' Returns the DesigId of the first mst_designation row whose DesigName starts with the given
    ''' text. When nothing matches or the table is missing, it returns 1. Because the match is a
    ''' prefix, a short text can hit a longer designation that happens to come first.
    ''' </summary>
    Private Function GetDesignationId(ByVal Desig As String) As Integer
        Dim designationId As Integer = 1
        If dsDesignation IsNot Nothing Then
            If dsDesignation.Tables("mst_designation") IsNot Nothing Then
                Dim rows() As DataRow = dsDesignation.Tables("mst_designation").Select("DesigName like '" & Desig & "%'")
                If rows.Length > 0 Then
                    designationId = ea.vxv(rows(0).Item("DesigId"), dv.aava.aaak)
                End If
            End If
        End If
        Return designationId
    End Function
    ''' <summary>
    ''' Creates the company only when the CIN tag is not blank and the CompanyPrefill registry
    ''' lookup returns the same CIN with a company name. Otherwise msg gets the not-found text and
    ''' nothing is added. The list, login, master and both address entries are added first and
    ''' written by one Insert; if it fails, msg gets the database error. When the CIN tag is blank,
    ''' msg is left as it was.
    ''' </summary>
    Private Function CreateCompany(ByRef msg As String) As Boolean
        Dim isCreated As Boolean = False
        If GetTagValue("tnm_CompanyCIN").Trim.Length > 0 Then
            Dim prefill As New CompanyPrefill
            companyBll = New W23ACBLL.CompanyMaster
            ' The CIN is trimmed and upper-cased for the registry lookup. The value stored on the
            ' master entry further down is the tag text as read.
            companyBll.Data_CompanyMaster.CompanyCIN = GetTagValue("tnm_CompanyCIN").Trim.ToUpper
            Dim details As Cls_ComPrefil = prefill.GetComDetails(companyBll.Data_CompanyMaster.CompanyCIN)
            companyId = dv.aavc.aakb
            ' Only the tag side is upper-cased. The registry CIN is compared exactly as returned.
            If companyBll.Data_CompanyMaster.CompanyCIN.ToUpper = details.CIN Then
                If details.Company_Name IsNot Nothing Then
                    exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                    ' Both the display name and the company name come from tnm_CompanyDisName in
                    ' the file, not from the registry record.
                    companyBll.Data_CompanyList.DisplayName = GetTagValue("tnm_CompanyDisName")
                    companyBll.Data_CompanyList.CompanyName = GetTagValue("tnm_CompanyDisName")
                    companyBll.AddCompanyList()
                    companyBll.Data_Login.LoginName = "RDadmin"
                    companyBll.Data_Login.LoginPassword = "RDadmin"
                    companyBll.AddLogin()
                    companyBll.Data_CompanyMaster.CompanyCIN = GetTagValue("tnm_CompanyCIN")
                    companyBll.Data_CompanyMaster.FlagC1 = GetTagValue("TypeOfIssuer")
                    companyBll.Data_CompanyMaster.FlagN1 = dv.aavc.aaao
                    ' Authorised capital and member count come from the registry record, not from
                    ' the XML. Val turns text that does not start with a number into 0.
                    companyBll.Data_CompanyMaster.Auth_capital = Val(details.Authorised_Capital)
                    companyBll.Data_CompanyMaster.NoOfMembr = CInt(Val(details.Number_of_Members))
                    companyBll.Data_CompanyMaster.TypeOfcomppany = dv.vqh.zqu
                    ' Economic_Activity is stored twice, in FlagC9 and in Subcatofcomp.
                    companyBll.Data_CompanyMaster.FlagC9 = GetTagValue("Economic_Activity")
                    companyBll.Data_CompanyMaster.Statepurofcomp = GetTagValue("State")
                    companyBll.Data_CompanyMaster.Subcatofcomp = GetTagValue("Economic_Activity")
                    ' Only a registry sub-category of exactly Company limited by shares, after
                    ' trimming, gives TypeOfComp 1. Any other sub-category gives 0.
                    If details.Company_SubCategory.Trim = "Company limited by shares" Then
                        companyBll.Data_CompanyMaster.TypeOfComp = 1
                    Else
                        companyBll.Data_CompanyMaster.TypeOfComp = 0
                    End If
                    If GetTagValue("ROCCodeDETAILS") = "View" Then
                        companyBll.Data_CompanyMaster.FlagN12 = dv.vss.aaab
                    ElseIf GetTagValue("ROCCodeDETAILS") = "Active" Then
                        companyBll.Data_CompanyMaster.FlagN12 = dv.vss.aaaa
                    End If
                    companyBll.Data_CompanyMaster.FlagN2 = dv.aavc.aaak
                    ' The registry ROC code is turned into a ROC name through dsRocMaster, so
                    ' LoadRocMaster must have run. An unknown code stores empty text.
                    companyBll.Data_CompanyMaster.FlagC8 = GetRocName(details.ROCCode.Trim)
                    'Storing LastAgmDate
                    Dim lastAgmDate As Double = 0
                    Double.TryParse(GetTagValueWithoutPlus("LastAgmDate"), lastAgmDate)
                    companyBll.Data_CompanyMaster.FlagN15 = lastAgmDate
                    ' The subsidiary count is taken again here. A positive count gives FlagN5
                    ' dv.aavc.aaam, otherwise dv.aavc.aaan, and the count itself is stored as
                    ' SubsdiaryTotNo.
                    Dim subsidiaryCount As Integer = GetSubsidiaryCount()
                    If subsidiaryCount > 0 Then
                        companyBll.Data_CompanyMaster.FlagN5 = dv.aavc.aaam
                    Else
                        companyBll.Data_CompanyMaster.FlagN5 = dv.aavc.aaan
                    End If
                    companyBll.Data_CompanyMaster.FlagN9 = dv.vss.aaaa
                    companyBll.Data_CompanyMaster.SubsdiaryTotNo = subsidiaryCount
                    companyBll.AddCompanyMaster()
                    ' Address lines, city and pin come from the registry. Phone, the
                    ' registered-office text and e-mail come from the file.
                    companyBll.Data_AddressReg.Line1 = details.AddLine1.Trim
                    companyBll.Data_AddressReg.Line2 = details.AddLine2.Trim
                    companyBll.Data_AddressReg.City = details.CIty.Trim
                    companyBll.Data_AddressReg.Pin = details.PinCode.Trim
                    companyBll.Data_AddressReg.Phone = GetTagValue("PhoneNumber")
                    companyBll.Data_AddressReg.FlagC2 = GetTagValue("RegisterofficeAdd")
                    companyBll.Data_AddressReg.email = GetTagValue("EnitiyMailid")
                    Dim countryId As Integer
                    Dim stateId As Integer = dv.dza.aaag
                    countryId = dv.dza.aaag
                    ' State and country ids are looked up from the registry text. When the country
                    ' id equals dv.aavc.aaak, the state id is stored. For any other country, the
                    ' state goes in as text through StateDetail and StateId gets dv.aavc.aaak.
                    stateId = dv.aazb(ea.aazp(details.State))
                    countryId = dv.aayy(ea.aazp(details.Country))
                    If countryId = dv.aavc.aaak Then
                        companyBll.Data_AddressReg.StateId = stateId
                        companyBll.Data_AddressReg.CountryID = countryId
                    Else
                        companyBll.Data_AddressReg.StateId = dv.aavc.aaak
                        companyBll.Data_AddressReg.StateDetail = dv.vpd(ea.aazp(details.State))
                        companyBll.Data_AddressReg.CountryID = countryId
                    End If
                    companyBll.AddRegisterofficeAdd()
                    companyBll.Data_Addresscorp.email = GetTagValue("EnitiyMailid")
                    ' The corporate address entry gets only the e-mail, the same file value used
                    ' for the registered office.
                    companyBll.AddCorporateofficeAdd()
                    ' A single Insert writes every entry added above. On failure, msg carries the
                    ' exception object's database error text back to the caller.
                    If companyBll.Insert(exceptionObj, companyId) Then
                        isCreated = dv.aavc.aaam
                    Else
                        msg = exceptionObj.DatabaseError.ToString
                    End If
                Else
                    msg = "This CIN no company does not found in database"
                End If
            Else
                msg = "This CIN no company does not found in database"
            End If
        End If
        Return isCreated
    End Function
    ''' <summary>
    ''' Counts PrincipalPlDetailsgrp elements whose NaturePrincipalPlace text is Subsidary, spelled
    ''' as in the file. Counting happens only when an ExistDetails element exists at all. Each match
    ''' adds one, so groups marked Subsidary, Holding and Subsidary add 2.
    ''' </summary>
    Private Function GetSubsidiaryCount() As Integer
        Dim subsidiaryCount As Integer = dv.aavc.aaak
        Dim existNodes As XmlNodeList = xmlCompany.GetElementsByTagName("ExistDetails")
        If existNodes.Count > 0 Then
            Dim placeNodes As XmlNodeList = xmlCompany.GetElementsByTagName("PrincipalPlDetailsgrp")
            For Each place As XmlNode In placeNodes
                If ea.aazp(place("NaturePrincipalPlace").InnerText) = "Subsidary" Then
                    subsidiaryCount = subsidiaryCount + 1
                End If
            Next
        End If
        Return subsidiaryCount
    End Function
    ''' <summary>
    ''' Looks up ROCName for an exact ROCCode in tbl_Roc_master. Returns empty text when the code or
    ''' the table is missing.
    ''' </summary>
    Private Function GetRocName(ByVal desig As String) As String
        Dim rocName As String = ""
        If dsRocMaster IsNot Nothing Then
            If dsRocMaster.Tables("tbl_Roc_master") IsNot Nothing Then
                Dim rows() As DataRow = dsRocMaster.Tables("tbl_Roc_master").Select("ROCCode='" & desig & "'")
                If rows.Length > 0 Then
                    rocName = ea.aazp(rows(0).Item("ROCName"))
                End If
            End If
        End If
        Return rocName
    End Function
    ''' <summary>
    ''' Adds one holding entry per PrincipalPlDetailsgrp, whatever its nature, with its CIN, company
    ''' name, nature code from GetHoldingType and business list. The subsidiary groups are included,
    ''' so ImportSubsidiaries writes them a second time to its own store. Only children that exist
    ''' are assigned, and this loop does not clear the entry between groups.
    ''' </summary>
    Private Sub ImportHoldingCompanies()
        If Val(GetTagValue("ExistDetails")) > 0 Then
            Dim placeNodes As XmlNodeList = xmlCompany.GetElementsByTagName("PrincipalPlDetailsgrp")
            If placeNodes.Count > 0 Then
                generalInfoBll = New W23ACBLL.GeneralInfo_BLL
                exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                generalInfoBll = New W23ACBLL.GeneralInfo_BLL
                For Each node As XmlNode In placeNodes
                    generalInfoBll.data_Holiday.Fyear = fYear
                    If node("PrincipalPlacecin") IsNot Nothing Then
                        generalInfoBll.data_Holiday.CIN = ea.aazp(node("PrincipalPlacecin").InnerText)
                    End If
                    If node("NPNameofthecompany") IsNot Nothing Then
                        generalInfoBll.data_Holiday.ComName = ea.aazp(node("NPNameofthecompany").InnerText)
                    End If
                    If node("NaturePrincipalPlace") IsNot Nothing Then
                        generalInfoBll.data_Holiday.Holiding = ea.aazp(GetHoldingType(node("NaturePrincipalPlace").InnerText))
                    End If
                    If node("PrinciaplBusList") IsNot Nothing Then
                        generalInfoBll.data_Holiday.FlagN1 = ea.aazp(node("PrinciaplBusList").InnerText)
                    End If
                    generalInfoBll.AddHoliday()
                Next
                ' The InsertMGT result is not kept.
                generalInfoBll.InsertMGT(companyId, exceptionObj)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Maps the trimmed nature text to a code: Subsidary gives 1, Holding 2, Associate 3 and Joint
    ''' Venture 4. Any other text, including Subsidiary spelled with an i, gives an empty string.
    ''' </summary>
    Private Function GetHoldingType(ByVal ColumnName As String) As String
        Dim holdingType As String = ""
        Dim nature As String = ColumnName.Trim
        If nature = "Subsidary" Then
            holdingType = "1"
        ElseIf nature = "Holding" Then
            holdingType = "2"
        ElseIf nature = "Associate" Then
            holdingType = "3"
        ElseIf nature = "Joint Venture" Then
            holdingType = "4"
        End If
        Return holdingType
    End Function
    ''' <summary>
    ''' Adds one business row per child of the first CategoryPref element that has a BusCode, with
    ''' the code, its description and the turnover. TotalTurnover goes through Val, so 1500.75 is
    ''' kept and text that is not a number becomes 0. The gate reads the same element's text, which
    ''' includes its children's text run together.
    ''' </summary>
    Private Sub ImportPrincipalBusiness()
        If Val(GetTagValue("CategoryPref")) > 0 Then
            Dim businessNodes As XmlNodeList = xmlCompany.GetElementsByTagName("CategoryPref")
            If businessNodes.Count > 0 Then
                If businessNodes(0).ChildNodes.Count > 0 Then
                    exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                    generalInfoBll = New W23ACBLL.GeneralInfo_BLL
                    For Each node As XmlNode In businessNodes(0).ChildNodes
                        If node("BusCode") IsNot Nothing Then
                            generalInfoBll.data_Tbl_princpalBuss.Fyear = fYear
                            If node("BusCode") IsNot Nothing Then
                                generalInfoBll.data_Tbl_princpalBuss.MainActivityCode = ea.aazp(node("BusCode").InnerText)
                            End If
                            If node("BusDesc") IsNot Nothing Then
                                generalInfoBll.data_Tbl_princpalBuss.DescpritionCode = ea.aazp(node("BusDesc").InnerText)
                            End If
                            If node("TurnoverTotal") IsNot Nothing Then
                                generalInfoBll.data_Tbl_princpalBuss.TotalTurnover = Val(node("TurnoverTotal").InnerText)
                            End If
                            generalInfoBll.AddBusiness()
                        End If
                    Next
                    Dim isSaved As Boolean = generalInfoBll.InsertMGT(companyId, exceptionObj)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds one debenture-transfer entry per child of the first TransferDebGrp element. The
    ''' transfer-type text is kept in FlagC1, and four known texts are turned into the codes DC, CA,
    ''' GF and TE. A match must be exact, including the trailing comma of the first text. Any other
    ''' text leaves TransferType unassigned by this loop.
    ''' </summary>
    Private Sub ImportDebentureTransfer()
        Dim transferNodes As XmlNodeList = xmlCompany.GetElementsByTagName("TransferDebGrp")
        If transferNodes.Count > 0 Then
            If transferNodes(0).ChildNodes.Count > 0 Then
                exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                mgt7Bll = New W23ACBLL.MGT7
                For Each node As XmlNode In transferNodes(0).ChildNodes
                    If node("TransferDebDate") IsNot Nothing Then
                        ' Transfer dates are stored as text, with plus signs removed.
                        mgt7Bll.DataDebentureTransfer.Regdate = ea.aazp(node("TransferDebDate").InnerText).Replace("+", "")
                    End If
                    If node("TransferDebtype") IsNot Nothing Then
                        mgt7Bll.DataDebentureTransfer.FlagC1 = ea.aazp(node("TransferDebtype").InnerText)
                    End If
                    If mgt7Bll.DataDebentureTransfer.FlagC1 = "Earlier convertible debentures now stand transferred to equity in accordance with the terms of issue of convertible debentures," = True Then
                        mgt7Bll.DataDebentureTransfer.TransferType = "DC"
                    ElseIf mgt7Bll.DataDebentureTransfer.FlagC1 = "Compulsory acquisition of shares by FEPB/RBI" = True Then
                        mgt7Bll.DataDebentureTransfer.TransferType = "CA"
                    ElseIf mgt7Bll.DataDebentureTransfer.FlagC1 = "Gift of securities" = True Then
                        mgt7Bll.DataDebentureTransfer.TransferType = "GF"
                    ElseIf mgt7Bll.DataDebentureTransfer.FlagC1 = "Test" = True Then
                        mgt7Bll.DataDebentureTransfer.TransferType = "TE"
                    End If
                    If node("NumberofSec") IsNot Nothing Then
                        mgt7Bll.DataDebentureTransfer.Numofshare = ea.aazp(node("NumberofSec").InnerText)
                    End If
                    If node("Amount") IsNot Nothing Then
                        mgt7Bll.DataDebentureTransfer.Amount = ea.aazp(node("Amount").InnerText)
                    End If
                    If node("LedgerFoliofTransferor") IsNot Nothing Then
                        mgt7Bll.DataDebentureTransfer.LedgerfolioTransferor = ea.aazp(node("LedgerFoliofTransferor").InnerText)
                    End If
                    If node("TransferorLastnamepanCin") IsNot Nothing Then
                        mgt7Bll.DataDebentureTransfer.TranferoeLName = ea.aazp(node("TransferorLastnamepanCin").InnerText)
                    End If
                    If node("TransferorFtnamepancin") IsNot Nothing Then
                        mgt7Bll.DataDebentureTransfer.TranferoeFName = ea.aazp(node("TransferorFtnamepancin").InnerText)
                    End If
                    If node("TransfereeMnamepan") IsNot Nothing Then
                        mgt7Bll.DataDebentureTransfer.TranferoeMName = ea.aazp(node("TransfereeMnamepan").InnerText)
                    End If
                    If node("TransfereeFtnamepan") IsNot Nothing Then
                        mgt7Bll.DataDebentureTransfer.TransfereeFName = ea.aazp(node("TransfereeFtnamepan").InnerText)
                    End If
                    If node("TransfereeMnameCorpcin") IsNot Nothing Then
                        mgt7Bll.DataDebentureTransfer.TransfereeMName = ea.aazp(node("TransfereeMnameCorpcin").InnerText)
                    End If
                    If node("TransfereeLnamepan") IsNot Nothing Then
                        mgt7Bll.DataDebentureTransfer.TransfereeLName = ea.aazp(node("TransfereeLnamepan").InnerText)
                    End If
                    mgt7Bll.DataDebentureTransfer.FlagN1 = fYear
                    mgt7Bll.AddDebentureTransfer()
                Next
                mgt7Bll.Insert(exceptionObj, companyId)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlike most importers, this walks every TransSecurity element rather than the children of
    ''' the first one. It skips empty elements and calls Insert only if at least one row was added.
    ''' The counter and index are Int16, so more than 32767 elements would overflow them.
    ''' </summary>
    Private Sub ImportSecurityHolders()
        Dim securityNodes As XmlNodeList = xmlCompany.GetElementsByTagName("TransSecurity")
        If securityNodes.Count > 0 Then
            Dim addedCount As Int16 = 0
            exceptionObj = BrasatiaException.BrasatiaException.getNewObject
            mgt7Bll = New W23ACBLL.MGT7
            For index As Int16 = 0 To securityNodes.Count - 1 Step 1
                If securityNodes(index).ChildNodes.Count > 0 Then
                    Dim node As XmlNode = securityNodes(index)
                    If node("NamePANnumberoftransferee") IsNot Nothing Then
                        mgt7Bll.DataFormMGT7_FIIdtl.Inve_Name = ea.aazp(node("NamePANnumberoftransferee").InnerText)
                    End If
                    If node("Address") IsNot Nothing Then
                        mgt7Bll.DataFormMGT7_FIIdtl.Address = ea.aazp(node("Address").InnerText)
                    End If
                    If node("DateofIncrop") IsNot Nothing Then
                        mgt7Bll.DataFormMGT7_FIIdtl.DateOfIncrop = ea.aazp(node("DateofIncrop").InnerText).Replace("+", "")
                    End If
                    If node("CountryofIncrop") IsNot Nothing Then
                        mgt7Bll.DataFormMGT7_FIIdtl.CountryofIncrop = ea.aazp(node("CountryofIncrop").InnerText)
                    End If
                    If node("NoofSecuritiesheld") IsNot Nothing Then
                        mgt7Bll.DataFormMGT7_FIIdtl.Noofshare = ea.aazp(node("NoofSecuritiesheld").InnerText)
                    End If
                    If node("PercentSechold") IsNot Nothing Then
                        mgt7Bll.DataFormMGT7_FIIdtl.Persentofshare = ea.aazp(node("PercentSechold").InnerText)
                    End If
                    mgt7Bll.DataFormMGT7_FIIdtl.Fyear = fYear
                    mgt7Bll.AddDataFormMGT7_FIIdtl()
                    addedCount = addedCount + 1
                End If
            Next
            If addedCount > 0 Then
                Dim isSaved As Boolean = mgt7Bll.Insert(exceptionObj, companyId)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds one security entry per child of the first SecurityInGrp that has a SecurityTypeField.
    ''' NominalValue and TPUPValue go through Val, while the other amounts are stored as text.
    ''' Children without the type field are skipped entirely.
    ''' </summary>
    Private Sub ImportSecurities()
        Dim securityNodes As XmlNodeList = xmlCompany.GetElementsByTagName("SecurityInGrp")
        If securityNodes.Count > 0 Then
            If securityNodes(0).ChildNodes.Count > 0 Then
                exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                mgt7Bll = New W23ACBLL.MGT7
                For Each node As XmlNode In securityNodes(0).ChildNodes
                    If node("SecurityTypeField") IsNot Nothing Then
                        mgt7Bll.DataSecuDetailMGT7.Fyear = fYear
                        mgt7Bll.DataSecuDetailMGT7.Type = ea.aazp(node("SecurityTypeField").InnerText)
                        If node("SecurityNumber") IsNot Nothing Then
                            mgt7Bll.DataSecuDetailMGT7.SecurityNumber = ea.aazp(node("SecurityNumber").InnerText)
                        End If
                        If node("NominalValue") IsNot Nothing Then
                            mgt7Bll.DataSecuDetailMGT7.NominalValue = Val(node("NominalValue").InnerText)
                        End If
                        If node("TotalNVpashares") IsNot Nothing Then
                            mgt7Bll.DataSecuDetailMGT7.TotNominalValue = ea.aazp(node("TotalNVpashares").InnerText)
                        End If
                        If node("PaidUpValue") IsNot Nothing Then
                            mgt7Bll.DataSecuDetailMGT7.PaidUpvalue = ea.aazp(node("PaidUpValue").InnerText)
                        End If
                        If node("TPUPValue") IsNot Nothing Then
                            mgt7Bll.DataSecuDetailMGT7.TotpaidUpvalue = Val(node("TPUPValue").InnerText)
                        End If
                        mgt7Bll.AddDataSecurites()
                    End If
                Next
                mgt7Bll.Insert(exceptionObj, companyId)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The group element only gates the step. The rows come from every MemberMeetingDate element
    ''' anywhere in xmlCompany. Meeting dates have plus signs removed and then go through Val, which
    ''' keeps only the leading numeric part.
    ''' </summary>
    Private Sub ImportMemberMeetings()
        Dim meetingGroups As XmlNodeList = xmlCompany.GetElementsByTagName("MemberMeetingDateGrp")
        If meetingGroups.Count > 0 Then
            exceptionObj = BrasatiaException.BrasatiaException.getNewObject
            generalInfoBll = New W23ACBLL.GeneralInfo_BLL
            Dim meetings As XmlNodeList = xmlCompany.GetElementsByTagName("MemberMeetingDate")
            For Each node As XmlNode In meetings
                generalInfoBll.data_MemberMeeting.FlagN1 = fYear
                If node("MeetingDateiAGM") IsNot Nothing Then
                    generalInfoBll.data_MemberMeeting.FlagC1 = ea.aazp(node("MeetingDateiAGM").InnerText)
                End If
                If node("DateMemberMeeting") IsNot Nothing Then
                    generalInfoBll.data_MemberMeeting.DateMemberMeeting = Val(ea.aazp(node("DateMemberMeeting").InnerText).Replace("+", ""))
                End If
                If node("TnoofMembers") IsNot Nothing Then
                    generalInfoBll.data_MemberMeeting.TotNumEntiled = Val(node("TnoofMembers").InnerText)
                End If
                If node("NoofMembershare") IsNot Nothing Then
                    generalInfoBll.data_MemberMeeting.NoMemberattend = Val(node("NoofMembershare").InnerText)
                End If
                If node("Christeengrid") IsNot Nothing Then
                    generalInfoBll.data_MemberMeeting.perShareheld = Val(node("Christeengrid").InnerText)
                End If
                generalInfoBll.AddMemberMeetiong()
            Next
            Dim isSaved As Boolean = generalInfoBll.InsertMGT(companyId, exceptionObj)
        End If
    End Sub

    ''' <summary>
    ''' For each DirectorInfo whose trimmed Din is a key of htDirectorIds, adds a KMP row with the
    ''' director id and share count. It also records the first non-blank cessation date per DIN in
    ''' htCessationDates for ImportDirectorRemuneration. Insert runs once after the loop, even if no
    ''' row matched.
    ''' </summary>
    Private Sub ImportDirectorKmp()
        Dim din As String
        Dim groups As XmlNodeList = xmlCompany.GetElementsByTagName("DirectorInfoGrp")
        If groups.Count > 0 Then
            exceptionObj = BrasatiaException.BrasatiaException.getNewObject
            additionalBll = New W23ACBLL.FormMGtAdditional_BLL
            Dim directors As XmlNodeList = xmlCompany.GetElementsByTagName("DirectorInfo")
            For Each director As XmlNode In directors
                If director("Din") IsNot Nothing Then
                    din = ea.aazp(director("Din").InnerText).Trim
                    If htDirectorIds.Contains(din) = True Then
                        additionalBll.DataKmp.Fyear = fYear
                        ' htDirectorIds maps the DIN to the key that GetDirectorId compares
                        ' against the director table.
                        additionalBll.DataKmp.DirId = GetDirectorId(htDirectorIds(din))
                        additionalBll.DataKmp.FlagC1 = ea.aazp(director("TnoofMembershare").InnerText) 'Number of Shares
                        additionalBll.AddDataFormKMP()
                        If director("DateofCessation") IsNot Nothing Then
                            If ea.aazp(director("DateofCessation").InnerText).Trim.Length > 0 Then
                                ' Only the first non-blank date per DIN is kept. A later
                                ' DirectorInfo for the same DIN does not replace it.
                                If htCessationDates.Contains(din) = False Then
                                    htCessationDates.Add(din, ea.aazp(director("DateofCessation").InnerText).Trim.Replace("+", ""))
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            additionalBll.Insert(exceptionObj, companyId)
        End If
    End Sub
    ''' <summary>
    ''' Applies one field mapping to three groups, ManagingDirectorGrp, DirectorAsWholeTimeGrp and
    ''' MgtDirectorGrp, each with its own business object and Insert. Only DINs found in
    ''' htDirectorIds are used. A pending cessation date is attached to the first row for that DIN
    ''' and removed, so a director listed in two groups gets it only once. Dates still pending
    ''' afterwards are written as cessation-only rows.
    ''' </summary>
    Private Sub ImportDirectorRemuneration()
        Dim din As String
        Dim para As XmlNodeList = xmlCompany.GetElementsByTagName("ManagingDirectorGrp")
        If para.Count > 0 Then
            exceptionObj = BrasatiaException.BrasatiaException.getNewObject
            additionalBll = New W23ACBLL.FormMGtAdditional_BLL
            For i As Integer = 0 To para.Count - 1 Step 1
                ' Elements without a Din child are skipped.
                If para(i)("Din") IsNot Nothing Then
                    din = ea.aazp(para(i)("Din").InnerText).Trim
                    If htDirectorIds.Contains(din) = True Then
                        additionalBll.DataAdd.FlagN3 = fYear
                        If para(i)("Din") IsNot Nothing Then
                            additionalBll.DataAdd.directorId = GetDirectorId(htDirectorIds(din))
                        End If
                        If para(i)("DesigDetails") IsNot Nothing Then
                            additionalBll.DataAdd.grossSalery = ea.vxv(para(i)("DesigDetails").InnerText)
                        End If
                        If para(i)("DateofBirth") IsNot Nothing Then
                            additionalBll.DataAdd.commission = ea.aazp(para(i)("DateofBirth").InnerText)
                        End If
                        If para(i)("Residence") IsNot Nothing Then
                            additionalBll.DataAdd.stockopt = ea.aazp(para(i)("Residence").InnerText)
                        End If
                        If para(i)("Nationality") IsNot Nothing Then
                            additionalBll.DataAdd.other = ea.aazp(para(i)("Nationality").InnerText)
                        End If
                        If para(i)("Typeofappointment") IsNot Nothing Then
                            additionalBll.DataAdd.totAmt = Val(para(i)("Typeofappointment").InnerText)
                        End If
                        ' Attaching and removing the date here keeps it out of the leftover pass
                        ' at the end of this method.
                        If htCessationDates.Contains(din) = True Then
                            additionalBll.DataAdd.naturechange = "Cessation"
                            additionalBll.DataAdd.dateofcess = htCessationDates(din)
                            htCessationDates.Remove(din)
                        End If
                        additionalBll.AddDataFormAddtional()
                    End If
                End If
            Next
            Dim isSaved As Boolean = additionalBll.Insert(exceptionObj, companyId)
        End If
        ' Second group, with the same mapping as the first. A fresh business object means these
        ' rows go in a separate Insert.
        Dim noof As XmlNodeList = xmlCompany.GetElementsByTagName("DirectorAsWholeTimeGrp")
        If noof.Count > 0 Then
            exceptionObj = BrasatiaException.BrasatiaException.getNewObject
            additionalBll = New W23ACBLL.FormMGtAdditional_BLL
            For lst As Integer = 0 To noof.Count - 1 Step 1
                If noof(lst)("Din") IsNot Nothing Then
                    din = ea.aazp(noof(lst)("Din").InnerText).Trim
                    If htDirectorIds.Contains(din) = True Then
                        additionalBll.DataAdd.FlagN3 = fYear
                        If noof(lst)("Din") IsNot Nothing Then
                            additionalBll.DataAdd.directorId = GetDirectorId(htDirectorIds(din))
                        End If
                        If noof(lst)("DesigDetails") IsNot Nothing Then
                            additionalBll.DataAdd.grossSalery = ea.vxv(noof(lst)("DesigDetails").InnerText)
                        End If
                        If noof(lst)("DateofBirth") IsNot Nothing Then
                            additionalBll.DataAdd.commission = ea.aazp(noof(lst)("DateofBirth").InnerText)
                        End If
                        If noof(lst)("Residence") IsNot Nothing Then
                            additionalBll.DataAdd.stockopt = ea.aazp(noof(lst)("Residence").InnerText)
                        End If
                        If noof(lst)("Nationality") IsNot Nothing Then
                            additionalBll.DataAdd.other = ea.aazp(noof(lst)("Nationality").InnerText)
                        End If
                        If noof(lst)("Typeofappointment") IsNot Nothing Then
                            additionalBll.DataAdd.totAmt = Val(noof(lst)("Typeofappointment").InnerText)
                        End If
                        If htCessationDates.Contains(din) = True Then
                            additionalBll.DataAdd.naturechange = "Cessation"
                            additionalBll.DataAdd.dateofcess = htCessationDates(din)
                            htCessationDates.Remove(din)
                        End If
                        additionalBll.AddDataFormAddtional()
                    End If
                End If
            Next
            additionalBll.Insert(exceptionObj, companyId)
        End If
        ' Third group, again with the same mapping, a fresh business object and a separate Insert.
        Dim lafeg As XmlNodeList = xmlCompany.GetElementsByTagName("MgtDirectorGrp")
        If lafeg.Count > 0 Then
            exceptionObj = BrasatiaException.BrasatiaException.getNewObject
            additionalBll = New W23ACBLL.FormMGtAdditional_BLL
            For lcoi As Integer = 0 To lafeg.Count - 1 Step 1
                If lafeg(lcoi)("Din") IsNot Nothing Then
                    din = ea.aazp(lafeg(lcoi)("Din").InnerText).Trim
                    If htDirectorIds.Contains(din) = True Then
                        additionalBll.DataAdd.FlagN3 = fYear
                        If lafeg(lcoi)("Din") IsNot Nothing Then
                            additionalBll.DataAdd.directorId = GetDirectorId(htDirectorIds(din))
                        End If
                        If lafeg(lcoi)("DesigDetails") IsNot Nothing Then
                            additionalBll.DataAdd.grossSalery = ea.vxv(lafeg(lcoi)("DesigDetails").InnerText)
                        End If
                        If lafeg(lcoi)("DateofBirth") IsNot Nothing Then
                            additionalBll.DataAdd.commission = ea.aazp(lafeg(lcoi)("DateofBirth").InnerText)
                        End If
                        If lafeg(lcoi)("Residence") IsNot Nothing Then
                            additionalBll.DataAdd.stockopt = ea.aazp(lafeg(lcoi)("Residence").InnerText)
                        End If
                        If lafeg(lcoi)("Nationality") IsNot Nothing Then
                            additionalBll.DataAdd.other = ea.aazp(lafeg(lcoi)("Nationality").InnerText)
                        End If
                        If lafeg(lcoi)("Typeofappointment") IsNot Nothing Then
                            additionalBll.DataAdd.totAmt = Val(lafeg(lcoi)("Typeofappointment").InnerText)
                        End If
                        If htCessationDates.Contains(din) = True Then
                            additionalBll.DataAdd.naturechange = "Cessation"
                            additionalBll.DataAdd.dateofcess = htCessationDates(din)
                            htCessationDates.Remove(din)
                        End If
                        additionalBll.AddDataFormAddtional()
                    End If
                End If
            Next
            Dim isSaved As Boolean = additionalBll.Insert(exceptionObj, companyId)
        End If
        ' The leftover dates belong to DINs that had no row in any of the three groups, and each
        ' still needs a key in htDirectorIds. Insert runs only if at least one row was added. The
        ' entries are not removed, so htCessationDates still holds them after this call.
        If htCessationDates.Count > 0 Then
            Dim hasCessation As Boolean = False
            exceptionObj = BrasatiaException.BrasatiaException.getNewObject
            additionalBll = New W23ACBLL.FormMGtAdditional_BLL
            ' The keys are only read in this loop. Removing entries here would invalidate the
            ' Hashtable enumerator.
            For Each key As String In htCessationDates.Keys
                If htDirectorIds.Contains(key) = True Then
                    additionalBll.DataAdd.FlagN3 = fYear
                    additionalBll.DataAdd.directorId = GetDirectorId(htDirectorIds(key))
                    additionalBll.DataAdd.naturechange = "Cessation"
                    additionalBll.DataAdd.dateofcess = htCessationDates(key)
                    additionalBll.AddDataFormAddtional()
                    hasCessation = True
                End If
            Next
            If hasCessation = True Then
                additionalBll.Insert(exceptionObj, companyId)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finds the first DirectorInfo whose trimmed Din equals the given DIN. If its cessation date
    ''' is non-blank after plus signs are removed, it sets anoinres to Cessation, sets dofcess to
    ''' that date and returns True. It also replaces additionalBll and exceptionObj, so calling it
    ''' between another step's Add and Insert would drop that step's pending rows.
    ''' </summary>
    Private Function GetCessationDetails(ByVal din As String, ByRef anoinres As String, ByRef dofcess As String) As Boolean
        Dim isCeased As Boolean = False
        Dim groups As XmlNodeList = xmlCompany.GetElementsByTagName("DirectorInfoGrp")
        If groups.Count > 0 Then
            exceptionObj = BrasatiaException.BrasatiaException.getNewObject
            additionalBll = New W23ACBLL.FormMGtAdditional_BLL
            Dim directors As XmlNodeList = xmlCompany.GetElementsByTagName("DirectorInfo")
            For Each director As XmlNode In directors
                If director("Din") IsNot Nothing Then
                    If ea.aazp(director("Din").InnerText).Trim = din.Trim Then
                        If director("DateofCessation") IsNot Nothing Then
                            If ea.aazp(director("DateofCessation").InnerText).Replace("+", "").Trim.Length > 0 Then
                                anoinres = "Cessation"
                                dofcess = ea.aazp(director("DateofCessation").InnerText).Replace("+", "")
                                isCeased = True
                            End If
                        End If
                        ' The search stops at the first DirectorInfo with this DIN even when that
                        ' element has no cessation date. A later element for the same DIN is never
                        ' examined.
                        Exit For
                    End If
                End If
            Next
        End If
        Return isCeased
    End Function
    ''' <summary>
    ''' Gated by any PenlatyHolderDtls element. Adds one penalty row per PenlatyHolderDtlsGrp
    ''' element anywhere in xmlCompany, copying its six children. The order date keeps only the
    ''' leading number that Val finds after plus signs are removed.
    ''' </summary>
    Private Sub ImportPenalties()
        Dim penaltyGroups As XmlNodeList = xmlCompany.GetElementsByTagName("PenlatyHolderDtls")
        If penaltyGroups.Count > 0 Then
            exceptionObj = BrasatiaException.BrasatiaException.getNewObject
            generalInfoBll = New W23ACBLL.GeneralInfo_BLL
            Dim penalties As XmlNodeList = xmlCompany.GetElementsByTagName("PenlatyHolderDtlsGrp")
            For Each node As XmlNode In penalties
                generalInfoBll.data_Tbl_Penality.FlagN1 = fYear
                generalInfoBll.data_Tbl_Penality.DirName = ea.aazp(node("PenalityCompoundingsoffenses").InnerText)
                generalInfoBll.data_Tbl_Penality.AuthName = ea.aazp(node("NameofAuthority").InnerText)
                generalInfoBll.data_Tbl_Penality.Dateorder = Val(ea.aazp(node("DateofOrder").InnerText).Replace("+", ""))
                generalInfoBll.data_Tbl_Penality.NameofAct = ea.aazp(node("NameofAct").InnerText)
                generalInfoBll.data_Tbl_Penality.DetailPanlity = ea.aazp(node("DetailsofPenality").InnerText)
                generalInfoBll.data_Tbl_Penality.DetailsofAppel = ea.aazp(node("DetailsofAppeal").InnerText)
                generalInfoBll.AddPanality()
            Next
            generalInfoBll.InsertMGT(companyId, exceptionObj)
        End If
    End Sub
    ''' <summary>
    ''' Gated by any CompoundingPanaltyGrp element. Adds one compounding row per CompoundingPanalty
    ''' element anywhere in xmlCompany. The order date is converted the same way as for penalties,
    ''' and the amount is stored as text.
    ''' </summary>
    Private Sub ImportCompounding()
        Dim compoundingGroups As XmlNodeList = xmlCompany.GetElementsByTagName("CompoundingPanaltyGrp")
        If compoundingGroups.Count > 0 Then
            exceptionObj = BrasatiaException.BrasatiaException.getNewObject
            generalInfoBll = New W23ACBLL.GeneralInfo_BLL
            Dim compoundings As XmlNodeList = xmlCompany.GetElementsByTagName("CompoundingPanalty")
            For Each node As XmlNode In compoundings
                generalInfoBll.data_Tbl_CommpoundingOff.FlagN1 = fYear
                generalInfoBll.data_Tbl_CommpoundingOff.NameDir = ea.aazp(node("PenalityCompoundingsoffensecp").InnerText)
                generalInfoBll.data_Tbl_CommpoundingOff.NameofcountAuth = ea.aazp(node("NameofAuthoritycp").InnerText)
                generalInfoBll.data_Tbl_CommpoundingOff.OrderDate = Val(ea.aazp(node("DateofOrdercp").InnerText).Replace("+", ""))
                generalInfoBll.data_Tbl_CommpoundingOff.NameAct = ea.aazp(node("NameofActcp").InnerText)
                generalInfoBll.data_Tbl_CommpoundingOff.Particularoffice = ea.aazp(node("ParticularsofOffencecp").InnerText)
                generalInfoBll.data_Tbl_CommpoundingOff.AmountComm = ea.aazp(node("Amountofcompemicp").InnerText)
                generalInfoBll.AddCommpoundingOff()
            Next
            Dim isSaved As Boolean = generalInfoBll.InsertMGT(companyId, exceptionObj)
        End If
    End Sub
    ''' <summary>
    ''' Walks tbl_Director in row order and returns the ID of the first row whose ea.vxz value for
    ''' DIN, PanNo and full_Name equals the given key, ignoring case and surrounding spaces. With no
    ''' match or no table, the dv.aavc.aaak default is returned. dsDirectors must be reloaded after
    ''' ImportDirectors before newly inserted directors can be found.
    ''' </summary>
    Private Function GetDirectorId(ByVal din As String) As Long
        Dim directorId As Long = dv.aavc.aaak
        If dsDirectors IsNot Nothing Then
            If dsDirectors.Tables("tbl_Director") IsNot Nothing Then
                For Each directorRow As DataRow In dsDirectors.Tables("tbl_Director").Rows
                    If ea.vxz(ea.vxv(directorRow("DIN"), dv.vqe.zsw), ea.vxv(directorRow("PanNo"), dv.vqe.zsw), ea.vxv(directorRow("full_Name"), dv.vqe.zsw)).Trim.ToLower = din.Trim.ToLower Then
                        directorId = ea.vxv(directorRow("ID"), dv.aava.aaak)
                        Exit For
                    End If
                Next
            End If
        End If
        Return directorId
    End Function

    ''' <summary>
    ''' Saves each director of DirectorInfoGrp, and of CntrlPerDetGrp when CintrolPerson reads as a
    ''' positive number, once per non-blank trimmed Din. htAddedDirectors stops a DIN that appears
    ''' in both lists, or twice in one list, from being saved again. A fresh DirectorMaster is
    ''' created per director because SaveDirector fills it and releases it after a successful
    ''' Insert.
    ''' </summary>
    Private Function ImportDirectors() As Boolean
        Dim desigName, directorName As String
        Dim hasError As Boolean = False
        Dim dirCode As String = ""
        desigName = ""
        Dim directorNodes As XmlNodeList = xmlCompany.GetElementsByTagName("DirectorInfoGrp")
        If directorNodes.Count > 0 Then
            For Each node As XmlNode In directorNodes
                Try
                    If node("Din") IsNot Nothing Then
                        If ea.aazp(node("Din").InnerText).Trim.Length > 0 Then
                            dirCode = ea.aazp(node("Din").InnerText).Trim
                            ' The DIN is recorded before SaveDirector runs, so a failed save is
                            ' not retried. A missing DirectorCode child throws before this point,
                            ' and that DIN stays unrecorded.
                            If htAddedDirectors.Contains(dirCode) = False Then
                                exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                                dirMaster = New W23ACBLL.DirectorMaster
                                hasError = False
                                directorName = ea.aazp(node("Din").InnerText).Trim
                                desigName = GetDesignationName(ea.aazp(node("DirectorCode").InnerText))
                                htAddedDirectors.Add(dirCode, directorName)
                                SaveDirector(dirCode, directorName, desigName)
                            End If
                        End If
                    End If
                Catch ex As Exception
                    hasError = True
                End Try
            Next
        End If
        ' CintrolPerson is spelled as in the file. The second list is read only when its value is
        ' a positive number.
        If Val(GetTagValue("CintrolPerson")) > 0 Then
            directorNodes = xmlCompany.GetElementsByTagName("CntrlPerDetGrp")
            If directorNodes.Count > 0 Then
                For Each node As XmlNode In directorNodes
                    Try
                        If node("Din") IsNot Nothing Then
                            If ea.aazp(node("Din").InnerText).Trim.Length > 0 Then
                                dirCode = ea.aazp(node("Din").InnerText).Trim
                                If htAddedDirectors.Contains(dirCode) = False Then
                                    exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                                    dirMaster = New W23ACBLL.DirectorMaster
                                    hasError = False
                                    directorName = ea.aazp(node("Din").InnerText).Trim
                                    desigName = GetDesignationName(ea.aazp(node("DirectorCode").InnerText))
                                    htAddedDirectors.Add(dirCode, directorName)
                                    SaveDirector(dirCode, directorName, desigName)
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        hasError = True
                    End Try
                Next
            End If
        End If
        ' hasError is reset for every director attempted, so the result reports only whether the
        ' last attempted director threw.
        Return hasError
    End Function
    ''' <summary>
    ''' Drops a leading Shree, Smt, Shri, Dr, Mr or Ms, compared without regard to case, and trims
    ''' the rest: Dr A B gives A B. A title written with a full stop, such as Mr., does not match,
    ''' and the name is returned as given.
    ''' </summary>
    Private Function RemoveSalutation(ByVal fullName As String) As String
        Dim result As String = fullName
        Dim nameText As String = fullName
        Dim words() As String
        words = nameText.Split(New Char() {" "c})
        If words.Length > 0 Then
            If words(0).Trim.ToLower = "shree" = True Or words(0).Trim.ToLower = "smt" = True Or words(0).Trim.ToLower = "shri" = True Or words(0).Trim.ToLower = "dr" = True Or words(0).Trim.ToLower = "mr" = True Or words(0).Trim.ToLower = "ms" = True Then
                ' The remainder starts after the first occurrence of the title word. That is the
                ' start of the string whenever the name has no leading space.
                result = fullName.Substring(fullName.IndexOf(words(0)) + words(0).Length).Trim
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' Maps an exact, trimmed designation code from the file to a DirectorMaster.ktd value. The
    ''' comparison is case-sensitive, and any code not listed gives an empty string.
    ''' </summary>
    Private Function GetDesignationName(ByVal designationCode As String) As String
        Dim designation As String = ""
        If designationCode.Trim = "MD" = True Then
            designation = DirectorMaster.ktd.adr
        ElseIf designationCode.Trim = "MD & CEO" = True Then
            designation = DirectorMaster.ktd.nti
        ElseIf designationCode.Trim = "AMD" = True Then
            designation = DirectorMaster.ktd.adh
        ElseIf designationCode.Trim = "CEO" = True Then
            designation = DirectorMaster.ktd.sjv
        ElseIf designationCode.Trim = "CFO" = True Then
            designation = DirectorMaster.ktd.aea
        ElseIf designationCode.Trim = "Director" = True Then
            designation = DirectorMaster.ktd.anz
        ElseIf designationCode.Trim = "Chairman" = True Then
            designation = DirectorMaster.ktd.sjs
        ElseIf designationCode.Trim = "MD & CEO" = True Then
            designation = DirectorMaster.ktd.nti
        ElseIf designationCode.Trim = "Government Nominee Director" = True Then
            designation = DirectorMaster.ktd.ahu
        ElseIf designationCode.Trim = "Whole-Time Director" = True Then
            designation = DirectorMaster.ktd.swa
        ElseIf designationCode.Trim = "President" = True Then
            designation = DirectorMaster.ktd.tdl
        ElseIf designationCode.Trim = "Vice President" = True Then
            designation = DirectorMaster.ktd.atw
        End If
        Return designation
    End Function
    ''' <summary>
    ''' Adds every PrincipalPlDetailsgrp as a subsidiary entry with its name and CIN, whatever its
    ''' nature text, and inserts them together. A failure on one group skips only that group's Add.
    ''' Any other failure, including in Insert, is swallowed.
    ''' </summary>
    Private Sub ImportSubsidiaries()
        Try
            Dim placeNodes As XmlNodeList = xmlCompany.GetElementsByTagName("PrincipalPlDetailsgrp")
            If placeNodes.Count > 0 Then
                exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                Dim subsidiaryBll As New W23ACBLL.SubsidiaryComp_BLL
                For Each node As XmlNode In placeNodes
                    Try
                        If node("NPNameofthecompany") IsNot Nothing Then
                            subsidiaryBll.Data_SubsComp.S_SName = node("NPNameofthecompany").InnerText
                        End If
                        If node("PrincipalPlacecin") IsNot Nothing Then
                            subsidiaryBll.Data_SubsComp.CIN = node("PrincipalPlacecin").InnerText
                        End If
                        subsidiaryBll.AddAbridged()
                    Catch ex As Exception

                    End Try
                Next
                subsidiaryBll.Insert(exceptionObj, companyId)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' When StockSec is Yes, the loop adds four stock rows for the suffixes 1 to 4, pairing
    ''' StockName1 with Code1 and so on. A missing tag gives empty text, so a file listing two
    ''' exchanges still yields four rows.
    ''' </summary>
    Private Sub ImportStockExchanges()
        If GetTagValue("StockSec") = "Yes" Then
            Dim index As Integer = 1
            exceptionObj = BrasatiaException.BrasatiaException.getNewObject
            generalInfoBll = New W23ACBLL.GeneralInfo_BLL
            If GetTagValue("StockName" & index) IsNot Nothing Then
                For index = 1 To 4 Step 1
                    generalInfoBll.data_Tbl_detailsStock.Fyear = fYear
                    generalInfoBll.data_Tbl_detailsStock.StockName = GetTagValue("StockName" & index)
                    generalInfoBll.data_Tbl_detailsStock.Code = GetTagValue("Code" & index)
                    generalInfoBll.AddStock()
                Next
                Dim isSaved As Boolean = generalInfoBll.InsertMGT(companyId, exceptionObj)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finds the tbl_RegionMaster row with the exact RegionName and returns its RegionId passed
    ''' through dv.vph. Returns 0 when nothing matches or the table is missing.
    ''' </summary>
    Private Function GetRegionId(ByVal ColumnName As String) As Integer
        Dim regionId As Integer = 0
        If dsRocMaster IsNot Nothing Then
            If dsRocMaster.Tables("tbl_RegionMaster") IsNot Nothing Then
                Dim rows() As DataRow = dsRocMaster.Tables("tbl_RegionMaster").Select("RegionName='" & ColumnName & "'")
                If rows.Length > 0 Then
                    regionId = dv.vph(CStr(rows(0).Item("RegionId")))
                End If
            End If
        End If
        Return regionId
    End Function
    ''' <summary>
    ''' Fills the caller's dirMaster from a registry lookup when DirCode is an 8-character code
    ''' accepted by eb.vyt; otherwise DirCode is stored as the PAN. A found signatory supplies
    ''' names, designation, PAN, dates, father's name and address. Otherwise the director entry is
    ''' built by splitting DinPan as SaveDirector does. dirMaster must already exist and is set to
    ''' Nothing only after a successful Insert.
    ''' </summary>
    Private Sub SaveDirectorFromPrefill(ByVal DirCode As String, ByVal DinPan As String, ByVal Desinationnmq As String)
        Try
            Dim isPrefilled As Object = False
            Dim prefill As CompanyPrefill
            Dim signatory As Cls_SignatoriesPrefil

            If eb.vyt(DirCode) = True And DirCode.Trim.Length = 8 Then
                dirMaster.Data_DirectMaster.DIN = DirCode
                prefill = New CompanyPrefill
                signatory = prefill.GetSignatoryByDINPrefil(DirCode, "")
                If signatory IsNot Nothing Then
                    dirMaster.Data_DirectMaster.FName = signatory.First_Name.Trim
                    dirMaster.Data_DirectMaster.MName = signatory.Middle_Name.Trim
                    dirMaster.Data_DirectMaster.LName = signatory.Last_Name.Trim
                    dirMaster.Data_DirectMaster.DesignationID = ea.aazp(GetDesignationId(signatory.Designation.Trim))
                    dirMaster.Data_DirectMaster.PAN = signatory.Pan_No.Trim
                    ' A date the helper cannot convert leaves DOB unset instead of stopping the
                    ' save. The appointment date below is handled the same way.
                    Try
                        dirMaster.Data_DirectMaster.DOB = Convert.ToInt64(UtilHelper.DateToNumber(signatory.Date_of_Birth))
                    Catch ex As Exception

                    End Try
                    Try
                        dirMaster.Data_DirectMaster.Flag_N1 = Convert.ToInt32(UtilHelper.DateToNumber(signatory.Date_of_Appointment))
                    Catch ex As Exception

                    End Try
                    isPrefilled = True
                    ' The father's first, middle and last names are joined with single spaces and
                    ' trimmed only at the ends. A blank middle name therefore leaves two spaces
                    ' inside the text.
                    dirMaster.Data_DirectMaster.Flag_C3 = (signatory.Fa_First_Name.Trim + " " + signatory.Fa_Middle_Name.Trim + " " + signatory.Fa_Last_Name.Trim).Trim
                    dirMaster.AddDirectorList()
                    dirMaster.Data_AddressD.Line1 = signatory.AddLine1.Trim()
                    dirMaster.Data_AddressD.Line2 = signatory.AddLine2.Trim
                    dirMaster.Data_AddressD.City = signatory.CIty.Trim
                    dirMaster.Data_AddressD.Pin = signatory.PinCode.Trim
                    If signatory.Country.Trim = "91" Then
                        dirMaster.Data_AddressD.FlagC1 = "yHdia"
                    ElseIf signatory.Country.Trim = "United State" Then
                        dirMaster.Data_AddressD.FlagC1 = "LS"
                    End If
                    ' State and country ids come from the signatory's registry text.
                    dirMaster.Data_AddressD.StateId = CInt(dv.aazb(signatory.State.Trim))
                    dirMaster.Data_AddressD.CountryID = dv.aayy(signatory.Country.Trim)
                    dirMaster.Data_AddressD.District = signatory.District.Trim
                    dirMaster.AddDirectorAddress()
                End If
            Else
                dirMaster.Data_DirectMaster.PAN = DirCode
            End If
            ' isPrefilled is an Object holding a Boolean, and this test converts it back. It
            ' becomes True only when a signatory was found, whose names and designation are kept.
            If Not CBool(isPrefilled) Then

                Dim part As String = ""
                Dim index As Integer = 0
                ' DinPan is split exactly as in SaveDirector.
                Dim names() As String = DinPan.Split(New Char() {" "c})
                If names.Length = 5 Then
                    For index = 0 To names.Length - 1 Step 1
                        If index = 0 Then
                            dirMaster.Data_DirectMaster.FName = names(index)
                        ElseIf index = 3 Then
                            dirMaster.Data_DirectMaster.LName = names(index)
                        End If
                    Next
                ElseIf names.Length = 4 Then

                    For index = 0 To names.Length - 1 Step 1
                        If index = 0 Then
                            dirMaster.Data_DirectMaster.FName = names(index)
                        End If
                    Next

                ElseIf names.Length = 6 Then
                    For index = 0 To names.Length - 1 Step 1
                        If index = 0 Then
                            dirMaster.Data_DirectMaster.FName = names(index)
                        ElseIf index = 3 Then
                            dirMaster.Data_DirectMaster.MName = names(index)

                        ElseIf index = 5 Then
                            dirMaster.Data_DirectMaster.LName = names(index)
                        End If
                    Next
                ElseIf names.Length = 7 Then
                    For index = 0 To names.Length - 1 Step 1
                        If index = 0 Then
                            dirMaster.Data_DirectMaster.FName = names(index)
                        ElseIf index = 3 Then
                            part = names(index)
                        ElseIf index = 4 Then
                            dirMaster.Data_DirectMaster.MName = (part + " " + names(index))
                        ElseIf index = 5 Then
                            dirMaster.Data_DirectMaster.LName = names(index)
                        End If
                    Next
                ElseIf names.Length > 5 Then
                    For index = 0 To names.Length - 1 Step 1
                        If index = 0 Then
                            dirMaster.Data_DirectMaster.FName = names(index)
                        ElseIf index = 3 Then
                            dirMaster.Data_DirectMaster.MName = names(index)
                        ElseIf index = 4 Or index < names.Length - 2 Then
                            dirMaster.Data_DirectMaster.MName = (dirMaster.Data_DirectMaster.MName + " " + names(index))
                        ElseIf index = names.Length - 2 Then
                            dirMaster.Data_DirectMaster.LName = names(index)
                        End If
                    Next
                End If
                dirMaster.Data_DirectMaster.DesignationID = ea.aazp(GetDesignationId(Desinationnmq))
                dirMaster.AddDirectorList()
            End If
            If dirMaster.Insert(companyId, exceptionObj) Then
                dirMaster = Nothing
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Stores DirCode as the DIN when it is exactly 8 characters after trimming, otherwise as the
    ''' PAN. It then splits DinPan on single spaces to set the names and takes the designation from
    ''' GetDesignationId. dirMaster is created by the caller and released only after a successful
    ''' Insert. Every exception is swallowed.
    ''' </summary>
    Private Sub SaveDirector(ByVal DirCode As String, ByVal DinPan As String, ByVal Desinationnmq As String)
        Try
            ' An 8-character code such as 01234567 goes to DIN. A 10-character code goes to PAN.
            If DirCode.Trim.Length = 8 Then
                dirMaster.Data_DirectMaster.DIN = DirCode
            Else
                dirMaster.Data_DirectMaster.PAN = DirCode
            End If
            Dim part As String = ""
            Dim index As Integer = 0
            ' Split keeps empty parts, so two spaces in a row count as an extra word. With fewer
            ' than four parts, none of the branches below sets a name.
            Dim names() As String = DinPan.Split(New Char() {" "c})
            ' Five parts: part 0 becomes FName and part 3 becomes LName. Parts 1, 2 and 4 are not
            ' used.
            If names.Length = 5 Then
                For index = 0 To names.Length - 1 Step 1
                    If index = 0 Then
                        dirMaster.Data_DirectMaster.FName = names(index)
                    ElseIf index = 3 Then
                        dirMaster.Data_DirectMaster.LName = names(index)
                    End If
                Next
            ElseIf names.Length = 4 Then
                For index = 0 To names.Length - 1 Step 1
                    If index = 0 Then
                        dirMaster.Data_DirectMaster.FName = names(index)
                    End If
                Next
            ElseIf names.Length = 6 Then
                For index = 0 To names.Length - 1 Step 1
                    If index = 0 Then
                        dirMaster.Data_DirectMaster.FName = names(index)
                    ElseIf index = 3 Then
                        dirMaster.Data_DirectMaster.MName = names(index)
                    ElseIf index = 5 Then
                        dirMaster.Data_DirectMaster.LName = names(index)
                    End If
                Next
            ElseIf names.Length = 7 Then
                For index = 0 To names.Length - 1 Step 1
                    If index = 0 Then
                        dirMaster.Data_DirectMaster.FName = names(index)
                    ElseIf index = 3 Then
                        part = names(index)
                    ElseIf index = 4 Then
                        dirMaster.Data_DirectMaster.MName = (part + " " + names(index))
                    ElseIf index = 5 Then
                        dirMaster.Data_DirectMaster.LName = names(index)
                    End If
                Next
            ElseIf names.Length > 5 Then
                For index = 0 To names.Length - 1 Step 1
                    If index = 0 Then
                        dirMaster.Data_DirectMaster.FName = names(index)
                    ElseIf index = 3 Then
                        dirMaster.Data_DirectMaster.MName = names(index)
                    ElseIf index = 4 Or index < names.Length - 2 Then
                        dirMaster.Data_DirectMaster.MName = (dirMaster.Data_DirectMaster.MName + " " + names(index))
                    ElseIf index = names.Length - 2 Then
                        dirMaster.Data_DirectMaster.LName = names(index)
                    End If
                Next
            End If
            dirMaster.Data_DirectMaster.DesignationID = ea.aazp(GetDesignationId(Desinationnmq))
            dirMaster.AddDirectorAddress()
            dirMaster.AddDirectorList()
            ' If the insert fails, dirMaster is kept. ImportDirectors still creates a new one
            ' before the next director.
            If dirMaster.Insert(companyId, exceptionObj) Then
                dirMaster = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Maps the CategoryCompany text, trimmed and lower-cased, to a stored category. Company
    ''' limited by shares and public both give Company limited by shares. Section 8 company gives
    ''' Section 8 company limited by shares, section 8 gives Section 8 Company, and subsidiary gives
    ''' Subsidiary Company. Unrecognised text gives an empty string.
    ''' </summary>
    Private Function GetCompanyCategory() As String
        Dim category As String = ""
        category = GetTagValue("CategoryCompany")
        If category.ToLower.Trim = "company limited by shares" Then
            category = "Company limited by shares"
        ElseIf category.ToLower.Trim = "One Person Company" Then
            category = "One Person Company"
        ElseIf category.ToLower.Trim = "public" Then
            category = "Company limited by shares"
        ElseIf category.ToLower.Trim = "section 8 company" Then
            category = "Section 8 company limited by shares"
        ElseIf category.ToLower.Trim = "section 8" Then
            category = "Section 8 Company"
        ElseIf category.ToLower.Trim = "company llp" Then
            category = "Buy Back of Securities"
        ElseIf category.ToLower.Trim = "Company Limited5 By Guarantee including Section 8 Company" Then
            category = "Government Company"
        ElseIf category.ToLower.Trim = "lly Managed funds" Then
            category = "Buy Back of Securities"
        ElseIf category.ToLower.Trim = "subsidiary" Then
            category = "Subsidiary Company"
        Else
            category = ""
        End If
        Return category
    End Function
    ''' <summary>
    ''' Inserts one director per DirectorInfo element, each with its own DirectorMaster and Insert,
    ''' so one failure does not affect the others. PANDINoffacknowladg is stored as the DIN for MD
    ''' or CEO codes and as the PAN for every other code. NameinDetail is split into at most three
    ''' names: A B C D gives first A, middle B, last C, and drops D.
    ''' </summary>
    Private Sub ImportDirectorsByCode()
        Dim directorNodes As XmlNodeList = xmlCompany.GetElementsByTagName("DirectorInfo")
        If directorNodes.Count > 0 Then
            For Each node As XmlNode In directorNodes
                Dim directorCode As String
                exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                Dim director As New W23ACBLL.DirectorMaster
                Try
                    directorCode = node("ForDirectorCode").InnerText
                    If directorCode.Trim = "MD" = True Or directorCode.Trim = "CEO" = True Then
                        Try
                            director.Data_DirectMaster.DIN = ea.aazp(node("PANDINoffacknowladg").InnerText)
                        Catch ex As Exception

                        End Try
                    Else
                        Try
                            director.Data_DirectMaster.PAN = ea.aazp(node("PANDINoffacknowladg").InnerText)
                        Catch ex As Exception

                        End Try
                    End If
                    ' An exception anywhere in this block, such as a missing NameinDetail child,
                    ' skips only this director.
                    Dim nameParts() As String = node("NameinDetail").InnerText.Split(New Char() {" "c})
                    If nameParts.Length = 1 Then
                        director.Data_DirectMaster.FName = nameParts(0)
                    ElseIf nameParts.Length = 2 Then
                        director.Data_DirectMaster.FName = nameParts(0)
                        director.Data_DirectMaster.LName = nameParts(1)
                    ElseIf nameParts.Length = 3 Then
                        director.Data_DirectMaster.FName = nameParts(0)
                        director.Data_DirectMaster.MName = nameParts(1)
                        director.Data_DirectMaster.LName = nameParts(2)
                    ElseIf nameParts.Length > 3 Then
                        director.Data_DirectMaster.FName = nameParts(0)
                        director.Data_DirectMaster.MName = nameParts(1)
                        director.Data_DirectMaster.LName = nameParts(2)
                    End If
                    ' The designation search uses the raw code from the file, not the
                    ' GetDesignationName mapping, as its prefix.
                    director.Data_DirectMaster.DesignationID = GetDesignationId(directorCode)
                    director.AddDirectorList()
                    director.AddDirectorAddress()
                    Dim isSaved As Boolean = director.Insert(companyId, exceptionObj)
                Catch ex As Exception

                End Try
            Next
        End If

    End Sub
    ''' <summary>
    ''' Does the same work as ImportDirectorsByCode, element for element, including the MD or CEO
    ''' rule and the three-name split. The result of each Insert is ignored.
    ''' </summary>
    Private Sub ImportSignatories()
        Dim directorNodes As XmlNodeList = xmlCompany.GetElementsByTagName("DirectorInfo")
        If directorNodes.Count > 0 Then
            For Each node As XmlNode In directorNodes
                Dim directorCode As String
                exceptionObj = BrasatiaException.BrasatiaException.getNewObject
                Dim director As New W23ACBLL.DirectorMaster
                Try
                    directorCode = node("ForDirectorCode").InnerText
                    If directorCode.Trim = "MD" = True Or directorCode.Trim = "CEO" = True Then
                        Try
                            director.Data_DirectMaster.DIN = ea.aazp(node("PANDINoffacknowladg").InnerText)
                        Catch ex As Exception

                        End Try
                    Else
                        Try
                            director.Data_DirectMaster.PAN = ea.aazp(node("PANDINoffacknowladg").InnerText)
                        Catch ex As Exception

                        End Try
                    End If
                    Dim nameParts() As String = node("NameinDetail").InnerText.Split(New Char() {" "c})
                    If nameParts.Length = 1 Then
                        director.Data_DirectMaster.FName = nameParts(0)
                    ElseIf nameParts.Length = 2 Then
                        director.Data_DirectMaster.FName = nameParts(0)
                        director.Data_DirectMaster.LName = nameParts(1)
                    ElseIf nameParts.Length = 3 Then
                        director.Data_DirectMaster.FName = nameParts(0)
                        director.Data_DirectMaster.MName = nameParts(1)
                        director.Data_DirectMaster.LName = nameParts(2)
                    ElseIf nameParts.Length > 3 Then
                        director.Data_DirectMaster.FName = nameParts(0)
                        director.Data_DirectMaster.MName = nameParts(1)
                        director.Data_DirectMaster.LName = nameParts(2)
                    End If
                    director.Data_DirectMaster.DesignationID = GetDesignationId(directorCode)
                    director.AddDirectorList()
                    director.AddDirectorAddress()
                    Dim obj As Boolean = director.Insert(companyId, exceptionObj)
                Catch ex As Exception

                End Try
            Next
        End If
    End Sub
    ''' <summary>
    ''' Turns one of three exact, trimmed dissolution codes into readable text. Any other code gives
    ''' an empty string.
    ''' </summary>
    Private Function GetDissolutionType(ByVal dscr As String) As String
        Dim dissolutionType As String = ""
        If dscr.Trim = "Strikedoff" = True Then
            dissolutionType = "Strike Off"
        ElseIf dscr.Trim = "Dissolutionbystatutoryauthorityintheronofstatute" = True Then
            dissolutionType = "Dissolution by statutory Authority in the form of statute"
        ElseIf dscr.Trim = "Dissolutionbyoperonfstatinanycauseintheorder" = True Then
            dissolutionType = "Dissolution by operation of Statute"
        End If
        Return dissolutionType
    End Function

    ''' <summary>
    ''' Returns the text after the last forward slash, so a/b/c.xml gives c.xml. With no slash,
    ''' LastIndexOf gives -1 and the whole path comes back. Backslashes are not treated as
    ''' separators. A Nothing path returns empty text because the exception is swallowed.
    ''' </summary>
    Private Function GetFileName(ByVal filePath As String) As String
        Dim fileName As String = ""
        Try
            Dim slashIndex As Integer = filePath.LastIndexOf("/")
            fileName = filePath.Substring(slashIndex + 1)
        Catch ex As Exception

        End Try
        Return fileName
    End Function

End Class
