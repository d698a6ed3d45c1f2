Imports BrasatiaException.BrasatiaException
Imports WebControlCS
Imports System.IO
Imports System.Xml
Imports System.Globalization.CultureInfo
Imports System.Xml.XPath
''' <summary>
''' Loads one filing into the database for a newly created company. ImportFormMGT7 only stages the
''' chosen file on disk. ImportNewMGT7 takes a loaded document, copies its DF_CoRegistrationDetails
''' element into XmlDocSubsidiary, creates the company, and then calls one loader per section in a
''' fixed order. The loaders share getYear, companyId and the lookup DataSets filled by FormLoad.
''' The director hash tables carry data from the director import to the KMP and remuneration loaders
''' that run after it.
''' </summary>
Public Class ClsImportNewMGT7
    Private gotoFrm18 As frm_wait
    ''' <summary>
    ''' Company lookup data loaded by Fetch_dirdetails. Get_CompanyId treats each table in it as one
    ''' company, and the table name holds the numeric company id.
    ''' </summary>
    Private dtCompany As DataSet
    ''' <summary>
    ''' Designation data loaded by FetchlevelDesigna; GetDesignationLevelId searches its
    ''' DesignationMaster table.
    ''' </summary>
    Private dtDesginationLevel As DataSet
    ''' <summary>
    ''' Read by CheckFlagC1Code and GetTagDataRecordId through its Tbl_companyMaster table. Only
    ''' FetchFinanicalyear fills it; while it is Nothing, those two return False and an empty list.
    ''' </summary>
    Private Dtfinancialyear As DataSet
    ''' <summary>
    ''' Year stamped onto every record the loaders queue. ImportFormMGT7 seeds it from
    ''' CommanFunction.GetFinancialYear, and Get_year overwrites it from the filing during
    ''' ImportNewMGT7.
    ''' </summary>
    Private getYear As Integer
    ''' <summary>
    ''' Set only by Get_year, as one less than getYear.
    ''' </summary>
    Private getPreYear As Integer
    ''' <summary>
    ''' Filled by Fetch_PdfData with tag data for a named form, year and company.
    ''' </summary>
    Private dtDataTag As DataSet
    Private transId As Integer
    ''' <summary>
    ''' Staging file in the application folder; ImportFormMGT7 deletes it and copies the user's
    ''' chosen file to this path.
    ''' </summary>
    Private XmlPath As String = Application.StartupPath & "\XBRL.xml"
    ''' <summary>
    ''' The full document handed to ImportNewMGT7; it is searched directly only for its first
    ''' DF_CoRegistrationDetails element.
    ''' </summary>
    Private XmlDoc As XmlDocument
    ''' <summary>
    ''' The first DF_CoRegistrationDetails element, loaded as its own document. Get_Text,
    ''' Get_cin_number, Get_TagValue and every loader search only here, so elements outside that
    ''' element are never imported. It must be set before any of them runs.
    ''' </summary>
    Private XmlDocSubsidiary As XmlDocument
    ''' <summary>
    ''' Error holder passed to each Insert. Most loaders replace it with a fresh object before their
    ''' batch, while Get_GeneralInfo and Get_Kmp_Details reuse whichever object the previous loader
    ''' left. ValidationChecking reads its DatabaseError when the company insert fails.
    ''' </summary>
    Private WebTExp As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Company builder used only by ValidationChecking. It queues the list entry, login, master row
    ''' and addresses before one Insert.
    ''' </summary>
    Private compBLL As W23ACBLL.CompanyMaster
    Private cinNumber As String
    ''' <summary>
    ''' Owning company of every record inserted. ImportNewMGT7 goes ahead only while it is 0.
    ''' Get_CompanyId then fills it for a known CIN, ValidationChecking resets it to 0 before
    ''' compBLL.Insert, and every later loader passes it to its own Insert.
    ''' </summary>
    Private companyId As Integer
    ''' <summary>
    ''' Wait window shown for the length of ImportNewMGT7.
    ''' </summary>
    Private prgImportForm18 As frm_wait
    ''' <summary>
    ''' Structure data from Get_Data_Structure for getYear. Get_roc_code reads its COMPANY_MASTER
    ''' table, and Get_Data_Section looks rows up by tag name.
    ''' </summary>
    Private dtdirRecord As DataSet = New DataSet
    Private XMLStrBLL As W23ACBLL.XmlStructureMas_BLL
    Private GenBLL As W23ACBLL.GeneralInfo_BLL
    ''' <summary>
    ''' Shared MGT7 builder. Each loader creates a new one, fills the reused Data* entity for every
    ''' XML row, and calls the matching Add* method to queue that row. It then calls Insert once for
    ''' the whole section.
    ''' </summary>
    Private _mgt7 As W23ACBLL.MGT7
    ''' <summary>
    ''' Director builder. It is released after each director list fetch and recreated for each new
    ''' director in Import_DirectorDetails. It is released again only when that director's Insert
    ''' succeeds.
    ''' </summary>
    Private ObjDirectorMaster As W23ACBLL.DirectorMaster
    Private objecstk As W23ACEntity.Tbl_detailsStock_Entity
    ''' <summary>
    ''' Builder for KMP and additional remuneration rows; Get_Kmp_Data, each Get_Remuneration pass
    ''' and Get_CessationDetail each create a new one.
    ''' </summary>
    Private objFormMgtAdditional As W23ACBLL.FormMGtAdditional_BLL
    ''' <summary>
    ''' DirectorList table for companyId. FetchDirectorDetail reloads it after
    ''' Import_DirectorDetails so that GetDirectorIdm and GetDirectorId can find the directors just
    ''' inserted.
    ''' </summary>
    Private DtDirdetails As DataSet
    Private DtIsCompany As DataSet
    ''' <summary>
    ''' General-data rows for getYear loaded by Get_BrlData_Gentab. Its Tbl_Gen_Data table tells
    ''' Get_Kmp_Details which XML tags to copy and how to convert them.
    ''' </summary>
    Private conum As DataSet
    ''' <summary>
    ''' Keyed by trimmed PAN number, with the cleaned name as value. Import_DirectorDetails skips a
    ''' PAN already present, so each person is inserted once. Get_Kmp_Data writes KMP rows only for
    ''' PANs found here.
    ''' </summary>
    Private Htabledid As Hashtable = New Hashtable
    ''' <summary>
    ''' Keyed by director name after Remove_Title. Each value is the id GetDirectorId found at that
    ''' moment, before that director's own insert. Get_Remuneration writes rows only for names that
    ''' are keys here, and Hashtable.Add throws on a repeated name.
    ''' </summary>
    Private address As Hashtable = New Hashtable
    ''' <summary>
    ''' Cessation dates with hyphens removed. Get_Kmp_Data adds one entry per director name and keeps the
    ''' first date seen. Get_Remuneration removes each entry it attaches to a row, then writes
    ''' cessation-only rows for keys still left that are also keys of address.
    ''' </summary>
    Private ceasedir As Hashtable = New Hashtable

    ''' <summary>
    ''' Lets the user pick an XML file and stages it at XmlPath. It returns the result of
    ''' WFUI.FileWorks.Copy, or False when the dialog is cancelled. getYear is refreshed from
    ''' CommanFunction.GetFinancialYear even on cancel.
    ''' </summary>
    Public Function ImportFormMGT7() As Boolean
        Dim ret As Boolean = False
        getYear = CommanFunction.GetFinancialYear
        Dim objfdlg As New OpenFileDialog
        objfdlg.Title = "Import"
        objfdlg.Filter = "XML File(*.XML)|*.Xml"
        If objfdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' An old staged file is removed first. A failed delete is ignored, and the copy alone
            ' decides the result.
            If File.Exists(XmlPath) = True Then
                Try
                    File.Delete(XmlPath)
                Catch ex As Exception

                End Try
            End If

            ret = WFUI.FileWorks.Copy(objfdlg.FileName, XmlPath)
        End If
        Return ret

    End Function
    ''' <summary>
    ''' Loads every lookup the loaders depend on. Get_Data_Structure and Get_BrlData_Gentab use
    ''' getYear, and FetchDirectorDetail and Get_BrlData_Gentab use companyId. All of them read
    ''' those fields as they stand when FormLoad is called, before Get_year or ValidationChecking
    ''' changes them.
    ''' </summary>
    Private Sub FormLoad()
        Get_Data_Structure()
        Fetch_dirdetails()
        FetchlevelDesigna()
        FetchDirectorDetail()
        Get_BrlData_Gentab()
    End Sub
    ''' <summary>
    ''' Reloads DtDirdetails for companyId. It runs in FormLoad and again after
    ''' Import_DirectorDetails, so newly inserted directors can be found by id lookups.
    ''' </summary>
    Private Sub FetchDirectorDetail()
        ObjDirectorMaster = New W23ACBLL.DirectorMaster
        DtDirdetails = ObjDirectorMaster.GetDirectorList(companyId)
        ObjDirectorMaster = Nothing
    End Sub
    ''' <summary>
    ''' Does the same work as FetchDirectorDetail, keyed by companyId; the CIN argument takes no
    ''' part in the lookup.
    ''' </summary>
    Private Sub FormLoad(ByVal CIN As String)
        ObjDirectorMaster = New W23ACBLL.DirectorMaster
        DtDirdetails = ObjDirectorMaster.GetDirectorList(companyId)
        ObjDirectorMaster = Nothing
    End Sub
    Private Sub FetchFinanicalyear()
        Dim companybll As New W23ACBLL.FinancialTag_BLL
        Dtfinancialyear = companybll.GetData(getYear, companyId)
        companybll = Nothing
    End Sub
    ''' <summary>
    ''' Loads dtdirRecord for getYear. Get_roc_code needs it while ValidationChecking builds the
    ''' company.
    ''' </summary>
    Private Sub Get_Data_Structure()
        XMLStrBLL = New W23ACBLL.XmlStructureMas_BLL
        dtdirRecord = XMLStrBLL.GetData_Form18_Roc(getYear)
        XMLStrBLL = Nothing
    End Sub

    ''' <summary>
    ''' Returns True when Fld is "UNDEFINED" or "VOL" and Tbl_companyMaster holds a row whose Fyear
    ''' equals getYear. Both year branches apply that same filter. Any other Fld, a missing table or
    ''' a Nothing Dtfinancialyear gives False. Example: getYear 2016, Fld "VOL" and a row with
    ''' Fyear=2016 return True.
    ''' </summary>
    Private Function CheckFlagC1Code(ByVal Fld As String) As Boolean
        Dim _Return As Boolean = False
        If Dtfinancialyear IsNot Nothing Then
            If Dtfinancialyear.Tables("Tbl_companyMaster") IsNot Nothing Then
                If Fld = "UNDEFINED" Then
                    If getYear >= 2015 Then
                        Dim rowtag() As DataRow = Dtfinancialyear.Tables("Tbl_companyMaster").Select("Fyear=" & getYear)
                        If rowtag.Length > 0 Then
                            _Return = True
                        End If
                    Else
                        Dim rowtag() As DataRow = Dtfinancialyear.Tables("Tbl_companyMaster").Select("Fyear=" & getYear)
                        If rowtag.Length > 0 Then
                            _Return = True
                        End If
                    End If
                ElseIf Fld = "VOL" Then
                    If getYear >= 2015 Then
                        Dim rowtag() As DataRow = Dtfinancialyear.Tables("Tbl_companyMaster").Select("Fyear=" & getYear)
                        If rowtag.Length > 0 Then
                            _Return = True
                        End If
                    Else
                        Dim rowtag() As DataRow = Dtfinancialyear.Tables("Tbl_companyMaster").Select("Fyear=" & getYear)
                        If rowtag.Length > 0 Then
                            _Return = True
                        End If
                    End If
                End If
            End If
        End If
        Return _Return
    End Function

    ''' <summary>
    ''' Runs the whole import for one loaded document. Nothing is imported unless the document has a
    ''' DF_CoRegistrationDetails element, companyId is still 0, and AMEND_RelevantDate reads "Yes".
    ''' AMEND_CIN then decides the path: an unknown company is created by ValidationChecking and
    ''' every section loader runs, while a known company is offered to Frm_NewImportMGT_7 instead.
    ''' Msg returns "Success", a validation or not-found message, the year form's msg1, or the
    ''' invalid-file text, or it stays empty.
    ''' </summary>
    Public Sub ImportNewMGT7(ByVal XmlPath As XmlDocument, ByRef Msg As String)
        Msg = ""
        prgImportForm18 = New frm_wait
        prgImportForm18.Show()
        ' Lets the wait window paint before the long, single-threaded import starts.
        Application.DoEvents()

        ' FormLoad runs before the year is read from the filing, so its lookups use the earlier
        ' getYear and companyId.
        FormLoad()
        Me.XmlDoc = XmlPath
        Dim xmlnodeList = XmlDoc.GetElementsByTagName("DF_CoRegistrationDetails")
        If xmlnodeList.Count > 0 Then
            XmlDocSubsidiary = New XmlDocument
            ' Loading the element's outer XML into its own document narrows every later tag search
            ' to this element. GetElementsByTagName on XmlDoc would also match tags elsewhere.
            XmlDocSubsidiary.LoadXml(xmlnodeList.Item(0).OuterXml)
            ' Reloads company data so Get_CompanyId sees companies created since the last load.
            Fetch_dirdetails()
            If companyId = 0 Then
                If Me.Get_Text("AMEND_RelevantDate") = "Yes" Then
                    companyId = Me.Get_CompanyId(Me.Get_Text("AMEND_CIN"))
                    ' Overwrites getYear before any loader queues a record, since every record
                    ' stamps getYear. Moving it after ValidationChecking would store the earlier
                    ' year.
                    Me.Get_year("DF_BodyCorpName")
                    If companyId = 0 Then

                        ' When ValidationChecking fails, it has already set Msg, and no section is
                        ' loaded.
                        If ValidationChecking(Msg) Then
                            ' Directors must be inserted and the director list reloaded before
                            ' Get_Kmp_Data and Get_Remuneration run. Those loaders resolve
                            ' director ids and names from Htabledid, address and DtDirdetails.
                            Import_DirectorDetails()
                            FetchDirectorDetail()
                            Get_Xbrl_Stock()
                            If Val(Me.Get_Text("")) > 0 Then
                                Get_BusnessDis()
                            End If
                            Get_GeneralInfo()
                            ' Get_Kmp_Data fills ceasedir, which Get_Remuneration consumes at the
                            ' end, so this order must stay.
                            Get_Kmp_Data()
                            Get_FII_Investor()
                            Get_CompanySub_Details()
                            Get_CorporateIndic()
                            ' Trunover_Count returns the number of subsidiary entries; the
                            ' abridged subsidiary rows are loaded only when at least one exists.
                            If Trunover_Count() > 0 Then
                                Get_Company_Subsidiary()
                            End If
                            Get_Kmp_Details()
                            ' Val gives 0 for missing or non-numeric TotalTurnover text, which
                            ' skips the employer list.
                            If Val(Me.Get_Text("TotalTurnover")) > 0 Then
                                Get_Company_Employee()
                            End If
                            Get_MemberMeeting()
                            Get_SecuritiesDetils()
                            If Me.Get_Text("") <> "" Then
                                Get_PenlityDisAdt()
                            End If
                            If Get_Text("") <> "" Then
                                Get_CompoundDisAdd()
                            End If
                            Get_Remuneration()
                            ' The wait window is closed on success and again after a failed
                            ' validation. The Dispose at the end of the method runs on every path.
                            prgImportForm18.Close()
                            Application.DoEvents()
                            Msg = "Success"
                        End If
                        prgImportForm18.Close()
                    Else
                        ' The company in AMEND_CIN already exists, so the user may hand the
                        ' document, companyId and getYear to the year-selection form. That form's
                        ' msg1 becomes the result.
                        If MessageBox.Show("Other year can not import. Do you Wish to Continue Import form using year selection?", CommanFunction.MsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Dim ImportOthrYear As New Frm_NewImportMGT_7
                            ImportOthrYear.SendOption(companyId, getYear, XmlPath)
                            ImportOthrYear.ShowDialog()
                            Msg = ImportOthrYear.msg1
                            ImportOthrYear = Nothing
                        End If
                        prgImportForm18.Dispose()
                        Application.DoEvents()
                    End If
                Else
                    ' Reached when AMEND_RelevantDate is anything other than "Yes".
                    Msg = "There is no valid xml file for import."
                End If
            End If
        End If
        prgImportForm18.Dispose()
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Loads subsidiary rows as share-detail records of Type "Subsidiary". It runs only when
    ''' TotalNumSubsidiaryCompanies parses above zero and the first SubsidiaryCompanies element has
    ''' children. Each child becomes one master record whose Childs list comes from
    ''' Get_SubCompanyDetail, and one Insert writes them all.
    ''' </summary>
    Private Sub Get_CompanySub_Details()
        Dim XmlNodeList As XmlNodeList
        Dim xmlnode As XmlNode
        If Val(Get_Text("TotalNumSubsidiaryCompanies")) > 0 Then
            XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("SubsidiaryCompanies")
            If XmlNodeList.Count > 0 Then
                If XmlNodeList(0).ChildNodes.Count > 0 Then

                    WebTExp = BrasatiaException.BrasatiaException.getNewObject()
                    _mgt7 = New W23ACBLL.MGT7
                    For Each xmlnode In XmlNodeList(0).ChildNodes
                        ' The same entity is refilled on every pass; AddMasterShareDetailsFormMGT7
                        ' queues it with the values set just before.
                        _mgt7.DataSharedetais_MGT_7.ClassName = "UNDEFINED"
                        _mgt7.DataSharedetais_MGT_7.Type = "Subsidiary"
                        _mgt7.DataSharedetais_MGT_7.Fyear = getYear
                        _mgt7.DataPEFormMGT7.Childs = Get_SubCompanyDetail(xmlnode)
                        _mgt7.AddMasterShareDetailsFormMGT7()
                    Next
                    ' The returned flag is not consulted, so the import moves on to the next
                    ' section whatever Insert returns.
                    Dim flg As Boolean = _mgt7.Insert(WebTExp, companyId)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns the child elements of one subsidiary node into tag/value entities. The node's default
    ''' indexer returns the first child element with that name, or Nothing. An absent element
    ''' therefore adds no entity, and a node with none of them yields an empty list.
    ''' </summary>
    Private Function Get_SubCompanyDetail(ByVal xmlnode As XmlNode) As List(Of W23ACEntity.EntityBaseNew)
        Dim obj_listmgt7 As New List(Of W23ACEntity.EntityBaseNew)
        If xmlnode("S_Name") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityMGT7("SUBSIDIARY_CompanyName", UtilHelper.Safe(xmlnode("S_Name").InnerText)))
        End If
        If xmlnode("S_CIN") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityMGT7("SUBSIDIARY_CIN", UtilHelper.Safe(xmlnode("S_CIN").InnerText)))
        End If
        If xmlnode("S_HoldCompany") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityMGT7("SUBSIDIARY_HoldingCompany", UtilHelper.Safe(xmlnode("S_HoldCompany").InnerText)))
        End If
        If xmlnode("S_SubCompany") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityMGT7("SUBSIDIARY_subsidiaryCompany", UtilHelper.Safe(xmlnode("S_SubCompany").InnerText)))
        End If
        If xmlnode("S_ApplicCompliances") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityMGT7("SUBSIDIARY_ApplICableSection", UtilHelper.Safe(xmlnode("S_ApplicCompliances").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityMGT7("SUBSIDIARY_DirectorshipHeldLLP", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityMGT7("SUBSIDIARY_DirectorshipHeldLimited", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityMGT7("SUBSIDIARY_MembershipChairmanshipCommittees", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityMGT7("SUBSIDIARY_CompanySecretaryMembershipNum", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityMGT7("SUBSIDIARY_PartnerDesignatedPartner", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityMGT7("SUBSIDIARY_DIN_DPIN", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityMGT7("SUBSIDIARY_FirstName_Completemgt", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        Return obj_listmgt7
    End Function
    ''' <summary>
    ''' Wraps one value as a new FormMGT7 row with Id 0, FlagC1 "UNDEFINED", and Fyear set to
    ''' getYear at the time of the call.
    ''' </summary>
    Private Function Getdata_EntityMGT7(ByVal tagid As String, ByVal entity As String) As W23ACEntity.FormMGT7
        Dim obj_formmgt7 As New W23ACEntity.FormMGT7
        obj_formmgt7.Id = 0
        obj_formmgt7.DataInput = entity
        obj_formmgt7.TagId = tagid
        obj_formmgt7.Fyear = getYear
        obj_formmgt7.FlagC1 = "UNDEFINED"
        Return obj_formmgt7
    End Function
    ''' <summary>
    ''' Loads debenture rows from the first CorporateIndenture element, following the pattern of
    ''' Get_CompanySub_Details. Each child becomes one share-detail record of Type "DEBENTURE", and
    ''' one Insert writes the section.
    ''' </summary>
    Private Sub Get_CorporateIndic()
        Dim XmlNodeList As XmlNodeList
        Dim xmlnode As XmlNode
        If Val(Me.Get_Text("")) > 0 Then
            XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("CorporateIndenture")
            If XmlNodeList.Count > 0 Then
                If XmlNodeList(0).ChildNodes.Count > 0 Then

                    WebTExp = BrasatiaException.BrasatiaException.getNewObject()
                    _mgt7 = New W23ACBLL.MGT7
                    For Each xmlnode In XmlNodeList(0).ChildNodes
                        _mgt7.DataSharedetais_MGT_7.ClassName = "UNDEFINED"
                        _mgt7.DataSharedetais_MGT_7.Type = "DEBENTURE"
                        _mgt7.DataSharedetais_MGT_7.Fyear = getYear
                        _mgt7.DataPEFormMGT7.Childs = get_Corporate_Indicator(xmlnode)
                        _mgt7.AddMasterShareDetailsFormMGT7()
                    Next
                    Dim flg As Boolean = _mgt7.Insert(WebTExp, companyId)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps each present child of one CorporateIndenture entry to a DEBENTURE tag through
    ''' Getdata_EntityDebenture; missing children add nothing.
    ''' </summary>
    Private Function get_Corporate_Indicator(ByVal xmlnode As XmlNode) As List(Of W23ACEntity.EntityBaseNew)
        Dim obj_listmgt7 As New List(Of W23ACEntity.EntityBaseNew)
        If xmlnode("IssuerName") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityDebenture("DEBENTURE_NameIssuingCompany", UtilHelper.Safe(xmlnode("IssuerName").InnerText)))
        End If
        If xmlnode("ISIN") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityDebenture("DEBENTURE_ISINcorporate", UtilHelper.Safe(xmlnode("ISIN").InnerText)))
        End If
        If xmlnode("DebentureAmount") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityDebenture("DEBENTURE_OutstandingDebentureIdentureReg", UtilHelper.Safe(xmlnode("DebentureAmount").InnerText)))
        End If
        If xmlnode("CurrencyID") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityDebenture("DEBENTURE_AmountOfDebenture", UtilHelper.Safe(xmlnode("CurrencyID").InnerText)))
        End If
        If xmlnode("AggrAmount") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityDebenture("DEBENTURE_AmountOfDebentureAggregateOfACompany", UtilHelper.Safe(xmlnode("AggrAmount").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityDebenture("", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityDebenture("", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityDebenture("", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityDebenture("", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityDebenture("", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityDebenture("", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        If xmlnode("") IsNot Nothing Then
            obj_listmgt7.Add(Getdata_EntityDebenture("", UtilHelper.Safe(xmlnode("").InnerText)))
        End If
        Return obj_listmgt7
    End Function
    ''' <summary>
    ''' Same as Getdata_EntityMGT7 except for the FlagC1 value it assigns.
    ''' </summary>
    Private Function Getdata_EntityDebenture(ByVal tagid As String, ByVal entity As String) As W23ACEntity.FormMGT7
        Dim obj_formmgt7 As New W23ACEntity.FormMGT7
        obj_formmgt7.Id = 0
        obj_formmgt7.DataInput = entity
        obj_formmgt7.TagId = tagid
        obj_formmgt7.Fyear = getYear
        obj_formmgt7.FlagC1 = ""
        Return obj_formmgt7
    End Function

    ''' <summary>
    ''' Loads conum for getYear, and DtIsCompany for getYear and companyId. It runs inside FormLoad,
    ''' so both reflect those fields before the filing's year is read.
    ''' </summary>
    Private Sub Get_BrlData_Gentab()
        Dim compBll As New W23ACBLL.CompanyMaster
        conum = compBll.GetData_Import_FormMGT7New(getYear)
        compBll = Nothing
        Dim xmlbll As New W23ACBLL.XMLdata_BLL
        DtIsCompany = xmlbll.GetData_FormMGT7_Gen(getYear, companyId)
        xmlbll = Nothing
    End Sub
    ''' <summary>
    ''' Takes the two characters at index 6 of the first matching element's text and subtracts 1,
    ''' relying on VB to convert the string for the subtraction. Example: text whose characters 6
    ''' and 7 are "18" gives getYear 17 and getPreYear 16. With no matching element, both fields
    ''' keep their values. Text shorter than eight characters makes Substring throw
    ''' ArgumentOutOfRangeException, which is not caught here.
    ''' </summary>
    Private Sub Get_year(ByVal value As String)
        Dim xmlnodeList1 = XmlDocSubsidiary.GetElementsByTagName(value)
        If xmlnodeList1.Count > 0 Then
            getYear = UtilHelper.NullToValue(UtilHelper.Safe(xmlnodeList1.Item(0).InnerText).Substring(6, 2), "") - 1
            getPreYear = getYear - 1
        End If
    End Sub
    ''' <summary>
    ''' Writes two general-info rows, DF_CIN and DF_CompName, taken from DF_BodyCorpIncorpNum and
    ''' DF_BodyCorpName. Both values pass through Get_cin_number, so hyphens are dropped from the
    ''' company name as well as the CIN. The same Data_GeneralInfo entity is refilled between the
    ''' two AddGeneralInfo calls. Any exception is swallowed, which leaves the section unsaved.
    ''' </summary>
    Private Sub Get_GeneralInfo()
        Try
            GenBLL = New W23ACBLL.GeneralInfo_BLL
            GenBLL.Data_GeneralInfo.Data = Get_cin_number("DF_BodyCorpIncorpNum")
            GenBLL.Data_GeneralInfo.Fyear = getYear
            GenBLL.Data_GeneralInfo.Elementname = "DF_CIN"
            GenBLL.Data_GeneralInfo.FlagC1 = "UNDEFINED"
            GenBLL.AddGeneralInfo()

            GenBLL.Data_GeneralInfo.Data = Get_cin_number("DF_BodyCorpName")
            GenBLL.Data_GeneralInfo.Fyear = getYear
            GenBLL.Data_GeneralInfo.Elementname = "DF_CompName"
            GenBLL.Data_GeneralInfo.FlagC1 = "UNDEFINED"
            GenBLL.AddGeneralInfo()

            Dim flage = GenBLL.Insert(companyId, WebTExp)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies general data driven by conum's Tbl_Gen_Data, newest FYEAR first, and only when that
    ''' table holds an AUDITOR_RESIGNED_DATE row. Each selected row names an XML tag in its Data
    ''' column. A type value of 1 stores the hyphen-free text, 2 stores a flag, and anything else
    ''' stores the raw text. The first pass saves through GeneralInfo_BLL.InsertMGT, and the second
    ''' saves the same values as FormMGT7 rows through MGT7.Insert.
    ''' </summary>
    Private Sub Get_Kmp_Details()
        Dim rowcomception As Integer = 0
        If conum IsNot Nothing AndAlso conum.Tables("Tbl_Gen_Data") IsNot Nothing Then
            Dim rowtmp() As DataRow = conum.Tables("Tbl_Gen_Data").Select("upper(Elementname)='AUDITOR_RESIGNED_DATE'", "FYEAR Desc")
            Dim _row, _row1 As DataRow
            If rowtmp.Length > 0 Then
                GenBLL = New W23ACBLL.GeneralInfo_BLL
                Dim DArray() As DataRow = conum.Tables("Tbl_Gen_Data").Select("", "FYEAR Desc")
                For Each _row In DArray
                    If UtilHelper.NullToValue(_row(""), "") = "" And (UtilHelper.NullToValue(_row(""), "") = 0 Or UtilHelper.NullToValue(_row(""), "") = 1) Then
                        If UtilHelper.Safe(_row("")) = 1 Then
                            GenBLL.Data_GeneralInfo.Data = Get_cin_number(UtilHelper.Safe(_row("Data")))
                        ElseIf UtilHelper.Safe(_row("")) = 2 Then
                            If Get_Text(UtilHelper.Safe(_row("Data"))) = "Yes" Then
                                GenBLL.Data_GeneralInfo.Data = 1
                            ElseIf Get_Text(UtilHelper.Safe(_row("Data"))) = "No" Then
                                GenBLL.Data_GeneralInfo.Data = 0
                            ElseIf Get_Text(UtilHelper.Safe(_row("Data"))) = "" Then
                                GenBLL.Data_GeneralInfo.Data = 2
                            Else
                                GenBLL.Data_GeneralInfo.Data = 0
                            End If
                        Else
                            GenBLL.Data_GeneralInfo.Data = Get_Text(UtilHelper.Safe(_row("Data")))
                        End If
                        GenBLL.Data_GeneralInfo.Elementname = UtilHelper.Safe(_row("Elementname"))
                        GenBLL.Data_GeneralInfo.Fyear = getYear
                        GenBLL.Data_GeneralInfo.FlagC1 = "UNDEFINED"
                        GenBLL.AddGeneralInfo()
                        ' Counted only for rows that pass the filter, so InsertMGT is skipped when
                        ' none were queued.
                        rowcomception += 1
                    End If
                Next
                If rowcomception > 0 Then
                    GenBLL.InsertMGT(companyId, WebTExp)
                End If
            End If
            rowcomception = 0
            ' Same filter as the first pass; the second pass builds MGT7 rows from the identical
            ' rows.
            rowtmp = conum.Tables("Tbl_Gen_Data").Select("upper(Elementname)='AUDITOR_RESIGNED_DATE'", "FYEAR Desc")
            If rowtmp.Length > 0 Then
                _mgt7 = New W23ACBLL.MGT7
                Dim DArray1() As DataRow = conum.Tables("Tbl_Gen_Data").Select("", "FYEAR Desc")
                For Each _row1 In DArray1
                    If UtilHelper.NullToValue(_row1(""), "") = "" And (UtilHelper.NullToValue(_row1(""), "") = 0 Or UtilHelper.NullToValue(_row1(""), "") = 1) Then
                        If UtilHelper.Safe(_row1("")) = 1 Then
                            _mgt7.DataFormMGT7.DataInput = Get_cin_number(UtilHelper.Safe(_row1("Data")))
                        ElseIf UtilHelper.Safe(_row1("")) = 2 Then
                            If Get_Text(UtilHelper.Safe(_row1("Data"))) = "Yes" Then
                                _mgt7.DataFormMGT7.DataInput = 1
                            ElseIf Get_Text(UtilHelper.Safe(_row1("Data"))) = "No" Then
                                _mgt7.DataFormMGT7.DataInput = 0
                            ElseIf Get_Text(UtilHelper.Safe(_row1("Data"))) = "" Then
                                _mgt7.DataFormMGT7.DataInput = 2
                            Else
                                _mgt7.DataFormMGT7.DataInput = 0
                            End If
                        Else
                            _mgt7.DataFormMGT7.DataInput = Get_Text(UtilHelper.Safe(_row1("Data")))
                        End If
                        _mgt7.DataFormMGT7.TagId = UtilHelper.Safe(_row1("Elementname"))
                        _mgt7.DataFormMGT7.Fyear = getYear
                        _mgt7.AddDataFormMGT7()
                    End If
                    ' This counter sits outside the filter, so Insert runs whenever Tbl_Gen_Data
                    ' has any row at all, even if nothing was queued.
                    rowcomception += 1
                Next
                If rowcomception > 0 Then
                    Dim flag As Boolean = _mgt7.Insert(WebTExp, companyId)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Searches each table in dtCompany for the CIN and returns that table's name, converted with
    ''' CInt, as the company id. It stops at the first table with a match. Single quotes in the CIN
    ''' are doubled so DataTable.Select reads them literally. It returns 0 when dtCompany is Nothing
    ''' or no table matches; a matching table with a non-numeric name makes CInt throw.
    ''' </summary>
    Private Function Get_CompanyId(ByVal cin As String) As Integer
        Dim Id As Integer = 0
        If dtCompany IsNot Nothing Then
            For Each tbl As DataTable In dtCompany.Tables
                Dim rowcin() As DataRow
                If tbl.TableName <> "comaster" Then
                    rowcin = tbl.Select("tnm_CompanyCIN='" & Replace(cin, "'", "''") & "'")
                    If rowcin.Length > 0 Then
                        Id = CInt(tbl.TableName)
                        Exit For
                    End If
                End If
            Next
        End If
        Return Id
    End Function
    ''' <summary>
    ''' Fills dtDataTag for formName, getYear and companyId.
    ''' </summary>
    Private Sub Fetch_PdfData(ByVal formName As String)
        Dim PresentBLL As New W23ACBLL.Presentation_BLL
        dtDataTag = PresentBLL.GetdataPDFGeneration(formName, getYear, companyId)
        PresentBLL = Nothing
    End Sub

    ''' <summary>
    ''' Returns the text of the first element with this tag anywhere in XmlDocSubsidiary, passed
    ''' through UtilHelper.Safe, or the initial empty value when there is none. Later elements with
    ''' the same tag are ignored, so repeated tags must be read through GetElementsByTagName
    ''' instead.
    ''' </summary>
    Private Function Get_Text(ByVal tag_value As String) As String
        Dim value As String = ""
        Dim xmlnode = XmlDocSubsidiary.GetElementsByTagName(tag_value)
        If xmlnode.Count > 0 Then
            value = UtilHelper.Safe(xmlnode.Item(0).InnerText)
        End If
        Return value
    End Function
    ''' <summary>
    ''' Like Get_Text but with every hyphen removed, e.g. "AB-12-CD" becomes "AB12CD". It is used
    ''' for CINs and for the values Get_Kmp_Details marks with type 1.
    ''' </summary>
    Private Function Get_cin_number(ByVal tag_Value As String) As String
        Dim value1 As String = ""
        Dim xmlnode_cin = XmlDocSubsidiary.GetElementsByTagName(tag_Value)
        If xmlnode_cin.Count > 0 Then
            value1 = UtilHelper.Safe(xmlnode_cin.Item(0).InnerText).Replace("-", "")
        End If
        Return value1
    End Function
    ''' <summary>
    ''' Like Get_Text but with every colon removed, e.g. "10:30" becomes "1030".
    ''' </summary>
    Private Function Get_TagValue(ByVal tag_Value As String) As String
        Dim value1 As String = ""
        Dim xmlnode_cin = XmlDocSubsidiary.GetElementsByTagName(tag_Value)
        If xmlnode_cin.Count > 0 Then
            value1 = UtilHelper.Safe(xmlnode_cin.Item(0).InnerText).Replace(":", "")
        End If
        Return value1
    End Function

    ''' <summary>
    ''' Collects the Id of every Tbl_companyMaster row whose ELEMENTNAME equals the trimmed,
    ''' quote-escaped elementname and whose Flag20B year equals YYear. prvYearIndicator takes no
    ''' part in the filter. An absent dataset or table gives an empty list.
    ''' </summary>
    Public Function GetTagDataRecordId(ByVal elementname As String, ByVal YYear As Integer, ByVal prvYearIndicator As Integer) As ArrayList
        Dim arrId As New ArrayList
        If Dtfinancialyear IsNot Nothing Then
            If Dtfinancialyear.Tables("Tbl_companyMaster") IsNot Nothing Then
                Dim rowtag() As DataRow = Dtfinancialyear.Tables("Tbl_companyMaster").Select("ELEMENTNAME = '" & Replace(UtilHelper.ToStr(elementname).Trim, "'", "''") & "' AND year(Flag20B) = " & YYear)
                For Each rowid As DataRow In rowtag
                    Dim idx As Integer = arrId.Add(rowid("Id"))
                Next
            End If
        End If
        Return arrId
    End Function

    ''' <summary>
    ''' Loads dtDesginationLevel; it must run before Directordetail calls GetDesignationLevelId.
    ''' </summary>
    Private Sub FetchlevelDesigna()
        Dim DesiGna As New W23ACBLL.DesignationMaster
        dtDesginationLevel = DesiGna.GetDesigList
        DesiGna = Nothing
    End Sub
    ''' <summary>
    ''' Loads company details into dtCompany, which Get_CompanyId searches.
    ''' </summary>
    Private Sub Fetch_dirdetails()
        Dim company As New W23ACBLL.CompanyMaster
        dtCompany = company.GetDataCompanyDetails
        company = Nothing
    End Sub

    ''' <summary>
    ''' Returns the LevelRoleId of the first DesignationMaster row whose Designation matches
    ''' exactly. It returns 2 when the designation is not listed or the lookup data is missing.
    ''' </summary>
    Private Function GetDesignationLevelId(ByVal strdesignation As String) As Integer
        Dim levelId As Integer = 2
        If dtDesginationLevel IsNot Nothing Then
            If dtDesginationLevel.Tables("DesignationMaster") IsNot Nothing Then
                Dim rowdesg() As DataRow = dtDesginationLevel.Tables("DesignationMaster").Select("Designation='" & Replace(strdesignation, "'", "''") & "'")
                If rowdesg.Length > 0 Then
                    levelId = UtilHelper.NullToValue(rowdesg(0)("LevelRoleId"), "")
                End If
            End If
        End If
        Return levelId
    End Function

    ''' <summary>
    ''' Creates the company named by AMEND_CIN from registry prefill data and returns True when
    ''' compBLL.Insert succeeds. When AMEND_CIN is blank, nothing happens and it returns False. The
    ''' uppercase CIN must equal the prefill's CIN exactly and the prefill must carry a company
    ''' name; otherwise Msg says the company was not found. The list entry, login, master row,
    ''' registered address and corporate address are queued in that order and written by a single
    ''' Insert.
    ''' </summary>
    Private Function ValidationChecking(ByRef Msg As String) As Boolean
        Dim _ReturnVal As Boolean = False
        If Get_Text("AMEND_CIN").Trim.Length > 0 Then
            Dim _filer As New CompanyPrefill
            compBLL = New W23ACBLL.CompanyMaster
            compBLL.Data_CompanyMaster.CompanyCIN = Get_Text("AMEND_CIN").Trim.ToUpper.ToString
            ' The prefill record supplies capital, members, sub-category, ROC code, incorporation
            ' date and address; the filing supplies names, flags, phones and email.
            Dim cindata As Cls_ComPrefil = _filer.GetComDetails(compBLL.Data_CompanyMaster.CompanyCIN)

            ' Reset so the Insert below starts from no company id, whatever an earlier lookup
            ' left.
            companyId = 0
            If compBLL.Data_CompanyMaster.CompanyCIN.ToUpper = cindata.CIN Then
                If cindata.Company_Name IsNot Nothing Then
                    WebTExp = BrasatiaException.BrasatiaException.getNewObject()
                    ' Both the display name and the company name come from AMEND_RegistrationNum.
                    compBLL.Data_CompanyList.DisplayName = Get_Text("AMEND_RegistrationNum")
                    compBLL.Data_CompanyList.CompanyName = Get_Text("AMEND_RegistrationNum")
                    compBLL.AddCompanyList()
                    compBLL.Data_Login.LoginName = "DEFAULT"
                    compBLL.Data_Login.LoginPassword = "DEFAULT"
                    compBLL.AddLogin()

                    compBLL.Data_CompanyMaster.FlagC1 = Get_Text("AMEND_isPrevYear")
                    compBLL.Data_CompanyMaster.FlagN1 = 1
                    compBLL.Data_CompanyMaster.Auth_capital = Val(cindata.Authorised_Capital)
                    compBLL.Data_CompanyMaster.NoOfMembr = Val(cindata.Number_of_Members)
                    compBLL.Data_CompanyMaster.TypeOfcomppany = "UNDEFINED"
                    compBLL.Data_CompanyMaster.FlagC9 = Get_Text("AMEND_CompanyListed")
                    compBLL.Data_CompanyMaster.Statepurofcomp = Get_Text("AMEND_CompanyCategory")
                    compBLL.Data_CompanyMaster.Subcatofcomp = Get_Text("AMEND_CompanySubCategory")
                    ' A prefill sub-category of "NBFC" stores TypeOfComp 0; any other value stores
                    ' 1.
                    If cindata.Company_SubCategory.Trim = "NBFC" Then
                        compBLL.Data_CompanyMaster.TypeOfComp = 0
                    Else
                        compBLL.Data_CompanyMaster.TypeOfComp = 1
                    End If

                    ' FlagN12 is set only for "Yes" or "No"; any other text leaves the entity's
                    ' existing value.
                    If Get_Text("AMEND_CLG") = "Yes" Then
                        compBLL.Data_CompanyMaster.FlagN12 = AppEnum.Yes
                    ElseIf Get_Text("AMEND_CLG") = "No" Then
                        compBLL.Data_CompanyMaster.FlagN12 = AppEnum.No
                    End If

                    compBLL.Data_CompanyMaster.FlagN2 = False
                    compBLL.Data_CompanyMaster.FlagC8 = Get_roc_code(cindata.ROCCode.Trim)

                    Try
                        ' The Year check skips an unset or default incorporation date. A failed
                        ' conversion is swallowed, so the company is still inserted without
                        ' FlagN15.
                        If cindata.Date_of_Incorporation.Year > 1900 Then
                            compBLL.Data_CompanyMaster.FlagN15 = Convert.ToDouble(WebControlCS.UtilHelper.DateToNumber(cindata.Date_of_Incorporation))
                        End If

                    Catch ex As Exception

                    End Try

                    ' Counts subsidiary entries in the filing: FlagN5 records whether any exist,
                    ' and SubsdiaryTotNo stores the count. Example: two entries marked "Subsidary"
                    ' give FlagN5 1 and SubsdiaryTotNo 2.
                    Dim subTontum As Integer = Trunover_Count()
                    If subTontum > 0 Then
                        compBLL.Data_CompanyMaster.FlagN5 = 1
                    Else
                        compBLL.Data_CompanyMaster.FlagN5 = 0
                    End If
                    compBLL.Data_CompanyMaster.FlagN9 = 0
                    compBLL.Data_CompanyMaster.SubsdiaryTotNo = subTontum
                    compBLL.AddCompanyMaster()
                    compBLL.Data_AddressReg.Line1 = cindata.AddLine1.Trim
                    compBLL.Data_AddressReg.Line2 = cindata.AddLine2.Trim
                    compBLL.Data_AddressReg.City = cindata.CIty.Trim
                    compBLL.Data_AddressReg.Pin = cindata.PinCode.Trim
                    compBLL.Data_AddressReg.Phone = Get_Text("AMEND_ROMphoneNumber")
                    compBLL.Data_AddressReg.FlagC2 = Get_Text("AMEND_SECPhoneNumber")
                    compBLL.Data_AddressReg.email = Get_Text("AMEND_email")

                    Dim stateId As Integer = 0
                    Dim countryId As Integer = 0
                    stateId = StateCountry.GetStateCode(UtilHelper.Safe(cindata.State))
                    countryId = StateCountry.GetCountryCode(UtilHelper.Safe(cindata.Country))
                    ' Country id 91 keeps the looked-up state id. Any other country stores the
                    ' fixed state id 35 and keeps the state text in StateDetail instead.
                    If countryId = 91 Then
                        compBLL.Data_AddressReg.StateId = stateId
                        compBLL.Data_AddressReg.CountryID = countryId
                    Else
                        compBLL.Data_AddressReg.StateId = 35
                        compBLL.Data_AddressReg.StateDetail = UtilHelper.Getstate(UtilHelper.Safe(cindata.State))
                        compBLL.Data_AddressReg.CountryID = countryId
                    End If
                    compBLL.AddRegisterofficeAdd()

                    ' The corporate address receives only the email; its other fields are left as
                    ' the entity holds them.
                    compBLL.Data_Addresscorp.email = Get_Text("AMEND_email")
                    compBLL.AddCorporateofficeAdd()
                    ' On failure, the database error text becomes Msg and the caller loads no
                    ' sections.
                    If compBLL.Insert(WebTExp, companyId) Then
                        _ReturnVal = True
                    Else
                        Msg = WebTExp.DatabaseError.ToString
                    End If
                Else
                    Msg = "Company details not found."
                End If
            Else
                Msg = "Company details not found."
            End If
        End If

        Return _ReturnVal
    End Function
    ''' <summary>
    ''' Counts children of the first DF_PWHBForEmployee element whose holdingcode text is exactly
    ''' "Subsidary", spelled just so. It counts only when a TotalTurnover element exists. Example:
    ''' children marked Holding, Subsidary and Subsidary give 2. It expects DF_PWHBForEmployee to
    ''' exist whenever TotalTurnover does, and every child to carry holdingcode; otherwise a Nothing
    ''' node is dereferenced and NullReferenceException escapes.
    ''' </summary>
    Private Function Trunover_Count() As Integer
        Dim _returnval As Integer = 0
        Dim xmlnodedirector = XmlDocSubsidiary.GetElementsByTagName("TotalTurnover")
        If xmlnodedirector.Count > 0 Then
            Dim xmlnodeList = XmlDocSubsidiary.GetElementsByTagName("DF_PWHBForEmployee")
            For Each node As XmlNode In xmlnodeList(0).ChildNodes
                If UtilHelper.Safe(node("holdingcode").InnerText).Trim.Length > 0 Then
                    Select Case UtilHelper.Safe(node("holdingcode").InnerText)
                        Case "Subsidary"
                            _returnval += 1
                    End Select
                End If
            Next
        End If
        Return _returnval
    End Function

    ''' <summary>
    ''' Looks up the prefill ROC code in COMPANY_MASTER and returns its ROCName, or the initial
    ''' empty value when the code or the table is missing.
    ''' </summary>
    Private Function Get_roc_code(ByVal code As String) As String
        Dim rcode As String = ""
        If dtdirRecord IsNot Nothing Then
            If dtdirRecord.Tables("COMPANY_MASTER") IsNot Nothing Then
                Dim rowdesg() As DataRow = dtdirRecord.Tables("COMPANY_MASTER").Select("ROCCode='" & Replace(code, "'", "''") & "'")
                If rowdesg.Length > 0 Then
                    rcode = UtilHelper.Safe(rowdesg(0)("ROCName"))
                End If
            End If
        End If
        Return rcode
    End Function
    ''' <summary>
    ''' Loads each child of the first DF_PWHBForEmployee element as a holding, subsidiary,
    ''' joint-venture or associate row, when TotalTurnover parses above zero. The holdingcode text
    ''' is translated by Get_Holidingcode, absent child elements are skipped, and one InsertMGT
    ''' writes the batch.
    ''' </summary>
    Private Sub Get_Company_Employee()
        Dim xmlnodeList As XmlNodeList
        Dim xmlnode As XmlNode
        If Val(Get_Text("TotalTurnover")) > 0 Then
            xmlnodeList = XmlDocSubsidiary.GetElementsByTagName("DF_PWHBForEmployee")
            If xmlnodeList.Count > 0 Then
                GenBLL = New W23ACBLL.GeneralInfo_BLL
                WebTExp = BrasatiaException.BrasatiaException.getNewObject()
                GenBLL = New W23ACBLL.GeneralInfo_BLL
                For Each xmlnode In xmlnodeList(0).ChildNodes
                    GenBLL.data_Holiday.Fyear = getYear
                    If xmlnode("CIN") IsNot Nothing Then
                        GenBLL.data_Holiday.CIN = UtilHelper.Safe(xmlnode("CIN").InnerText)
                    End If
                    If xmlnode("CompName") IsNot Nothing Then
                        GenBLL.data_Holiday.ComName = UtilHelper.Safe(xmlnode("CompName").InnerText)
                    End If
                    If xmlnode("holdingcode") IsNot Nothing Then
                        GenBLL.data_Holiday.Holiding = UtilHelper.Safe(Get_Holidingcode(xmlnode("holdingcode").InnerText))
                    End If
                    If xmlnode("flageN1") IsNot Nothing Then
                        GenBLL.data_Holiday.FlagN1 = UtilHelper.Safe(xmlnode("flageN1").InnerText)
                    End If
                    GenBLL.AddHoliday()
                Next
                Dim fag = GenBLL.InsertMGT(companyId, WebTExp)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Translates the filing's relationship word into a list code: "Holding" to "Listholding",
    ''' "Subsidary" to "Listsubsidary", "JoinVenture" to "ListJoinVenture" and "Associate" to
    ''' "ListAssociate". The value is trimmed first, and any other word keeps the initial retval.
    ''' </summary>
    Private Function Get_Holidingcode(ByVal value As String) As String
        Dim retval As String = ""
        Dim Str = value.Trim
        Select Case Str
            Case "Holding"
                retval = "Listholding"
            Case "Subsidary"
                retval = "Listsubsidary"
            Case "JoinVenture"
                retval = "ListJoinVenture"
            Case "Associate"
                retval = "ListAssociate"
        End Select
        Return retval
    End Function

    ''' <summary>
    ''' Loads principal business activities from the first DF_PrincipalBusActs element. Only
    ''' children carrying CMBA_MainProdServCode become rows, and one InsertMGT writes the batch.
    ''' </summary>
    Private Sub Get_BusnessDis()
        Dim xmlnodeList As XmlNodeList
        Dim xmlnode As XmlNode
        If Val(Me.Get_Text("")) > 0 Then
            xmlnodeList = XmlDocSubsidiary.GetElementsByTagName("DF_PrincipalBusActs")
            If xmlnodeList.Count > 0 Then
                If xmlnodeList(0).ChildNodes.Count > 0 Then
                    WebTExp = BrasatiaException.BrasatiaException.getNewObject()
                    GenBLL = New W23ACBLL.GeneralInfo_BLL
                    For Each xmlnode In xmlnodeList(0).ChildNodes
                        If xmlnode("CMBA_MainProdServCode") IsNot Nothing Then
                            GenBLL.data_Tbl_princpalBuss.Fyear = getYear
                            If xmlnode("CMBA_MainProdServCode") IsNot Nothing Then
                                GenBLL.data_Tbl_princpalBuss.MainActivityCode = UtilHelper.Safe(xmlnode("CMBA_MainProdServCode").InnerText)
                            End If
                            If xmlnode("CMBA_MainProdServCodeLI") IsNot Nothing Then
                                GenBLL.data_Tbl_princpalBuss.DescpritionCode = UtilHelper.Safe(xmlnode("").InnerText)
                            End If
                            If xmlnode("CMBA_MainProdServCodePC") IsNot Nothing Then
                                ' Val reads only the leading number, so "12.5" gives 12.5, "1,200"
                                ' gives 1, and non-numeric text gives 0.
                                GenBLL.data_Tbl_princpalBuss.TotalTurnover = Val(xmlnode("CMBA_MainProdServCodePC").InnerText)
                            End If
                            GenBLL.AddBusiness()
                        End If
                    Next
                    GenBLL.InsertMGT(companyId, WebTExp)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds share transfer rows from the first SecurityTransfers element and writes them in one
    ''' Insert. The OrderDate has its hyphens removed, so a yyyy-mm-dd value is stored as yyyymmdd.
    ''' </summary>
    Private Sub Get_SecurityTransfer()
        Dim XmlNodeList As XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("SecurityTransfers")
        Dim xmlnode As XmlNode
        If XmlNodeList.Count > 0 Then
            If XmlNodeList(0).ChildNodes.Count > 0 Then

                WebTExp = BrasatiaException.BrasatiaException.getNewObject()
                _mgt7 = New W23ACBLL.MGT7
                For Each xmlnode In XmlNodeList(0).ChildNodes
                    If xmlnode("OrderDate") IsNot Nothing Then
                        _mgt7.DataDebentureTransfer.Regdate = UtilHelper.Safe(xmlnode("OrderDate").InnerText).Replace("-", "")
                    End If
                    If xmlnode("FlagC1") IsNot Nothing Then
                        _mgt7.DataDebentureTransfer.FlagC1 = UtilHelper.Safe(xmlnode("FlagC1").InnerText)
                    End If
                    ' FlagC1 picks the transfer type: "Preparatory" maps to "Transfer", and the
                    ' other three map to themselves. An unrecognised value sets no TransferType on
                    ' this pass.
                    If _mgt7.DataDebentureTransfer.FlagC1 = "Preparatory" Then
                        _mgt7.DataDebentureTransfer.TransferType = "Transfer"
                    ElseIf _mgt7.DataDebentureTransfer.FlagC1 = "Transmission" Then
                        _mgt7.DataDebentureTransfer.TransferType = "Transmission"
                    ElseIf _mgt7.DataDebentureTransfer.FlagC1 = "Cease" Then
                        _mgt7.DataDebentureTransfer.TransferType = "Cease"
                    ElseIf _mgt7.DataDebentureTransfer.FlagC1 = "Other" Then
                        _mgt7.DataDebentureTransfer.TransferType = "Other"
                    End If
                    If xmlnode("NumOfShares") IsNot Nothing Then
                        _mgt7.DataDebentureTransfer.Numofshare = UtilHelper.Safe(xmlnode("NumOfShares").InnerText)
                    End If
                    If xmlnode("Amount") IsNot Nothing Then
                        _mgt7.DataDebentureTransfer.Amount = UtilHelper.Safe(xmlnode("Amount").InnerText)
                    End If
                    If xmlnode("LedgerfolioTransferor") IsNot Nothing Then
                        _mgt7.DataDebentureTransfer.LedgerfolioTransferor = UtilHelper.Safe(xmlnode("LedgerfolioTransferor").InnerText)
                    End If
                    If xmlnode("FreeShareCompleteName1") IsNot Nothing Then
                        _mgt7.DataDebentureTransfer.TranferoeLName = UtilHelper.Safe(xmlnode("FreeShareCompleteName1").InnerText)
                    End If
                    If xmlnode("FirstName1") IsNot Nothing Then
                        _mgt7.DataDebentureTransfer.TranferoeFName = UtilHelper.Safe(xmlnode("FirstName1").InnerText)
                    End If
                    If xmlnode("MiddleName1") IsNot Nothing Then
                        _mgt7.DataDebentureTransfer.TranferoeMName = UtilHelper.Safe(xmlnode("MiddleName1").InnerText)
                    End If

                    If xmlnode("FreeShareCompleteName2") IsNot Nothing Then
                        _mgt7.DataDebentureTransfer.TransfereeLName = UtilHelper.Safe(xmlnode("FreeShareCompleteName2").InnerText)
                    End If
                    If xmlnode("FirstName2") IsNot Nothing Then
                        _mgt7.DataDebentureTransfer.TransfereeFName = UtilHelper.Safe(xmlnode("FirstName2").InnerText)
                    End If
                    If xmlnode("MiddleName2") IsNot Nothing Then
                        _mgt7.DataDebentureTransfer.TransfereeMName = UtilHelper.Safe(xmlnode("MiddleName2").InnerText)
                    End If
                    _mgt7.DataDebentureTransfer.FlagN1 = getYear
                    _mgt7.AddDebentureTransfer()
                Next
                Dim flg As Boolean = _mgt7.Insert(WebTExp, companyId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads foreign institutional investors from the first ListOfFIIInvestors element, one row per
    ''' child. The date and share count are set only when their text is non-blank, and the date
    ''' loses its hyphens. flg counts queued rows, so Insert runs only when at least one was added.
    ''' </summary>
    Private Sub Get_FII_Investor()
        Dim XmlNodeList As XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("ListOfFIIInvestors")
        Dim flg As Short
        Dim xmlnode As XmlNode
        If XmlNodeList.Count > 0 Then
            flg = 0
            WebTExp = BrasatiaException.BrasatiaException.getNewObject()
            _mgt7 = New W23ACBLL.MGT7
            For Each xmlnode In XmlNodeList(0).ChildNodes
                If XmlNodeList(0).ChildNodes.Count > 0 Then
                    If xmlnode("InvestorName") IsNot Nothing Then
                        _mgt7.DataFormMGT7_FIIdtl.Inve_Name = UtilHelper.Safe(xmlnode("InvestorName").InnerText)
                    End If
                    If xmlnode("InvestorAddress") IsNot Nothing Then
                        _mgt7.DataFormMGT7_FIIdtl.Address = UtilHelper.Safe(xmlnode("InvestorAddress").InnerText)
                    End If
                    If xmlnode("DateOfIncorporation") IsNot Nothing Then
                        If UtilHelper.Safe(xmlnode("DateOfIncorporation").InnerText).Trim.Length > 0 Then
                            _mgt7.DataFormMGT7_FIIdtl.DateOfIncrop = UtilHelper.Safe(xmlnode("DateOfIncorporation").InnerText).Replace("-", "")
                        End If
                    End If
                    If xmlnode("CountryOfIncorpo") IsNot Nothing Then
                        _mgt7.DataFormMGT7_FIIdtl.CountryofIncrop = UtilHelper.Safe(xmlnode("CountryOfIncorpo").InnerText)
                    End If
                    If xmlnode("NoSharesHeld") IsNot Nothing Then
                        If UtilHelper.Safe(xmlnode("NoSharesHeld").InnerText).Trim.Length > 0 Then
                            _mgt7.DataFormMGT7_FIIdtl.Noofshare = UtilHelper.Safe(xmlnode("NoSharesHeld").InnerText)
                        End If
                    End If
                    If xmlnode("PerOfCapHeld") IsNot Nothing Then
                        If UtilHelper.NullToValue(xmlnode("PerOfCapHeld").InnerText, "") <> "" Then
                            _mgt7.DataFormMGT7_FIIdtl.Persentofshare = UtilHelper.Safe(xmlnode("PerOfCapHeld").InnerText)
                        End If
                    End If
                    _mgt7.DataFormMGT7_FIIdtl.Fyear = getYear
                    _mgt7.AddDataFormMGT7_FIIdtl()
                    flg += 1
                End If
            Next
            If flg > 0 Then
                Dim flgt As Boolean = _mgt7.Insert(WebTExp, companyId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads securities from the first SroSecuritieList element; For Each over an XmlNode
    ''' enumerates its child nodes. Only children with ClassOfSCHType become rows. Their numeric
    ''' fields go through Val, so non-numeric text stores 0.
    ''' </summary>
    Private Sub Get_SecuritiesDetils()
        Dim XmlNodeList As XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("SroSecuritieList")
        Dim xmlnode As XmlNode
        If XmlNodeList.Count > 0 Then
            If XmlNodeList(0).ChildNodes.Count > 0 Then

                WebTExp = BrasatiaException.BrasatiaException.getNewObject()
                _mgt7 = New W23ACBLL.MGT7
                For Each xmlnode In XmlNodeList(0)
                    If xmlnode("ClassOfSCHType") IsNot Nothing Then
                        _mgt7.DataSecuDetailMGT7.Fyear = getYear
                        _mgt7.DataSecuDetailMGT7.Type = UtilHelper.Safe(xmlnode("ClassOfSCHType").InnerText)
                        If xmlnode("NumSecurities") IsNot Nothing Then
                            _mgt7.DataSecuDetailMGT7.SecurityNumber = Val(xmlnode("NumSecurities").InnerText)
                        End If
                        If xmlnode("NominalVlAggSecurities") IsNot Nothing Then
                            _mgt7.DataSecuDetailMGT7.NominalValue = Val(xmlnode("NominalVlAggSecurities").InnerText)
                        End If
                        If xmlnode("TotalNominalValue") IsNot Nothing Then
                            _mgt7.DataSecuDetailMGT7.TotNominalValue = Val(xmlnode("TotalNominalValue").InnerText)
                        End If
                        If xmlnode("PaidupVlAggSecurities") IsNot Nothing Then
                            _mgt7.DataSecuDetailMGT7.PaidUpvalue = Val(xmlnode("PaidupVlAggSecurities").InnerText)
                        End If
                        If xmlnode("TotalPaidupValueVISH") IsNot Nothing Then
                            _mgt7.DataSecuDetailMGT7.TotpaidUpvalue = Val(xmlnode("TotalPaidupValueVISH").InnerText)
                        End If
                        _mgt7.AddDataSecurites()
                    End If
                Next
                Dim flg As Boolean = _mgt7.Insert(WebTExp, companyId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads member meeting rows, one per child of the matched element. Dates lose their hyphens
    ''' and go through Val and CLng, so a yyyy-mm-dd value becomes the number yyyymmdd. Counts pass
    ''' through CLng(Val(...)), so non-numeric text stores 0.
    ''' </summary>
    Private Sub Get_MemberMeeting()
        Dim XmlNodeList As XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("")
        Dim xmlnoderelt As XmlNodeList
        Dim xmlnode As XmlNode
        If XmlNodeList.Count > 0 Then
            WebTExp = BrasatiaException.BrasatiaException.getNewObject()
            GenBLL = New W23ACBLL.GeneralInfo_BLL
            xmlnoderelt = XmlDocSubsidiary.GetElementsByTagName("")
            For Each xmlnode In xmlnoderelt(0).ChildNodes
                GenBLL.data_MemberMeeting.FlagN1 = getYear
                If xmlnode("") IsNot Nothing Then
                    GenBLL.data_MemberMeeting.FlagC1 = UtilHelper.Safe(xmlnode("").InnerText)
                End If
                If xmlnode("") IsNot Nothing Then
                    GenBLL.data_MemberMeeting.DateMemberMeeting = CLng(Val(UtilHelper.Safe(xmlnode("").InnerText).Replace("-", "")))
                End If
                If xmlnode("") IsNot Nothing Then
                    GenBLL.data_MemberMeeting.TotNumEntiled = CLng(Val(xmlnode("").InnerText))
                End If
                If xmlnode("") IsNot Nothing Then
                    GenBLL.data_MemberMeeting.NoMemberattend = CLng(Val(xmlnode("").InnerText))
                End If
                If xmlnode("") IsNot Nothing Then
                    GenBLL.data_MemberMeeting.perShareheld = Val(xmlnode("").InnerText)
                End If
                GenBLL.AddMemberMeetiong()
            Next
            Dim flg As Boolean = GenBLL.InsertMGT(companyId, WebTExp)
        End If
    End Sub

    ''' <summary>
    ''' Writes one KMP row per Form20BDirector child that has IndicFullName and whose PAN was
    ''' registered by Import_DirectorDetails. DirId comes from GetDirectorIdm on the reloaded
    ''' director list, so Import_DirectorDetails and FetchDirectorDetail must run first. A child
    ''' with IndicFullName but no PANNumber throws NullReferenceException, which is not caught.
    ''' </summary>
    Private Sub Get_Kmp_Data()
        Dim dinPan As String
        Dim XmlNodeList As XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("Form20BDirector")
        Dim xmlnoderelt As XmlNodeList
        Dim xmlnode As XmlNode
        If XmlNodeList.Count > 0 Then
            WebTExp = BrasatiaException.BrasatiaException.getNewObject()
            objFormMgtAdditional = New W23ACBLL.FormMGtAdditional_BLL
            xmlnoderelt = XmlDocSubsidiary.GetElementsByTagName("Form20BDirector")
            For Each xmlnode In xmlnoderelt(0).ChildNodes
                If xmlnode("IndicFullName") IsNot Nothing Then
                    dinPan = UtilHelper.Safe(xmlnode("PANNumber").InnerText).Trim
                    If Htabledid.Contains(dinPan) Then
                        objFormMgtAdditional.DataKmp.Fyear = getYear
                        objFormMgtAdditional.DataKmp.DirId = GetDirectorIdm(dinPan)
                        objFormMgtAdditional.DataKmp.FlagC1 = UtilHelper.Safe(xmlnode("Designation").InnerText).Trim
                        objFormMgtAdditional.AddDataFormKMP()
                        If xmlnode("") IsNot Nothing Then
                            If UtilHelper.Safe(xmlnode("").InnerText).Trim.Length > 0 Then
                                ' Keeps only the first cessation date per director name; a second
                                ' entry for the same name would otherwise make Hashtable.Add throw.
                                If Not ceasedir.Contains(CStr(Htabledid(dinPan))) Then
                                    ceasedir.Add(CStr(Htabledid(dinPan)), UtilHelper.Safe(xmlnode("").InnerText).Trim.Replace("-", ""))
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            objFormMgtAdditional.Insert(WebTExp, companyId)
        End If
    End Sub

    ''' <summary>
    ''' Writes additional remuneration rows in three passes over three lists of the filing. Each
    ''' child whose IndicFullName is a key of address becomes one row for getYear. When ceasedir
    ''' holds that name, its date and nature of change are attached and the entry removed, so a date
    ''' is used at most once. A last pass writes cessation-only rows for leftover ceasedir keys also
    ''' found in address. Each pass saves with its own Insert.
    ''' </summary>
    Private Sub Get_Remuneration()
        Dim dirName As String
        Dim xmlnodeList As XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("")
        Dim xmlnode, xmlnode1, xmlnode2 As XmlNode
        Dim isAdded As Boolean
        Dim keyName As String
        If xmlnodeList.Count > 0 Then
            WebTExp = BrasatiaException.BrasatiaException.getNewObject()
            objFormMgtAdditional = New W23ACBLL.FormMGtAdditional_BLL
            For Each xmlnode In xmlnodeList(0).ChildNodes
                If xmlnode("IndicFullName") IsNot Nothing Then
                    dirName = UtilHelper.Safe(xmlnode("IndicFullName").InnerText).Trim
                    If address.Contains(dirName) Then
                        objFormMgtAdditional.DataAdd.FlagN3 = getYear
                        If xmlnode("IndicFullName") IsNot Nothing Then
                            ' The director name is passed on to GetDirectorId to obtain
                            ' directorId.
                            objFormMgtAdditional.DataAdd.directorId = GetDirectorId(dirName)
                        End If
                        If xmlnode("") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.grossSalery = UtilHelper.NullToValue(xmlnode("").InnerText, "")
                        End If
                        If xmlnode("") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.commission = UtilHelper.Safe(xmlnode("").InnerText)
                        End If
                        If xmlnode("") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.stockopt = UtilHelper.Safe(xmlnode("").InnerText)
                        End If
                        If xmlnode("") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.other = UtilHelper.Safe(xmlnode("").InnerText)
                        End If
                        If ceasedir.Contains(dirName) Then
                            objFormMgtAdditional.DataAdd.naturechange = ""
                            objFormMgtAdditional.DataAdd.dateofcess = ceasedir(dirName)
                            ceasedir.Remove(dirName)
                        End If
                        objFormMgtAdditional.AddDataFormAddtional()
                    End If
                End If
            Next
            objFormMgtAdditional.Insert(WebTExp, companyId)
        End If
        xmlnodeList = XmlDocSubsidiary.GetElementsByTagName("")
        If xmlnodeList.Count > 0 Then
            WebTExp = BrasatiaException.BrasatiaException.getNewObject()
            objFormMgtAdditional = New W23ACBLL.FormMGtAdditional_BLL
            For Each xmlnode1 In xmlnodeList(0).ChildNodes
                If xmlnode1("IndicFullName") IsNot Nothing Then
                    dirName = UtilHelper.Safe(xmlnode1("IndicFullName").InnerText).Trim
                    If address.Contains(dirName) Then
                        objFormMgtAdditional.DataAdd.FlagN3 = getYear
                        If xmlnode1("IndicFullName") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.directorId = GetDirectorId(dirName)
                        End If
                        If xmlnode1("") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.grossSalery = UtilHelper.NullToValue(xmlnode1("").InnerText, "")
                        End If
                        If xmlnode1("") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.commission = UtilHelper.Safe(xmlnode1("").InnerText)
                        End If
                        If xmlnode1("") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.stockopt = UtilHelper.Safe(xmlnode1("").InnerText)
                        End If
                        If xmlnode1("") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.other = UtilHelper.Safe(xmlnode1("").InnerText)
                        End If
                        If ceasedir.Contains(dirName) Then
                            objFormMgtAdditional.DataAdd.naturechange = ""
                            objFormMgtAdditional.DataAdd.dateofcess = ceasedir(dirName)
                            ceasedir.Remove(dirName)
                        End If
                        objFormMgtAdditional.AddDataFormAddtional()
                    End If
                End If
            Next
            Dim flg As Boolean = objFormMgtAdditional.Insert(WebTExp, companyId)
        End If
        xmlnodeList = XmlDocSubsidiary.GetElementsByTagName("")
        If xmlnodeList.Count > 0 Then
            WebTExp = BrasatiaException.BrasatiaException.getNewObject()
            objFormMgtAdditional = New W23ACBLL.FormMGtAdditional_BLL
            For Each xmlnode2 In xmlnodeList(0).ChildNodes
                If xmlnode2("IndicFullName") IsNot Nothing Then
                    dirName = UtilHelper.Safe(xmlnode2("IndicFullName").InnerText).Trim
                    If address.Contains(dirName) Then
                        objFormMgtAdditional.DataAdd.FlagN3 = getYear
                        If xmlnode2("IndicFullName") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.directorId = GetDirectorId(dirName)
                        End If
                        If xmlnode2("") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.grossSalery = UtilHelper.NullToValue(xmlnode2("").InnerText, "")
                        End If
                        If xmlnode2("") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.commission = UtilHelper.Safe(xmlnode2("").InnerText)
                        End If
                        If xmlnode2("") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.stockopt = UtilHelper.Safe(xmlnode2("").InnerText)
                        End If
                        If xmlnode2("") IsNot Nothing Then
                            objFormMgtAdditional.DataAdd.other = UtilHelper.Safe(xmlnode2("").InnerText)
                        End If
                        If ceasedir.Contains(dirName) Then
                            objFormMgtAdditional.DataAdd.naturechange = ""
                            objFormMgtAdditional.DataAdd.dateofcess = ceasedir(dirName)
                            ceasedir.Remove(dirName)
                        End If
                        objFormMgtAdditional.AddDataFormAddtional()
                    End If
                End If
            Next
            objFormMgtAdditional.Insert(WebTExp, companyId)
        End If
        ' Entries left here had no remuneration row in any pass. They are read but not removed, so
        ' ceasedir still holds them afterwards.
        If ceasedir.Count > 0 Then
            isAdded = False
            WebTExp = BrasatiaException.BrasatiaException.getNewObject()
            objFormMgtAdditional = New W23ACBLL.FormMGtAdditional_BLL
            For Each keyName In ceasedir.Keys
                If address.Contains(keyName) Then
                    objFormMgtAdditional.DataAdd.FlagN3 = getYear
                    objFormMgtAdditional.DataAdd.directorId = GetDirectorId(keyName)
                    objFormMgtAdditional.DataAdd.naturechange = ""
                    objFormMgtAdditional.DataAdd.dateofcess = ceasedir(keyName)
                    objFormMgtAdditional.AddDataFormAddtional()
                    isAdded = True
                End If
            Next
            If isAdded Then
                Dim flg As Boolean = objFormMgtAdditional.Insert(WebTExp, companyId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the first Form20BDirector child whose trimmed IndicFullName equals dirName. If that
    ''' child's date text is non-blank after dropping hyphens, it returns True with the date and
    ''' nature of change in the ByRef arguments. Calling it replaces WebTExp and
    ''' objFormMgtAdditional, discarding any rows a caller had queued on the old builder.
    ''' </summary>
    Private Function Get_CessationDetail(ByVal dirName As String, ByRef natureChange As String, ByRef dateOfCessation As String) As Boolean
        Dim _ret As Boolean = False
        Dim XmlNodeList As XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("Form20BDirector")
        If XmlNodeList.Count > 0 Then
            WebTExp = BrasatiaException.BrasatiaException.getNewObject()
            objFormMgtAdditional = New W23ACBLL.FormMGtAdditional_BLL
            Dim xmlnoderelt As XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("Form20BDirector")
            For Each xmlnode As XmlNode In xmlnoderelt(0).ChildNodes
                If xmlnode("IndicFullName") IsNot Nothing Then
                    If UtilHelper.Safe(xmlnode("IndicFullName").InnerText).Trim = dirName.Trim Then
                        If xmlnode("") IsNot Nothing Then
                            If UtilHelper.Safe(xmlnode("").InnerText).Replace("-", "").Trim.Length > 0 Then
                                natureChange = ""
                                dateOfCessation = UtilHelper.Safe(xmlnode("").InnerText).Replace("-", "")
                                _ret = True
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
        End If
        Return _ret
    End Function

    ''' <summary>
    ''' Loads penalty rows from the first DF_PenaltyDtls element. Every child must carry all six
    ''' elements read here; a missing one throws NullReferenceException, which is not caught. The
    ''' order date loses its hyphens and goes through Val, so yyyy-mm-dd becomes the number
    ''' yyyymmdd.
    ''' </summary>
    Private Sub Get_PenlityDisAdt()
        Dim xmlnodeList As XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("DF_PenaltyDtls")
        Dim xmlnoderelt As XmlNodeList
        Dim xmlnode As XmlNode
        If xmlnodeList.Count > 0 Then
            WebTExp = BrasatiaException.BrasatiaException.getNewObject()
            GenBLL = New W23ACBLL.GeneralInfo_BLL
            xmlnoderelt = XmlDocSubsidiary.GetElementsByTagName("DF_PenaltyDtls")
            For Each xmlnode In xmlnoderelt(0).ChildNodes
                GenBLL.data_Tbl_Penality.FlagN1 = getYear
                GenBLL.data_Tbl_Penality.DirName = Safe(xmlnode("CMP_TypeDirDtlS").InnerText)
                GenBLL.data_Tbl_Penality.AuthName = Safe(xmlnode("CMP_TypeAuthOrdPC").InnerText)
                GenBLL.data_Tbl_Penality.Dateorder = Val(UtilHelper.Safe(xmlnode("CMP_DateOfOrder").InnerText).Replace("-", ""))
                GenBLL.data_Tbl_Penality.NameofAct = Safe(xmlnode("CMP_TypeActOrdersPC").InnerText)
                GenBLL.data_Tbl_Penality.DetailPanlity = Safe(xmlnode("DetailsOfPenaltyPunishmentPC").InnerText)
                GenBLL.data_Tbl_Penality.DetailsofAppel = Safe(xmlnode("DetailsOfAppealPC").InnerText)
                GenBLL.AddPanality()
            Next
            GenBLL.InsertMGT(companyId, WebTExp)
        End If
    End Sub
    ''' <summary>
    ''' Loads compounding rows from the first DF_CompoundingDetails element in the same way as
    ''' Get_PenlityDisAdt. Every child needs all seven elements, the date becomes a yyyymmdd number,
    ''' and the amount is kept as text.
    ''' </summary>
    Private Sub Get_CompoundDisAdd()
        Dim xmlnodeList As XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("DF_CompoundingDetails")
        Dim xmlnoderelt As XmlNodeList
        Dim xmlnode As XmlNode
        If xmlnodeList.Count > 0 Then
            WebTExp = BrasatiaException.BrasatiaException.getNewObject()
            GenBLL = New W23ACBLL.GeneralInfo_BLL
            xmlnoderelt = XmlDocSubsidiary.GetElementsByTagName("DF_CompoundingDetails")
            For Each xmlnode In xmlnoderelt(0).ChildNodes
                GenBLL.data_Tbl_CommpoundingOff.FlagN1 = getYear
                GenBLL.data_Tbl_CommpoundingOff.NameDir = UtilHelper.Safe(xmlnode("CMP_TypeDirDtlS").InnerText)
                GenBLL.data_Tbl_CommpoundingOff.NameofcountAuth = UtilHelper.Safe(xmlnode("CMP_TypeAuthOrdPC").InnerText)
                GenBLL.data_Tbl_CommpoundingOff.OrderDate = Val(UtilHelper.Safe(xmlnode("CMP_DateOfOrder").InnerText).Replace("-", ""))
                GenBLL.data_Tbl_CommpoundingOff.NameAct = UtilHelper.Safe(xmlnode("CMP_TypeActOrdersPC").InnerText)
                GenBLL.data_Tbl_CommpoundingOff.Particularoffice = UtilHelper.Safe(xmlnode("OffCommitedDtl").InnerText)
                GenBLL.data_Tbl_CommpoundingOff.AmountComm = UtilHelper.Safe(xmlnode("Cur_AmountCompCom").InnerText)
                GenBLL.AddCommpoundingOff()
            Next
            GenBLL.InsertMGT(companyId, WebTExp)
        End If
    End Sub
    ''' <summary>
    ''' Returns the DirectorId of the first DirectorList row whose full name matches StrName after
    ''' both sides are trimmed and lowercased. The stored full name is assembled by
    ''' UtilHelper.FullName from three name columns. Example: "X Y " matches a stored "x y". It
    ''' returns 0 when nothing matches or the list is missing.
    ''' </summary>
    Private Function GetDirectorId(ByVal StrName As String) As Long
        Dim sno As Long = 0
        If DtDirdetails IsNot Nothing Then
            If DtDirdetails.Tables("DirectorList") IsNot Nothing Then
                For Each rowdir As DataRow In DtDirdetails.Tables("DirectorList").Rows
                    If UtilHelper.FullName(CStr(UtilHelper.NullToValue(rowdir("FName"), "")), CStr(UtilHelper.NullToValue(rowdir("MName"), "")), CStr(UtilHelper.NullToValue(rowdir("LName"), ""))).Trim.ToLower = StrName.Trim.ToLower Then
                        sno = UtilHelper.NullToValue(rowdir("DirectorId"), "")
                        Exit For
                    End If
                Next
            End If
        End If
        Return sno
    End Function

    ''' <summary>
    ''' Returns the DirectorId of the DirectorList row whose PANNO equals the trimmed argument; only
    ''' the argument is trimmed. The loop does not stop at a match, so with duplicate PANs the last
    ''' row wins. It returns 0 when none match.
    ''' </summary>
    Private Function GetDirectorIdm(ByVal StrPanno As String) As Long
        Dim sno As Long = 0
        Dim rowdir As DataRow
        If DtDirdetails IsNot Nothing Then
            If DtDirdetails.Tables("DirectorList") IsNot Nothing Then
                For Each rowdir In DtDirdetails.Tables("DirectorList").Rows
                    If UtilHelper.NullToValue(rowdir("PANNO"), "") = StrPanno.Trim Then
                        sno = UtilHelper.NullToValue(rowdir("DirectorId"), "")
                    End If
                Next
            End If
        End If
        Return sno
    End Function

    ''' <summary>
    ''' Inserts each new person from the first Form20BDirector element, then from the
    ''' CompanyIndigation elements. A person is new when the trimmed PAN is non-blank and not yet in
    ''' Htabledid. Form20BDirector names lose a leading title and are also registered in address;
    ''' CompanyIndigation names keep their title and are not. Errors are caught per person, and the
    ''' return value reflects the last person that was inserted or failed.
    ''' </summary>
    Private Function Import_DirectorDetails() As Boolean
        Dim strDesignation, strName As String
        Dim _ret As Boolean = False
        Dim dinPan As String = ""
        strDesignation = ""
        Dim xmlnodeList As XmlNodeList = XmlDocSubsidiary.GetElementsByTagName("Form20BDirector")
        Dim xmlnode As XmlNode
        Dim xmlnode1 As XmlNode
        If xmlnodeList.Count > 0 Then
            For Each xmlnode In xmlnodeList(0).ChildNodes
                Try
                    If xmlnode("PANNumber") IsNot Nothing Then
                        If UtilHelper.Safe(xmlnode("PANNumber").InnerText).Trim.Length > 0 Then
                            dinPan = UtilHelper.Safe(xmlnode("PANNumber").InnerText).Trim
                            If Not Htabledid.Contains(dinPan) Then
                                WebTExp = BrasatiaException.BrasatiaException.getNewObject()
                                ObjDirectorMaster = New W23ACBLL.DirectorMaster
                                _ret = True
                                strName = Remove_Title(UtilHelper.Safe(xmlnode("IndicFullName").InnerText).Trim)
                                strDesignation = Get_Designation(UtilHelper.Safe(xmlnode("Designation").InnerText))
                                ' Htabledid is filled before address.Add runs. A repeated name
                                ' under a new PAN makes address.Add throw, so that person is
                                ' caught and left out of the insert, yet stays listed in
                                ' Htabledid.
                                Htabledid.Add(dinPan, strName)
                                address.Add(strName, GetDirectorId(strName))
                                Directordetail(dinPan, strName, strDesignation)
                            End If
                        End If
                    End If
                Catch ex As Exception
                    _ret = False
                End Try
            Next
        End If
        ' The CompanyIndigation text must parse above zero for this block to run. Its loop walks
        ' the matching elements themselves, not their children.
        If Val(Me.Get_Text("CompanyIndigation")) > 0 Then
            xmlnodeList = XmlDocSubsidiary.GetElementsByTagName("CompanyIndigation")
            If xmlnodeList.Count > 0 Then
                For Each xmlnode1 In xmlnodeList
                    Try
                        If xmlnode1("PANNumber") IsNot Nothing Then
                            If UtilHelper.Safe(xmlnode1("PANNumber").InnerText).Trim.Length > 0 Then
                                dinPan = UtilHelper.Safe(xmlnode1("PANNumber").InnerText).Trim
                                If Not Htabledid.Contains(dinPan) Then
                                    WebTExp = BrasatiaException.BrasatiaException.getNewObject()
                                    ObjDirectorMaster = New W23ACBLL.DirectorMaster
                                    _ret = True
                                    strName = UtilHelper.Safe(xmlnode1("IndicFullName").InnerText).Trim
                                    strDesignation = Get_Designation(UtilHelper.Safe(xmlnode1("Designation").InnerText))
                                    Htabledid.Add(dinPan, strName)
                                    Directordetail(dinPan, strName, strDesignation)
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        _ret = False
                    End Try
                Next
            End If
        End If
        Return _ret
    End Function
    ''' <summary>
    ''' Drops the first word when the name has more than one space-separated word and that word,
    ''' lowercased, matches one of the listed titles. A one-word name is returned unchanged.
    ''' </summary>
    Private Function Remove_Title(ByVal fullName As String) As String
        Dim retName As String = fullName
        Dim strName As String = fullName
        Dim desi() As String
        desi = strName.Split(" "c)
        If desi.Length > 1 Then
            If desi(0).Trim.ToLower = "" Or desi(0).Trim.ToLower = "" Or desi(0).Trim.ToLower = "" Or desi(0).Trim.ToLower = "" Or desi(0).Trim.ToLower = "" Or desi(0).Trim.ToLower = "" Then
                retName = retName.Remove(0, desi(0).Length).Trim
            End If
        End If
        Return retName
    End Function
    ''' <summary>
    ''' Maps the filing's designation text to the name GetDesignationLevelId looks up. That lookup
    ''' falls back to level 2 for anything not in DesignationMaster.
    ''' </summary>
    Private Function Get_Designation(ByVal value As String) As String
        Dim retval As String = ""
        If value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        End If
        Return retval
    End Function
    ''' <summary>
    ''' Writes one abridged subsidiary row per DF_PWHBForEmployee element, reading the CompName and
    ''' CIN children of the element itself. An error on a single element is swallowed and that
    ''' element is skipped. Any other error silently abandons the section. One Insert writes the
    ''' rows.
    ''' </summary>
    Private Sub Get_Company_Subsidiary()
        Dim SubsBLL As W23ACBLL.SubsidiaryComp_BLL
        Dim xmlnodeList As XmlNodeList
        Dim xmlnode As XmlNode
        Try
            xmlnodeList = XmlDocSubsidiary.GetElementsByTagName("DF_PWHBForEmployee")
            If xmlnodeList.Count > 0 Then
                WebTExp = BrasatiaException.BrasatiaException.getNewObject()
                SubsBLL = New W23ACBLL.SubsidiaryComp_BLL
                For Each xmlnode In xmlnodeList
                    Try
                        If xmlnode("CompName") IsNot Nothing Then
                            SubsBLL.Data_SubsComp.S_SName = xmlnode("CompName").InnerText
                        End If
                        If xmlnode("CIN") IsNot Nothing Then
                            SubsBLL.Data_SubsComp.CIN = xmlnode("CIN").InnerText
                        End If
                        SubsBLL.AddAbridged()
                    Catch ex As Exception

                    End Try
                Next
                Dim flg As Boolean = SubsBLL.Insert(WebTExp, companyId)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When AuthorisedCapital reads "Yes", queues exactly ten stock rows from StockNameStock1..10
    ''' and StockCodeStock1..10 and writes them with one InsertMGT. Rows are added whether or not
    ''' those tags exist. A filing with two stocks therefore still produces rows 3 to 10, each
    ''' carrying whatever Get_Text returns for an absent tag.
    ''' </summary>
    Private Sub Get_Xbrl_Stock()
        If Me.Get_Text("AuthorisedCapital") = "Yes" Then
            Dim stockId As Integer = 1
            WebTExp = BrasatiaException.BrasatiaException.getNewObject()
            GenBLL = New W23ACBLL.GeneralInfo_BLL
            If Me.Get_Text("StockNameStock" & stockId) IsNot Nothing Then
                For stockId = 1 To 10
                    GenBLL.data_Tbl_detailsStock.Fyear = getYear
                    GenBLL.data_Tbl_detailsStock.StockName = Me.Get_Text("StockNameStock" & stockId)
                    GenBLL.data_Tbl_detailsStock.Code = Me.Get_Text("StockCodeStock" & stockId)
                    GenBLL.AddStock()
                Next
                Dim flg As Boolean = GenBLL.InsertMGT(companyId, WebTExp)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the SNO of the first structure row whose Tagname matches, converted by
    ''' UtilHelper.ToNumber, or 0 when nothing matches.
    ''' </summary>
    Private Function Get_Data_Section(ByVal Tag_Value As String) As Integer
        Dim Section As Integer = 0
        If dtdirRecord IsNot Nothing Then
            If dtdirRecord.Tables("") IsNot Nothing Then
                Dim rowdesn() As DataRow = dtdirRecord.Tables("").Select("Tagname='" & Replace(Tag_Value, "'", "''") & "'")
                If rowdesn.Length > 0 Then
                    Section = UtilHelper.ToNumber(CStr(rowdesn(0)("SNO")))
                End If
            End If
        End If
        Return Section
    End Function

    ''' <summary>
    ''' Fills ObjDirectorMaster for one person and inserts it. An 8-character id is stored as DIN
    ''' and a 10-character one as PAN; other lengths set neither. The name is split on single
    ''' spaces. One word is the first name; two are first and last; three are first, middle and
    ''' last; four or more keep the first and last words and join the rest as the middle name.
    ''' Exceptions are swallowed; a failed insert removes the PAN from Htabledid.
    ''' </summary>
    Private Sub Directordetail(ByVal dinPan As String, ByVal dirName As String, ByVal designation As String)
        Dim u As Integer
        Dim middleName As String
        Dim desi() As String
        Try
            If dinPan.Trim.Length = 8 Then
                ObjDirectorMaster.Data_DirectMaster.DIN = dinPan
            ElseIf dinPan.Trim.Length = 10 Then
                ObjDirectorMaster.Data_DirectMaster.PAN = dinPan
            End If
            middleName = ""
            u = 0
            desi = dirName.Split(" "c)
            If desi.Length = 2 Then
                For u = 0 To desi.Length - 1
                    If u = 0 Then
                        ObjDirectorMaster.Data_DirectMaster.FName = desi(u)
                    ElseIf u = 1 Then
                        ObjDirectorMaster.Data_DirectMaster.LName = desi(u)
                    End If
                Next
            ElseIf desi.Length = 1 Then
                For u = 0 To desi.Length - 1
                    If u = 0 Then
                        ObjDirectorMaster.Data_DirectMaster.FName = desi(u)
                    End If
                Next
            ElseIf desi.Length = 3 Then
                For u = 0 To desi.Length - 1
                    If u = 0 Then
                        ObjDirectorMaster.Data_DirectMaster.FName = desi(u)
                    ElseIf u = 1 Then
                        ObjDirectorMaster.Data_DirectMaster.MName = desi(u)
                    ElseIf u = 2 Then
                        ObjDirectorMaster.Data_DirectMaster.LName = desi(u)
                    End If
                Next
            ElseIf desi.Length = 4 Then
                For u = 0 To desi.Length - 1
                    If u = 0 Then
                        ObjDirectorMaster.Data_DirectMaster.FName = desi(u)
                    ElseIf u = 1 Then
                        middleName = desi(u)
                    ElseIf u = 2 Then
                        ' Example: "A B C D" gives FName "A", MName "B C" and LName "D".
                        ObjDirectorMaster.Data_DirectMaster.MName = middleName & " " & desi(u)
                    ElseIf u = 3 Then
                        ObjDirectorMaster.Data_DirectMaster.LName = desi(u)
                    End If
                Next
            ElseIf desi.Length > 4 Then
                For u = 0 To desi.Length - 1
                    If u = 0 Then
                        ObjDirectorMaster.Data_DirectMaster.FName = desi(u)
                    ElseIf u = 1 Then
                        ObjDirectorMaster.Data_DirectMaster.MName = desi(u)
                    ElseIf u = 2 Or u < desi.Length - 1 Then
                        ObjDirectorMaster.Data_DirectMaster.MName = ObjDirectorMaster.Data_DirectMaster.MName & " " & desi(u)
                    ElseIf u = desi.Length - 1 Then
                        ObjDirectorMaster.Data_DirectMaster.LName = desi(u)
                    End If
                Next
            End If
            ' GetDesignationLevelId returns 2 when the designation is unknown.
            ObjDirectorMaster.Data_DirectMaster.DesignationID = UtilHelper.Safe(GetDesignationLevelId(designation))
            ObjDirectorMaster.AddDirectorAddress()
            ObjDirectorMaster.AddDirectorList()
            ' The builder is released only after a successful insert. Import_DirectorDetails
            ' creates a new one for each person anyway.
            If ObjDirectorMaster.Insert(companyId, WebTExp) Then
                ObjDirectorMaster = Nothing
            Else
                Htabledid.Remove(dinPan)
            End If
        Catch ex As Exception
            Htabledid.Remove(dinPan)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the Form20B text and maps it, lowercased and trimmed, through a chain of fixed
    ''' comparisons, with a final Else branch for anything unmatched.
    ''' </summary>
    Private Function Get_director_Details() As String
        Dim value As String = ""
        value = Get_Text("Form20B")
        If value.ToLower.Trim = "" Then
            value = ""
        ElseIf value.ToLower.Trim = "" Then
            value = ""
        ElseIf value.ToLower.Trim = "" Then
            value = ""
        ElseIf value.ToLower.Trim = "" Then
            value = ""
        ElseIf value.ToLower.Trim = "" Then
            value = ""
        ElseIf value.ToLower.Trim = "" Then
            value = ""
        ElseIf value.ToLower.Trim = "" Then
            value = ""
        ElseIf value.ToLower.Trim = "" Then
            value = ""
        ElseIf value.ToLower.Trim = "" Then
            value = ""
        Else
            value = ""
        End If
        Return value
    End Function
    Private Function Get_MappedValue(ByVal value As String) As String
        Dim retval As String = ""
        If value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        ElseIf value.Trim = "" Then
            retval = ""
        End If
        Return retval
    End Function
    Private Function Get_LastPart(ByVal value As String) As String
        Dim retval As String = ""
        Try
            Dim pos As Integer = value.LastIndexOf("")
            retval = value.Substring(pos + 1)
        Catch ex As Exception

        End Try
        Return retval
    End Function

End Class
