Imports W23ACEntity

''' <summary>
''' Remotable facade over the data-access helpers. Because the class derives from
''' MarshalByRefObject, remoting gives clients a proxy and every method body runs in the server
''' process; the Serializable attribute does not make it a by-value copy. No fields carry
''' per-call data, so each method builds its own short-lived helper, forwards its arguments,
''' returns the helper's result and drops the helper before returning. Calls can therefore
''' arrive in any order and from several clients without sharing state through this object,
''' apart from the disposal flag.
''' </summary>
<Serializable()> _
Public Class GetRemotClassObject
    Inherits MarshalByRefObject
    Implements IDisposable
    ''' <summary>
    ''' Flag for the dispose pattern. It starts False and becomes True after any Dispose call.
    ''' Only Dispose(Boolean) reads it; no data method checks it, so the object keeps serving
    ''' calls after disposal.
    ''' </summary>
    Private disposedValue As Boolean

    ''' <summary>
    ''' Two-stage dispose hook following the usual pattern. By convention disposing is True when
    ''' called from the public Dispose. The class owns no disposable members, so both branches
    ''' are empty and the call only records that disposal happened. A subclass can override this
    ''' to release its own resources.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Guards the release block so a second Dispose call skips it.
        If Not Me.disposedValue Then
            ' Managed members would be released here; no statement runs in this branch.
            If disposing Then
            End If
        End If
        ' Set outside both Ifs, so the flag is True after every call whether or not it was
        ' already set.
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' IDisposable entry point. A client calling Dispose on the proxy reaches this on the
    ''' server, but nothing here disconnects the remote object, so later calls through the proxy
    ''' still execute.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Passes True to mark an explicit, not finalizer-driven, disposal.
        Dispose(True)
        ' Kept by the standard pattern so that a subclass which adds a finalizer is not
        ' finalized again after explicit disposal.
        GC.SuppressFinalize(Me)
    End Sub

#Region "Token"

#Region "Token_UpdateLinkDIN DETAILS"
    ''' <summary>
    ''' Forwards a DIN-link update to a fresh StorePFX. Id, DirID, CompId, DIN and DName pass
    ''' through unchanged. Remoting copies ByRef arguments back after the call, so the integer
    ''' result and any webexception the helper sets both reach the remote caller.
    ''' </summary>
    Public Function Token_UpdateLinkDINDetails(ByVal Id As Integer, ByVal DirID As Integer, ByVal CompId As Integer, ByVal DIN As String, ByVal DName As String, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        ' A new helper per call keeps this facade free of state between remote requests.
        Dim obj As New StorePFX
        Token_UpdateLinkDINDetails = obj.UpdateLinkDINDetails(Id, DirID, CompId, DIN, DName, webexception)
        ' Only clears the local reference. StorePFX is not disposed in any of the token
        ' wrappers, so any cleanup of the helper is left to the garbage collector.
        obj = Nothing
    End Function
#End Region
#Region "Tokken_InsertPFX"
    ''' <summary>
    ''' Hands the certificate and its info entity to StorePFX.InsertPFX and returns that integer
    ''' unchanged. No validation of either entity happens at this layer.
    ''' </summary>
    Public Function Token_DALC_InsertPFX(ByVal objCertificate As Certificate, ByVal objCertificateInfo As CertificateInfo, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New StorePFX
        Token_DALC_InsertPFX = obj.InsertPFX(objCertificate, objCertificateInfo, webexception)
        obj = Nothing
    End Function
#End Region
#Region "Token_GetPFXInfo"
    ''' <summary>
    ''' Parameterless read. The DataSet from StorePFX.GetPFXInfo is returned as is, and a
    ''' Nothing result reaches the client unchanged.
    ''' </summary>
    Public Function Token_DALC_GetPFXInfo() As DataSet
        Dim obj As New StorePFX
        Token_DALC_GetPFXInfo = obj.GetPFXInfo()
        obj = Nothing
    End Function
#End Region
#Region "Token_DALC_GetTime"
    ''' <summary>
    ''' Returns StorePFX.GetTime's DataSet without filtering or conversion.
    ''' </summary>
    Public Function Token_DALC_GetTime() As Data.DataSet
        Dim obj As New StorePFX
        Token_DALC_GetTime = obj.GetTime()
        obj = Nothing
    End Function
#End Region
#Region "Token_DALC_insertUnistime"
    ''' <summary>
    ''' Stores utime through StorePFX.insertUnistime. The integer is not range-checked here, so
    ''' 0 or a negative value is forwarded exactly as given.
    ''' </summary>
    Public Function Token_DALC_insertUnistime(ByVal utime As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New StorePFX
        Token_DALC_insertUnistime = obj.insertUnistime(utime, webexception)
        obj = Nothing
    End Function
#End Region
#Region "Token_DALC_Delete_Cert"
    ''' <summary>
    ''' Deletes the certificate with this Id through StorePFX.Delete_Cert. Errors are not caught
    ''' here; the helper can report them in webexception.
    ''' </summary>
    Public Function Token_DALC_Delete_Cert(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New StorePFX
        Token_DALC_Delete_Cert = obj.Delete_Cert(Id, webexception)
        obj = Nothing
    End Function
#End Region
#Region "Token_DALC_GetUninstallTime"
    ''' <summary>
    ''' Returns the integer from StorePFX.GetUninstallTime unchanged.
    ''' </summary>
    Public Function Token_DALC_GetUninstallTime() As Integer
        Dim obj As New StorePFX
        Token_DALC_GetUninstallTime = obj.GetUninstallTime()
        obj = Nothing
    End Function
#End Region
#Region "Token_DALC_GetCertificateTime"
    ''' <summary>
    ''' Returns the certificate timing rows from StorePFX.GetCertificateTime.
    ''' </summary>
    Public Function Token_DALC_GetCertificateTime() As Data.DataSet
        Dim obj As New StorePFX
        Token_DALC_GetCertificateTime = obj.GetCertificateTime()
        obj = Nothing
    End Function
#End Region
#Region "Token_DALC_insertCerttime"
    ''' <summary>
    ''' Cert_time travels as a String, so whatever text format the helper expects must be
    ''' produced by the caller before the call.
    ''' </summary>
    Public Function Token_DALC_insertCerttime(ByVal Cert_Id As Integer, ByVal Cert_time As String, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New StorePFX
        Token_DALC_insertCerttime = obj.insertCerttime(Cert_Id, Cert_time, webexception)
        obj = Nothing
    End Function
#End Region
#Region "Token_DALC_DeleteCerttime"
    ''' <summary>
    ''' Removes the stored time for Cert_Id through StorePFX.DeleteCerttime and returns its
    ''' integer result.
    ''' </summary>
    Public Function Token_DALC_DeleteCerttime(ByVal Cert_Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New StorePFX
        Token_DALC_DeleteCerttime = obj.DeleteCerttime(Cert_Id, webexception)
        obj = Nothing

    End Function
#End Region
#Region "Token_DALC_InsertUser"
    ''' <summary>
    ''' Creates a user by forwarding the whole login entity to StorePFX.InsertUser.
    ''' </summary>
    Public Function Token_DALC_InsertUser(ByVal obj_LoginEntity As W23ACEntity.Login_Entity, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New StorePFX
        Token_DALC_InsertUser = obj.InsertUser(obj_LoginEntity, webexception)
        obj = Nothing

    End Function
#End Region
#Region "Token_DALC_GetUser"
    ''' <summary>
    ''' Returns StorePFX.GetUser's DataSet.
    ''' </summary>
    Public Function Token_DALC_GetUser() As Data.DataSet
        Dim obj As New StorePFX
        Token_DALC_GetUser = obj.GetUser()
        obj = Nothing

    End Function
#End Region
#Region "Token_DALC_UpdateUser"
    ''' <summary>
    ''' Update counterpart of Token_DALC_InsertUser; it takes the same entity type and goes to
    ''' StorePFX.UpdateUser.
    ''' </summary>
    Public Function Token_DALC_UpdateUser(ByVal obj_LoginEntity As W23ACEntity.Login_Entity, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New StorePFX
        Token_DALC_UpdateUser = obj.UpdateUser(obj_LoginEntity, webexception)
        obj = Nothing

    End Function
#End Region

#Region "Token_DALC_GetPFXInfoBackuplist"
    ''' <summary>
    ''' Unlike the other token calls, this one uses Restore_tokenDALC. Its constructor takes
    ''' Path, so each call can list backups from a different location named by the caller.
    ''' </summary>
    Public Function Token_DALC_GetPFXInfoBackuplist(ByVal Path As String) As DataSet
        Dim obj As New Restore_tokenDALC(Path)
        Token_DALC_GetPFXInfoBackuplist = obj.GetPFXInfoBackuplist
        obj = Nothing
    End Function
#End Region

#End Region
#Region "LoginPWSetting"
#Region "Insert"
    ''' <summary>
    ''' Saves password settings through LoginPWSetting_DALC.Insert. Unlike the StorePFX wrappers
    ''' above, this group calls Dispose on its helper before returning.
    ''' </summary>
    Public Function LoginPWSetting_Insert(ByVal alist_AuditorComment As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim obj As New LoginPWSetting_DALC
        LoginPWSetting_Insert = obj.Insert(alist_AuditorComment, webexception)
        ' The result has already been assigned to the function name, so disposing the helper
        ' cannot change what the caller receives.
        obj.Dispose()


    End Function
#End Region
#Region "Getdata"
    ''' <summary>
    ''' A DataSet holds no open connection, so the one returned by LoginPWSetting_DALC.GetData
    ''' stays usable after its helper is disposed on the next line.
    ''' </summary>
    Public Function LoginPWSetting_DALC_GetData() As DataSet
        Dim obj As New LoginPWSetting_DALC
        LoginPWSetting_DALC_GetData = obj.GetData()
        obj.Dispose()

    End Function
#End Region
#Region "IntCount_PWSetting"
    ''' <summary>
    ''' Returns the count from IntCount_PWSetting unchanged. A result of 0 passes through as 0
    ''' with no defaulting here.
    ''' </summary>
    Public Function LoginPWSetting_IntCount_PWSetting() As Integer
        Dim obj As New LoginPWSetting_DALC
        LoginPWSetting_IntCount_PWSetting = obj.IntCount_PWSetting()
        obj.Dispose()


    End Function
#End Region
#End Region
#Region "Companylist"
#Region "Companylist_InsertRegistrationInfo"
    ''' <summary>
    ''' InsQry is built by the caller and forwarded verbatim to
    ''' CompanyMaster.InsertRegistrationInfo. This wrapper neither inspects nor alters it.
    ''' </summary>
    Public Function Companylist_InsertRegistrationInfo(ByVal InsQry As String) As Boolean
        Dim obj As New CompanyMaster
        Companylist_InsertRegistrationInfo = obj.InsertRegistrationInfo(InsQry)
        obj.Dispose()

    End Function
#End Region
#Region "Companylist_GetRegistrationInformation"
    ''' <summary>
    ''' Returns the registration rows read by CompanyMaster.GetRegistrationInformation.
    ''' </summary>
    Public Function Companylist_GetRegistrationInformation() As DataSet
        Dim obj As New CompanyMaster
        Companylist_GetRegistrationInformation = obj.GetRegistrationInformation
        obj.Dispose()

    End Function
#End Region
#Region "Companylist_Insert"
    ''' <summary>
    ''' Two-argument overload of Companylist_Insert. It calls the CompanyMaster.Insert overload
    ''' that has no id argument.
    ''' </summary>
    Public Function Companylist_Insert(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New CompanyMaster
        Companylist_Insert = obj.Insert(alist_Company, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Companylist_AddInsert"
    ''' <summary>
    ''' Overload that adds ByRef CompId. CompId goes to CompanyMaster.Insert, and the value held
    ''' after that call travels back to the remote caller together with webexception.
    ''' </summary>
    Public Function Companylist_Insert(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByRef CompId As Integer) As Boolean
        Dim obj As New CompanyMaster
        Companylist_Insert = obj.Insert(alist_Company, webexception, CompId)
        obj.Dispose()
    End Function
#End Region

#Region "Companylist_CheckOrgDatabaseExist"
    ''' <summary>
    ''' Returns CompanyMaster.CheckOrgDatabaseExist's Boolean; no database is created at this
    ''' layer.
    ''' </summary>
    Public Function Companylist_CheckOrgDatabaseExist() As Boolean
        Dim obj As New CompanyMaster
        Companylist_CheckOrgDatabaseExist = obj.CheckOrgDatabaseExist()
        obj.Dispose()

    End Function
#End Region

#Region "Companylist_GetGlobalData"
    ''' <summary>
    ''' Builds one DataSet for client start-up. It holds the company globals from CompanyMaster,
    ''' then a copy of the Roc table taken from the district query, then a copy of the
    ''' country-code table. Each extra table is added only when its source DataSet and table
    ''' both exist.
    ''' </summary>
    Public Function Companylist_GetGlobalData() As Data.DataSet
        Dim obj As New CompanyMaster
        Dim ds As Data.DataSet
        Dim dsXBRL As Data.DataSet

        ' The function's own return variable becomes the target DataSet, so the later
        ' Tables.Add calls extend exactly what GetGlobalData returned. The method relies on
        ' that result not being Nothing.
        Companylist_GetGlobalData = obj.GetGlobalData()
        ' CompanyMaster is released before the other queries run; the DataSet it produced does
        ' not depend on it.
        obj.Dispose()

        ' One XmlStructureMas_DALC instance serves both lookups below.
        Dim objXmlMas As New XmlStructureMas_DALC
        ' The district query's result is searched for the table named by tbl_Form18_Roc, the
        ' same name used for Roc data elsewhere in this class.
        ds = objXmlMas.GetData_Form18_District
        If (Not ds Is Nothing) Then
            ' DataTableCollection's string indexer yields Nothing for a missing name, so this
            ' check skips the merge instead of failing when the table is absent.
            If (Not ds.Tables(tbl_Form18_Roc) Is Nothing) Then

                ' A DataTable can belong to only one DataSet, so adding the original would
                ' throw; Copy clones schema and rows into an unowned table. Add still throws a
                ' duplicate-name exception if GetGlobalData already returned a table with this
                ' name.
                Companylist_GetGlobalData.Tables.Add(ds.Tables(tbl_Form18_Roc).Copy)
                ' AcceptChanges marks every row Unchanged, so the client receives a merged
                ' result with no pending inserts.
                Companylist_GetGlobalData.AcceptChanges()
            End If
        End If

        ' Second merge: the country-code master, read through the same XmlStructureMas_DALC
        ' instance.
        dsXBRL = objXmlMas.GetData_CountryCodeMaster
        objXmlMas.Dispose()
        If (Not dsXBRL Is Nothing) Then
            ' Same missing-table guard as above, keyed on tbl_CountryCodeMaster.
            If (Not dsXBRL.Tables(tbl_CountryCodeMaster) Is Nothing) Then
                ' Copied for the same ownership reason. If both extra tables are missing, the
                ' client still gets the globals unchanged.
                Companylist_GetGlobalData.Tables.Add(dsXBRL.Tables(tbl_CountryCodeMaster).Copy)
                Companylist_GetGlobalData.AcceptChanges()
            End If
        End If


    End Function
#End Region
#Region "Companylist_CheckCompanyExist"
    ''' <summary>
    ''' Returns CompanyMaster.CheckCompanyExist's Boolean. No company id is supplied, so the
    ''' check is not narrowed to one company by this wrapper.
    ''' </summary>
    Public Function Companylist_CheckCompanyExist() As Boolean
        Dim obj As New CompanyMaster
        Companylist_CheckCompanyExist = obj.CheckCompanyExist()
        obj.Dispose()

    End Function
#End Region

#Region "Companylist_CheckAssesseeExist"
    ''' <summary>
    ''' DisplayName is passed unmodified to CheckAssesseeExist. Any trimming or case handling is
    ''' up to the helper.
    ''' </summary>
    Public Function Companylist_CheckAssesseeExist(ByVal DisplayName As String) As Boolean
        Dim obj As New CompanyMaster
        Companylist_CheckAssesseeExist = obj.CheckAssesseeExist(DisplayName)
        obj.Dispose()
    End Function
#End Region

#Region "Companylist_GetDataCompanyLogin"
    ''' <summary>
    ''' Returns the login-related rows from CompanyMaster.GetDataCompanyLogin.
    ''' </summary>
    Public Function Companylist_GetDataCompanyLogin() As DataSet
        Dim obj As New CompanyMaster
        Companylist_GetDataCompanyLogin = obj.GetDataCompanyLogin()
        obj.Dispose()

    End Function

#End Region
#Region "Companylist_GetDataCompanyDetails"
    ''' <summary>
    ''' Returns CompanyMaster.GetDataCompanyDetails; this wrapper supplies no company filter.
    ''' </summary>
    Public Function Companylist_GetDataCompanyDetails() As DataSet
        Dim obj As New CompanyMaster
        Companylist_GetDataCompanyDetails = obj.GetDataCompanyDetails()
        obj.Dispose()
    End Function
#End Region
#Region "Companylist_Update"
    ''' <summary>
    ''' Updates company data through CompanyMaster.Update. The ArrayList contents and their
    ''' order are not inspected here.
    ''' </summary>
    Public Function Companylist_Update(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New CompanyMaster
        Companylist_Update = obj.Update(alist_Company, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "Companylist_GetCompanyData"
    ''' <summary>
    ''' Reads one company's data. Here CompId is an argument of GetDataCompany, whereas
    ''' ComDetailMaster below receives it in its constructor.
    ''' </summary>
    Public Function Companylist_GetCompanyData(ByVal CompId As Integer) As DataSet
        Dim obj As New CompanyMaster
        Companylist_GetCompanyData = obj.GetDataCompany(CompId)
        obj.Dispose()
        ' The company's figures (Comp_TEMP) go with its data: the INC-1 launcher checks them (checkmand).
        Dim figures As DataSet = New FormMBP1_DALC(CompId).GetComp_TEMP(CompId)
        If figures.Tables.Count > 0 Then Companylist_GetCompanyData.Tables.Add(figures.Tables(0).Copy)
    End Function
#End Region
#Region "Companylist_GetCompanyDetail"
    ''' <summary>
    ''' ComDetailMaster is bound to CompId at construction, so GetDataCompanyDetail itself takes
    ''' no arguments.
    ''' </summary>
    Public Function Companylist_GetCompanyDetail(ByVal CompId As Integer) As DataSet
        Dim obj As New ComDetailMaster(CompId)
        Companylist_GetCompanyDetail = obj.GetDataCompanyDetail()
        obj.Dispose()
    End Function
#End Region
#Region "Companylist_GetDataCompanyDetailWordUtil"
    ''' <summary>
    ''' Combines company detail for the word utility with Roc master data. The detail set comes
    ''' first, and a copy of the Roc table for RocId_Form8 is appended when present.
    ''' </summary>
    Public Function Companylist_GetDataCompanyDetailWordUtil(ByVal CompId As Integer) As DataSet
        Dim obj As New ComDetailMaster(CompId)
        Dim objXmlMas As XmlStructureMas_DALC
        Dim dsRoc As DataSet
        Dim dt As DataTable

        ' The function variable holds ComDetailMaster's result and later receives the extra
        ' table, so that result must not be Nothing.
        Companylist_GetDataCompanyDetailWordUtil = obj.GetDataCompanyDetailWordUtil()
        obj.Dispose()
        ' A fresh XmlStructureMas_DALC is created after ComDetailMaster is disposed, so only
        ' one helper is alive at a time.
        objXmlMas = New XmlStructureMas_DALC
        ' RocId_Form8 is defined outside this class. Here it is the only argument to the same
        ' helper method that GetData_Form18_Roc feeds with a year.
        dsRoc = objXmlMas.GetData_Form18_Roc(RocId_Form8)
        ' Disposed before the merge; the DataSet it returned does not depend on it.
        objXmlMas.Dispose()
        If (Not dsRoc Is Nothing) Then
            If (Not dsRoc.Tables(tbl_Form18_Roc) Is Nothing) Then
                ' The copy detaches the table from dsRoc, which is required before it can be
                ' added to another DataSet.
                dt = dsRoc.Tables(tbl_Form18_Roc).Copy
                ' Accepting on the copy first makes its rows Unchanged before they join the
                ' result.
                dt.AcceptChanges()
                Companylist_GetDataCompanyDetailWordUtil.Tables.Add(dt)
                ' This second AcceptChanges covers the whole result, so any pending changes in
                ' the detail tables are settled too.
                Companylist_GetDataCompanyDetailWordUtil.AcceptChanges()
            End If
        End If

    End Function
#End Region

#Region "Product_GetData"
    ''' <summary>
    ''' Returns the product rows from CompanyMaster.GetDataProduct; no company id is involved.
    ''' </summary>
    Public Function Product_GetData() As DataSet
        Dim obj As New CompanyMaster
        Product_GetData = obj.GetDataProduct()
        obj.Dispose()

    End Function
#End Region
#Region "Product_GetNoOfSubComp"
    ''' <summary>
    ''' Returns ComDetailMaster.GetNoOfSubComp's DataSet for CompId. The result is a DataSet,
    ''' not an integer, so the caller reads the figure out of it.
    ''' </summary>
    Public Function Product_GetNoOfSubComp(ByVal CompId As Integer) As DataSet
        Dim obj As New ComDetailMaster(CompId)
        Product_GetNoOfSubComp = obj.GetNoOfSubComp()
        obj.Dispose()
    End Function

#End Region

#Region "Companylist_GetDataCompanyGlobalsettings"
    ''' <summary>
    ''' Returns the global-settings rows that ComDetailMaster reads for the bound CompId.
    ''' </summary>
    Public Function Companylist_GetDataCompanyGlobalsettings(ByVal CompId As Integer) As DataSet
        Dim obj As New ComDetailMaster(CompId)
        Companylist_GetDataCompanyGlobalsettings = obj.GetDataCompanyGlobalsettings()
        obj.Dispose()
    End Function
#End Region

#Region "GetData_GenerateXml_Form23AC"
    ''' <summary>
    ''' Fyear is forwarded unchanged. CompanyMaster is constructed without a company id, and
    ''' none is supplied by this wrapper.
    ''' </summary>
    Public Function GetData_GenerateXml_Form23AC(ByVal Fyear As Integer) As DataSet
        Dim obj As New CompanyMaster
        GetData_GenerateXml_Form23AC = obj.GetData_GenerateXml_Form23AC(Fyear)
        obj.Dispose()

    End Function
#End Region

#End Region
#Region "WordDoc_Insert"
    ''' <summary>
    ''' Unlike WordDocMaster_Insert further down, this variant goes through
    ''' CompanyMaster.InsertDocMaster and takes no CompId.
    ''' </summary>
    Public Function WordDocMaster_InsertDocMaster(ByVal alist_WordDocMaster As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New CompanyMaster
        WordDocMaster_InsertDocMaster = obj.InsertDocMaster(alist_WordDocMaster, webexception)
        ' The CompanyMaster is disposed, as in the other CompanyMaster wrappers, and the
        ' reference is cleared.
        obj.Dispose()
        obj = Nothing
    End Function
#End Region
#Region "GetdataPDFGeneration"
    ''' <summary>
    ''' Returns GetdataPDFImportMGT7New's DataSet, a separate helper method from the one used by
    ''' XmlStructureMas_DALCGetdataPDFImportMGT7 further down.
    ''' </summary>
    Public Function XmlStructureMas_DALCGetdataPDFImportMGT7New() As DataSet
        Dim obj As New XmlStructureMas_DALC
        XmlStructureMas_DALCGetdataPDFImportMGT7New = obj.GetdataPDFImportMGT7New
        obj.Dispose()

    End Function
#End Region

#Region "FormINCsubwork"
    ''' <summary>
    ''' Parameterless overload. FormINC_DALC_FormINCsubwork further down takes a CompId and
    ''' calls the same-named method on FormINC_DALC instead.
    ''' </summary>
    Public Function FormINC_DALC_FormINCsubwork() As DataSet
        Dim obj As New XmlStructureMas_DALC
        FormINC_DALC_FormINCsubwork = obj.GetDataSubwork()
        obj.Dispose()

    End Function
#End Region

#Region "GetData_XmlStructure_FormDIR3"
    ''' <summary>
    ''' Returns the DIR-3 structure DataSet; no year is passed for this form.
    ''' </summary>
    Public Function GetData_XmlStructure_FormDIR3() As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormDIR3 = obj.GetData_XmlStructure_FormDIR3()
        obj.Dispose()

    End Function
#End Region
#Region "GetData_XmlStructure_FormDIR3KYC"
    ''' <summary>
    ''' Same shape as GetData_XmlStructure_FormDIR3, but it reaches the KYC structure method.
    ''' </summary>
    Public Function GetData_XmlStructure_FormDIR3KYC() As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormDIR3KYC = obj.GetData_XmlStructure_FormDIR3KYC()
        obj.Dispose()

    End Function
#End Region
#Region "GetData_XmlStructure_FormINC-1"
    ''' <summary>
    ''' Fyear is forwarded unchanged to the INC-1 structure method on the shared helper.
    ''' </summary>
    Public Function GetData_XmlStructure_FormINC_1(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormINC_1 = obj.GetData_XmlStructure_FormINC_1(Fyear)
        obj.Dispose()

    End Function
#End Region

#Region "GetData_XMLStructure_FromMGT15"

    ''' <summary>
    ''' The public name is spelled Structre while the helper method is spelled Structure. Remote
    ''' clients bind to this public spelling.
    ''' </summary>
    Public Function GetData_XMLStructre_FormMGT15(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XMLStructre_FormMGT15 = obj.GetData_XmlStructure_FormMGT15(Fyear)
        obj.Dispose()

    End Function
#End Region

#Region "GetData_XMLStructure_FromDPT3"

    ''' <summary>
    ''' Forwards Fyear to the DPT-3 structure method; the same spelling difference as the MGT-15
    ''' wrapper applies.
    ''' </summary>
    Public Function GetData_XMLStructre_FormDPT3(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XMLStructre_FormDPT3 = obj.GetData_XmlStructure_FormDPT3(Fyear)
        obj.Dispose()

    End Function
#End Region

#Region "ADT_1"
#Region "GetData_XmlStructure_FormADT-1"
    ''' <summary>
    ''' Returns the ADT-1 structure for Fyear from the shared XmlStructureMas_DALC.
    ''' </summary>
    Public Function GetData_XmlStructure_FormADT1(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormADT1 = obj.GetData_XmlStructure_FormADT1(Fyear)
        obj.Dispose()

    End Function
#End Region

#End Region

#Region "GetData_XmlStructure_FormInc29"
    ''' <summary>
    ''' The helper method is written GetData_XmlStructure_FormINc29. VB identifiers are
    ''' case-insensitive, so this resolves to the helper's INC-29 method.
    ''' </summary>
    Public Function GetData_XmlStructure_FormINC29(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormINC29 = obj.GetData_XmlStructure_FormINc29(Fyear)
        obj.Dispose()

    End Function
#End Region

#Region "GetData_CountryCodeMaster"
    ''' <summary>
    ''' Standalone country-code lookup. Companylist_GetGlobalData also merges this same table
    ''' into its result.
    ''' </summary>
    Public Function GetData_CountryCodeMaster() As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_CountryCodeMaster = obj.GetData_CountryCodeMaster
        obj.Dispose()

    End Function
#End Region


#Region "GetData_XmlStructure_Form18"
    ''' <summary>
    ''' Returns the INC-22 structure for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_FormINC22(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormINC22 = obj.GetData_XmlStructure_FormINC22(Fyear)
        obj.Dispose()

    End Function
#End Region

#Region "GetData_XmlStructure_FormPAS3"
    ''' <summary>
    ''' Returns the PAS-3 structure for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_FormPAS3(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormPAS3 = obj.GetData_XmlStructure_FormPAS3(Fyear)
        obj.Dispose()

    End Function
#End Region

#Region "GetData_Form18_District"
    ''' <summary>
    ''' Returns the full district DataSet. Companylist_GetGlobalData runs the same query but
    ''' keeps only its tbl_Form18_Roc table.
    ''' </summary>
    Public Function GetData_Form18_District() As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_Form18_District = obj.GetData_Form18_District()
        obj.Dispose()

    End Function
#End Region

    ''' <summary>The AOC-4 XML layout with the values saved for the year and form type.</summary>
    Public Function GetData_XmlStructure_FormAOC4(ByVal Fyear As Integer, ByVal FormType As String) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormAOC4 = obj.GetData_XmlStructure_FormAOC4(Fyear, FormType)
        obj.Dispose()
    End Function
#Region "GetData_XmlStructure_Form23ACA"
    ''' <summary>
    ''' Year-specific 23ACA structure. Its 23AC neighbour below takes no year.
    ''' </summary>
    Public Function GetData_XmlStructure_Form23ACA(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_Form23ACA = obj.GetData_XmlStructure_Form23ACA(Fyear)
        obj.Dispose()

    End Function
#End Region
#Region "GetData_XmlStructure_Form23AC"
    ''' <summary>
    ''' Parameterless structure read, unlike the year-based 23ACA wrapper above.
    ''' </summary>
    Public Function GetData_XmlStructure_Form23AC() As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_Form23AC = obj.GetData_XmlStructure_Form23AC()
        obj.Dispose()

    End Function
#End Region
#Region "GetData_XmlStructure_Form66"
    ''' <summary>
    ''' Returns the Form 66 structure for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_Form66(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_Form66 = obj.GetData_XmlStructure_Form66(Fyear)
        obj.Dispose()

    End Function
#End Region

#Region "GetData_ProductService"
    ''' <summary>
    ''' Returns the product and service list without any year argument.
    ''' </summary>
    Public Function GetData_ProductService() As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_ProductService = obj.GetData_ProductService
        obj.Dispose()

    End Function
#End Region


#Region "GetData_XmlStructure_Form20B"
    ''' <summary>
    ''' Returns the 20B structure for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_Form20B(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_Form20B = obj.GetData_XmlStructure_Form20B(Fyear)
        obj.Dispose()

    End Function
#End Region

#Region "GetData_XmlStructure_Form23B"
    ''' <summary>
    ''' Returns the 23B structure for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_Form23B(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_Form23B = obj.GetData_XmlStructure_Form23B(Fyear)
        obj.Dispose()


    End Function
#End Region

#Region "GetData_XmlStructure_Form17"

#Region "GetData_XmlStructure_Form17_4"
    ''' <summary>
    ''' Returns the CHG-4 structure for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_FormCHG4(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormCHG4 = obj.GetData_XmlStructure_FormCHG4(Fyear)
        obj.Dispose()


    End Function
#End Region
#Region "GetData_XmlStructure_Form17_7"
    ''' <summary>
    ''' Returns the CHG-1 structure for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_FormCHG1(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormCHG1 = obj.GetData_XmlStructure_FormCHG1(Fyear)
        obj.Dispose()


    End Function
#End Region

#End Region

#Region "PDFgeneration"
    ''' <summary>
    ''' BSType and Fyear go to the shared structure helper. Presentation_GetdataPDFGeneration
    ''' further down calls a same-named method on a helper bound to a company.
    ''' </summary>
    Public Function XmlStructureMas_DALC_GetdataPDFGeneration(ByVal BSType As String, ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        XmlStructureMas_DALC_GetdataPDFGeneration = obj.GetdataPDFGeneration(BSType, Fyear)
        obj.Dispose()

    End Function
#End Region


#Region "GetData_NameOfChrgHldr_Form17"
    ''' <summary>
    ''' Returns the charge-holder name list. Form17_DALC_GetMasterdata merges the same table
    ''' into its composite result.
    ''' </summary>
    Public Function GetData_NameOfChrgHldr_Form17(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_NameOfChrgHldr_Form17 = obj.GetData_NameOfChrgHldr_Form17()
        obj.Dispose()


    End Function
#End Region

#Region "GetData_NameOfCategory_Form8"
    ''' <summary>
    ''' Returns the category names for Fyear from the shared structure helper.
    ''' </summary>
    Public Function GetData_NameOfCategory_Form8(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_NameOfCategory_Form8 = obj.GetData_NameOfCategory_Form8(Fyear)
        obj.Dispose()


    End Function
#End Region
#Region "GetData_PurposeOfReso_Form23"
    ''' <summary>
    ''' Returns the resolution-purpose list for Fyear.
    ''' </summary>
    Public Function GetData_PurposeOfReso_Form23(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_PurposeOfReso_Form23 = obj.GetData_PurposeOfReso_Form23(Fyear)
        obj.Dispose()


    End Function
#End Region

#Region "GetData_IndusActivity"
    ''' <summary>
    ''' Year-based industrial-activity lookup. Form1_DALC_GetMasterdata uses a different helper
    ''' method, Getdata_IndusActivity, with no year.
    ''' </summary>
    Public Function GetData_IndusAct_Form23(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_IndusAct_Form23 = obj.GetData_IndusAct_Form23(Fyear)
        obj.Dispose()

    End Function
#End Region

#Region "GetData_Form18_Roc"
    ''' <summary>
    ''' The same helper method also receives RocId_Form8 from
    ''' Companylist_GetDataCompanyDetailWordUtil, so the integer it takes is not always a year.
    ''' </summary>
    Public Function GetData_Form18_Roc(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_Form18_Roc = obj.GetData_Form18_Roc(Fyear)
        obj.Dispose()


    End Function
#End Region

#Region "GetData_FormSH7"
    ''' <summary>
    ''' Returns the SH-7 structure for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_FormSH7(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormSH7 = obj.GetData_XmlStructure_FormSH7(Fyear)
        obj.Dispose()


    End Function
#End Region

#Region "GetData_XmlStructure_FormGnl2"
    ''' <summary>
    ''' Returns the GNL-2 structure for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_FormGNL2(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormGNL2 = obj.GetData_XmlStructure_FormGNL2(Fyear)
        obj.Dispose()

    End Function
#End Region
#Region "GetData_XmlStructure_FormGnl3"
    ''' <summary>
    ''' Returns the GNL-3 structure for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_FormGNL3(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormGNL3 = obj.GetData_XmlStructure_FormGNL3(Fyear)
        obj.Dispose()

    End Function
#End Region

#Region "GetData_XmlStructure_FormMGT14"
    ''' <summary>
    ''' Returns the MGT-14 structure for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_FormMGT14(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormMGT14 = obj.GetData_XmlStructure_FormMGT14(Fyear)
        obj.Dispose()


    End Function
#End Region

#Region "GetData_XmlStructure_FormDIR3"
    ''' <summary>
    ''' Returns the DIR-12 structure for Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_FormDIR12(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormDIR12 = obj.GetData_XmlStructure_FormDIR12(Fyear)
        obj.Dispose()
    End Function
#End Region


#Region "GetdataPresentation"
    ''' <summary>
    ''' Shared-structure presentation read. The per-company counterpart is
    ''' Presentation_GetdataPresentation with Fyear and Compid.
    ''' </summary>
    Public Function XmlStructureMas_DALCGetdataPresentation(ByVal Fyear As Integer) As DataSet
        Dim obj As New XmlStructureMas_DALC
        XmlStructureMas_DALCGetdataPresentation = obj.GetdataPresentation(Fyear)
        obj.Dispose()


    End Function
#End Region

#Region "GetdataPDFGeneration"
    ''' <summary>
    ''' Parameterless PDF data for AOC-4 from the shared structure helper.
    ''' </summary>
    Public Function XmlStructureMas_DALCGetdataPDFGenerationAOC4() As DataSet
        Dim obj As New XmlStructureMas_DALC
        XmlStructureMas_DALCGetdataPDFGenerationAOC4 = obj.GetdataPDFGenerationAOC4
        obj.Dispose()
    End Function
#End Region
#Region "GetdataPDFGeneration"
    ''' <summary>
    ''' Parameterless PDF data for MGT-7.
    ''' </summary>
    Public Function XmlStructureMas_DALCGetdataPDFGenerationMGT7() As DataSet
        Dim obj As New XmlStructureMas_DALC
        XmlStructureMas_DALCGetdataPDFGenerationMGT7 = obj.GetdataPDFGenerationMGT7
        obj.Dispose()
    End Function
#End Region

#Region "GetdataPDFGeneration"
    ''' <summary>
    ''' Reaches GetdataPDFImportMGT7; the New variant near the top of the class reaches
    ''' GetdataPDFImportMGT7New.
    ''' </summary>
    Public Function XmlStructureMas_DALCGetdataPDFImportMGT7() As DataSet
        Dim obj As New XmlStructureMas_DALC
        XmlStructureMas_DALCGetdataPDFImportMGT7 = obj.GetdataPDFImportMGT7
        obj.Dispose()
    End Function
#End Region


#Region "GetdataPDFGenerationNew"
    ''' <summary>
    ''' Its helper call is GetdataPDFGenerationAOCNew, while the wrapper named ...AOCNew below
    ''' calls GetdataPDFGenerationAOC4New. Choose between the two by the helper method each one
    ''' reaches.
    ''' </summary>
    Public Function XmlStructureMas_DALCGetdataPDFGenerationAOC4New() As DataSet
        Dim obj As New XmlStructureMas_DALC
        XmlStructureMas_DALCGetdataPDFGenerationAOC4New = obj.GetdataPDFGenerationAOCNew
        obj.Dispose()


    End Function
#End Region

#Region "GetdataPDFGenerationNew"
    ''' <summary>
    ''' Reaches GetdataPDFGenerationAOC4New; see the pairing described on the previous wrapper.
    ''' </summary>
    Public Function XmlStructureMas_DALCGetdataPDFGenerationAOCNew() As DataSet
        Dim obj As New XmlStructureMas_DALC
        XmlStructureMas_DALCGetdataPDFGenerationAOCNew = obj.GetdataPDFGenerationAOC4New
        obj.Dispose()


    End Function
#End Region


#Region "Calculation"

#Region "Insert"
    ''' <summary>
    ''' Presentation_DALC is bound to Compid. InsertCalculation receives the taxonomy type and
    ''' list; Presentation_Insert further down uses the same helper's Insert.
    ''' </summary>
    Public Function Calculation_Insert(ByVal Taxonomytype As String, ByVal alist_Presentation As ArrayList, ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Presentation_DALC(Compid)
        Calculation_Insert = obj.InsertCalculation(Taxonomytype, alist_Presentation, webexception)
        obj.Dispose()
    End Function
#End Region

#End Region


#Region "AuditorList"
#Region "AddInsert"
    ''' <summary>
    ''' AuditorMaster is scoped to CompId, so the auditor list is stored for that company only.
    ''' </summary>
    Public Function Auditorlist_Insert(ByVal alist_AuditMaster As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New AuditorMaster(CompId)
        Auditorlist_Insert = obj.Insert(alist_AuditMaster, webexception)
        obj.Dispose()
    End Function
    ''' <summary>The auditors of an imported AOC-4 filing (AuditorMaster.InsertFilingDetails).</summary>
    Public Function Auditorlist_InsertFilingDetails(ByVal rows As ArrayList, ByVal CompId As Integer) As Boolean
        Dim obj As New AuditorMaster(CompId)
        Auditorlist_InsertFilingDetails = obj.InsertFilingDetails(rows)
        obj.Dispose()
    End Function
#End Region
#Region "AuditorList_GetAuditorData"
    ''' <summary>
    ''' Returns all auditor rows for the bound company. Several master-data builders below merge
    ''' this result's tblADT_AuditorMas table.
    ''' </summary>
    Public Function AuditorList_GetAuditorData(ByVal CompId As Integer) As DataSet
        Dim obj As New AuditorMaster(CompId)
        AuditorList_GetAuditorData = obj.GetDataAuditor()
        obj.Dispose()
    End Function
#End Region
#Region "AuditorList_GetDetail"
    ''' <summary>
    ''' Audit_Id selects one auditor within the company given by CompId.
    ''' </summary>
    Public Function AuditorList_GetDetail(ByVal Audit_Id As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New AuditorMaster(CompId)
        AuditorList_GetDetail = obj.GetDetail(Audit_Id)
        obj.Dispose()

    End Function
#End Region
#Region "AuditorList_Update"
    ''' <summary>
    ''' Update counterpart of Auditorlist_Insert, using the same CompId scoping.
    ''' </summary>
    Public Function AuditorList_Update(ByVal alist_AuditMaster As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New AuditorMaster(CompId)
        AuditorList_Update = obj.Update(alist_AuditMaster, webexception)
        obj.Dispose()

    End Function
#End Region
#Region "AuditorList_CheckAuditorExist"
    ''' <summary>
    ''' Checks DisplayName within the bound company only; the same name under another CompId is
    ''' not consulted here.
    ''' </summary>
    Public Function AuditorList_CheckAuditorExist(ByVal DisplayName As String, ByVal CompId As Integer) As Boolean
        Dim obj As New AuditorMaster(CompId)
        AuditorList_CheckAuditorExist = obj.CheckAuditorExist(DisplayName)
        obj.Dispose()

    End Function
#End Region

#Region "AuditorList_CheckDnameExist"
    ''' <summary>
    ''' ID arrives as a String here, while AuditorList_DeleteRec takes an Integer. Callers
    ''' holding a numeric id must convert it before calling.
    ''' </summary>
    Public Function AuditorList_CheckDnameExist(ByVal DisplayName As String, ByVal ID As String, ByVal CompId As Integer) As Boolean
        Dim obj As New AuditorMaster(CompId)
        AuditorList_CheckDnameExist = obj.CheckDnameExist(DisplayName, ID)
        obj.Dispose()

    End Function
#End Region
#Region "AuditorList_DeleteRec"
    ''' <summary>
    ''' Deletes one auditor by ID. There is no webexception parameter, so only the Boolean tells
    ''' the caller the outcome.
    ''' </summary>
    Public Function AuditorList_DeleteRec(ByVal ID As Integer, ByVal CompID As Integer) As Boolean
        Dim obj As New AuditorMaster(CompID)
        AuditorList_DeleteRec = obj.DeleteRec(ID)
        obj.Dispose()

    End Function
#End Region
#Region "Auditor_GetData"
    ''' <summary>
    ''' Returns the full auditor detail set for the bound company.
    ''' </summary>
    Public Function AuditorList_GetAllAuditorDetail(ByVal CompId As Integer) As DataSet
        Dim obj As New AuditorMaster(CompId)
        AuditorList_GetAllAuditorDetail = obj.GetAllAuditordetail()
        obj.Dispose()
    End Function
#End Region
#End Region

#Region "PartyMaster"
#Region "Designation_CheckDesigExist"
    ''' <summary>
    ''' Unlike most Check methods here, this one returns a DataSet, so the caller inspects rows
    ''' rather than a Boolean.
    ''' </summary>
    Public Function Designation_CheckDesigExist(ByVal desig As String) As DataSet
        Dim obj As New DesignationsMaster
        Designation_CheckDesigExist = obj.CheckDesigExist(desig)
        obj.Dispose()

    End Function
#End Region

#Region "Designation_CheckDplctDesig"
    ''' <summary>
    ''' Passes both the designation text and Id to CheckDplctdesig; the wrapper itself does not
    ''' compare them.
    ''' </summary>
    Public Function Designation_CheckDplctDesig(ByVal Designation As String, ByVal Id As Integer) As Boolean
        Dim obj As New DesignationsMaster
        Designation_CheckDplctDesig = obj.CheckDplctdesig(Designation, Id)
        obj.Dispose()

    End Function
#End Region
#Region "DesigInsert"
    ''' <summary>
    ''' Inserts designations through DesignationsMaster.InsertDesig. Designations are not scoped
    ''' by any company id at this layer.
    ''' </summary>
    Public Function Desig_Insert(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New DesignationsMaster
        Desig_Insert = obj.InsertDesig(alist_Company, webexception)
        obj.Dispose()

    End Function
#End Region

#Region "Desig_GetDesigData"
    ''' <summary>
    ''' Returns the designation rows from DesignationsMaster.GetDesigData.
    ''' </summary>
    Public Function Desig_GetDesigData() As DataSet
        Dim obj As New DesignationsMaster
        Desig_GetDesigData = obj.GetDesigData()
        obj.Dispose()

    End Function
#End Region
#Region "Desig_UpdateDesig"
    ''' <summary>
    ''' Update counterpart of Desig_Insert.
    ''' </summary>
    Public Function Desig_UpdateDesig(ByVal alist_Desig As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New DesignationsMaster
        Desig_UpdateDesig = obj.UpdateDesig(alist_Desig, webexception)
        obj.Dispose()

    End Function
#End Region

#Region "DirectorList_GetDesig"
    ''' <summary>
    ''' GetDesigList also feeds the tbl_dirMas table merged by the GNL-2, ADT-1, INC and
    ''' board-meeting builders below.
    ''' </summary>
    Public Function DirectorList_GetDesig() As DataSet
        Dim obj As New DesignationsMaster
        DirectorList_GetDesig = obj.GetDesigList
        obj.Dispose()

    End Function
#End Region
#Region "Desig_DeleteRec"
    ''' <summary>
    ''' Deletes a designation by ID and returns only the helper's Boolean.
    ''' </summary>
    Public Function Desig_DeleteRec(ByVal ID As Integer) As Boolean
        Dim obj As New DesignationsMaster
        Desig_DeleteRec = obj.DeleteRec(ID)
        obj.Dispose()

    End Function
#End Region

#End Region

#Region "Director"
#Region "CompDetails_GetCompDetails"
    ''' <summary>
    ''' Reads company details through DirectorMaster, whose constructor takes CompId.
    ''' </summary>
    Public Function CompDetails_GetCompDetails(ByVal CompId As Integer) As DataSet
        Dim obj As New DirectorMaster(CompId)
        CompDetails_GetCompDetails = obj.GetCompDetails()
        obj.Dispose()
    End Function
#End Region

#Region "DirectorList_Insert"
    ''' <summary>
    ''' The three lists are forwarded in fixed order: master, address, then AddressD. Swapping
    ''' two lists at the caller is not detected here.
    ''' </summary>
    Public Function DirectorList_Insert(ByVal alist_DirectMaster As ArrayList, ByVal alist_DirectAddress As ArrayList, ByVal alist_AddressD As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New DirectorMaster(CompId)
        DirectorList_Insert = obj.Insert(alist_DirectMaster, alist_DirectAddress, alist_AddressD, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "AddInsert"
    ''' <summary>
    ''' Same arguments as DirectorList_Insert but routed to DirectorMaster.InsertAdd.
    ''' </summary>
    Public Function DirectorList_InsertAdd(ByVal alist_DirectMaster As ArrayList, ByVal alist_DirectAddress As ArrayList, ByVal alist_AddressD As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New DirectorMaster(CompId)
        DirectorList_InsertAdd = obj.InsertAdd(alist_DirectMaster, alist_DirectAddress, alist_AddressD, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "DirectorList_GetDetailAdd"
    ''' <summary>
    ''' Director_ID picks one director within the bound company; the rows come from
    ''' GetDetailAdd.
    ''' </summary>
    Public Function DirectorList_GetDetailAdd(ByVal Director_ID As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New DirectorMaster(CompId)
        DirectorList_GetDetailAdd = obj.GetDetailAdd(Director_ID)
        obj.Dispose()

    End Function
#End Region

#Region "DirectorList_UpdateAdd"
    ''' <summary>
    ''' UpdateAdd takes two lists. Unlike DirectorList_Update, no separate address list is
    ''' passed.
    ''' </summary>
    Public Function DirectorList_UpdateAdd(ByVal alist_Director As ArrayList, ByVal alist_AddressD As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New DirectorMaster(CompId)
        DirectorList_UpdateAdd = obj.UpdateAdd(alist_Director, alist_AddressD, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "DirectorList_GetList"
    ''' <summary>
    ''' Returns the director list for CompId with the designation master appended. The
    ''' DirectorMaster result comes first; a copy of tbl_dirMas from GetDirMasdata is added only
    ''' when that table exists.
    ''' </summary>
    Public Function DirectorList_GetList(ByVal CompId As Integer) As DataSet
        Dim obj As New DirectorMaster(CompId)
        Dim die As DesignationsMaster
        Dim ds As DataSet
        ' Becomes the target DataSet, so the merge below depends on GetDirectorlist returning
        ' an instance.
        DirectorList_GetList = obj.GetDirectorlist
        obj.Dispose()
        ' DesignationsMaster has no company argument, so the same designation rows are merged
        ' for every CompId.
        die = New DesignationsMaster
        ds = die.GetDirMasdata()
        die.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                ' Copied because a table already owned by ds cannot be added to a second
                ' DataSet.
                DirectorList_GetList.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                ' Marks the merged rows Unchanged before the result crosses the remoting
                ' boundary.
                DirectorList_GetList.AcceptChanges()
            End If
        End If

    End Function
#End Region

#Region "Desig_DALC_DirectorList_GetDetail"
    ''' <summary>
    ''' Plain detail read for one director, as opposed to GetDetailAdd and GetDetaildir.
    ''' </summary>
    Public Function DirectorList_GetDetail(ByVal Director_ID As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New DirectorMaster(CompId)
        DirectorList_GetDetail = obj.GetDetail(Director_ID)
        obj.Dispose()

    End Function
#End Region

#Region "DirectorList_CheckDirectorExist"
    ''' <summary>
    ''' DIN is checked within the bound company only.
    ''' </summary>
    Public Function DirectorList_CheckDirectorExist(ByVal DIN As String, ByVal CompId As Integer) As Boolean
        Dim obj As New DirectorMaster(CompId)
        DirectorList_CheckDirectorExist = obj.CheckDirectorExist(DIN)
        obj.Dispose()
    End Function
#End Region
#Region "DirectorList_CheckDINExist"
    ''' <summary>
    ''' Both DIN and ID are Strings and are passed through together; the wrapper does not
    ''' compare them.
    ''' </summary>
    Public Function DirectorList_CheckDINExist(ByVal DIN As String, ByVal ID As String, ByVal CompId As Integer) As Boolean
        Dim obj As New DirectorMaster(CompId)

        DirectorList_CheckDINExist = obj.CheckDINExist(DIN, ID)
        obj.Dispose()
    End Function
#End Region
#Region "DirectorList_Update"
    ''' <summary>
    ''' Full update using the same three-list order as DirectorList_Insert.
    ''' </summary>
    Public Function DirectorList_Update(ByVal alist_Director As ArrayList, ByVal alist_DirectAddress As ArrayList, ByVal alist_AddressD As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New DirectorMaster(CompId)
        DirectorList_Update = obj.Update(alist_Director, alist_DirectAddress, alist_AddressD, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "DirectorListList_DeleteRec"
    ''' <summary>
    ''' Deletes one director in the bound company. There is no webexception, so only the Boolean
    ''' reports the outcome.
    ''' </summary>
    Public Function DirectorListList_DeleteRec(ByVal ID As Integer, ByVal CompID As Integer) As Boolean
        Dim obj As New DirectorMaster(CompID)
        DirectorListList_DeleteRec = obj.DeleteRec(ID)
        obj.Dispose()

    End Function
#End Region

#Region "DirectorList_Getdetaildir"
    ''' <summary>
    ''' Director_ID is a String here, unlike the Integer taken by DirectorList_GetDetail.
    ''' </summary>
    Public Function DirectorList_Getdetaildir(ByVal Director_ID As String, ByVal CompId As Integer) As DataSet
        Dim obj As New DirectorMaster(CompId)
        DirectorList_Getdetaildir = obj.GetDetaildir(Director_ID)
        obj.Dispose()
    End Function
#End Region
#End Region

#Region "WordDocMaster_Insert"
    ''' <summary>
    ''' WordDocMaster_DALC is bound to CompId. The ArrayList and webexception pass through, with
    ''' CompId last in the parameter list.
    ''' </summary>
    Public Function WordDocMaster_Insert(ByVal alist_WordDocMaster As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim obj As New WordDocMaster_DALC(CompId)
        WordDocMaster_Insert = obj.Insert(alist_WordDocMaster, webexception)
        ' The helper is released by clearing the reference only; no Dispose call is made in
        ' the word-document group.
        obj = Nothing
    End Function
#End Region

#Region "WordDocMaster_DeleteDocument"
    ''' <summary>
    ''' Deletes the document with DocId for the bound company; failures can come back in
    ''' Webexeption.
    ''' </summary>
    Public Function WordDocMaster_DeleteDocument(ByVal DocId As Integer, ByRef Webexeption As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim obj As New WordDocMaster_DALC(CompId)
        WordDocMaster_DeleteDocument = obj.DeleteDocument(DocId, Webexeption)
        obj = Nothing
    End Function
#End Region

#Region "WordDocMaster_GetData"
    ''' <summary>
    ''' FrmType and Fyear together select the stored documents within the company.
    ''' </summary>
    Public Function WordDocMaster_GetData(ByVal FrmType As String, ByVal Fyear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New WordDocMaster_DALC(CompId)
        WordDocMaster_GetData = obj.GetData(FrmType, Fyear)
        obj = Nothing
    End Function
#End Region

#Region "NewNotesTagging"

#Region "Insert"
    ''' <summary>
    ''' Returns the helper's Integer, unlike most Insert wrappers, which return Boolean.
    ''' </summary>
    Public Function NewNotesTagging_DALC_Insert(ByVal alist_NewNotesTagging As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Integer
        Dim obj As New NewNotesTagging_DALC(CompId)
        NewNotesTagging_DALC_Insert = obj.Insert(alist_NewNotesTagging, webexception)
        obj = Nothing
    End Function
#End Region

#Region "GetData"
    ''' <summary>
    ''' FrmType and Fyear select the tagging rows for the bound company.
    ''' </summary>
    Public Function NewNotesTagging_DALC_GetData(ByVal FrmType As String, ByVal Fyear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New NewNotesTagging_DALC(CompId)
        NewNotesTagging_DALC_GetData = obj.GetData(FrmType, Fyear)
        obj = Nothing
    End Function
#End Region

#Region "DeleteTag"
    ''' <summary>
    ''' Deletes one tag by Id; webexception is copied back to the caller after the call.
    ''' </summary>
    Public Function NewNotesTagging_DALC_DeleteTag(ByVal Id As Integer, ByRef Webexeption As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim obj As New NewNotesTagging_DALC(CompId)
        NewNotesTagging_DALC_DeleteTag = obj.DeleteTag(Id, Webexeption)
        obj = Nothing
    End Function
#End Region
#End Region

#Region "FormII"

#Region "FormII_Insert"
    ''' <summary>
    ''' FormII is constructed with CompId, so the insert applies to that company.
    ''' </summary>
    Public Function FormII_Insert(ByVal alist_FormII As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New FormII(CompId)
        FormII_Insert = obj.Insert(alist_FormII, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "FormII_GetData"
    ''' <summary>
    ''' Reads FormII data by form type and year within the company.
    ''' </summary>
    Public Function FormII_GetData(ByVal FrmType As String, ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New FormII(CompId)
        FormII_GetData = obj.GetData(FrmType, FYear)
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "ProductGroupDetails"
    ''' <summary>
    ''' Inserts product groups for CompId. The helper is disposed here, unlike the WordDocMaster
    ''' wrappers.
    ''' </summary>
    Public Function ProductGroupDetails_Insert(ByVal alist_ProductGroupDetails As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim obj As New ProductGroupDetails_DALC(CompId)
        ProductGroupDetails_Insert = obj.Insert(alist_ProductGroupDetails, webexception)
        obj.Dispose()
    End Function
    ''' <summary>
    ''' Returns the product-group rows for CompId without product detail.
    ''' </summary>
    Public Function ProductGroupDetails_GetData(ByVal CompId As Integer) As DataSet
        Dim obj As New ProductGroupDetails_DALC(CompId)
        ProductGroupDetails_GetData = obj.GetData()
        obj.Dispose()

    End Function
    ''' <summary>
    ''' Returns groups together with their products, as the helper's GetDatawithProducts
    ''' produces them.
    ''' </summary>
    Public Function ProductGroupDetails_GetDatawithProducts(ByVal CompId As Integer) As DataSet
        Dim obj As New ProductGroupDetails_DALC(CompId)
        ProductGroupDetails_GetDatawithProducts = obj.GetDatawithProducts
        obj.Dispose()
    End Function
    ''' <summary>
    ''' Deletes a product group by Id, with errors reported through Webexeption.
    ''' </summary>
    Public Function ProductGroupDetails_Delete(ByVal Id As Integer, ByRef Webexeption As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim obj As New ProductGroupDetails_DALC(CompId)
        ProductGroupDetails_Delete = obj.Delete(Id, Webexeption)
        obj.Dispose()
    End Function
#Region "Productmaster"
    ''' <summary>
    ''' Inserts products and returns the helper's Integer rather than a Boolean.
    ''' </summary>
    Public Function ProductGroupDetails_InsertProducts(ByVal alist_Products As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Integer
        Dim obj As New ProductGroupDetails_DALC(CompId)
        ProductGroupDetails_InsertProducts = obj.InsertProducts(alist_Products, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "ProductGroupdetailAUDIT"
    ''' <summary>
    ''' Stores audit rows for product groups through the same company-bound helper.
    ''' </summary>
    Public Function ProductGroupDetails_InsertProductGroupdetailAudit(ByVal alist_ProductGroupdetailAudit As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim obj As New ProductGroupDetails_DALC(CompId)
        ProductGroupDetails_InsertProductGroupdetailAudit = obj.InsertProductGroupdetailAudit(alist_ProductGroupdetailAudit, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Reads the product-group audit rows for Fyear.
    ''' </summary>
    Public Function ProductGroupDetails_GetProductGroupdetailAuditdata(ByVal Fyear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New ProductGroupDetails_DALC(CompId)
        ProductGroupDetails_GetProductGroupdetailAuditdata = obj.GetProductGroupdetailAuditdata(Fyear)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Parameter order differs from its neighbours: Webex comes first and Pro_Id second,
    ''' matching DeleteProduct's order.
    ''' </summary>
    Public Function ProductGroupDetails_DeleteProducts(ByRef Webex As BrasatiaException.BrasatiaException, ByVal Pro_Id As Integer, ByVal CompId As Integer) As Integer
        Dim obj As New ProductGroupDetails_DALC(CompId)
        ProductGroupDetails_DeleteProducts = obj.DeleteProduct(Webex, Pro_Id)
        obj.Dispose()
    End Function
#Region "Compliance Qty"


    ''' <summary>
    ''' Returns compliance quantity information for FYear from ProductGroupDetails_DALC.
    ''' </summary>
    Public Function ProductGroupDetails_GetComplianceQuntInfo(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New ProductGroupDetails_DALC(CompId)
        ProductGroupDetails_GetComplianceQuntInfo = obj.GetDataComplainceInfo(FYear)
        obj.Dispose()
    End Function
    ''' <summary>
    ''' Stores compliance quantity rows through InsertComplainceQtInfo on the same helper class.
    ''' </summary>
    Public Function CpmlQntty__Insert(ByVal alist_CompQtInfo As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean

        Dim obj As New ProductGroupDetails_DALC(CompId)
        CpmlQntty__Insert = obj.InsertComplainceQtInfo(alist_CompQtInfo, webexception)
        obj.Dispose()
    End Function
#End Region

#End Region
#End Region


#Region "ProductQuantitativeInfo"

    ''' <summary>
    ''' Inserts quantitative product info for CompId.
    ''' </summary>
    Public Function ProductQuantitativeInfo_DALC_Insert(ByVal alist_ProductQuantitativeInfo As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim obj As New ProductQuantitativeInfo_DALC(CompId)

        ProductQuantitativeInfo_DALC_Insert = obj.Insert(alist_ProductQuantitativeInfo, webexception)
        obj.Dispose()

    End Function
    ''' <summary>
    ''' FYear and ProductId together narrow the quantitative data within the company.
    ''' </summary>
    Public Function ProductQuantitativeInfo_DALC_GetData(ByVal FYear As Integer, ByVal ProductId As Integer, ByVal CompId As Integer) As DataSet

        Dim obj As New ProductQuantitativeInfo_DALC(CompId)
        ProductQuantitativeInfo_DALC_GetData = obj.GetData(FYear, ProductId)
        obj.Dispose()

    End Function
#Region "INDIRECT TAX RECONCILIATION"
    ''' <summary>
    ''' Indirect-tax reconciliation is stored through ProductQuantitativeInfo_DALC rather than a
    ''' helper of its own.
    ''' </summary>
    Public Function IndirectTaxReconciliation_DALC_Insert_IndirectTaxReconciliation(ByVal alist_IndirectTaxReconciliation As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim obj As New ProductQuantitativeInfo_DALC(CompId)
        IndirectTaxReconciliation_DALC_Insert_IndirectTaxReconciliation = obj.Insert_IndirectTaxReconciliation(alist_IndirectTaxReconciliation, webexception)
        obj.Dispose()

    End Function
    ''' <summary>
    ''' Returns the reconciliation rows for FYear from the same helper class.
    ''' </summary>
    Public Function IndirectTaxReconciliation_DALC_GetData_IndirectTaxReconciliation(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet

        Dim obj As New ProductQuantitativeInfo_DALC(CompId)
        IndirectTaxReconciliation_DALC_GetData_IndirectTaxReconciliation = obj.GetData_IndirectTaxReconciliation(FYear)
        obj.Dispose()

    End Function

#End Region


#End Region


#Region "ValueAddtion"

    ''' <summary>
    ''' Inserts value-addition rows for CompId.
    ''' </summary>
    Public Function ValueAddtion__Insert(ByVal alist_ProductQuantitativeInfo As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean

        Dim obj As New ValueAddtion_Dalc(CompId)
        ValueAddtion__Insert = obj.Insert(alist_ProductQuantitativeInfo, webexception)
        obj.Dispose()
    End Function
    ''' <summary>
    ''' Returns the value-addition rows for FYear.
    ''' </summary>
    Public Function ValueAddtion_GetData(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New ValueAddtion_Dalc(CompId)
        ValueAddtion_GetData = obj.GetData(FYear)
        obj.Dispose()
    End Function

#End Region


#Region "FinancialPostion"

#Region "Insert"
    ''' <summary>
    ''' Inserts financial-position rows; CompId precedes webexception in this signature.
    ''' </summary>
    Public Function FinacialPosition_Insert(ByVal alist_Abridged As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New FinancialPostion_Dalc(CompId)
        FinacialPosition_Insert = obj.Insert(alist_Abridged, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "FinacialPosition_GetData"
    ''' <summary>
    ''' Returns the financial-position rows for FYear.
    ''' </summary>
    Public Function FinacialPosition_GetData(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New FinancialPostion_Dalc(CompId)
        FinacialPosition_GetData = obj.GetData(FYear)
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "DetailOfMaterial"

    ''' <summary>
    ''' Inserts material detail rows for CompId.
    ''' </summary>
    Public Function DetailOfMaterial__Insert(ByVal alist_DetailOfMaterial As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Dim obj As New DetailOfMaterial_Dalc(CompId)
        DetailOfMaterial__Insert = obj.Insert(alist_DetailOfMaterial, webexception)
        obj.Dispose()
    End Function
    ''' <summary>
    ''' FYear, ProductId and detailtype are forwarded in that order to narrow the material rows.
    ''' </summary>
    Public Function DetailOfMaterial_GetData(ByVal FYear As Integer, ByVal CompId As Integer, ByVal ProductId As Integer, ByVal detailtype As String) As DataSet
        Dim obj As New DetailOfMaterial_Dalc(CompId)
        DetailOfMaterial_GetData = obj.GetData(FYear, ProductId, detailtype)
        obj.Dispose()
    End Function

#End Region

#Region "ReconcillationStatement"

    ''' <summary>
    ''' Inserts reconciliation-statement rows for CompId.
    ''' </summary>
    Public Function ReconcillationStatement__Insert(ByVal alist_Restatement As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean

        Dim obj As New ReconcillationStatement_Dalc(CompId)
        ReconcillationStatement__Insert = obj.Insert(alist_Restatement, webexception)
        obj.Dispose()

    End Function
    ''' <summary>
    ''' Returns the reconciliation-statement rows for FYear.
    ''' </summary>
    Public Function ReconcillationStatement_GetData(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New ReconcillationStatement_Dalc(CompId)
        ReconcillationStatement_GetData = obj.GetData(FYear)
        obj.Dispose()

    End Function

#End Region
#Region "ProductRatioAnalysis"

    ''' <summary>
    ''' Inserts ratio-analysis rows for CompId.
    ''' </summary>
    Public Function ProductRatioAnalysis__Insert(ByVal alist_ProductRatioAnalysis As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean

        Dim obj As New ProductRatioAnalysis_Dalc(CompId)
        ProductRatioAnalysis__Insert = obj.Insert(alist_ProductRatioAnalysis, webexception)
        obj.Dispose()

    End Function
    ''' <summary>
    ''' Returns the ratios for one product and year.
    ''' </summary>
    Public Function ProductRatioAnalysis_GetData(ByVal FYear As Integer, ByVal ProductId As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New ProductRatioAnalysis_Dalc(CompId)
        ProductRatioAnalysis_GetData = obj.GetData(FYear, ProductId)
        obj.Dispose()

    End Function


#End Region


#Region "General"
#Region "deleteGetData"
    ''' <summary>
    ''' Returns a Boolean from deleteGetData for the year and form type; nothing is returned as
    ''' data despite the name.
    ''' </summary>
    Public Function GenralInfo_DALC_deleteGetData(ByVal FYear As Integer, ByVal CompId As Integer, ByVal _frmtype As String) As Boolean
        Dim obj As New GeneralInfo_DALC(CompId)
        GenralInfo_DALC_deleteGetData = obj.deleteGetData(FYear, _frmtype)
        obj.Dispose()
    End Function
#End Region
#Region "GetDataMGT"
    ''' <summary>
    ''' Returns MGT data for Fyear from GeneralInfo_DALC.
    ''' </summary>
    Public Function GenralInfo_DALC_GetDataMGT(ByVal Fyear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New GeneralInfo_DALC(CompId)
        GenralInfo_DALC_GetDataMGT = obj.GetDataMGT(Fyear)
        obj.Dispose()
    End Function
#End Region

#Region "InsertMGT"
    ''' <summary>
    ''' Seven lists go to InsertFromMGTGenratePDF in exactly this order. A list supplied in the
    ''' wrong position is not detected at this layer.
    ''' </summary>
    Public Function GeneralInfo_InsertMGT(ByVal alist_DirectMaster As ArrayList, ByVal alist_dataMember As ArrayList, ByVal alist_Tbl_Penality As ArrayList, ByVal alist_Tbl_CommpoundingOf As ArrayList, ByVal alist_detailsStock As ArrayList, ByVal Alist_princpalBuss As ArrayList, ByVal Alist_holi As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New GeneralInfo_DALC(CompId)
        GeneralInfo_InsertMGT = obj.InsertFromMGTGenratePDF(alist_DirectMaster, alist_dataMember, alist_Tbl_Penality, alist_Tbl_CommpoundingOf, alist_detailsStock, Alist_princpalBuss, Alist_holi, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "GetDataFyearDate"
    ''' <summary>
    ''' A Sub whose results come back through ByRef Sdate and Enddate; remoting copies both Long
    ''' values to the caller. The wrapper takes CompId before Fyear, while the helper receives
    ''' Fyear last.
    ''' </summary>
    Public Sub GenralInfo_DALC_GetDataFyearDate(ByRef Sdate As Long, ByRef Enddate As Long, ByVal CompId As Integer, ByVal Fyear As Integer)
        Dim obj As New GeneralInfo_DALC(CompId)
        obj.GetDataFyearDate(Sdate, Enddate, Fyear)
        obj.Dispose()
    End Sub
#End Region
#Region "GetDataFyear"
    ''' <summary>
    ''' ElementName is forwarded unchanged to GetDataFyear.
    ''' </summary>
    Public Function GenralInfo_DALC_GetDataFyear(ByVal ElementName As String, ByVal CompId As Integer) As DataSet
        Dim obj As New GeneralInfo_DALC(CompId)
        GenralInfo_DALC_GetDataFyear = obj.GetDataFyear(ElementName)
        obj.Dispose()
    End Function
#End Region

#Region "GeneralInfo_Insert"
    ''' <summary>
    ''' Four lists go to GeneralInfo_DALC.Insert. The six-argument overload of
    ''' GeneralInfo_Insert further down targets Form23B_DALC instead, so the argument count
    ''' decides which store is written.
    ''' </summary>
    Public Function GeneralInfo_Insert(ByVal alist_GenInfo As ArrayList, ByVal alist_SigningDate As ArrayList, ByVal alist_AuditorSRN As ArrayList, ByVal alist_AudReport1 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New GeneralInfo_DALC(CompId)
        GeneralInfo_Insert = obj.Insert(alist_GenInfo, alist_SigningDate, alist_AuditorSRN, alist_AudReport1, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "GetData"
    ''' <summary>
    ''' Returns general info for the year and form type.
    ''' </summary>
    Public Function GenralInfo_DALC_GetData(ByVal FYear As Integer, ByVal CompId As Integer, ByVal _frmtype As String) As DataSet
        Dim obj As New GeneralInfo_DALC(CompId)
        GenralInfo_DALC_GetData = obj.GetData(FYear, _frmtype)
        obj.Dispose()
    End Function
#End Region

#Region "GetData_GeneralInfo"
    ''' <summary>
    ''' Returns the signing and SRN data for Fyear.
    ''' </summary>
    Public Function GenralInfo_DALC_GetSigningSRN(ByVal Fyear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New GeneralInfo_DALC(CompId)
        GenralInfo_DALC_GetSigningSRN = obj.GetSigningSRN(Fyear)
        obj.Dispose()
    End Function
#End Region

#Region "Insert AudCom Report1 to General"
    ''' <summary>
    ''' Inserts the general-info list through InsertFromAudComent rather than Insert.
    ''' </summary>
    Public Function GeneralInfo_InsertFromAudComent(ByVal alist_GenInfo As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New GeneralInfo_DALC(CompId)
        GeneralInfo_InsertFromAudComent = obj.InsertFromAudComent(alist_GenInfo, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "DeleteMember"
    ''' <summary>
    ''' Each of the four Form_Ex delete wrappers passes a list of ids to a different
    ''' GeneralInfo_DALC delete method.
    ''' </summary>
    Public Function Form_Ex_DALC_DeleteMember(ByVal alistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New GeneralInfo_DALC(CompId)
        Form_Ex_DALC_DeleteMember = obj.DeleteMember(alistId, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "DeleteMembersub"
    ''' <summary>
    ''' List-of-ids delete for member sub rows.
    ''' </summary>
    Public Function Form_Ex_DALC_DeleteMembersub(ByVal alistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New GeneralInfo_DALC(CompId)
        Form_Ex_DALC_DeleteMembersub = obj.DeleteMembersub(alistId, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "DeletePanality"
    ''' <summary>
    ''' List-of-ids delete for penalty rows.
    ''' </summary>
    Public Function Form_Ex_DALC_DeletePanality(ByVal alistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New GeneralInfo_DALC(CompId)
        Form_Ex_DALC_DeletePanality = obj.DeletePanality(alistId, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "DeleteDetailCom"
    ''' <summary>
    ''' List-of-ids delete routed to DeleteDetailCom.
    ''' </summary>
    Public Function Form_Ex_DALC_DeleteDetailCom(ByVal alistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New GeneralInfo_DALC(CompId)
        Form_Ex_DALC_DeleteDetailCom = obj.DeleteDetailCom(alistId, webexception)
        obj.Dispose()
    End Function
#End Region

#End Region
#Region "BackupRestore"

#Region "AssesseeInsert"
    ''' <summary>
    ''' Inserts an assessee through BackupRestore_DALC and returns its Integer.
    ''' </summary>
    Public Function AssesseeInsert(ByVal alist_Assessee As ArrayList, ByRef webexeption As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New BackupRestore_DALC
        AssesseeInsert = obj.Insertassese(alist_Assessee, webexeption)
        obj.Dispose()
    End Function
#End Region

#Region "BackUp_GetDataCompanyList"
    ''' <summary>
    ''' Lists the companies known to the backup helper.
    ''' </summary>
    Public Function BackUp_GetDataCompanyList() As DataSet
        Dim obj As New BackupRestore_DALC
        BackUp_GetDataCompanyList = obj.GetDataCompanyList()
        obj.Dispose()
    End Function
#End Region

#Region "UpdateDatabase_Assessee"
    ''' <summary>
    ''' Passes Id to BackupRestore_DALC.UpdateDatabase; the online-server group has a similar
    ''' DBUpdateDatabase on another helper.
    ''' </summary>
    Public Function UpdateDatabase_Assessee(ByVal Id As Integer) As Integer
        Dim obj As New BackupRestore_DALC
        UpdateDatabase_Assessee = obj.UpdateDatabase(Id)
        obj.Dispose()
    End Function
#End Region

#Region "GetTempDataAssessee"
    ''' <summary>
    ''' Uses the BackupRestore_DALC constructor that takes Path, so the temporary data is read
    ''' from the location the caller names.
    ''' </summary>
    Public Function GetTempDataAssessee(ByVal Path As String) As DataSet
        Dim obj As New BackupRestore_DALC(Path)
        GetTempDataAssessee = obj.GetTempDataAssessee
        obj.Dispose()
    End Function
#End Region

#Region "LoadRestorecompany"
    ''' <summary>
    ''' Returns the companies available for restore.
    ''' </summary>
    Public Function LoadRestorecompany() As Data.DataSet
        Dim obj As New BackupRestore_DALC
        LoadRestorecompany = obj.LoadRestorecompany
        obj.Dispose()
    End Function
#End Region

#Region "DeleteComp_Assessee"
    ''' <summary>
    ''' Id is a String here, although the UpdateDatabase wrapper takes an Integer.
    ''' </summary>
    Public Function DeleteComp_Assessee(ByVal Id As String) As Integer
        Dim obj As New BackupRestore_DALC
        DeleteComp_Assessee = obj.DeleteComp(Id)
        obj.Dispose()
    End Function
#End Region

#Region "RestoreDeletedComp_Assessee"
    ''' <summary>
    ''' Reverses DeleteComp_Assessee for the given String Id via RestoreDeletedComp.
    ''' </summary>
    Public Function RestoreDeletedComp_Assessee(ByVal Id As String) As Integer
        Dim obj As New BackupRestore_DALC
        RestoreDeletedComp_Assessee = obj.RestoreDeletedComp(Id)
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "UpdateDatabase_DALC_UpdateDatabase"
    ''' <summary>
    ''' Runs UpdateDatabase_DALC.UpdateDatabase and returns its Boolean.
    ''' </summary>
    Public Function UpdateDatabase_DALC_UpdateDatabase() As Boolean
        Dim obj As New UpdateDatabase_DALC
        UpdateDatabase_DALC_UpdateDatabase = obj.UpdateDatabase
        obj.Dispose()
    End Function
#End Region

#Region "UpdateDatabase_DALC_RepairDatabase"
    ''' <summary>
    ''' Runs RepairDatabase_DALC.RepairDatabase; the public name says UpdateDatabase, but the
    ''' repair helper is what runs.
    ''' </summary>
    Public Function UpdateDatabase_DALC_RepairDatabaseOrg() As Boolean
        Dim obj As New RepairDatabase_DALC
        UpdateDatabase_DALC_RepairDatabaseOrg = obj.RepairDatabase
        obj.Dispose()
    End Function
#End Region

#Region "UpdateDatabaseword_DALC_UpdateDatabase"
    ''' <summary>
    ''' Same shape as UpdateDatabase_DALC_UpdateDatabase but through UpdateDatabaseword_DALC.
    ''' </summary>
    Public Function UpdateDatabaseword_DALC_UpdateDatabase() As Boolean
        Dim obj As New UpdateDatabaseword_DALC
        UpdateDatabaseword_DALC_UpdateDatabase = obj.UpdateDatabase
        obj.Dispose()
    End Function
#End Region

#Region "ProductMaster"

    ''' <summary>
    ''' Inserts product master rows; ProductMaster_DALC takes no company id.
    ''' </summary>
    Public Function ProductMas_Insert(ByVal alist_prodMas As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New ProductMaster_DALC
        ProductMas_Insert = obj.Insert(alist_prodMas, webexception)
        obj.Dispose()
    End Function



    ''' <summary>
    ''' Two-argument overload that checks the product code and name without an id.
    ''' </summary>
    Public Function ProductMas_CheckproductExist(ByVal productCode As String, ByVal ProductName As String) As Boolean
        Dim obj As New ProductMaster_DALC
        ProductMas_CheckproductExist = obj.CheckProductExist(productCode, ProductName)
        obj.Dispose()
    End Function


    ''' <summary>
    ''' Update counterpart of ProductMas_Insert.
    ''' </summary>
    Public Function ProductMas_Update(ByVal alist_prodMas As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New ProductMaster_DALC
        ProductMas_Update = obj.Update(alist_prodMas, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Three-argument overload that also passes Id to CheckProductExist.
    ''' </summary>
    Public Function ProductMas_CheckproductExist(ByVal productCode As String, ByVal ProductName As String, ByVal Id As Integer) As Boolean
        Dim obj As New ProductMaster_DALC
        ProductMas_CheckproductExist = obj.CheckProductExist(productCode, ProductName, Id)
        obj.Dispose()
    End Function

#End Region


#Region "XMLData66_DALC_GetData"
    ''' <summary>
    ''' One-argument overload that calls the parameterless GetData on the company-bound helper.
    ''' </summary>
    Public Function XMLData66_DALC_GetData(ByVal CompId As Integer) As DataSet
        Dim obj As New XMLData66_DALC(CompId)
        XMLData66_DALC_GetData = obj.GetData
        obj.Dispose()
    End Function
#End Region


#Region "GetData"
    ''' <summary>
    ''' Three-argument overload that passes FYear and form type to the helper's other GetData.
    ''' </summary>
    Public Function XMLData66_DALC_GetData(ByVal FYear As Integer, ByVal CompId As Integer, ByVal _frmtype As String) As DataSet
        Dim obj As New XMLData66_DALC(CompId)
        XMLData66_DALC_GetData = obj.GetData(FYear, _frmtype)
        obj.Dispose()
    End Function
#End Region

#Region "GenXMLForm66"
    ''' <summary>
    ''' Returns the data used to generate Form 66 for FYear.
    ''' </summary>
    Public Function XML_DALC_GetData_Form66_Gen(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New XMLData66_DALC(CompId)
        XML_DALC_GetData_Form66_Gen = obj.GetData_Form66_Gen(FYear)
        obj.Dispose()
    End Function
#End Region

#Region "Presentation"

#Region "Insert"
    ''' <summary>
    ''' Inserts presentation rows for the taxonomy type; Calculation_Insert uses the same
    ''' helper's InsertCalculation.
    ''' </summary>
    Public Function Presentation_Insert(ByVal Taxonomytype As String, ByVal alist_Presentation As ArrayList, ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Presentation_DALC(Compid)
        Presentation_Insert = obj.Insert(Taxonomytype, alist_Presentation, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "DeletePresentation"
    ''' <summary>
    ''' Deletes presentation data for the bound company; no year or type narrows it at this
    ''' layer.
    ''' </summary>
    Public Function Presentation_DeletePresentation(ByVal Compid As Integer, ByRef Webexeption As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Presentation_DALC(Compid)
        Presentation_DeletePresentation = obj.DeletePresentation(Webexeption)
        obj.Dispose()
    End Function
#End Region

#Region "GetdataPresentation"
    ''' <summary>
    ''' String overload that selects rows by taxonomy type.
    ''' </summary>
    Public Function Presentation_GetdataPresentation(ByVal Taxonomytype As String, ByVal Compid As Integer) As DataSet
        Dim obj As New Presentation_DALC(Compid)
        Presentation_GetdataPresentation = obj.GetdataPresentation(Taxonomytype)
        obj.Dispose()
    End Function
#End Region


#Region "GetdataPresentation"
    ''' <summary>
    ''' Integer overload that selects by year. Overload resolution depends on the first
    ''' argument's type, so passing a numeric string may pick this one.
    ''' </summary>
    Public Function Presentation_GetdataPresentation(ByVal Fyear As Integer, ByVal Compid As Integer) As DataSet
        Dim obj As New Presentation_DALC(Compid)
        Presentation_GetdataPresentation = obj.GetdataPresentation(Fyear)
        obj.Dispose()
    End Function
#End Region

#Region "GetdataPDFGeneration"
    ''' <summary>
    ''' Company-scoped PDF data for the statement type and year.
    ''' </summary>
    Public Function Presentation_GetdataPDFGeneration(ByVal BSType As String, ByVal Fyear As Integer, ByVal Compid As Integer) As DataSet
        Dim obj As New Presentation_DALC(Compid)
        Presentation_GetdataPDFGeneration = obj.GetdataPDFGeneration(BSType, Fyear)
        obj.Dispose()
    End Function
#End Region

#End Region
#Region "FinancialParameters"

#Region "Insert"
    ''' <summary>
    ''' Inserts financial parameters for CompId.
    ''' </summary>
    Public Function FinancialParameters_Insert(ByVal alist_FinParameter As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New FinancialParameters_DALC(CompId)
        FinancialParameters_Insert = obj.Insert(alist_FinParameter, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "GetData"
    ''' <summary>
    ''' Returns the parameters for the form type and year.
    ''' </summary>
    Public Function FinParameter_DALC_GetData(ByVal FrmType As String, ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New FinancialParameters_DALC(CompId)
        FinParameter_DALC_GetData = obj.GetData(FrmType, FYear)
        obj.Dispose()


    End Function
#End Region

#Region "deleteGetData"
    ''' <summary>
    ''' Returns a Boolean from deleteGetData for the form type and year.
    ''' </summary>
    Public Function FinParameter_DALC_deleteGetData(ByVal FrmType As String, ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Dim obj As New FinancialParameters_DALC(CompId)
        FinParameter_DALC_deleteGetData = obj.deleteGetData(FrmType, FYear)
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "ShareCapital"

#Region "ShareCapital_Insert"
    ''' <summary>
    ''' Inserts share-capital detail rows for CompId.
    ''' </summary>
    Public Function ShareCapital_Insert(ByVal alist_Sharecaptl As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New SharecapitalDetail_Dalc(CompId)
        ShareCapital_Insert = obj.Insert(alist_Sharecaptl, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "ShareCapital_DALC_GetData"
    ''' <summary>
    ''' FYear precedes FrmType here, the reverse of the FinancialParameters wrappers.
    ''' </summary>
    Public Function ShareCapital_DALC_GetData(ByVal FYear As Integer, ByVal FrmType As String, ByVal CompId As Integer) As DataSet
        Dim obj As New SharecapitalDetail_Dalc(CompId)
        ShareCapital_DALC_GetData = obj.GetData(FYear, FrmType)
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "fornXchange"

#Region "Insert"
    ''' <summary>
    ''' Inserts foreign-exchange earnings and expenditure rows for CompId.
    ''' </summary>
    Public Function FornXchange_Insert(ByVal alist_AuditorComment As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New forgnexchanearnexpdetail_DALC(CompId)
        FornXchange_Insert = obj.Insert(alist_AuditorComment, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "FornXchange_DALC_Getdata"
    ''' <summary>
    ''' Returns the foreign-exchange rows for the year and form type.
    ''' </summary>
    Public Function FornXchange_DALC_Getdata(ByVal FYear As Integer, ByVal FrmType As String, ByVal CompId As Integer) As DataSet
        Dim obj As New forgnexchanearnexpdetail_DALC(CompId)
        FornXchange_DALC_Getdata = obj.GetData(FYear, FrmType)
        obj.Dispose()

    End Function
#End Region

#Region "deleteGetdata"
    ''' <summary>
    ''' Returns a Boolean from the foreign-exchange deleteGetData.
    ''' </summary>
    Public Function FornXchange_DALC_deleteGetdata(ByVal FYear As Integer, ByVal FrmType As String, ByVal CompId As Integer) As Boolean
        Dim obj As New forgnexchanearnexpdetail_DALC(CompId)
        FornXchange_DALC_deleteGetdata = obj.deleteGetData(FYear, FrmType)
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "AuditorComment"

#Region "Insert"
    ''' <summary>
    ''' Inserts auditor comments for CompId.
    ''' </summary>
    Public Function AuditorComment_Insert(ByVal alist_AuditorComment As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New AuditorComment_Dalc(CompId)
        AuditorComment_Insert = obj.Insert(alist_AuditorComment, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "AuditorComment_DALC_GetData"
    ''' <summary>
    ''' Returns the auditor comments for the year and form type.
    ''' </summary>
    Public Function AuditorComment_DALC_GetData(ByVal FYear As Integer, ByVal FrmType As String, ByVal CompId As Integer) As DataSet
        Dim obj As New AuditorComment_Dalc(CompId)
        AuditorComment_DALC_GetData = obj.GetData(FYear, FrmType)
        obj.Dispose()
    End Function
#End Region

#Region "AuditorComment_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes the company's comments of one financial year and form type.
    ''' </summary>
    Public Function AuditorComment_DALC_DeleteRec(ByVal FYear As Integer, ByVal FrmType As String, ByVal CompID As Integer) As Boolean
        Dim obj As New AuditorComment_Dalc(CompID)
        AuditorComment_DALC_DeleteRec = obj.DeleteRec(FYear, FrmType)
        obj.Dispose()
    End Function
#End Region

#End Region
#Region "Financialtag"

#Region "Insert"
    ''' <summary>
    ''' Inserts financial tags for CompId.
    ''' </summary>
    Public Function FinTag_Insert(ByVal alist_finTag As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New FinancialTag_DALC(CompId)
        FinTag_Insert = obj.Insert(alist_finTag, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "FinTag_DALC_GetData_Compare"
    ''' <summary>
    ''' Returns the comparison tag data for FYear.
    ''' </summary>
    Public Function FinTag_DALC_GetData_Compare(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New FinancialTag_DALC(CompId)
        FinTag_DALC_GetData_Compare = obj.GetData_Compare(FYear)
        obj.Dispose()
    End Function
#End Region

#Region "FinTag_DALC_GetData"
    ''' <summary>
    ''' Returns the tag data for FYear.
    ''' </summary>
    Public Function FinTag_DALC_GetData(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New FinancialTag_DALC(CompId)
        FinTag_DALC_GetData = obj.GetData(FYear)
        obj.Dispose()
    End Function
#End Region

#Region "FinTag_DeleteFinanceTagData"
    ''' <summary>
    ''' A Sub, so no outcome reaches the caller; any exception from the helper is the only
    ''' signal.
    ''' </summary>
    Public Sub FinTag_DALC_DeleteFinanceTagdata(ByVal FYear As Integer, ByVal CompId As Integer, ByVal FinTagType As String)
        Dim obj As New FinancialTag_DALC(CompId)
        obj.DeleteFinanceTagdata(FYear, FinTagType)
        obj.Dispose()
    End Sub
#End Region

#End Region

#Region "FootNote"

#Region "Insert"
    ''' <summary>
    ''' Inserts footnotes for CompId.
    ''' </summary>
    Public Function FootNote_Insert(ByVal alist_footNote As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New FootNote_DALC(CompId)
        FootNote_Insert = obj.Insert(alist_footNote, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "FootNote_DALC_GetData"
    ''' <summary>
    ''' Returns the footnotes for FYear.
    ''' </summary>
    Public Function FootNote_DALC_GetData(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New FootNote_DALC(CompId)
        FootNote_DALC_GetData = obj.GetData(FYear)
        obj.Dispose()
    End Function
#End Region

#Region "FootNote_DALC_GetData_comparion"
    ''' <summary>
    ''' Returns the comparison footnote data for FYear.
    ''' </summary>
    Public Function FootNote_DALC_GetData_comparion(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New FootNote_DALC(CompId)
        FootNote_DALC_GetData_comparion = obj.GetData_comparion(FYear)
        obj.Dispose()
    End Function
#End Region

#End Region


#Region "Autofill"

#Region "Insert"
    ''' <summary>
    ''' Inserts the autofill rows through Autofill_DALC for CompId.
    ''' </summary>
    Public Function Autofill_Insert(ByVal alist_AuditorComment As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Autofill_DALC(CompId)
        Autofill_Insert = obj.Insert(alist_AuditorComment, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Getdata"
    ''' <summary>
    ''' Returns the saved autofill data for the company.
    ''' </summary>
    Public Function Autofill_DALC_GetData(ByVal CompId As Integer) As DataSet
        Dim obj As New Autofill_DALC(CompId)
        Autofill_DALC_GetData = obj.GetData()
        obj.Dispose()
    End Function
#End Region

#Region "Autofill_IsRecordSaved"
    ''' <summary>
    ''' Returns the helper's IsRecordSaved flag, which callers can check before reading the
    ''' autofill data.
    ''' </summary>
    Public Function Autofill_IsRecordSaved(ByVal CompId As Integer) As Boolean
        Dim obj As New Autofill_DALC(CompId)
        Autofill_IsRecordSaved = obj.IsRecordSaved
        obj.Dispose()
    End Function
#End Region


#End Region

#Region "subsiduary"

#Region "Subsidiary_Insert"
    ''' <summary>
    ''' Inserts subsidiary rows for CompId.
    ''' </summary>
    Public Function Subsidiary_Insert(ByVal alist_SubsComp As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim obj As New SubsidiaryComp_DALC(CompId)
        Subsidiary_Insert = obj.Insert(alist_SubsComp, webexception)
        obj.Dispose()

    End Function
#End Region
#Region "Subsidiary_DALC_FillData"
    ''' <summary>
    ''' Parameterless FillData overload for all subsidiaries of the company.
    ''' </summary>
    Public Function Subsidiary_DALC_FillData(ByVal CompId As Integer) As DataSet
        Dim obj As New SubsidiaryComp_DALC(CompId)
        Subsidiary_DALC_FillData = obj.FillData()
        obj.Dispose()
    End Function
#End Region

#Region "Subsidiarylist_GetDataCompanyDetail"
    ''' <summary>
    ''' Overload of FillData that takes id, so one entry is returned within the company.
    ''' </summary>
    Public Function Subsidiary_DALC_CompList(ByVal CompId As Integer, ByVal id As Integer) As DataSet
        Dim obj As New SubsidiaryComp_DALC(CompId)
        Subsidiary_DALC_CompList = obj.FillData(id)
        obj.Dispose()
    End Function
#End Region


#Region "Subsidiary_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes one subsidiary by ID and returns only a Boolean.
    ''' </summary>
    Public Function Subsidiary_DALC_DeleteRec(ByVal ID As Integer, ByVal CompID As Integer) As Boolean
        Dim obj As New SubsidiaryComp_DALC(CompID)
        Subsidiary_DALC_DeleteRec = obj.DeleteRec(ID)
        obj.Dispose()
    End Function
#End Region
#Region "Subsidiary_DALC_CINExist"
    ''' <summary>
    ''' CIN and Id are passed together to CheckCINExist; the wrapper does not compare them.
    ''' </summary>
    Public Function Subsidiary_DALC_CINExist(ByVal CIN As String, ByVal Id As Integer, ByVal CompId As Integer) As Boolean
        Dim obj As New SubsidiaryComp_DALC(CompId)
        Subsidiary_DALC_CINExist = obj.CheckCINExist(CIN, Id)
        obj.Dispose()
    End Function
#End Region


#End Region


#Region "GetData_FormMGT7"
    ''' <summary>
    ''' Returns the MGT-7 generation data for FYear through XMLData_DALC.
    ''' </summary>
    Public Function XML_DALC_GetData_FormMGT7_Gen(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New XMLData_DALC(CompId)
        XML_DALC_GetData_FormMGT7_Gen = obj.GetData_FormMGT7(FYear)
        obj.Dispose()
    End Function
#End Region


    ''' <summary>
    ''' Company-independent read through CompanyMaster.GetData_FromOrgnigation.
    ''' </summary>
    Public Function XML_DALC_Formorgnigation() As DataSet
        Dim obj As New CompanyMaster
        XML_DALC_Formorgnigation = obj.GetData_FromOrgnigation
        obj.Dispose()
    End Function

#Region "GetData"
    ''' <summary>
    ''' Returns XMLData_DALC's general data for the bound company.
    ''' </summary>
    Public Function XML_DALC_GetData(ByVal CompId As Integer) As DataSet
        Dim obj As New XMLData_DALC(CompId)
        XML_DALC_GetData = obj.GetData
        obj.Dispose()
    End Function
#End Region

#Region "Data report"
    ''' <summary>
    ''' Returns the report data for the bound company.
    ''' </summary>
    Public Function XML_DALC_GetDataReport(ByVal CompId As Integer) As DataSet
        Dim obj As New XMLData_DALC(CompId)
        XML_DALC_GetDataReport = obj.GetDatareport
        obj.Dispose()
    End Function
#End Region

#Region "Auditor"
    ''' <summary>
    ''' Returns the auditor data used for XML, for the bound company.
    ''' </summary>
    Public Function XML_DALC_GetDataauditor(ByVal CompId As Integer) As DataSet
        Dim obj As New XMLData_DALC(CompId)
        XML_DALC_GetDataauditor = obj.GetDataauditor
        obj.Dispose()
    End Function
#End Region

#Region "GenXMLForm23AC"
    ''' <summary>
    ''' Returns the 23AC generation data for FYear.
    ''' </summary>
    Public Function XML_DALC_GetData_Form23AC_Gen(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New XMLData_DALC(CompId)
        XML_DALC_GetData_Form23AC_Gen = obj.GetData_Form23AC_Gen(FYear)
        obj.Dispose()
    End Function
#End Region


#Region "GenXMLForm23AC"
    ''' <summary>
    ''' Returns the AOC-4 generation data for FYear.
    ''' </summary>
    Public Function XML_DALC_GetData_FormAOC4_Gen(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New XMLData_DALC(CompId)
        XML_DALC_GetData_FormAOC4_Gen = obj.GetData_FormAOC4_Gen(FYear)
        obj.Dispose()
    End Function
#End Region


#Region "GenXMLForm23ACA"
    ''' <summary>
    ''' Returns the 23ACA generation data for FYear.
    ''' </summary>
    Public Function XML_DALC_GetData_Form23ACA_Gen(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New XMLData_DALC(CompId)
        XML_DALC_GetData_Form23ACA_Gen = obj.GetData_Form23ACA_Gen(FYear)
        obj.Dispose()
    End Function
#End Region

#Region "GenXMLForm23ACA"
    ''' <summary>
    ''' Returns the 20B generation data for FYear.
    ''' </summary>
    Public Function XML_DALC_GetData_Form20B_Gen(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New XMLData_DALC(CompId)
        XML_DALC_GetData_Form20B_Gen = obj.GetData_Form20B_Gen(FYear)
        obj.Dispose()
    End Function
#End Region
#Region "XML_DALC_GetData_Validation"
    ''' <summary>
    ''' Returns the validation data for FYear from GetDataVAlidation.
    ''' </summary>
    Public Function XML_DALC_GetData_Validation(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New XMLData_DALC(CompId)
        XML_DALC_GetData_Validation = obj.GetDataVAlidation(FYear)
        obj.Dispose()
    End Function
#End Region

#Region "GetData_XmlStructure_FormMGT7"
    ''' <summary>
    ''' The public name mentions MGT-7, but the call reaches Getdata_BusnessActivity on the
    ''' structure helper.
    ''' </summary>
    Public Function GetData_XmlStructure_FormMGT7() As DataSet
        Dim obj As New XmlStructureMas_DALC
        GetData_XmlStructure_FormMGT7 = obj.Getdata_BusnessActivity
        obj.Dispose()
    End Function
#End Region

#Region "GenXml23AC"
#Region "deleteGetData"
    ''' <summary>
    ''' Returns a Boolean from deleteGetData for FYear.
    ''' </summary>
    Public Function GenXML23ACA_deleteGetData(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Dim obj As New GenXML23ACA_DALC(CompId)
        GenXML23ACA_deleteGetData = obj.deleteGetData(FYear)
        obj.Dispose()
    End Function
#End Region

#Region "GenXML23ACA_Insert"
    ''' <summary>
    ''' Inserts rows through GenXML23ACA_DALC for CompId.
    ''' </summary>
    Public Function GenXML23ACA__Insert(ByVal alist_ProductQuantitativeInfo As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean

        Dim obj As New GenXML23ACA_DALC(CompId)
        GenXML23ACA__Insert = obj.Insert(alist_ProductQuantitativeInfo, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "GenXml23ACA_DALC_GetData"
    ''' <summary>
    ''' Returns the rows for FYear.
    ''' </summary>
    Public Function GenXML23ACA_GetData(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet

        Dim obj As New GenXML23ACA_DALC(CompId)
        GenXML23ACA_GetData = obj.GetData(FYear)
        obj.Dispose()

    End Function
#End Region

#Region "GenXML23ACA_DeleteRec"
    ''' <summary>
    ''' Deletes one row by id and returns only a Boolean.
    ''' </summary>
    Public Function GenXML23ACA_DeleteRec(ByVal id As Integer, ByVal CompId As Integer) As Boolean
        Dim obj As New GenXML23ACA_DALC(CompId)
        GenXML23ACA_DeleteRec = obj.DeleteRec(id)
        obj.Dispose()

    End Function
#End Region

#End Region

#Region "CertificateMaster"

    ''' <summary>
    ''' Inserts certificate master rows; CertificateMaster_DALC takes no company id.
    ''' </summary>
    Public Function Certificatelist_Insert(ByVal alist_Certificate As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New CertificateMaster_DALC
        Certificatelist_Insert = obj.Insert(alist_Certificate, webexception)
        obj.Dispose()
    End Function
#Region "CertificatelistGetDataCompanyDetail"
    ''' <summary>
    ''' Reaches CertificateMaster_DALC.GetDataProduct despite the wrapper's certificate name.
    ''' </summary>
    Public Function Certificatelist_GetDataCertificate() As DataSet
        Dim obj As New CertificateMaster_DALC
        Certificatelist_GetDataCertificate = obj.GetDataProduct
        obj.Dispose()
    End Function
#End Region

#Region "Certificatelist_CheckExist"
    ''' <summary>
    ''' DisplayName and Id are passed together to CheckCertificateExist.
    ''' </summary>
    Public Function Certificatelist_CheckExist(ByVal DisplayName As String, ByVal Id As Integer) As Boolean
        Dim obj As New CertificateMaster_DALC
        Certificatelist_CheckExist = obj.CheckCertificateExist(DisplayName, Id)
        obj.Dispose()

    End Function
#End Region

#Region "Certificatelist_GetDetail"
    ''' <summary>
    ''' Returns the detail for one certificate.
    ''' </summary>
    Public Function Certificatelist_GetDetail(ByVal _CertificateId As Integer) As DataSet
        Dim obj As New CertificateMaster_DALC
        Certificatelist_GetDetail = obj.GetDetail(_CertificateId)
        obj.Dispose()
    End Function
#End Region

#Region "Certificatelist_DeleteRec"
    ''' <summary>
    ''' Deletes one certificate by ID and returns only a Boolean.
    ''' </summary>
    Public Function Certificatelist_DeleteRec(ByVal ID As Integer) As Boolean
        Dim obj As New CertificateMaster_DALC
        Certificatelist_DeleteRec = obj.DeleteRec(ID)
        obj.Dispose()

    End Function
#End Region

#End Region

#Region "EquityShareBreakup"

    ''' <summary>
    ''' Inserts equity breakup rows for CompId.
    ''' </summary>
    Public Function EquityShareBreakup_Insert(ByVal alist_Equity As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New EquityShareBreakup_DALC(CompId)
        EquityShareBreakup_Insert = obj.Insert(alist_Equity, webexception)
        obj.Dispose()
    End Function
#Region "EquityShareBreakup_DALC_GetData"
    ''' <summary>
    ''' Returns the breakup for the year and form type.
    ''' </summary>
    Public Function EquityShareBreakup_DALC_GetData(ByVal FYear As Integer, ByVal CompId As Integer, ByVal _frmtype As String) As DataSet
        Dim obj As New EquityShareBreakup_DALC(CompId)
        EquityShareBreakup_DALC_GetData = obj.GetData(FYear, _frmtype)
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "CapitalStructure"

    ''' <summary>
    ''' Inserts capital-structure rows for CompId.
    ''' </summary>
    Public Function CapitalStructure_Insert(ByVal alist_Certificate As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New CapitalStruct_DALC(CompId)
        CapitalStructure_Insert = obj.Insert(alist_Certificate, webexception)
        obj.Dispose()
    End Function
#Region "CapitalStructure_DALC_GetData"
    ''' <summary>
    ''' Returns the capital structure for the year and form type.
    ''' </summary>
    Public Function CapitalStructure_DALC_GetData(ByVal FYear As Integer, ByVal CompId As Integer, ByVal _frmtype As String) As DataSet
        Dim obj As New CapitalStruct_DALC(CompId)
        CapitalStructure_DALC_GetData = obj.GetData(FYear, _frmtype)
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "DirDetail20B"

#Region "Insert"
    ''' <summary>
    ''' Two lists go to Dir_Detail20B_DALC.Insert in the order general info, then director
    ''' detail.
    ''' </summary>
    Public Function DirDetail20B_Insert(ByVal alist_GenInfo As ArrayList, ByVal alist_DirDetail20B As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Dir_Detail20B_DALC(CompId)
        DirDetail20B_Insert = obj.Insert(alist_GenInfo, alist_DirDetail20B, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "DirDetail20B_DALC_GetData"
    ''' <summary>
    ''' Returns the 20B director detail for FYear.
    ''' </summary>
    Public Function DirDetail20B_DALC_GetData(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New Dir_Detail20B_DALC(CompId)
        DirDetail20B_DALC_GetData = obj.GetData(FYear)
        obj.Dispose()
    End Function
#End Region

#End Region


#Region "Form23B"
    ''' <summary>
    ''' Three-argument overload of GeneralInfo_Insert that writes through Form23B_DALC, not
    ''' GeneralInfo_DALC. A caller passing one list plus CompId reaches this store.
    ''' </summary>
    Public Function GeneralInfo_Insert(ByVal alist_GenInfo As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form23B_DALC(CompId)
        GeneralInfo_Insert = obj.Insert(alist_GenInfo, webexception)
        obj.Dispose()
    End Function


#Region "GetData"
    ''' <summary>
    ''' Returns the 23B data for the year and form type.
    ''' </summary>
    Public Function Form23B_DALC_GetData(ByVal FYear As Integer, ByVal CompId As Integer, ByVal _frmtype As String) As DataSet
        Dim obj As New Form23B_DALC(CompId)
        Form23B_DALC_GetData = obj.GetData(FYear, _frmtype)
        obj.Dispose()
    End Function
#End Region

    ''' <summary>
    ''' Returns the 23B generation data for FYear from Form23B_DALC.
    ''' </summary>
    Public Function XML_DALC_GetData_Form23B_Gen(ByVal FYear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New Form23B_DALC(CompId)
        XML_DALC_GetData_Form23B_Gen = obj.GetData_Form23B_Gen(FYear)
        obj.Dispose()
    End Function

#End Region
#Region "ApplicationRegistration_DALC"

#Region "GetIsCombo"
    ''' <summary>
    ''' Registration helpers are never disposed in this group; the reference is only cleared
    ''' after each call.
    ''' </summary>
    Public Function ApplicationRegistration_DALC_GetIsCombo() As Boolean
        Dim obj As New ApplicationRegistration_DALC
        ApplicationRegistration_DALC_GetIsCombo = obj.GetIsCombo()
        obj = Nothing
    End Function
#End Region
#Region "GetSrvCurrentDate"
    ''' <summary>
    ''' CInt narrows the helper's result to Integer. A value outside the Int32 range, or text
    ''' that is not numeric, raises an exception here instead of reaching the client.
    ''' </summary>
    Public Function ApplicationRegistration_DALC_GetSrvCurrentDate() As Integer
        Dim obj As New ApplicationRegistration_DALC
        ApplicationRegistration_DALC_GetSrvCurrentDate = CInt(obj.GetSrvCurrentDate())
        obj = Nothing
    End Function
#End Region
#Region "GetRegistrationDate"
    ''' <summary>
    ''' Same narrowing as the current-date wrapper, applied to GetRegistrationDate's result.
    ''' </summary>
    Public Function ApplicationRegistration_DALC_GetRegistrationDate() As Integer
        Dim obj As New ApplicationRegistration_DALC
        ApplicationRegistration_DALC_GetRegistrationDate = CInt(obj.GetRegistrationDate())
        obj = Nothing
    End Function
#End Region
#Region "GetRegistrationYear"
    ''' <summary>
    ''' Returns GetRegistrationYear's Integer unchanged.
    ''' </summary>
    Public Function ApplicationRegistration_DALC_GetRegistrationYear() As Integer
        Dim obj As New ApplicationRegistration_DALC
        ApplicationRegistration_DALC_GetRegistrationYear = obj.GetRegistrationYear()
        obj = Nothing
    End Function
#End Region
#Region "GetRegId"
    ''' <summary>
    ''' Returns the registration id text as the helper provides it.
    ''' </summary>
    Public Function ApplicationRegistration_DALC_GetRegId() As String
        Dim obj As New ApplicationRegistration_DALC
        ApplicationRegistration_DALC_GetRegId = obj.GetRegId
        obj = Nothing
    End Function
#End Region

#Region "GetCDKey"
    ''' <summary>
    ''' Returns the key text from GetCDKey unchanged.
    ''' </summary>
    Public Function ApplicationRegistration_DALC_GetCDKey() As String
        Dim obj As New ApplicationRegistration_DALC
        ApplicationRegistration_DALC_GetCDKey = obj.GetCDKey()
        obj = Nothing
    End Function
#End Region

#Region "SetCDKey"
    ''' <summary>
    ''' A Sub, so the caller learns nothing about whether the key was stored, apart from an
    ''' exception.
    ''' </summary>
    Public Sub ApplicationRegistration_DALC_SetCDKey(ByVal mdl_CDKey As String)
        Dim obj As New ApplicationRegistration_DALC
        obj.SetCDKey(mdl_CDKey)
        obj = Nothing
    End Sub
#End Region

#Region "CheckValidClint"
    ''' <summary>
    ''' Clintname is forwarded unchanged to CheckValidClint.
    ''' </summary>
    Public Function ApplicationRegistration_DALC_CheckValidClint(ByVal Clintname As String) As Boolean
        Dim obj As New ApplicationRegistration_DALC
        ApplicationRegistration_DALC_CheckValidClint = obj.CheckValidClint(Clintname)
        obj = Nothing
    End Function
#End Region

#Region "IsServerConnected"
    ''' <summary>
    ''' Returns the helper's Boolean; the check itself happens inside
    ''' ApplicationRegistration_DALC.
    ''' </summary>
    Public Function ApplicationRegistration_DALC_IsServerConnected() As Boolean
        Dim obj As New ApplicationRegistration_DALC
        ApplicationRegistration_DALC_IsServerConnected = obj.IsServerConnected()
        obj = Nothing
    End Function
#End Region

#Region "GetNoofUser"
    ''' <summary>
    ''' Uses a local variable and Return instead of assigning the function name; the result is
    ''' the same.
    ''' </summary>
    Public Function ApplicationRegistration_DALC_GetNoofUser() As Integer
        Dim obj As New ApplicationRegistration_DALC
        Dim GetNoofUser As Integer
        GetNoofUser = obj.GetNoofUser()
        obj = Nothing
        Return GetNoofUser

    End Function
#End Region

#Region "ReadRegistrationInfo"
    ''' <summary>
    ''' Outputs arrive through ByRef SavedFyear and SavedNoOfUser, which remoting copies back to
    ''' the caller after the Sub ends.
    ''' </summary>
    Public Sub ApplicationRegistration_DALC_ReadRegistrationInfo(ByRef SavedFyear As Double, ByRef SavedNoOfUser As Integer, ByVal RegistrtionID As String, ByVal Softwatetype As String)
        Dim obj As New ApplicationRegistration_DALC
        obj.ReadRegistrationInfo(SavedFyear, SavedNoOfUser, RegistrtionID, Softwatetype)
        obj = Nothing
    End Sub
#End Region

#Region "SaveRegistrationInfo"
    ''' <summary>
    ''' ActivedYear and NoOfUser are ByRef, so any value the helper leaves in them also returns
    ''' to the caller.
    ''' </summary>
    Public Sub ApplicationRegistration_DALC_SaveRegistrationInfo(ByRef ActivedYear As Double, ByRef NoOfUser As Integer, ByVal RegistrtionID As String, ByVal Softwatetype As String)
        Dim obj As New ApplicationRegistration_DALC
        obj.SaveRegistrationInfo(ActivedYear, NoOfUser, RegistrtionID, Softwatetype)
        obj = Nothing
    End Sub
#End Region


#Region "IsExitApplication"
    ''' <summary>
    ''' RemainingHours comes back by reference alongside the Boolean answer.
    ''' </summary>
    Public Function ApplicationRegistration_DALC_IsExitApplication(ByVal ClientName As String, ByVal IsInternetAvailable As Boolean, ByRef RemainingHours As Long, ByVal RegistrtionID As String) As Boolean
        Dim obj As New ApplicationRegistration_DALC
        ApplicationRegistration_DALC_IsExitApplication = obj.IsExitApplication(ClientName, IsInternetAvailable, RemainingHours, RegistrtionID)
        obj = Nothing
    End Function
#End Region

#Region "SaveActKeyCommon"
    ''' <summary>
    ''' Saves the key, user count and registration id in one call; nothing is returned to the
    ''' caller.
    ''' </summary>
    Public Sub ApplicationRegistration_DALC_SaveActKeyCommon(ByVal CDKey As String, ByVal NoOfUser As Integer, ByVal RegistrationID As String)
        Dim obj As New ApplicationRegistration_DALC
        obj.SaveActKeyCommon(CDKey, NoOfUser, RegistrationID)
        obj = Nothing
    End Sub
#End Region

#End Region

#Region "BackupRestore_Onlineserver"

#Region "GetServerBackup_DALC"
    ''' <summary>
    ''' Hashtable overload. ErrMsg is ByRef, so a message set by Get_Backupzip reaches the
    ''' client together with the Boolean.
    ''' </summary>
    Public Function GetServerBackup_DALC(ByVal ht As Hashtable, ByRef ErrMsg As String) As Boolean

        Dim obj As New Backup_Restore_Dalc
        GetServerBackup_DALC = obj.Get_Backupzip(ht, ErrMsg)
        obj.Dispose()

    End Function
#End Region

#Region "GetServerBackup_DALC"
    ''' <summary>
    ''' Byte-array overload. The whole backup is returned as one array, so remoting serializes
    ''' it into a single message; succes and ErrMsg come back by reference.
    ''' </summary>
    Public Function GetServerBackup_DALC(ByRef succes As Boolean, ByRef ErrMsg As String) As Byte()
        Dim obj As Backup_Restore_Dalc = New Backup_Restore_Dalc
        GetServerBackup_DALC = obj.Get_Dbbackupzip(succes, ErrMsg)
        obj.Dispose()

    End Function
#End Region

#Region "TransferbyteData_DALC"
    ''' <summary>
    ''' bytedata crosses the boundary in full before TransferBytedatatoServer runs; dbfilename
    ''' is forwarded unchanged.
    ''' </summary>
    Public Function TransferbyteData_DALC(ByVal bytedata() As Byte, ByVal dbfilename As String) As Boolean
        Dim obj As Backup_Restore_Dalc = New Backup_Restore_Dalc
        TransferbyteData_DALC = obj.TransferBytedatatoServer(bytedata, dbfilename)
        obj.Dispose()
    End Function
#End Region

#Region "DBAssesseeInsert"
    ''' <summary>
    ''' Unlike AssesseeInsert, which returns an Integer, this variant returns a Boolean from
    ''' DBInsertassese.
    ''' </summary>
    Public Function DBAssesseeInsert(ByVal alist_Assessee As ArrayList, ByRef webexeption As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Backup_Restore_Dalc
        DBAssesseeInsert = obj.DBInsertassese(alist_Assessee, webexeption)
        obj.Dispose()
    End Function
#End Region

#Region "DBUpdateDatabase"
    ''' <summary>
    ''' Online-server counterpart of UpdateDatabase_Assessee, through Backup_Restore_Dalc.
    ''' </summary>
    Public Function DBUpdateDatabase(ByVal Id As Integer) As Integer
        Dim obj As New Backup_Restore_Dalc
        DBUpdateDatabase = obj.UpdateDatabase(Id)
        obj.Dispose()
    End Function
#End Region

#Region "CreateTempDb_DALC"
    ''' <summary>
    ''' Path is forwarded unchanged to CreateTempDb.
    ''' </summary>
    Public Function CreateTempDb_DALC(ByVal Path As String) As Boolean
        Dim obj As New Backup_Restore_Dalc
        CreateTempDb_DALC = obj.CreateTempDb(Path)
        obj.Dispose()
    End Function
#End Region


#End Region

#Region "WordUtility"
#Region "Insert_DesignerMas"
    ''' <summary>
    ''' Inserts designer master rows through WordUtility_DALC, which is constructed without a
    ''' company id.
    ''' </summary>
    Public Function WordUtility_DALC_Insert_DesignerMas(ByVal alist_DesignerMas As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_Insert_DesignerMas = obj.Insert_DesignerMas(alist_DesignerMas, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "InsertFormatSetting"
    ''' <summary>
    ''' Inserts format settings.
    ''' </summary>
    Public Function WordUtility_DALC_InsertFormatSetting(ByVal alist_FormatSettingMas As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_InsertFormatSetting = obj.InsertFormatSetting(alist_FormatSettingMas, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "GetDataFormatSetting"
    ''' <summary>
    ''' Returns the stored format settings.
    ''' </summary>
    Public Function WordUtility_DALC_GetDataFormatSetting() As DataSet
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_GetDataFormatSetting = obj.GetDataFormatSetting
        obj.Dispose()
    End Function
#End Region
#Region "Insert_Template"
    ''' <summary>
    ''' Returns the helper's Integer from InsertTemplate.
    ''' </summary>
    Public Function WordUtility_DALC_InsertTemplate(ByVal alist_Template As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_InsertTemplate = obj.InsertTemplate(alist_Template, webexception)
        obj.Dispose()
    End Function
    ''' <summary>
    ''' Deletes the template with TempmasterId. There is no webexception here, so only the
    ''' Boolean reports the outcome.
    ''' </summary>
    Public Function WordUtility_DALC_DeleteTemplate(ByVal TempmasterId As Integer) As Boolean
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_DeleteTemplate = obj.DeleteTemplate(TempmasterId)
        obj.Dispose()
    End Function
#End Region
#Region "Insert_TemplateNode"
    ''' <summary>
    ''' Returns the helper's Integer from InsertTemplateNode.
    ''' </summary>
    Public Function WordUtility_DALC_InsertTemplateNode(ByVal alist_TemplateNode As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_InsertTemplateNode = obj.InsertTemplateNode(alist_TemplateNode, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "Insert_TemplateNodeBM"
    ''' <summary>
    ''' Inserts template nodes through InsertTemplateNodeBM and returns a Boolean, unlike the
    ''' Integer from InsertTemplateNode.
    ''' </summary>
    Public Function WordUtility_DALC_InsertTemplateNodeBM(ByVal alist_TemplateNode As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_InsertTemplateNodeBM = obj.InsertTemplateNodeBM(alist_TemplateNode, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "Insert_TemplateNodeTagData"
    ''' <summary>
    ''' Returns the helper's Integer from InsertTemplateNodeTagData.
    ''' </summary>
    Public Function WordUtility_DALC_InsertTemplateNodeTagData(ByVal alist_TemplateNodeData As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_InsertTemplateNodeTagData = obj.InsertTemplateNodeTagData(alist_TemplateNodeData, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "Insert_TemplateNodeTagData"
    ''' <summary>
    ''' Uses the WordUtility_DALC constructor that takes CompId, the only wrapper in this group
    ''' that binds the helper to a company.
    ''' </summary>
    Public Function WordUtility_DALC_InsertTemplateNodeTagDataComp(ByVal alist_TemplateNodeData As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Integer
        Dim obj As New WordUtility_DALC(CompId)
        WordUtility_DALC_InsertTemplateNodeTagDataComp = obj.InsertTemplateNodeTagDataComp(alist_TemplateNodeData, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "GetTemplate"
    ''' <summary>
    ''' Returns one template by TempmasterId.
    ''' </summary>
    Public Function WordUtility_DALC_GetTemplate(ByVal TempmasterId As Integer) As DataSet
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_GetTemplate = obj.GetTemplate(TempmasterId)
        obj.Dispose()
    End Function
#End Region

#Region "GetTemplateMaster List"
    ''' <summary>
    ''' Returns the list of template masters.
    ''' </summary>
    Public Function WordUtility_DALC_GetTemplateMasterlist() As DataSet
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_GetTemplateMasterlist = obj.GetTemplateMasterlist()
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Passes CompId as a method argument, while InsertTemplateNodeTagDataComp passes it to the
    ''' constructor.
    ''' </summary>
    Public Function WordUtility_DALC_GetTemplateMasterdata(ByVal CompId As Integer) As DataSet
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_GetTemplateMasterdata = obj.GetTemplateMasterdata(CompId)
        obj.Dispose()
    End Function
#End Region

#Region "GetTemplateMasterBoardMeeting"

    ''' <summary>
    ''' Returns the board-meeting template masters.
    ''' </summary>
    Public Function WordUtility_DALC_GetTemplateMasterBoardMeeting() As DataSet
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_GetTemplateMasterBoardMeeting = obj.GetTemplateMasterBoardMeeting()
        obj.Dispose()
    End Function
#End Region

#Region "Insert_TemplateWithNode"
    ''' <summary>
    ''' Template and node lists are inserted in one helper call; the Integer result comes from
    ''' the helper.
    ''' </summary>
    Public Function WordUtility_DALC_InsertTemplateWithNode(ByVal alist_Template As ArrayList, ByVal alist_TemplateNode As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_InsertTemplateWithNode = obj.InsertTemplateWithNode(alist_Template, alist_TemplateNode, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "GetNodeTagData"
    ''' <summary>
    ''' Returns the tag data for one template node.
    ''' </summary>
    Public Function WordUtility_DALC_GetNodeTagData(ByVal TempNodeId As Integer) As DataSet
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_GetNodeTagData = obj.GetNodeTagData(TempNodeId)
        obj.Dispose()
    End Function
#End Region

#Region "InsertResolutionType"
    ''' <summary>
    ''' Returns the helper's Integer from InsertResolutionType.
    ''' </summary>
    Public Function WordUtility_DALC_InsertResolutionType(ByVal alist_Template As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_InsertResolutionType = obj.InsertResolutionType(alist_Template, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "CheckParaSetMasterInUse"
    ''' <summary>
    ''' Returns whether the resolution type with Id is in use, letting a caller check before
    ''' DeleteResolutionType.
    ''' </summary>
    Public Function WordUtility_DALC_CheckResolutionTypeInUse(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_CheckResolutionTypeInUse = obj.CheckResolutionTypeInUse(Id, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "DeleteResolutionType"
    ''' <summary>
    ''' Deletes a resolution type by Id.
    ''' </summary>
    Public Function WordUtility_DALC_DeleteResolutionType(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_DeleteResolutionType = obj.DeleteResolutionType(Id, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "DeleteResolutionMas"
    ''' <summary>
    ''' Deletes a resolution master by Id.
    ''' </summary>
    Public Function WordUtility_DALC_DeleteResolutionMas(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_DeleteResolutionMas = obj.DeleteResolutionMas(Id, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "CheckResolutionMasterInUse"
    ''' <summary>
    ''' Usage check for a resolution master, paired with DeleteResolutionMas.
    ''' </summary>
    Public Function WordUtility_DALC_CheckResolutionMasterInUse(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_CheckResolutionMasterInUse = obj.CheckResolutionMasterInUse(Id, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "GetResolutionTypeMas"
    ''' <summary>
    ''' Returns all resolution types.
    ''' </summary>
    Public Function WordUtility_DALC_GetResolutionTypeMas() As DataSet
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_GetResolutionTypeMas = obj.GetResolutionTypeMas
        obj.Dispose()
    End Function
#End Region
#Region "InsertResolutionMas"
    ''' <summary>
    ''' Returns the helper's Integer from InsertResolutionMas.
    ''' </summary>
    Public Function WordUtility_DALC_InsertResolutionMas(ByVal alist_ResolutionMas As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_InsertResolutionMas = obj.InsertResolutionMas(alist_ResolutionMas, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "GetResolutionMas"
    ''' <summary>
    ''' Returns all resolution masters.
    ''' </summary>
    Public Function WordUtility_DALC_GetResolutionMas() As DataSet
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_GetResolutionMas = obj.GetResolutionMas
        obj.Dispose()
    End Function
#End Region
#Region "GetResolutionMasById"
    ''' <summary>
    ''' Returns one resolution master by ID.
    ''' </summary>
    Public Function WordUtility_DALC_GetResolutionMasById(ByVal ID As Integer) As DataSet
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_GetResolutionMasById = obj.GetResolutionMasById(ID)
        obj.Dispose()
    End Function
#End Region
#Region "GetDesignerData"
    ''' <summary>
    ''' Returns the designer data.
    ''' </summary>
    Public Function WordUtility_DALC_GetDesignerData() As DataSet
        Dim obj As New WordUtility_DALC
        WordUtility_DALC_GetDesignerData = obj.GetDesignerData
        obj.Dispose()
    End Function
#End Region
#End Region


#Region "Form_17"

#Region "Form17_DeleteRec"
    ''' <summary>
    ''' Form17_DALC is bound to CompId; note its helper method is spelled deleteRec in lower
    ''' case, which VB resolves regardless.
    ''' </summary>
    Public Function Form17_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form17_DALC(CompId)
        Form17_DeleteRec = obj.deleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form17_DALC_GetMasterdata"
    ''' <summary>
    ''' Builds the master data for Form 17 from three helpers: the company's director table, the
    ''' global designation and signatory tables, and the charge-holder name table. Each is
    ''' copied in only when present, so the result may hold anywhere from zero to four tables.
    ''' </summary>
    Public Function Form17_DALC_GetMasterdata(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim ds As DataSet
        Dim objdir As Form17_DALC
        Dim objdirectorydetail1 As DesignationsMaster
        Dim objxxmlstru As XmlStructureMas_DALC

        ' Starts from an empty DataSet, so the result is never Nothing even when every source
        ' is missing.
        Form17_DALC_GetMasterdata = New DataSet
        objdir = New Form17_DALC(CompId)
        ' The first source is company-scoped through the Form17_DALC constructor.
        ds = objdir.GetDataDirector
        objdir.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblDIR_Directormas) Is Nothing) Then
                ' Copied so the table can join this DataSet while still owned by ds.
                Form17_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directormas).Copy)
                Form17_DALC_GetMasterdata.AcceptChanges()
            End If
        End If


        ' Clearing ds makes each following block depend only on its own query.
        ds = Nothing
        objdirectorydetail1 = New DesignationsMaster
        ' Designation data is not company-scoped; the same rows are added for every CompId.
        ds = objdirectorydetail1.GetDirMasdata()
        objdirectorydetail1.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                Form17_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                Form17_DALC_GetMasterdata.AcceptChanges()
            End If
            ' The signatory table comes from the same DesignationsMaster result as tbl_dirMas.
            If (Not ds.Tables(tblDIR_Directorsignatory) Is Nothing) Then
                Form17_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directorsignatory).Copy)
                Form17_DALC_GetMasterdata.AcceptChanges()
            End If

        End If

        ds = Nothing
        objxxmlstru = New XmlStructureMas_DALC
        ' The charge-holder list is global and read without a year.
        ds = objxxmlstru.GetData_NameOfChrgHldr_Form17
        objxxmlstru.Dispose()

        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_NameOfChrgHldr_Form17) Is Nothing) Then
                If (Not ds.Tables(tbl_NameOfChrgHldr_Form17) Is Nothing) Then
                    ' If this name matched a table already added above, Tables.Add would throw
                    ' a duplicate-name exception.
                    Form17_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_NameOfChrgHldr_Form17).Copy)
                    Form17_DALC_GetMasterdata.AcceptChanges()
                End If
            End If
        End If
    End Function
#End Region


#Region "Form17_Insert"
    ''' <summary>
    ''' Returns the helper's Integer from Form17_DALC.Insert after passing both lists.
    ''' </summary>
    Public Function Form17_Insert(ByVal alist_Certificate As ArrayList, ByVal alist_Certificate1 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New Form17_DALC(CompId)
        Form17_Insert = obj.Insert(alist_Certificate, alist_Certificate1, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "FormCHG4_DALC_GetData"
    ''' <summary>
    ''' Returns the Form 17 data for FYear; CompId precedes FYear in this signature.
    ''' </summary>
    Public Function Form17_DALC_GetData(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim obj As New Form17_DALC(CompId)
        Form17_DALC_GetData = obj.GetData(FYear)
        obj.Dispose()


    End Function
#End Region

#Region "Form17_DALC_GetDataforform17"
    ''' <summary>
    ''' tbl2ID defaults to -1 when omitted; that value goes to GetDataForm17 unchanged.
    ''' </summary>
    Public Function Form17_DALC_GetDataForForm17(ByVal CompId As Integer, ByVal _frmtype As String, Optional ByVal tbl2ID As Integer = -1) As DataSet
        Dim obj As New Form17_DALC(CompId)
        Form17_DALC_GetDataForForm17 = obj.GetDataForm17(_frmtype, tbl2ID)
        obj.Dispose()
    End Function
#End Region
#Region "GetData_FormCHG4_Gen"
    ''' <summary>
    ''' Returns the CHG-4 generation data for a year and ID_tbl2.
    ''' </summary>
    Public Function Form17_GetData_FormCHG4_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New Form17_DALC(CompId)
        Form17_GetData_FormCHG4_Gen = obj.GetData_FormCHG4_Gen(FYear, ID_tbl2)
        obj.Dispose()
    End Function
#End Region


#Region "Form17_CheckRecordExist"
    ''' <summary>
    ''' Returns whether a Form 17 record exists for FYear in the bound company.
    ''' </summary>
    Public Function Form17_CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Dim obj As New Form17_DALC(CompId)
        Form17_CheckRecordExist = obj.CheckRecordExist(FYear)
        obj.Dispose()

    End Function
#End Region

#End Region

#Region "Form_18"
#Region "Form18_DeleteRec"
    ''' <summary>
    ''' Deletes one Form 18 record by id.
    ''' </summary>
    Public Function Form18_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form18_DALC(CompId)
        Form18_DeleteRec = obj.deleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region


#Region "Form18_Insert"
    ''' <summary>
    ''' Returns the helper's Integer after inserting both lists.
    ''' </summary>
    Public Function Form18_Insert(ByVal alist_Certificate As ArrayList, ByVal alist_Certificate1 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New Form18_DALC(CompId)
        Form18_Insert = obj.Insert(alist_Certificate, alist_Certificate1, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "FormINC22_DALC_GetData"
    ''' <summary>
    ''' Returns the Form 18 data for FYear.
    ''' </summary>
    Public Function Form18_DALC_GetData(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim obj As New Form18_DALC(CompId)
        Form18_DALC_GetData = obj.GetData(FYear)
        obj.Dispose()

    End Function
#End Region

#Region "Form18_DALC_GetDataforfrom18"
    ''' <summary>
    ''' tbl2ID defaults to -1, as in the Form 17 and Form 5 variants.
    ''' </summary>
    Public Function Form18_DALC_GetDataForForm18(ByVal CompId As Integer, ByVal _frmtype As String, Optional ByVal tbl2ID As Integer = -1) As DataSet
        Dim obj As New Form18_DALC(CompId)
        Form18_DALC_GetDataForForm18 = obj.GetDataForm18(_frmtype, tbl2ID)
        obj.Dispose()
    End Function
#End Region

#Region "GetData_FormINC22_Gen"
    ''' <summary>
    ''' Returns the INC-22 generation data from Form18_DALC.
    ''' </summary>
    Public Function Form18_GetData_FormINC22_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New Form18_DALC(CompId)
        Form18_GetData_FormINC22_Gen = obj.GetData_FormINC22_Gen(FYear, ID_tbl2)
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "Form_5"
#Region "Form5_Insert"
    ''' <summary>
    ''' Returns the helper's Integer after inserting both lists through Form5_DALC.
    ''' </summary>
    Public Function Form5_Insert(ByVal alist_Certificate As ArrayList, ByVal alist_Certificate1 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New Form5_DALC(CompId)
        Form5_Insert = obj.Insert(alist_Certificate, alist_Certificate1, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "Form5_DALC_GetData"
    ''' <summary>
    ''' Returns the Form 5 data for FYear.
    ''' </summary>
    Public Function Form5_DALC_GetData(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim obj As New Form5_DALC(CompId)
        Form5_DALC_GetData = obj.GetData(FYear)
        obj.Dispose()

    End Function
#End Region

#Region "Form5_DALC_GetDataforFrom_5"
    ''' <summary>
    ''' tbl2ID defaults to -1 when omitted.
    ''' </summary>
    Public Function Form5_DALC_GetDataForForm5(ByVal CompId As Integer, ByVal _frmtype As String, Optional ByVal tbl2ID As Integer = -1) As DataSet
        Dim obj As New Form5_DALC(CompId)
        Form5_DALC_GetDataForForm5 = obj.GetDataForm5(_frmtype, tbl2ID)
        obj.Dispose()
    End Function
#End Region

#Region "GetData_FormSH7_Gen"
    ''' <summary>
    ''' Returns the SH-7 generation data from Form5_DALC for a year and record id.
    ''' </summary>
    Public Function Form5_GetData_FormSH7_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New Form5_DALC(CompId)
        Form5_GetData_FormSH7_Gen = obj.GetData_FormSH7_Gen(FYear, ID_tbl2)
        obj.Dispose()
    End Function
#End Region

#Region "Form5_CheckRecordExist"
    ''' <summary>
    ''' Returns whether a Form 5 record exists for FYear.
    ''' </summary>
    Public Function Form5_CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Dim obj As New Form5_DALC(CompId)
        Form5_CheckRecordExist = obj.CheckRecordExist(FYear)
        obj.Dispose()

    End Function
#End Region

#Region "Form5_DeleteRec"
    ''' <summary>
    ''' Deletes one Form 5 record by id.
    ''' </summary>
    Public Function Form5_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form5_DALC(CompId)
        Form5_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region


#End Region

#Region "Form_8"
#Region "Form8_Insert"
    ''' <summary>
    ''' Four lists go to Form8_DALC.Insert in fixed order; the Integer result is returned
    ''' unchanged.
    ''' </summary>
    Public Function Form8_Insert(ByVal alist_Certificate As ArrayList, ByVal alist_Certificate1 As ArrayList, ByVal alist_Tbl_Rank As ArrayList, ByVal alist_Tbl_docCompany As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New Form8_DALC(CompId)
        Form8_Insert = obj.Insert(alist_Certificate, alist_Certificate1, alist_Tbl_Rank, alist_Tbl_docCompany, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "Form8_DALC_GetData"
    ''' <summary>
    ''' Returns the Form 8 data for FYear.
    ''' </summary>
    Public Function Form8_DALC_GetData(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim obj As New Form8_DALC(CompId)
        Form8_DALC_GetData = obj.GetData(FYear)
        obj.Dispose()


    End Function
    ''' <summary>
    ''' tbl2ID defaults to -1 when omitted.
    ''' </summary>
    Public Function Form8_DALC_GetDataForForm8(ByVal CompId As Integer, ByVal _frmtype As String, Optional ByVal tbl2ID As Integer = -1) As DataSet
        Dim obj As New Form8_DALC(CompId)
        Form8_DALC_GetDataForForm8 = obj.GetDataForm8(_frmtype, tbl2ID)
        obj.Dispose()
    End Function
#End Region

#Region "GetData_FormCHG1_Gen"
    ''' <summary>
    ''' Returns the CHG-1 generation data from Form8_DALC.
    ''' </summary>
    Public Function Form8_GetData_FormCHG1_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New Form8_DALC(CompId)
        Form8_GetData_FormCHG1_Gen = obj.GetData_FormCHG1_Gen(FYear, ID_tbl2)
        obj.Dispose()
    End Function
#End Region


#Region "Form8_DeleteRec"
    ''' <summary>
    ''' Deletes one Form 8 record by id.
    ''' </summary>
    Public Function Form8_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form8_DALC(CompId)
        Form8_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "Form8_DeleteRank"
    ''' <summary>
    ''' Removes a rank row by id through DeleteRank.
    ''' </summary>
    Public Function Form8_DeleteRanK(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form8_DALC(CompId)
        Form8_DeleteRanK = obj.DeleteRank(id, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "Form8_Deletedocument"
    ''' <summary>
    ''' Removes a document row by id through Deletedocument.
    ''' </summary>
    Public Function Form8_Deletedoc(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form8_DALC(CompId)
        Form8_Deletedoc = obj.Deletedocument(id, webexception)
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "Form_23"

#Region "FormMGT14_DALC_DeleteRec"
    ''' <summary>
    ''' The MGT-14 delete goes through Form23_DALC.
    ''' </summary>
    Public Function FormMGT14_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form23_DALC(CompId)
        FormMGT14_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region


#Region "Form23_Insert"
    ''' <summary>
    ''' Besides the three lists, Data_Form23_ID and three lists of deleted ids go to the helper
    ''' in one call, so removals and inserts reach the helper together.
    ''' </summary>
    Public Function Form23_Insert(ByVal alist_Certificate As ArrayList, ByVal alist_Certificate1 As ArrayList, ByVal alist_Certificate2 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException, ByVal Data_Form23_ID As Integer, ByVal aList_Reso_DeletedID As ArrayList, ByVal aList_Agreement_DeletedID As ArrayList, ByVal arrList_Liqui_DeletedID As ArrayList) As Integer
        Dim obj As New Form23_DALC(CompId)
        Form23_Insert = obj.Insert(alist_Certificate, alist_Certificate1, alist_Certificate2, webexception, Data_Form23_ID, aList_Reso_DeletedID, aList_Agreement_DeletedID, arrList_Liqui_DeletedID)

        obj.Dispose()
    End Function
#End Region

#Region "Form23_Insert Resolution Agreement"
    ''' <summary>
    ''' Inserts resolution-agreement rows through Insert_ResoAgreement.
    ''' </summary>
    Public Function Form23_ResoAgreement_Insert(ByVal alist_Certificate As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form23_DALC(CompId)
        Form23_ResoAgreement_Insert = obj.Insert_ResoAgreement(alist_Certificate, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form23_Insert_Liquidator"
    ''' <summary>
    ''' Inserts liquidator rows through Insert_Liquidator.
    ''' </summary>
    Public Function Form23_Liquidator_Insert(ByVal alist_Certificate As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form23_DALC(CompId)
        Form23_Liquidator_Insert = obj.Insert_Liquidator(alist_Certificate, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form23_DALC_GetData"
    ''' <summary>
    ''' Returns the Form 23 data for FYear.
    ''' </summary>
    Public Function Form23_DALC_GetData(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim obj As New Form23_DALC(CompId)
        Form23_DALC_GetData = obj.GetData(FYear)
        obj.Dispose()
    End Function
#End Region

#Region "Form23_DALC_GetDataforfrom23"
    ''' <summary>
    ''' tbl2ID defaults to 0 here, not the -1 used by the other GetDataForForm wrappers.
    ''' </summary>
    Public Function Form23_DALC_GetDataForForm23(ByVal CompId As Integer, ByVal _frmtype As String, Optional ByVal tbl2ID As Integer = 0) As DataSet
        Dim obj As New Form23_DALC(CompId)
        Form23_DALC_GetDataForForm23 = obj.GetDataForm23(_frmtype, tbl2ID)
        obj.Dispose()
    End Function
#End Region

#Region "Form23_DALC_GetDataforfrom23 For Resolution Agreement"
    ''' <summary>
    ''' _Type is forwarded unchanged to GetDataForm23_ResoAgreement.
    ''' </summary>
    Public Function Form23_DALC_GetDataForForm23_ResoAgreement(ByVal CompId As Integer, ByVal _Type As String) As DataSet
        Dim obj As New Form23_DALC(CompId)
        Form23_DALC_GetDataForForm23_ResoAgreement = obj.GetDataForm23_ResoAgreement(_Type)
        obj.Dispose()
    End Function
#End Region

#Region "Form23_DALC_GetDataforfrom23 For Liquidator"
    ''' <summary>
    ''' Returns the liquidators linked to Data_Form23_ID.
    ''' </summary>
    Public Function Form23_DALC_GetDataForForm23_Liquidator(ByVal CompId As Integer, ByVal Data_Form23_ID As Integer) As DataSet
        Dim obj As New Form23_DALC(CompId)
        Form23_DALC_GetDataForForm23_Liquidator = obj.GetDataForm23_Liquidator(Data_Form23_ID)
        obj.Dispose()
    End Function
#End Region

#Region "GetData_FormMGT14_Gen"
    ''' <summary>
    ''' Returns the MGT-14 generation data from Form23_DALC.
    ''' </summary>
    Public Function FormMGT14_GetData_FormMGT14_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New Form23_DALC(CompId)
        FormMGT14_GetData_FormMGT14_Gen = obj.GetData_FormMGT14_Gen(FYear, ID_tbl2)
        obj.Dispose()
    End Function
#End Region


#End Region

#Region "Form_1"
#Region "Form1_Insert"
    ''' <summary>
    ''' No As clause, so the function returns Object; callers receive Form1_DALC.Insert's result
    ''' boxed and must convert it themselves.
    ''' </summary>
    Public Function Form1_Insert(ByVal alist_Form1_2 As ArrayList, ByVal alist_Form1_artcat As ArrayList, ByVal alist_Form1 As ArrayList, ByVal alist_Form1_Promoters As ArrayList, ByVal aList_Promoter_DeletedID As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New Form1_DALC(CompId)
        Form1_Insert = obj.Insert(alist_Form1_2, alist_Form1_artcat, alist_Form1, alist_Form1_Promoters, aList_Promoter_DeletedID, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form1_DALC_GetDataRecordMaster"
    ''' <summary>
    ''' Returns the record-master rows for the bound company.
    ''' </summary>
    Public Function Form1_DALC_GetDataRecordMaster(ByVal CompId As Integer) As DataSet
        Dim obj As New Form1_DALC(CompId)
        Form1_DALC_GetDataRecordMaster = obj.GetDataRecordMaster()
        obj.Dispose()

    End Function
#End Region

#Region "Form1_DALC_GetDataRecordArtical"
    ''' <summary>
    ''' Returns the article rows for the bound company.
    ''' </summary>
    Public Function Form1_DALC_GetDataRecordArtical(ByVal CompId As Integer) As DataSet
        Dim obj As New Form1_DALC(CompId)
        Form1_DALC_GetDataRecordArtical = obj.GetDataRecordArtical()
        obj.Dispose()

    End Function
#End Region

#Region "Form1_DALC_GetData"
    ''' <summary>
    ''' Returns the Form 1 data for _frmtype.
    ''' </summary>
    Public Function Form1_DALC_GetData(ByVal CompId As Integer, ByVal _frmtype As String) As DataSet
        Dim obj As New Form1_DALC(CompId)
        Form1_DALC_GetData = obj.GetData(_frmtype)
        obj.Dispose()
    End Function
#End Region

#Region "Form1_DALC_GetDataForForm1"
    ''' <summary>
    ''' Returns the Form 1 data for masterId.
    ''' </summary>
    Public Function Form1_DALC_GetDataForForm1(ByVal CompId As Integer, ByVal masterId As Integer) As DataSet
        Dim obj As New Form1_DALC(CompId)
        Form1_DALC_GetDataForForm1 = obj.GetDataForm1(masterId)
        obj.Dispose()
    End Function
#End Region

#Region "Form1_DALC_GetDataForForm1Promoter"
    ''' <summary>
    ''' Returns the promoter rows for the bound company.
    ''' </summary>
    Public Function Form1_DALC_GetDataForForm1_Promoters(ByVal CompId As Integer) As DataSet
        Dim obj As New Form1_DALC(CompId)
        Form1_DALC_GetDataForForm1_Promoters = obj.GetDataForm1_Promoters()
        obj.Dispose()
    End Function
#End Region

#Region "Form1_DALC_GetDataForForm1_Articles"
    ''' <summary>
    ''' Returns the article rows through GetDataForm1_Articles, a separate method from
    ''' GetDataRecordArtical.
    ''' </summary>
    Public Function Form1_DALC_GetDataForForm1_Articles(ByVal CompId As Integer) As DataSet
        Dim obj As New Form1_DALC(CompId)
        Form1_DALC_GetDataForForm1_Articles = obj.GetDataForm1_Articles()
        obj.Dispose()
    End Function
#End Region

#Region "Form1_DALC_GetMasterdata"
    ''' <summary>
    ''' Builds Form 1 master data from three helpers: up to three company tables from
    ''' Form1_DALC, the global designation and signatory tables, and the industrial-activity
    ''' table. Missing tables are skipped, so the result may be empty but is never Nothing.
    ''' </summary>
    Public Function Form1_DALC_GetMasterdata(ByVal CompId As Integer) As DataSet
        Dim ds As DataSet
        Dim objdir As Form1_DALC
        Dim objdirectorydetail1 As DesignationsMaster
        Dim objxxmlstru As XmlStructureMas_DALC

        Form1_DALC_GetMasterdata = New DataSet
        objdir = New Form1_DALC(CompId)
        ' One director query supplies three tables, each copied separately below.
        ds = objdir.GetDataDirector
        objdir.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblDIR_Directormas) Is Nothing) Then
                Form1_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directormas).Copy)
                Form1_DALC_GetMasterdata.AcceptChanges()
            End If
            ' The ProSub table joins the result only when the director query returned it.
            If (Not ds.Tables(tbl_ProSub) Is Nothing) Then
                Form1_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_ProSub).Copy)
                Form1_DALC_GetMasterdata.AcceptChanges()
            End If
            If (Not ds.Tables(tblDIR_Promoter) Is Nothing) Then
                Form1_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Promoter).Copy)
                Form1_DALC_GetMasterdata.AcceptChanges()
            End If

        End If

        ds = Nothing
        objdirectorydetail1 = New DesignationsMaster
        ' Designation data has no company argument.
        ds = objdirectorydetail1.GetDirMasdata()
        objdirectorydetail1.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                Form1_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                Form1_DALC_GetMasterdata.AcceptChanges()
            End If

            If (Not ds.Tables(tblDIR_Directorsignatory) Is Nothing) Then
                Form1_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directorsignatory).Copy)
                Form1_DALC_GetMasterdata.AcceptChanges()
            End If

        End If

        ds = Nothing
        objxxmlstru = New XmlStructureMas_DALC
        ' Getdata_IndusActivity takes no year, unlike GetData_IndusAct_Form23 above.
        ds = objxxmlstru.Getdata_IndusActivity
        objxxmlstru.Dispose()

        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_IndustrialActivity_Form23) Is Nothing) Then
                If (Not ds.Tables(tbl_IndustrialActivity_Form23) Is Nothing) Then
                    ' Added last, so it follows all director and designation tables in Tables
                    ' order.
                    Form1_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_IndustrialActivity_Form23).Copy)
                    Form1_DALC_GetMasterdata.AcceptChanges()
                End If
            End If
        End If
    End Function
#End Region

#End Region
#Region "Form_1A"
#Region "Form1A_DALC_DeleteRec"

    ''' <summary>
    ''' Deletes one Form 1A record by id.
    ''' </summary>
    Public Function Form1A_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form1A_DALC(CompId)
        Form1A_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form1A_DALC_GetMasterdata"
    ''' <summary>
    ''' Builds Form 1A master data: up to three director-related tables for CompId, then the
    ''' global designation and signatory tables. FYear is accepted but not passed to any helper.
    ''' </summary>
    Public Function Form1A_DALC_GetMasterdata(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim objdir As Form1A_DALC
        Dim ds As DataSet
        Dim objdirectorydetail1 As DesignationsMaster

        Form1A_DALC_GetMasterdata = New DataSet
        objdir = New Form1A_DALC(CompId)
        ' Company-scoped through the Form1A_DALC constructor.
        ds = objdir.GetDataDirector
        objdir.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblDIR_Directormas) Is Nothing) Then
                Form1A_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directormas).Copy)
                Form1A_DALC_GetMasterdata.AcceptChanges()
            End If
            If (Not ds.Tables(tbl_ProSub) Is Nothing) Then
                Form1A_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_ProSub).Copy)
                Form1A_DALC_GetMasterdata.AcceptChanges()
            End If
            If (Not ds.Tables(tblDIR_Promoter) Is Nothing) Then
                Form1A_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Promoter).Copy)
                Form1A_DALC_GetMasterdata.AcceptChanges()
            End If

        End If

        ds = Nothing
        objdirectorydetail1 = New DesignationsMaster
        ' Same global designation source as the other master-data builders.
        ds = objdirectorydetail1.GetDirMasdata()
        objdirectorydetail1.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                Form1A_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                Form1A_DALC_GetMasterdata.AcceptChanges()
            End If
            If (Not ds.Tables(tblDIR_Directorsignatory) Is Nothing) Then
                Form1A_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directorsignatory).Copy)
                Form1A_DALC_GetMasterdata.AcceptChanges()
            End If

        End If

        ' Clears the local only; the result already holds copies of the tables.
        ds = Nothing
    End Function
#End Region

#Region "Form1A_DALC_GetDataForFormINCXML"
    ''' <summary>
    ''' Returns the INC XML data for the form type and record id from GetFrom_INCXML.
    ''' </summary>
    Public Function Form1A_DALC_GetDataForFormINCXML(ByVal CompId As Integer, ByVal _frmtype As String, ByVal tbl2ID As Integer) As DataSet
        Dim obj As New Form1A_DALC(CompId)
        Form1A_DALC_GetDataForFormINCXML = obj.GetFrom_INCXML(_frmtype, tbl2ID)
        obj.Dispose()
    End Function
#End Region

#Region "Form1A_DALC_GetDataForFormINCdir"
    ''' <summary>
    ''' Director detail for Form INC is read through Form1A_DALC.GetDetail.
    ''' </summary>
    Public Function Form1A_DALC_GetDataForFormINCdir(ByVal CompId As Integer, ByVal dirID As Integer) As DataSet
        Dim obj As New Form1A_DALC(CompId)
        Form1A_DALC_GetDataForFormINCdir = obj.GetDetail(dirID)
        obj.Dispose()
    End Function
#End Region

#Region "Form1A_Insert"
    ''' <summary>
    ''' Four lists, the record id and two lists of deleted ids go to Form1A_DALC.Insert in one
    ''' call.
    ''' </summary>
    Public Function Form1A_Insert(ByVal alist_Certificate As ArrayList, ByVal alist_Certificate1 As ArrayList, ByVal alist_Certificate2 As ArrayList, ByVal alist_Certificate3 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException, ByVal Data_Form1A_ID As Integer, ByVal aList_Promoter_DeletedID As ArrayList, ByVal aList_ProDir_DeletedID As ArrayList) As Integer

        Dim obj As New Form1A_DALC(CompId)
        Form1A_Insert = obj.Insert(alist_Certificate, alist_Certificate1, alist_Certificate2, alist_Certificate3, webexception, Data_Form1A_ID, aList_Promoter_DeletedID, aList_ProDir_DeletedID)
        obj.Dispose()
    End Function
#End Region


#Region "Form1A_CheckRecordExist"
    ''' <summary>
    ''' Returns whether a Form 1A record exists for FYear.
    ''' </summary>
    Public Function Form1A_CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Dim obj As New Form1A_DALC(CompId)
        Form1A_CheckRecordExist = obj.CheckRecordExist(FYear)
        obj.Dispose()

    End Function
#End Region

#Region "Form1A_DALC_GetData"
    ''' <summary>
    ''' Returns the Form 1A data for _frmtype.
    ''' </summary>
    Public Function Form1A_DALC_GetData(ByVal CompId As Integer, ByVal _frmtype As String) As DataSet
        Dim obj As New Form1A_DALC(CompId)
        Form1A_DALC_GetData = obj.GetData(_frmtype)
        obj.Dispose()
    End Function
#End Region

#Region "Form1A_DALC_GetDataForForm1"
    ''' <summary>
    ''' tbl2ID is required here, unlike the optional parameter on the Form 17 and 18 variants.
    ''' </summary>
    Public Function Form1A_DALC_GetDataForForm1A(ByVal CompId As Integer, ByVal _frmtype As String, ByVal tbl2ID As Integer) As DataSet
        Dim obj As New Form1A_DALC(CompId)
        Form1A_DALC_GetDataForForm1A = obj.GetDataForm1A(_frmtype, tbl2ID)
        obj.Dispose()
    End Function
#End Region

#Region "Form1A_DALC_GetDataForFor1APromoter"
    ''' <summary>
    ''' Returns the promoter rows for the bound company.
    ''' </summary>
    Public Function Form1A_DALC_GetDataForForm1A_Promoter(ByVal CompId As Integer) As DataSet
        Dim obj As New Form1A_DALC(CompId)
        Form1A_DALC_GetDataForForm1A_Promoter = obj.GetDataForm1A_Promoter()
        obj.Dispose()
    End Function
#End Region

#Region "Form1A_DALC_GetDataForForm1A_ProDir"
    ''' <summary>
    ''' Returns the promoter-director rows.
    ''' </summary>
    Public Function Form1A_DALC_GetDataForForm1A_ProDir(ByVal CompId As Integer) As DataSet
        Dim obj As New Form1A_DALC(CompId)
        Form1A_DALC_GetDataForForm1A_ProDir = obj.GetDataForm1A_ProDir()
        obj.Dispose()
    End Function
#End Region

#Region "Form1A_DALC_GetDataMain"
    ''' <summary>
    ''' Returns the main Form 1A rows.
    ''' </summary>
    Public Function Form1A_DALC_GetDataMain(ByVal CompId As Integer) As DataSet
        Dim obj As New Form1A_DALC(CompId)
        Form1A_DALC_GetDataMain = obj.GetDataMain()
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "Form_2"
#Region "Form2_Insert"
    ''' <summary>
    ''' Four lists, Data_Form2_ID and the cash and non-cash deleted-id lists go to
    ''' Form2_DALC.Insert together.
    ''' </summary>
    Public Function Form2_Insert(ByVal alist_Certificate As ArrayList, ByVal alist_Certificate1 As ArrayList, ByVal alist_Certificate2 As ArrayList, ByVal alist_Certificate3 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException, ByVal Data_Form2_ID As Integer, ByVal aList_Cash_DeletedID As ArrayList, ByVal aList_NonCash_DeletedID As ArrayList) As Integer
        Dim obj As New Form2_DALC(CompId)
        Form2_Insert = obj.Insert(alist_Certificate, alist_Certificate1, alist_Certificate2, alist_Certificate3, webexception, Data_Form2_ID, aList_Cash_DeletedID, aList_NonCash_DeletedID)
        obj.Dispose()
    End Function
#End Region

#Region "Form2_DALC_GetData"
    ''' <summary>
    ''' Returns the Form 2 data for FYear.
    ''' </summary>
    Public Function Form2_DALC_GetData(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim obj As New Form2_DALC(CompId)
        Form2_DALC_GetData = obj.GetData(FYear)
        obj.Dispose()
    End Function
#End Region

#Region "Form2_DALC_GetDataforfrom2"
    ''' <summary>
    ''' tbl2ID is required.
    ''' </summary>
    Public Function Form2_DALC_GetDataForForm2(ByVal CompId As Integer, ByVal _frmtype As String, ByVal tbl2ID As Integer) As DataSet
        Dim obj As New Form2_DALC(CompId)
        Form2_DALC_GetDataForForm2 = obj.GetDataForm2(_frmtype, tbl2ID)
        obj.Dispose()
    End Function
#End Region

#Region "Form2_DALC_GetDataForForm2 Cash"
    ''' <summary>
    ''' Returns the cash rows for the bound company.
    ''' </summary>
    Public Function Form2_DALC_GetDataForForm2_Cash(ByVal CompId As Integer) As DataSet
        Dim obj As New Form2_DALC(CompId)
        Form2_DALC_GetDataForForm2_Cash = obj.GetDataForm2_Cash()
        obj.Dispose()
    End Function
#End Region

#Region "Form2_DALC_GetDataforfrom2 Non-Cash"
    ''' <summary>
    ''' Returns the non-cash rows for the bound company.
    ''' </summary>
    Public Function Form2_DALC_GetDataForForm2_NonCash(ByVal CompId As Integer) As DataSet
        Dim obj As New Form2_DALC(CompId)
        Form2_DALC_GetDataForForm2_NonCash = obj.GetDataForm2_NonCash()
        obj.Dispose()
    End Function
#End Region

#Region "GetData_FormPas3_Gen"
    ''' <summary>
    ''' Returns the PAS-3 generation data from Form2_DALC.
    ''' </summary>
    Public Function Form2_GetData_FormPAS3_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New Form2_DALC(CompId)
        Form2_GetData_FormPAS3_Gen = obj.GetData_FormPAS3_Gen(FYear, ID_tbl2)
        obj.Dispose()
    End Function
#End Region

#Region "Form2_GetData_DeleteRec"
    ''' <summary>
    ''' Deletes one Form 2 record by id.
    ''' </summary>
    Public Function Form2_GetData_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form2_DALC(CompId)
        Form2_GetData_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region

#End Region


#Region "FormGNL2"


#Region "FormGNL2_Insert"
    ''' <summary>
    ''' Inserts both lists through FormGNL2_DALC and returns its Integer.
    ''' </summary>
    Public Function FormGNL2_Insert(ByVal alist_Certificate As ArrayList, ByVal alist_Certificate1 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New FormGNL2_DALC(CompId)
        FormGNL2_Insert = obj.Insert(alist_Certificate, alist_Certificate1, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "FormGnl2_DALC_GetData"
    ''' <summary>
    ''' Formtype is the third argument and narrows the GNL-2 rows together with FYear.
    ''' </summary>
    Public Function FormGNL2_DALC_GetData(ByVal CompId As Integer, ByVal FYear As Integer, ByVal Formtype As String) As DataSet
        Dim obj As New FormGNL2_DALC(CompId)
        FormGNL2_DALC_GetData = obj.GetData(FYear, Formtype)
        obj.Dispose()
    End Function
#End Region

#Region "FormGNL2_DALC_GetDataForFormGNL2"
    ''' <summary>
    ''' tbl2ID defaults to -1.
    ''' </summary>
    Public Function FormGNL2_DALC_GetDataForFormGNL2(ByVal CompId As Integer, ByVal _frmtype As String, Optional ByVal tbl2ID As Integer = -1) As DataSet
        Dim obj As New FormGNL2_DALC(CompId)
        FormGNL2_DALC_GetDataForFormGNL2 = obj.GetDataFormGNL2(_frmtype, tbl2ID)
        obj.Dispose()
    End Function
#End Region

#Region "GetData_FormINC22_Gen"
    ''' <summary>
    ''' Returns the GNL-2 generation data for a year and record id.
    ''' </summary>
    Public Function FormGNL2_GetData_FormGNL2_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New FormGNL2_DALC(CompId)
        FormGNL2_GetData_FormGNL2_Gen = obj.GetData_FormGNL2_Gen(FYear, ID_tbl2)
        obj.Dispose()
    End Function
#End Region

#Region "FormGNL2_CheckRecordExist"
    ''' <summary>
    ''' Unlike the other CheckRecordExist wrappers, this one also passes Formtype.
    ''' </summary>
    Public Function FormGNL2_CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer, ByVal Formtype As String) As Boolean
        Dim obj As New FormGNL2_DALC(CompId)
        FormGNL2_CheckRecordExist = obj.CheckRecordExist(FYear, Formtype)
        obj.Dispose()

    End Function
#End Region

#Region "FormGNL2_DALC_GetMasterdata"
    ''' <summary>
    ''' Builds GNL-2 master data: the company's director table, its auditor table, then the
    ''' designation list. Each is copied in only when present.
    ''' </summary>
    Public Function FormGNL2_DALC_GetMasterdata(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim ds As DataSet
        Dim objdir As FormGNL2_DALC
        Dim objcomp As AuditorMaster
        Dim objdirectorydetail1 As DesignationsMaster

        FormGNL2_DALC_GetMasterdata = New DataSet
        objdir = New FormGNL2_DALC(CompId)
        ds = objdir.GetDataDirector
        objdir.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblDIR_Directormas) Is Nothing) Then
                FormGNL2_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directormas).Copy)
                FormGNL2_DALC_GetMasterdata.AcceptChanges()
            End If
        End If

        ds = Nothing
        ' AuditorMaster is bound to the same CompId as the director helper, so both tables
        ' describe one company.
        objcomp = New AuditorMaster(CompId)
        ds = objcomp.GetDataAuditor
        objcomp.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblADT_AuditorMas) Is Nothing) Then
                FormGNL2_DALC_GetMasterdata.Tables.Add(ds.Tables(tblADT_AuditorMas).Copy)
                FormGNL2_DALC_GetMasterdata.AcceptChanges()
            End If
        End If
        ' ds is reassigned here without first being cleared, but the new query's result
        ' replaces it fully.
        objdirectorydetail1 = New DesignationsMaster
        ' GetDesigList, not GetDirMasdata, supplies the tbl_dirMas table in this builder.
        ds = objdirectorydetail1.GetDesigList
        objdirectorydetail1.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                FormGNL2_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                FormGNL2_DALC_GetMasterdata.AcceptChanges()
            End If
        End If
    End Function
#End Region

#Region "FormGNL2_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes one GNL-2 record by id.
    ''' </summary>
    Public Function FormGNL2_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New FormGNL2_DALC(CompId)
        FormGNL2_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region

#End Region


#Region "FormGNL3"
#Region "FormGNL3_Insert"
    ''' <summary>
    ''' Three lists and the deleted-KMP id list go to FormGNL3_DALC.Insert in one call.
    ''' </summary>
    Public Function FormGNL3_Insert(ByVal alist_FormGNL3 As ArrayList, ByVal alist_FormGNL3_KMP As ArrayList, ByVal alist_FormGNL3_2 As ArrayList, ByVal aList_KMP_DeletedID As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New FormGNL3_DALC(CompId)
        FormGNL3_Insert = obj.Insert(alist_FormGNL3, alist_FormGNL3_KMP, alist_FormGNL3_2, aList_KMP_DeletedID, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "FormGNL3_DALC_GetData"
    ''' <summary>
    ''' Returns the GNL-3 data for FYear.
    ''' </summary>
    Public Function FormGNL3_DALC_GetData(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim obj As New FormGNL3_DALC(CompId)
        FormGNL3_DALC_GetData = obj.GetData(FYear)
        obj.Dispose()
    End Function
#End Region

#Region "FormGNL3_DALC_GetDataForForm3"
    ''' <summary>
    ''' tbl2ID defaults to -1.
    ''' </summary>
    Public Function FormGNL3_DALC_GetDataForFormGNL3(ByVal CompId As Integer, ByVal _frmtype As String, Optional ByVal tbl2ID As Integer = -1) As DataSet
        Dim obj As New FormGNL3_DALC(CompId)
        FormGNL3_DALC_GetDataForFormGNL3 = obj.GetDataFormGNL3(_frmtype, tbl2ID)
        obj.Dispose()
    End Function
#End Region

#Region "FormGNL3_DALC_GetDataForForm3_KMP"
    ''' <summary>
    ''' Returns the KMP rows for the bound company.
    ''' </summary>
    Public Function FormGNL3_DALC_GetDataForFormGNL3_KMP(ByVal CompId As Integer) As DataSet
        Dim obj As New FormGNL3_DALC(CompId)
        FormGNL3_DALC_GetDataForFormGNL3_KMP = obj.GetDataFormGNL3_KMP()
        obj.Dispose()
    End Function
#End Region

#Region "GetData_FormINC22_Gen"
    ''' <summary>
    ''' Returns the GNL-3 generation data for a year and record id.
    ''' </summary>
    Public Function FormGNL3_GetData_FormGNL3_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New FormGNL3_DALC(CompId)
        FormGNL3_GetData_FormGNL3_Gen = obj.GetData_FormGNL3_Gen(FYear, ID_tbl2)
        obj.Dispose()
    End Function
#End Region

#Region "FormGNL3_CheckRecordExist"
    ''' <summary>
    ''' Returns whether a GNL-3 record exists for FYear.
    ''' </summary>
    Public Function FormGNL3_CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Dim obj As New FormGNL3_DALC(CompId)
        FormGNL3_CheckRecordExist = obj.CheckRecordExist(FYear)
        obj.Dispose()

    End Function
#End Region

#Region "FormGNL3_DALC_GetMasterdata"
    ''' <summary>
    ''' Builds GNL-3 master data: the company's director table, then the global designation and
    ''' signatory tables.
    ''' </summary>
    Public Function FormGNL3_DALC_GetMasterdata(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim ds As DataSet
        Dim objdir As FormGNL3_DALC
        Dim objdirectorydetail1 As DesignationsMaster

        FormGNL3_DALC_GetMasterdata = New DataSet
        objdir = New FormGNL3_DALC(CompId)
        ds = objdir.GetDataDirector
        objdir.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblDIR_Directormas) Is Nothing) Then
                FormGNL3_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directormas).Copy)
                FormGNL3_DALC_GetMasterdata.AcceptChanges()
            End If
        End If

        ds = Nothing
        objdirectorydetail1 = New DesignationsMaster
        ds = objdirectorydetail1.GetDirMasdata()
        objdirectorydetail1.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                FormGNL3_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                FormGNL3_DALC_GetMasterdata.AcceptChanges()
            End If
            If (Not ds.Tables(tblDIR_Directorsignatory) Is Nothing) Then
                FormGNL3_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directorsignatory).Copy)
                FormGNL3_DALC_GetMasterdata.AcceptChanges()
            End If
        End If

        ' Clears the local only; the copies in the result are unaffected.
        ds = Nothing
    End Function
#End Region

#Region "FormGNL3_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes one GNL-3 record by id.
    ''' </summary>
    Public Function FormGNL3_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New FormGNL3_DALC(CompId)
        FormGNL3_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region
#End Region

#Region "FormMBP1"
#Region "FormMBP1_Insert"
    ''' <summary>
    ''' arr_RowsDeleted is passed last, after webexception, matching FormMBP1_DALC.Insert's
    ''' order.
    ''' </summary>
    Public Function FormMBP1_Insert(ByVal alist_Certificate As ArrayList, ByVal alist_Certificate1 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException, ByVal arr_RowsDeleted As ArrayList) As Integer
        Dim obj As New FormMBP1_DALC(CompId)
        FormMBP1_Insert = obj.Insert(alist_Certificate, alist_Certificate1, webexception, arr_RowsDeleted)
        obj.Dispose()
    End Function
#End Region

#Region "FormMBP1_DALC_GetData"
    ''' <summary>
    ''' Returns the MBP-1 data for FYear.
    ''' </summary>
    Public Function FormMBP1_DALC_GetData(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim obj As New FormMBP1_DALC(CompId)
        FormMBP1_DALC_GetData = obj.GetData(FYear)
        obj.Dispose()
    End Function
#End Region

#Region "FormMBP1_DALC_GetDataForfrmMBP1"
    ''' <summary>
    ''' tbl2ID defaults to -1.
    ''' </summary>
    Public Function FormMBP1_DALC_GetDataForFormMBP1(ByVal CompId As Integer, ByVal _frmtype As String, Optional ByVal tbl2ID As Integer = -1) As DataSet
        Dim obj As New FormMBP1_DALC(CompId)
        FormMBP1_DALC_GetDataForFormMBP1 = obj.GetDataFormMBP1(_frmtype, tbl2ID)
        obj.Dispose()
    End Function
#End Region

#Region "FormMBP1_CheckRecordExist"
    ''' <summary>
    ''' Returns whether an MBP-1 record exists for FYear.
    ''' </summary>
    Public Function FormMBP1_CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Dim obj As New FormMBP1_DALC(CompId)
        FormMBP1_CheckRecordExist = obj.CheckRecordExist(FYear)
        obj.Dispose()

    End Function

    ''' <summary>
    ''' Returns Getdatadirchange rows for Id through FormMBP1_DALC.
    ''' </summary>
    Public Function Formdirectordetails(ByVal Id As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New FormMBP1_DALC(CompId)
        Formdirectordetails = obj.Getdatadirchange(Id)
        obj.Dispose()
    End Function

#End Region

#Region "FormMBP1_DALC_GetMasterdata"
    ''' <summary>
    ''' Builds MBP-1 master data: up to four company tables from one director query, then the
    ''' designation master table.
    ''' </summary>
    Public Function FormMBP1_DALC_GetMasterdata(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim ds As DataSet
        Dim objdir As FormMBP1_DALC
        Dim objdirectorydetail1 As DesignationsMaster
        FormMBP1_DALC_GetMasterdata = New DataSet
        objdir = New FormMBP1_DALC(CompId)
        ds = objdir.GetDataDirector
        ' Form 3B reads its two figures for the company and year from the same master data.
        Dim figures3B As DataSet = objdir.GetComp_TEMP(CompId, FYear)
        If figures3B.Tables.Count > 0 Then FormMBP1_DALC_GetMasterdata.Tables.Add(figures3B.Tables(0).Copy)
        objdir.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblDIR_Directormas) Is Nothing) Then
                FormMBP1_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directormas).Copy)
                FormMBP1_DALC_GetMasterdata.AcceptChanges()
            End If
            If (Not ds.Tables(tbl_ProSub) Is Nothing) Then
                FormMBP1_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_ProSub).Copy)
                FormMBP1_DALC_GetMasterdata.AcceptChanges()
            End If
            ' The authorisation and share-application tables come from the same director query
            ' as the director table.
            If (Not ds.Tables(tblmbp1Auth) Is Nothing) Then
                FormMBP1_DALC_GetMasterdata.Tables.Add(ds.Tables(tblmbp1Auth).Copy)
                FormMBP1_DALC_GetMasterdata.AcceptChanges()
            End If
            If (Not ds.Tables(Tbl_shareappno) Is Nothing) Then
                FormMBP1_DALC_GetMasterdata.Tables.Add(ds.Tables(Tbl_shareappno).Copy)
                FormMBP1_DALC_GetMasterdata.AcceptChanges()
            End If
        End If
        ds = Nothing
        objdirectorydetail1 = New DesignationsMaster
        ds = objdirectorydetail1.GetDirMasdata()
        objdirectorydetail1.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                ' Only tbl_dirMas is taken from the designation result here; the signatory
                ' table is not added in this builder.
                FormMBP1_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                FormMBP1_DALC_GetMasterdata.AcceptChanges()
            End If
        End If

        ds = Nothing
    End Function
#End Region

#Region "FormMBP1_GetData_FormMBP1_Gen"
    ''' <summary>
    ''' Returns the MBP-1 generation data for a year and record id.
    ''' </summary>
    Public Function FormMBP1_GetData_FormMBP1_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New FormMBP1_DALC(CompId)
        FormMBP1_GetData_FormMBP1_Gen = obj.GetData_FormMBP1_Gen(FYear, ID_tbl2)
        obj.Dispose()
    End Function
#End Region

#Region "FormMGT14_DALC_GetDataAuthCap"
    ''' <summary>
    ''' Authorised capital data for MGT-14 comes from Form23_DALC.GetDataAuthCap.
    ''' </summary>
    Public Function FormMGT14_DALC_GetDataAuthCap(ByVal CompId As Integer) As DataSet
        Dim obj As New Form23_DALC(CompId)
        FormMGT14_DALC_GetDataAuthCap = obj.GetDataAuthCap()
        obj.Dispose()

    End Function
#End Region


#Region "FormMBP1_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes one MBP-1 record by id.
    ''' </summary>
    Public Function FormMBP1_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New FormMBP1_DALC(CompId)
        FormMBP1_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region

#End Region


#Region "Form_DPT3"

#Region "Form_DPT3_GetMasterdata"

    ''' <summary>
    ''' Builds DPT-3 master data. From one director query it adds ProSub first and then the
    ''' director table, each in its own null-guarded block, and then appends the designation
    ''' master.
    ''' </summary>
    Public Function Form_DPT3_GetMasterdata(ByVal CompId As Integer) As DataSet
        Dim ds As DataSet
        Dim objdirectorydetail As Form_DPT3_DALC
        Dim objdirectorydetail1 As DesignationsMaster

        Form_DPT3_GetMasterdata = New DataSet
        objdirectorydetail = New Form_DPT3_DALC(CompId)
        ds = objdirectorydetail.GetDataDirector()
        objdirectorydetail.Dispose()
        If (Not ds Is Nothing) Then
            ' ProSub is added before the director table, the reverse of the other builders, so
            ' the Tables order differs here.
            If (Not ds.Tables(tbl_ProSub) Is Nothing) Then
                Form_DPT3_GetMasterdata.Tables.Add(ds.Tables(tbl_ProSub).Copy)
                Form_DPT3_GetMasterdata.AcceptChanges()
            End If
        End If

        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblDIR_Directormas) Is Nothing) Then
                Form_DPT3_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directormas).Copy)
                Form_DPT3_GetMasterdata.AcceptChanges()
            End If
        End If

        ' ds is overwritten without being cleared first; the designation query's result
        ' replaces it fully.
        objdirectorydetail1 = New DesignationsMaster
        ds = objdirectorydetail1.GetDirMasdata()
        objdirectorydetail1.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                Form_DPT3_GetMasterdata.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                Form_DPT3_GetMasterdata.AcceptChanges()
            End If

        End If
        ds = Nothing
    End Function

#End Region

#Region "Form_DPT3_DALC_GetMaster_Form_DPT3XML"
    ''' <summary>
    ''' Returns the DPT-3 XML data for a year and master id.
    ''' </summary>
    Public Function Form_DPT3_DALC_GetMaster_Form_DPT3XML(ByVal FYear As Integer, ByVal masterId As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New Form_DPT3_DALC(CompId)
        Form_DPT3_DALC_GetMaster_Form_DPT3XML = obj.GetFrom_DPTXML(FYear, masterId)
        obj.Dispose()

    End Function
#End Region

#Region "Form_DPT3_Insert"
    ''' <summary>
    ''' No As clause, so the function returns Object holding Form_DPT3_DALC.Insert's result.
    ''' </summary>
    Public Function Form_DPT3_Insert(ByVal alist_Master_Form_DPT3 As ArrayList, ByVal alist_From_DPT3 As ArrayList, ByVal alist_DepositAmount_Form_DPT3 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New Form_DPT3_DALC(CompId)
        Form_DPT3_Insert = obj.Insert(alist_Master_Form_DPT3, alist_From_DPT3, alist_DepositAmount_Form_DPT3, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form_DPT3_DALC_GetData"
    ''' <summary>
    ''' Returns the DPT-3 rows for masterId.
    ''' </summary>
    Public Function Form_DPT3_DALC_GetFrom_DPT3(ByVal CompId As Integer, ByVal masterId As Integer) As DataSet
        Dim obj As New Form_DPT3_DALC(CompId)
        Form_DPT3_DALC_GetFrom_DPT3 = obj.GetFrom_DPT3(masterId)
        obj.Dispose()

    End Function
#End Region

#Region "Form_DPT3_DALC_GetData"
    ''' <summary>
    ''' Returns the DPT-3 master rows for FYear.
    ''' </summary>
    Public Function Form_DPT3_DALC_GetMaster_Form_DPT3(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim obj As New Form_DPT3_DALC(CompId)
        Form_DPT3_DALC_GetMaster_Form_DPT3 = obj.GetMaster_Form_DPT3(FYear)
        obj.Dispose()

    End Function
#End Region


#Region "FormDPT3_DALC_GetDataRecordMaster"
    ''' <summary>
    ''' Returns the record-master rows for the bound company.
    ''' </summary>
    Public Function FormDPT3_DALC_GetDataRecordMaster(ByVal CompId As Integer) As DataSet
        Dim obj As New Form_DPT3_DALC(CompId)
        FormDPT3_DALC_GetDataRecordMaster = obj.GetDataRecordMaster()
        obj.Dispose()

    End Function
#End Region

#Region "FormDPT3_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes one DPT-3 record by id.
    ''' </summary>
    Public Function FormDPT3_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form_DPT3_DALC(CompId)
        FormDPT3_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "Form_32"
#Region "Form32_Insert"
    ''' <summary>
    ''' Four lists, including the list of deleted other-entity rows, go to Form32_DALC.Insert in
    ''' one call.
    ''' </summary>
    Public Function Form32_Insert(ByVal alist_Form32 As ArrayList, ByVal alist_Form32_DirDtls As ArrayList, ByVal alist_Form32_NonDirDtls As ArrayList, ByVal _arrlist_OE_DelData As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New Form32_DALC(CompId)
        Form32_Insert = obj.Insert(alist_Form32, alist_Form32_DirDtls, alist_Form32_NonDirDtls, _arrlist_OE_DelData, webexception)
        obj.Dispose()
    End Function
#End Region


#Region "Form32_DALC_datereg"
    ''' <summary>
    ''' Uses DirectorMaster.updateresdate with the Hashtable hast. The wrapper does not inspect
    ''' the table's keys.
    ''' </summary>
    Public Function Form32_DALC_datereg(ByVal hast As Hashtable, ByVal CompId As Integer) As Boolean
        Dim obj As New DirectorMaster(CompId)
        Form32_DALC_datereg = obj.updateresdate(hast)
        obj.Dispose()

    End Function
#End Region


#Region "Form32_DALC_GetData"
    ''' <summary>
    ''' Returns the Form 32 data for FYear.
    ''' </summary>
    Public Function Form32_DALC_GetData(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim obj As New Form32_DALC(CompId)
        Form32_DALC_GetData = obj.GetData(FYear)
        obj.Dispose()
    End Function
#End Region
#Region "Form32_DALC_GetDataForForm32"
    ''' <summary>
    ''' tbl2ID is required.
    ''' </summary>
    Public Function Form32_DALC_GetDataForForm32(ByVal CompId As Integer, ByVal _frmtype As String, ByVal tbl2ID As Integer) As DataSet
        Dim obj As New Form32_DALC(CompId)
        Form32_DALC_GetDataForForm32 = obj.GetDataForm32(_frmtype, tbl2ID)
        obj.Dispose()
    End Function
#End Region
#Region "Form32_DALC_GetDataForForm32_DirDtls"
    ''' <summary>
    ''' Returns the director rows linked to Data_Form32_ID.
    ''' </summary>
    Public Function Form32_DALC_GetDataForForm32_DirDtls(ByVal CompId As Integer, ByVal Data_Form32_ID As Integer) As DataSet
        Dim obj As New Form32_DALC(CompId)
        Form32_DALC_GetDataForForm32_DirDtls = obj.GetDataForm32_DirDtls(Data_Form32_ID)
        obj.Dispose()
    End Function
#End Region

#Region "Form32_DALC_GetDataForForm32_NonDirDtls"
    ''' <summary>
    ''' Returns the non-director rows linked to Data_Form32_ID.
    ''' </summary>
    Public Function Form32_DALC_GetDataForForm32_NonDirDtls(ByVal CompId As Integer, ByVal Data_Form32_ID As Integer) As DataSet
        Dim obj As New Form32_DALC(CompId)
        Form32_DALC_GetDataForForm32_NonDirDtls = obj.GetDataForm32_NonDirDtls(Data_Form32_ID)
        obj.Dispose()
    End Function
#End Region


#Region "Form32_DALC_GetDataForForm32_OthrEntities"
    ''' <summary>
    ''' Both the form id and the director id narrow the other-entity rows.
    ''' </summary>
    Public Function Form32_DALC_GetDataForForm32_OthrEntities(ByVal CompId As Integer, ByVal Data_Form32_ID As Integer, ByVal Data_DIR_ID As Integer) As DataSet
        Dim obj As New Form32_DALC(CompId)
        Form32_DALC_GetDataForForm32_OthrEntities = obj.GetDataForm32_OthrEntities(Data_Form32_ID, Data_DIR_ID)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' MBP variant that takes a single Id for GetDatambp_OthrEntities.
    ''' </summary>
    Public Function Form32_DALC_GetDataForMBP_OthrEntities(ByVal Id As Integer, ByVal compid As Integer) As DataSet
        Dim obj As New Form32_DALC(compid)
        Form32_DALC_GetDataForMBP_OthrEntities = obj.GetDatambp_OthrEntities(Id)
        obj.Dispose()
    End Function
#End Region

#Region "GetData_FormDIR12_Gen"
    ''' <summary>
    ''' Returns the DIR-12 generation data from Form32_DALC.
    ''' </summary>
    Public Function FormDIR12_GetData_FormDIR12_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New Form32_DALC(CompId)
        FormDIR12_GetData_FormDIR12_Gen = obj.GetData_FormDIR12_Gen(FYear, ID_tbl2)
        obj.Dispose()
    End Function
#End Region

#Region "Form32_CheckRecordExist"
    ''' <summary>
    ''' Returns whether a Form 32 record exists for FYear.
    ''' </summary>
    Public Function Form32_CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Dim obj As New Form32_DALC(CompId)
        Form32_CheckRecordExist = obj.CheckRecordExist(FYear)
        obj.Dispose()

    End Function
#End Region

#Region "Form32_DALC_GetMasterdata"
    ''' <summary>
    ''' Builds Form 32 master data: the company's director and ProSub tables, then the global
    ''' designation and signatory tables.
    ''' </summary>
    Public Function Form32_DALC_GetMasterdata(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim ds As DataSet
        Dim objdir As Form32_DALC
        Dim objdirectorydetail1 As DesignationsMaster

        Form32_DALC_GetMasterdata = New DataSet
        objdir = New Form32_DALC(CompId)
        ds = objdir.GetDataDirector
        objdir.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblDIR_Directormas) Is Nothing) Then
                Form32_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directormas).Copy)
                Form32_DALC_GetMasterdata.AcceptChanges()
            End If
            If (Not ds.Tables(tbl_ProSub) Is Nothing) Then
                Form32_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_ProSub).Copy)
                Form32_DALC_GetMasterdata.AcceptChanges()
            End If
        End If
        ds = Nothing
        objdirectorydetail1 = New DesignationsMaster
        ds = objdirectorydetail1.GetDirMasdata()
        objdirectorydetail1.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                Form32_DALC_GetMasterdata.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                Form32_DALC_GetMasterdata.AcceptChanges()
            End If

            If (Not ds.Tables(tblDIR_Directorsignatory) Is Nothing) Then
                Form32_DALC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directorsignatory).Copy)
                Form32_DALC_GetMasterdata.AcceptChanges()
            End If
        End If

        ' Clears the local only; the result already holds its copies.
        ds = Nothing
    End Function
#End Region


#Region "Form32_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes one Form 32 record by id.
    ''' </summary>
    Public Function Form32_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form32_DALC(CompId)
        Form32_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form32_DALC_GetDataDirectorReport"
    ''' <summary>
    ''' Returns the director report rows for the bound company.
    ''' </summary>
    Public Function Form32_DALC_GetDataDirectorReport(ByVal CompId As Integer) As DataSet
        Dim obj As New Form32_DALC(CompId)
        Form32_DALC_GetDataDirectorReport = obj.GetDataDirectorReport()
        obj.Dispose()

    End Function
#End Region

#End Region

#Region "Form_ADT_1"

    ''' <summary>
    ''' No As clause, so the result comes back as Object and callers must convert it.
    ''' </summary>
    Public Function FormADT_1_Insert(ByVal alist_MasterFormADT_1 As ArrayList, ByVal alist_FormADT_1 As ArrayList, ByVal alist_ADT1_AuditorDetails As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New FormADT_1_DALC(CompId)
        FormADT_1_Insert = obj.Insert(alist_MasterFormADT_1, alist_FormADT_1, alist_ADT1_AuditorDetails, webexception)
        obj.Dispose()
    End Function


#Region "FormADT_1_DALC_GetMasterdata"
    ''' <summary>
    ''' Builds ADT-1 master data: the company's director table, its auditor table, then the
    ''' designation list from GetDesigList.
    ''' </summary>
    Public Function FormADT_1_GetMasterdata(ByVal CompId As Integer) As DataSet
        Dim ds As DataSet
        Dim objdir As FormADT_1_DALC
        Dim objcomp As AuditorMaster
        Dim objdirectorydetail1 As DesignationsMaster

        FormADT_1_GetMasterdata = New DataSet
        objdir = New FormADT_1_DALC(CompId)
        ds = objdir.GetDataDirector
        objdir.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblDIR_Directormas) Is Nothing) Then
                FormADT_1_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directormas).Copy)
                FormADT_1_GetMasterdata.AcceptChanges()
            End If
        End If

        ds = Nothing
        ' Auditor rows are read for the same CompId as the directors.
        objcomp = New AuditorMaster(CompId)
        ds = objcomp.GetDataAuditor
        objcomp.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblADT_AuditorMas) Is Nothing) Then
                FormADT_1_GetMasterdata.Tables.Add(ds.Tables(tblADT_AuditorMas).Copy)
                FormADT_1_GetMasterdata.AcceptChanges()
            End If
        End If
        ds = Nothing
        objdirectorydetail1 = New DesignationsMaster
        ' GetDesigList supplies the tbl_dirMas table here, as in the GNL-2 builder.
        ds = objdirectorydetail1.GetDesigList
        objdirectorydetail1.Dispose()

        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                FormADT_1_GetMasterdata.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                FormADT_1_GetMasterdata.AcceptChanges()
            End If
        End If
    End Function
#End Region

#Region "FormADT_1_DALC_PrintADT1"
    ''' <summary>
    ''' Returns the tables the ADT-1 print reads for company CompId.
    ''' </summary>
    Public Function FormADT_1_DALC_PrintADT1(ByVal CompId As Integer) As DataSet
        Dim obj As New FormADT_1_DALC(CompId)
        FormADT_1_DALC_PrintADT1 = obj.GetPrintADT1(CompId)
        obj.Dispose()
    End Function
#End Region

#Region "FormADT_1_DALC_FormADT1"
    ''' <summary>
    ''' Returns the ADT-1 rows for masterId.
    ''' </summary>
    Public Function FormADT_1_DALC_FormADT1(ByVal CompId As Integer, ByVal masterId As Integer) As DataSet
        Dim obj As New FormADT_1_DALC(CompId)
        FormADT_1_DALC_FormADT1 = obj.GetFrom_ADT1(masterId)
        obj.Dispose()

    End Function
#End Region

#Region "Form_ADT1_DALC_GetMaster_Form_ADT1"
    ''' <summary>
    ''' Returns the ADT-1 master rows for FYear.
    ''' </summary>
    Public Function Form_ADT1_DALC_GetMaster_Form_ADT(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim obj As New FormADT_1_DALC(CompId)
        Form_ADT1_DALC_GetMaster_Form_ADT = obj.GetMaster_Form_ADT1(FYear)
        obj.Dispose()

    End Function
#End Region

#Region "Form_ADT1_DALC_GetMaster_Form_ADT1XML"
    ''' <summary>
    ''' Returns the ADT-1 XML data for a year and master id.
    ''' </summary>
    Public Function Form_ADT1_DALC_GetMaster_Form_ADTXML(ByVal FYear As Integer, ByVal masterId As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New FormADT_1_DALC(CompId)
        Form_ADT1_DALC_GetMaster_Form_ADTXML = obj.GetFrom_ADTXML(FYear, masterId)
        obj.Dispose()
    End Function
#End Region

#Region "Form_ADT1_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes one ADT-1 record by id.
    ''' </summary>
    Public Function Form_ADT1_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New FormADT_1_DALC(CompId)
        Form_ADT1_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form_ADT1_DALC_AuditorReport"
    ''' <summary>
    ''' Returns the auditor report rows for the bound company.
    ''' </summary>
    Public Function Form_ADT1_DALC_AuditorReport(ByVal CompId As Integer) As DataSet
        Dim obj As New FormADT_1_DALC(CompId)
        Form_ADT1_DALC_AuditorReport = obj.GetAuditorReport()
        obj.Dispose()
    End Function
#End Region

#Region "FormADT_1_DALC_datafrmRepotadd"
    ''' <summary>
    ''' Returns the report rows for Id from GetdatafrmRepotadd.
    ''' </summary>
    Public Function FormADT_1_DALC_datafrmRepotaddt(ByVal CompId As Integer, ByVal Id As Integer) As DataSet
        Dim obj As New FormADT_1_DALC(CompId)
        FormADT_1_DALC_datafrmRepotaddt = obj.GetdatafrmRepotadd(Id)
        obj.Dispose()
    End Function
#End Region

#Region "FormADT_1_DALC_GetfrmRepot"
    ''' <summary>
    ''' Returns all report rows from GetdatafrmRepot.
    ''' </summary>
    Public Function FormADT_1_DALC_GetfrmRepot(ByVal CompId As Integer) As DataSet
        Dim obj As New FormADT_1_DALC(CompId)
        FormADT_1_DALC_GetfrmRepot = obj.GetdatafrmRepot()
        obj.Dispose()
    End Function
#End Region

#End Region

#Region "CHG_7"

    ''' <summary>
    ''' No As clause, so CHG_7_DALC.Insert's result is returned as Object.
    ''' </summary>
    Public Function insertCHG(ByVal alistData As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New CHG_7_DALC(CompId)
        insertCHG = obj.Insert(alistData, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' DateFrom and DateTO are Integers forwarded unchanged; no check that DateFrom is at most
    ''' DateTO is made here.
    ''' </summary>
    Public Function GetData_CHG7(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal CompID As Integer) As DataSet
        Dim obj As New CHG_7_DALC(CompID)
        GetData_CHG7 = obj.GetData(DateFrom, DateTO)
        obj.Dispose()
    End Function
#Region "Form_32_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes one CHG-7 record by id.
    ''' </summary>
    Public Function Form_CHG7_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New CHG_7_DALC(CompId)
        Form_CHG7_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form_SH2_DALC_Exit"
    ''' <summary>
    ''' Returns CheckRecordExistNew's Integer, not a Boolean, so callers compare the number
    ''' themselves.
    ''' </summary>
    Public Function Form_CHG7_DALC_Exit(ByVal CompId As Integer) As Integer
        Dim obj As New CHG_7_DALC(CompId)
        Form_CHG7_DALC_Exit = obj.CheckRecordExistNew()
        obj.Dispose()
    End Function
#End Region

#Region "Form_32_DALC_DeleteRecex"
    ''' <summary>
    ''' Deletes every id in alist_id with one call to DeleteRecEX.
    ''' </summary>
    Public Function Form_CHG7_DALC_DeleteRecex(ByVal alist_id As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New CHG_7_DALC(CompId)
        Form_CHG7_DALC_DeleteRecex = obj.DeleteRecEX(alist_id, webexception)
        obj.Dispose()
    End Function
#End Region
#End Region
#Region "Form_SH2"


    ''' <summary>
    ''' No As clause, so the result is returned as Object.
    ''' </summary>
    Public Function Insert_Form_SH2(ByVal alistData As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New Form_SH2_DALC(CompId)
        Insert_Form_SH2 = obj.Insert(alistData, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Integer date bounds are forwarded unchanged to Form_SH2_DALC.GetData.
    ''' </summary>
    Public Function GetData_Form_SH2(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal CompID As Integer) As DataSet
        Dim obj As New Form_SH2_DALC(CompID)
        GetData_Form_SH2 = obj.GetData(DateFrom, DateTO)
        obj.Dispose()
    End Function


#Region "Form_SH2_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes one SH-2 record by id.
    ''' </summary>
    Public Function Form_SH2_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form_SH2_DALC(CompId)
        Form_SH2_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "Form_SH2_DALC_Exit"
    ''' <summary>
    ''' Returns the Integer from CheckRecordExistNew.
    ''' </summary>
    Public Function Form_SH2_DALC_Exist(ByVal CompId As Integer) As Integer
        Dim obj As New Form_SH2_DALC(CompId)
        Form_SH2_DALC_Exist = obj.CheckRecordExistNew()
        obj.Dispose()
    End Function
#End Region
#Region "Form_SH2_DALC_DeleteRecEX"
    ''' <summary>
    ''' Bulk delete of the ids in AlistId.
    ''' </summary>
    Public Function Form_SH2_DALC_DeleteRecEX(ByVal AlistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form_SH2_DALC(CompId)
        Form_SH2_DALC_DeleteRecEX = obj.DeleteRecEX(AlistId, webexception)
        obj.Dispose()
    End Function
#End Region
#End Region

#Region "FormMBP"


    ''' <summary>
    ''' No As clause, so MBP_DALC.Insert's result is returned as Object.
    ''' </summary>
    Public Function Insert_Form_MBP(ByVal alistData As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New MBP_DALC(CompId)
        Insert_Form_MBP = obj.Insert(alistData, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Integer date bounds are forwarded unchanged.
    ''' </summary>
    Public Function GetData_Form_MBP(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal CompID As Integer) As DataSet
        Dim obj As New MBP_DALC(CompID)
        GetData_Form_MBP = obj.GetData(DateFrom, DateTO)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Returns the Integer from CheckRecordExistNew.
    ''' </summary>
    Public Function Form_MBP_DALC_Exit(ByVal CompId As Integer) As Integer
        Dim obj As New MBP_DALC(CompId)
        Form_MBP_DALC_Exit = obj.CheckRecordExistNew()
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Deletes one MBP record by id.
    ''' </summary>
    Public Function Form_Mbp_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New MBP_DALC(CompId)
        Form_Mbp_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Bulk delete of the ids in alistId.
    ''' </summary>
    Public Function Form_Mbp_DALC_DeleteRecEx(ByVal alistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New MBP_DALC(CompId)
        Form_Mbp_DALC_DeleteRecEx = obj.DeleteRecEx(alistId, webexception)
        obj.Dispose()
    End Function

#End Region
#Region "Form_MGT_15"

    ''' <summary>
    ''' No As clause, so the result is returned as Object.
    ''' </summary>
    Public Function Form_MGT_15_Insert(ByVal alist_Master_Form_MGT15 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New Form_MGT_15_DALC(CompId)
        Form_MGT_15_Insert = obj.Insert(alist_Master_Form_MGT15, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Returns the MGT-15 rows for the bound company.
    ''' </summary>
    Public Function Form_mgt15_DALC_GetFrom_mgt15(ByVal CompId As Integer) As DataSet
        Dim obj As New Form_MGT_15_DALC(CompId)
        Form_mgt15_DALC_GetFrom_mgt15 = obj.GetFrom_mgt15()
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Fyear goes to a helper method named GetFrom_DPTXML on Form_MGT_15_DALC, not the DPT-3
    ''' helper.
    ''' </summary>
    Public Function Form_mgt15_DALC_GetFromXML(ByVal Fyear As Integer, ByVal CompId As Integer) As DataSet
        Dim obj As New Form_MGT_15_DALC(CompId)
        Form_mgt15_DALC_GetFromXML = obj.GetFrom_DPTXML(Fyear)
        obj.Dispose()
    End Function
#End Region

#Region "FormMBP3"

    ''' <summary>
    ''' No As clause, so MBP_3_DALC.Insert's result is returned as Object.
    ''' </summary>
    Public Function insertMBP_3(ByVal alistData As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New MBP_3_DALC(CompId)
        insertMBP_3 = obj.Insert(alistData, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Integer date bounds are forwarded unchanged.
    ''' </summary>
    Public Function GetData_MBP_3(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal CompID As Integer) As DataSet
        Dim obj As New MBP_3_DALC(CompID)
        GetData_MBP_3 = obj.GetData(DateFrom, DateTO)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Returns the Integer from CheckRecordExistNew.
    ''' </summary>
    Public Function Form_MBP_3_DALC_Exit(ByVal CompId As Integer) As Integer
        Dim obj As New MBP_3_DALC(CompId)
        Form_MBP_3_DALC_Exit = obj.CheckRecordExistNew()
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Deletes one MBP-3 record by id.
    ''' </summary>
    Public Function Form_MBP_3_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New MBP_3_DALC(CompId)
        Form_MBP_3_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
    ''' <summary>
    ''' Bulk delete of the ids in AlistId.
    ''' </summary>
    Public Function Form_MBP_3_DALC_DeleteRecEX(ByVal AlistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New MBP_3_DALC(CompId)
        Form_MBP_3_DALC_DeleteRecEX = obj.DeleteRecEX(AlistId, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "insert Mbp4"
    ''' <summary>
    ''' Two lists go to MBP_4_DALC.Insert; no As clause, so the result is returned as Object.
    ''' </summary>
    Public Function insertMBP_4(ByVal alistData As ArrayList, ByVal alistData1 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New MBP_4_DALC(CompId)
        insertMBP_4 = obj.Insert(alistData, alistData1, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Returns the Integer from CheckRecordExistNew.
    ''' </summary>
    Public Function Form_MBP_4_DALC_Exit(ByVal CompId As Integer) As Integer
        Dim obj As New MBP_4_DALC(CompId)
        Form_MBP_4_DALC_Exit = obj.CheckRecordExistNew()
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Deletes one MBP-4 record by id.
    ''' </summary>
    Public Function Form_MBP_4_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New MBP_4_DALC(CompId)
        Form_MBP_4_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Integer date bounds are forwarded unchanged.
    ''' </summary>
    Public Function GetData_MBP_4(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal CompID As Integer) As DataSet
        Dim obj As New MBP_4_DALC(CompID)
        GetData_MBP_4 = obj.GetData(DateFrom, DateTO)
        obj.Dispose()
    End Function
#End Region

#Region "Form_SH3"


    ''' <summary>
    ''' No As clause, so the result is returned as Object.
    ''' </summary>
    Public Function Insert_Form_SH3(ByVal alistData As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New Form_SH3_DALC(CompId)
        Insert_Form_SH3 = obj.Insert(alistData, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Integer date bounds are forwarded unchanged to Form_SH3_DALC.
    ''' </summary>
    Public Function GetData_Form_SH3(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal CompID As Integer) As DataSet
        Dim obj As New Form_SH3_DALC(CompID)
        GetData_Form_SH3 = obj.GetData(DateFrom, DateTO)
        obj.Dispose()
    End Function


#Region "Form_SH3_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes one SH-3 record by id.
    ''' </summary>
    Public Function Form_SH3_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form_SH3_DALC(CompId)
        Form_SH3_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "Form_SH3_DALC_Exit"
    ''' <summary>
    ''' Returns the Integer from CheckRecordExistNew.
    ''' </summary>
    Public Function Form_SH3_DALC_Exist(ByVal CompId As Integer) As Integer
        Dim obj As New Form_SH3_DALC(CompId)
        Form_SH3_DALC_Exist = obj.CheckRecordExistNew()
        obj.Dispose()
    End Function
#End Region

#Region "Form_SH3_DALC_DeleteRecEX"
    ''' <summary>
    ''' Bulk delete of the ids in AlistId.
    ''' </summary>
    Public Function Form_SH3_DALC_DeleteRecEX(ByVal AlistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form_SH3_DALC(CompId)
        Form_SH3_DALC_DeleteRecEX = obj.DeleteRecEX(AlistId, webexception)
        obj.Dispose()
    End Function
#End Region


#End Region

#Region "Form_SH6"


    ''' <summary>
    ''' No As clause, so the result is returned as Object.
    ''' </summary>
    Public Function Insert_Form_SH6(ByVal alistData As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New Form_SH6_DALC(CompId)
        Insert_Form_SH6 = obj.Insert(alistData, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Integer date bounds are forwarded unchanged to Form_SH6_DALC.
    ''' </summary>
    Public Function GetData_Form_SH6(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal CompID As Integer) As DataSet
        Dim obj As New Form_SH6_DALC(CompID)
        GetData_Form_SH6 = obj.GetData(DateFrom, DateTO)
        obj.Dispose()
    End Function


#Region "Form_SH6_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes one SH-6 record by id.
    ''' </summary>
    Public Function Form_SH6_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form_SH6_DALC(CompId)
        Form_SH6_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "Form_SH6_DALC_Exit"
    ''' <summary>
    ''' Returns the Integer from CheckRecordExistNew.
    ''' </summary>
    Public Function Form_SH6_DALC_Exist(ByVal CompId As Integer) As Integer
        Dim obj As New Form_SH6_DALC(CompId)
        Form_SH6_DALC_Exist = obj.CheckRecordExistNew()
        obj.Dispose()
    End Function
#End Region
#Region "Form_SH6_DALC_DeleteRecEX"
    ''' <summary>
    ''' Bulk delete of the ids in AlistId.
    ''' </summary>
    Public Function Form_SH6_DALC_DeleteRecEX(ByVal AlistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form_SH6_DALC(CompId)
        Form_SH6_DALC_DeleteRecEX = obj.DeleteRecEX(AlistId, webexception)
        obj.Dispose()
    End Function
#End Region


#End Region

#Region "reginsert"

    ''' <summary>
    ''' No As clause, so Reg_DALC.Insert's result is returned as Object.
    ''' </summary>
    Public Function Insert_Form_reg(ByVal alistData As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New Reg_DALC(CompId)
        Insert_Form_reg = obj.Insert(alistData, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Returns all register rows for the bound company; this register takes no date range.
    ''' </summary>
    Public Function GetData_Form_reg(ByVal CompID As Integer) As DataSet
        Dim obj As New Reg_DALC(CompID)
        GetData_Form_reg = obj.GetData()
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Returns the register rows for one Id via GetFormData.
    ''' </summary>
    Public Function GetData_Form_Main(ByVal Id As Integer, ByVal CompID As Integer) As DataSet
        Dim obj As New Reg_DALC(CompID)
        GetData_Form_Main = obj.GetFormData(Id)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Returns the Integer from CheckRecordExistNew.
    ''' </summary>
    Public Function Form_Reg_DALC_Exit(ByVal CompId As Integer) As Integer
        Dim obj As New Reg_DALC(CompId)
        Form_Reg_DALC_Exit = obj.CheckRecordExistNew()
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Deletes one register record by id.
    ''' </summary>
    Public Function Form_Reg_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Reg_DALC(CompId)
        Form_Reg_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Bulk delete through DeleteRecEx.
    ''' </summary>
    Public Function Form_Reg_DALC_DeleteRecEX(ByVal AlistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Reg_DALC(CompId)
        Form_Reg_DALC_DeleteRecEX = obj.DeleteRecEx(AlistId, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form_SH10"

    ''' <summary>
    ''' No As clause, so the result is returned as Object.
    ''' </summary>
    Public Function Insert_Form_SH10(ByVal alistData As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New Form_SH10_DALC(CompId)
        Insert_Form_SH10 = obj.Insert(alistData, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Integer date bounds are forwarded unchanged to Form_SH10_DALC.
    ''' </summary>
    Public Function GetData_Form_SH10(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal CompID As Integer) As DataSet
        Dim obj As New Form_SH10_DALC(CompID)
        GetData_Form_SH10 = obj.GetData(DateFrom, DateTO)
        obj.Dispose()
    End Function


#Region "Form_SH10_DALC_DeleteRec"
    ''' <summary>
    ''' Deletes one SH-10 record by id.
    ''' </summary>
    Public Function Form_SH10_DALC_DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form_SH10_DALC(CompId)
        Form_SH10_DALC_DeleteRec = obj.DeleteRec(id, webexception)
        obj.Dispose()
    End Function
#End Region
#Region "Form_SH3_DALC_Exit"
    ''' <summary>
    ''' Returns the Integer from CheckRecordExistNew.
    ''' </summary>
    Public Function Form_SH10_DALC_Exist(ByVal CompId As Integer) As Integer
        Dim obj As New Form_SH10_DALC(CompId)
        Form_SH10_DALC_Exist = obj.CheckRecordExistNew()
        obj.Dispose()
    End Function
#End Region
#Region "Form_SH10_DALC_DeleteRecEX"
    ''' <summary>
    ''' Bulk delete of the ids in AlistId.
    ''' </summary>
    Public Function Form_SH10_DALC_DeleteRecEX(ByVal AlistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Form_SH10_DALC(CompId)
        Form_SH10_DALC_DeleteRecEX = obj.DeleteRecEX(AlistId, webexception)
        obj.Dispose()
    End Function
#End Region


#End Region

#Region "formAOC4"

#Region "Insert"
    ''' <summary>
    ''' The public name is plain Insert and the declared type is Object, so remote callers get
    ''' formAOC4_DALC.Insert's result boxed. Four lists go to the helper in fixed order.
    ''' </summary>
    Public Function Insert(ByVal alistData As ArrayList, ByVal alistfrmAOC4 As ArrayList, ByVal alistfrmAoc4Ex As ArrayList, ByVal alistfrmEx1 As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Object
        Dim obj As New formAOC4_DALC(CompId)
        Insert = obj.Insert(alistData, alistfrmAOC4, alistfrmAoc4Ex, alistfrmEx1, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Get Data"
    ''' <summary>
    ''' The public name is plain GetData; it returns the AOC-4 data for fyear.
    ''' </summary>
    Public Function GetData(ByVal fyear As Integer, ByVal CompId As Integer) As Data.DataSet
        Dim obj As New formAOC4_DALC(CompId)
        GetData = obj.GetData(fyear)
        obj.Dispose()
    End Function
#End Region

#Region "Form_Excel_DALC_DeleteRecEx"
    ''' <summary>
    ''' Bulk delete through DeleteRecEx on formAOC4_DALC.
    ''' </summary>
    Public Function Form_Excel_DALC_DeleteRecEx(ByVal alistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New formAOC4_DALC(CompId)
        Form_Excel_DALC_DeleteRecEx = obj.DeleteRecEx(alistId, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form_Excel_DALC_DeleteRecEx1"
    ''' <summary>
    ''' Bulk delete through DeleteRecEx1.
    ''' </summary>
    Public Function Form_Excel_DALC_DeleteRecEx1(ByVal alistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New formAOC4_DALC(CompId)
        Form_Excel_DALC_DeleteRecEx1 = obj.DeleteRecEx1(alistId, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form_Excel_DALC_DeleteRecEx2"
    ''' <summary>
    ''' Bulk delete through DeleteRecEx2.
    ''' </summary>
    Public Function Form_Excel_DALC_DeleteRecEx2(ByVal alistId As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New formAOC4_DALC(CompId)
        Form_Excel_DALC_DeleteRecEx2 = obj.DeleteRecEx2(alistId, webexception)
        obj.Dispose()
    End Function
#End Region

#Region "Form_Excel_DALC_DeleteExcelTemplet"
    ''' <summary>
    ''' Deletes the Excel template data for _Fyear through DeleteExcelTemplete.
    ''' </summary>
    Public Function Form_Excel_DALC_DeleteExcelTemplet(ByVal _Fyear As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New formAOC4_DALC(CompId)
        Form_Excel_DALC_DeleteExcelTemplet = obj.DeleteExcelTemplete(_Fyear, webexception)
        obj.Dispose()
    End Function
#End Region

#End Region


#Region "AOC4_SBN_Insert"
    ''' <summary>
    ''' Inserts the SBN rows for CompId.
    ''' </summary>
    Public Function AOC4_SBN_Insert(ByVal alist_AOC4_SBN As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim obj As New AOC4_SBN_Dalc(CompId)
        AOC4_SBN_Insert = obj.Insert(alist_AOC4_SBN, webexception)
        obj.Dispose()

    End Function
#End Region

#Region "AOC4_SBN_DALC_GetData"
    ''' <summary>
    ''' Returns the SBN rows for the year and form type.
    ''' </summary>
    Public Function AOC4_SBN_DALC_GetData(ByVal FYear As Integer, ByVal FrmType As String, ByVal CompId As Integer) As DataSet
        Dim obj As New AOC4_SBN_Dalc(CompId)
        AOC4_SBN_DALC_GetData = obj.GetData(FYear, FrmType)
        obj.Dispose()


    End Function
#End Region


#Region "FormINC"


    ''' <summary>
    ''' Deletes additional details by id; there is no webexception, so only the Boolean reports
    ''' the outcome.
    ''' </summary>
    Public Function GenINC29_Deleteadddetails(ByVal id As Integer, ByVal CompId As Integer) As Boolean
        Dim obj As New FormINC_DALC(CompId)
        GenINC29_Deleteadddetails = obj.Deleteadddetails(id)
        obj.Dispose()
    End Function


    ''' <summary>
    ''' No As clause, so InsertAdddir's result is returned as Object.
    ''' </summary>
    Public Function FormINC_Insertadddir(ByVal alistINC As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New FormINC_DALC(CompId)
        FormINC_Insertadddir = obj.InsertAdddir(alistINC, webexception)
        obj.Dispose()
    End Function


    ''' <summary>
    ''' Builds the data for adding a director: subscriber-director, ProSub and director tables
    ''' from one company query, then the designation list.
    ''' </summary>
    Public Function FormINC_DALC_adddir(ByVal CompId As Integer, ByVal Id As Integer) As DataSet
        Dim ds As DataSet
        Dim objdir As FormINC_DALC
        Dim objdirectorydetail1 As DesignationsMaster

        FormINC_DALC_adddir = New DataSet
        objdir = New FormINC_DALC(CompId)
        ' Id is forwarded to GetDirectorlist, so the director-side tables reflect that one
        ' entry.
        ds = objdir.GetDirectorlist(Id)
        objdir.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblDIR_Directorsubdir) Is Nothing) Then
                FormINC_DALC_adddir.Tables.Add(ds.Tables(tblDIR_Directorsubdir).Copy)
                FormINC_DALC_adddir.AcceptChanges()
            End If
        End If

        ' Guarded like the checks around it, so a missing DataSet skips this table.
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_ProSub) Is Nothing) Then
                FormINC_DALC_adddir.Tables.Add(ds.Tables(tbl_ProSub).Copy)
                FormINC_DALC_adddir.AcceptChanges()
            End If
        End If

        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblDIR_Directormas) Is Nothing) Then
                FormINC_DALC_adddir.Tables.Add(ds.Tables(tblDIR_Directormas).Copy)
                FormINC_DALC_adddir.AcceptChanges()
            End If
            For Each name As String In New String() {"DirMaster", "DirectorStatus", "DESIGNATION", "DIRSUMMARY"}
                If ds.Tables(name) IsNot Nothing Then FormINC_DALC_adddir.Tables.Add(ds.Tables(name).Copy)
            Next
        End If
        ds = Nothing
        objdirectorydetail1 = New DesignationsMaster
        ' GetDesigList supplies the tbl_dirMas table in this builder.
        ds = objdirectorydetail1.GetDesigList()
        objdirectorydetail1.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                FormINC_DALC_adddir.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                FormINC_DALC_adddir.AcceptChanges()
            End If
        End If
    End Function


    ''' <summary>
    ''' Deletes one article by Id.
    ''' </summary>
    Public Function FormINC_DALC_deleteArtcals(ByVal CompId As Integer, ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New FormINC_DALC(CompId)
        FormINC_DALC_deleteArtcals = obj.DeleteArtcale(Id, webexception)
        obj.Dispose()
    End Function
    ''' <summary>
    ''' Deletes all articles for the bound company in one call.
    ''' </summary>
    Public Function FormINC_DALC_deleteArtcalsall(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New FormINC_DALC(CompId)
        FormINC_DALC_deleteArtcalsall = obj.DeleteArtcaleall(webexception)
        obj.Dispose()
    End Function


    ''' <summary>
    ''' No As clause, so FormINC_DALC.Insert's result is returned as Object.
    ''' </summary>
    Public Function FormINC_Insert(ByVal alistINC As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New FormINC_DALC(CompId)
        FormINC_Insert = obj.Insert(alistINC, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Returns the INC rows for masterId.
    ''' </summary>
    Public Function FormINC_DALC_FormINC(ByVal CompId As Integer, ByVal masterId As Integer) As DataSet
        Dim obj As New FormINC_DALC(CompId)
        FormINC_DALC_FormINC = obj.GetFrom_INC(masterId)
        obj.Dispose()

    End Function
    ''' <summary>
    ''' Returns the main INC rows for the bound company.
    ''' </summary>
    Public Function FormINC_DALC_FormMain(ByVal CompId As Integer) As DataSet
        Dim obj As New FormINC_DALC(CompId)
        FormINC_DALC_FormMain = obj.GetFrom_Main()
        obj.Dispose()
    End Function
    ''' <summary>
    ''' Company-scoped overload; the parameterless FormINC_DALC_FormINCsubwork near the top uses
    ''' XmlStructureMas_DALC instead.
    ''' </summary>
    Public Function FormINC_DALC_FormINCsubwork(ByVal CompId As Integer) As DataSet
        Dim obj As New FormINC_DALC(CompId)
        FormINC_DALC_FormINCsubwork = obj.GetDataSubwork()
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Builds INC master data: the company's director and ProSub tables, its auditor table,
    ''' then the designation list.
    ''' </summary>
    Public Function FormINC_GetMasterdata(ByVal CompId As Integer) As DataSet
        Dim ds As DataSet
        Dim objdir As FormINC_DALC
        Dim objcomp As AuditorMaster
        Dim objdirectorydetail1 As DesignationsMaster

        FormINC_GetMasterdata = New DataSet
        objdir = New FormINC_DALC(CompId)
        ds = objdir.GetDataDirector
        objdir.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblDIR_Directormas) Is Nothing) Then
                FormINC_GetMasterdata.Tables.Add(ds.Tables(tblDIR_Directormas).Copy)
                FormINC_GetMasterdata.AcceptChanges()

            End If


            If (Not ds.Tables(tbl_ProSub) Is Nothing) Then
                FormINC_GetMasterdata.Tables.Add(ds.Tables(tbl_ProSub).Copy)
                FormINC_GetMasterdata.AcceptChanges()

            End If
        End If

        ds = Nothing
        ' Auditor rows are read for the same CompId as the directors.
        objcomp = New AuditorMaster(CompId)
        ds = objcomp.GetDataAuditor()
        objcomp.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tblADT_AuditorMas) Is Nothing) Then
                FormINC_GetMasterdata.Tables.Add(ds.Tables(tblADT_AuditorMas).Copy)
                FormINC_GetMasterdata.AcceptChanges()
            End If
        End If

        ds = Nothing
        objdirectorydetail1 = New DesignationsMaster
        ds = objdirectorydetail1.GetDesigList
        objdirectorydetail1.Dispose()

        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                FormINC_GetMasterdata.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                FormINC_GetMasterdata.AcceptChanges()
            End If
        End If
    End Function


    ''' <summary>
    ''' No As clause, so InsertSub's result is returned as Object.
    ''' </summary>
    Public Function FormINC_Insertsub(ByVal alist_Nomination As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New FormINC_DALC(CompId)
        FormINC_Insertsub = obj.InsertSub(alist_Nomination, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Deletes one subscriber by Id; the result is returned as Object.
    ''' </summary>
    Public Function FormINC_Deletesubscriber(ByVal Id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New FormINC_DALC(CompId)
        FormINC_Deletesubscriber = obj.Deletesubscriber(Id, webexception)
        obj.Dispose()
    End Function
    ''' <summary>
    ''' Update counterpart of FormINC_Insertsub; the result is returned as Object.
    ''' </summary>
    Public Function FormINC_Updatesub(ByVal alist_Nomination As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New FormINC_DALC(CompId)
        FormINC_Updatesub = obj.UpdateSub(alist_Nomination, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Returns the nomination rows for Id.
    ''' </summary>
    Public Function FormINC_DALC_Nominationdata(ByVal CompId As Integer, ByVal Id As Integer) As DataSet
        Dim obj As New FormINC_DALC(CompId)
        FormINC_DALC_Nominationdata = obj.Get_Nominationdata(Id)
        obj.Dispose()

    End Function

    ''' <summary>
    ''' Returns all nomination rows for the bound company.
    ''' </summary>
    Public Function FormINC_DALC_allNominationdata(ByVal CompId As Integer) As DataSet
        Dim obj As New FormINC_DALC(CompId)
        FormINC_DALC_allNominationdata = obj.Get_allNominationdata()
        obj.Dispose()

    End Function
    ''' <summary>
    ''' Three lists go to Insert29 in the order main, articles, directors.
    ''' </summary>
    Public Function FormINC_Insert29(ByVal alistINC As ArrayList, ByVal alistINC_Articals As ArrayList, ByVal alistINC_dir As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New FormINC_DALC(CompId)
        FormINC_Insert29 = obj.Insert29(alistINC, alistINC_Articals, alistINC_dir, webexception)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Returns the INC-29 rows for the bound company.
    ''' </summary>
    Public Function FormINC_DALC_FormINC29(ByVal CompId As Integer) As DataSet
        Dim obj As New FormINC_DALC(CompId)
        FormINC_DALC_FormINC29 = obj.GetFrom_INC29()
        obj.Dispose()

    End Function

    ''' <summary>
    ''' Returns the additional details for Id.
    ''' </summary>
    Public Function FormINC_DALC_adddetails(ByVal CompId As Integer, ByVal Id As Integer) As DataSet
        Dim obj As New FormINC_DALC(CompId)
        FormINC_DALC_adddetails = obj.GetAdditionaldetails(Id)
        obj.Dispose()
    End Function


    ''' <summary>
    ''' Returns the INC-29 XML data for Fyear.
    ''' </summary>
    Public Function FormINC_DALC_From_INC29XML(ByVal CompId As Integer, ByVal Fyear As Integer) As DataSet
        Dim obj As New FormINC_DALC(CompId)
        FormINC_DALC_From_INC29XML = obj.GetFrom_INC29XML(Fyear)
        obj.Dispose()
    End Function
    ''' <summary>
    ''' No As clause, so InsertAdddetails's result is returned as Object.
    ''' </summary>
    Public Function FormINC_Insertdetails(ByVal alistINC As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException)
        Dim obj As New FormINC_DALC(CompId)
        FormINC_Insertdetails = obj.InsertAdddetails(alistINC, webexception)
        obj.Dispose()
    End Function


#End Region


#Region "FormMGT7"
    ''' <summary>
    ''' MGT-7 helpers in this group are only dereferenced, not disposed; this call returns the
    ''' Boolean from DeleteGetdataFormMGT7.
    ''' </summary>
    Public Function FormMGT7_DALCdeletGetDataFormMGT17(ByVal FYear As Integer, ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New FormMGT7_DALC(compId)
        FormMGT7_DALCdeletGetDataFormMGT17 = obj.DeleteGetdataFormMGT7(FYear, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Takes a generic list of EntityPChild rather than an ArrayList; the list is forwarded
    ''' whole.
    ''' </summary>
    Public Function FormMGT7_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New FormMGT7_DALC(compId)
        FormMGT7_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' alist_FormMGT7_FIIdtl is ByRef, so the list the helper leaves there returns to the
    ''' caller alongside the FormMGT7 list.
    ''' </summary>
    Public Function FormMGT7_DALC_GetRecord(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException, ByRef alist_FormMGT7_FIIdtl As System.Collections.Generic.List(Of W23ACEntity.FormMGT7_FIIdtl)) As System.Collections.Generic.List(Of W23ACEntity.FormMGT7)
        Dim obj As New FormMGT7_DALC(compId)
        FormMGT7_DALC_GetRecord = obj.GetRecord_MGT17(webex, alist_FormMGT7_FIIdtl)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the MGT-7 data for FYear.
    ''' </summary>
    Public Function FormMGT7_DALCGetDataFormMGT17(ByVal FYear As Integer, ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As DataSet
        Dim obj As New FormMGT7_DALC(compId)
        FormMGT7_DALCGetDataFormMGT17 = obj.GetDataFormMGT17(FYear, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the investment data for FYear.
    ''' </summary>
    Public Function FormMGT7_DALCGetDataInvestMGT17(ByVal FYear As Integer, ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As DataSet
        Dim obj As New FormMGT7_DALC(compId)
        FormMGT7_DALCGetDataInvestMGT17 = obj.GetDataInvestFormMGT17(FYear, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' _frmtype defaults to an empty string when omitted and goes to GetFrom_Debenture with
    ''' Fyear.
    ''' </summary>
    Public Function FormAdd_DALC_getDebenture(ByVal compId As Integer, ByVal Fyear As Integer, Optional ByVal _frmtype As String = "") As DataSet
        Dim obj As New FormMGT7_DALC(compId)
        FormAdd_DALC_getDebenture = obj.GetFrom_Debenture(Fyear, _frmtype)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Deletes the debenture rows for FYear and returns the helper's Integer.
    ''' </summary>
    Public Function FormMGT7_DALC_DeleteFrom_Debenture(ByVal FYear As Integer, ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Integer
        Dim obj As New FormMGT7_DALC(compId)
        FormMGT7_DALC_DeleteFrom_Debenture = obj.DeleteFrom_Debenture(FYear, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' ks_IdList carries several ids in one String; its format is whatever
    ''' Delete_Debenture_ById parses.
    ''' </summary>
    Public Function FormMGT7_DALC_Delete_DebentureById(ByVal ks_IdList As String, ByVal FYear As Integer, ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Integer
        Dim obj As New FormMGT7_DALC(compId)
        FormMGT7_DALC_Delete_DebentureById = obj.Delete_Debenture_ById(ks_IdList, FYear, webex)
        obj = Nothing
    End Function
#End Region


#Region "Form_Additional"
    ''' <summary>
    ''' Inserts the EntityPChild list through Additional_DALC.
    ''' </summary>
    Public Function FormAdditional_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New Additional_DALC(compId)
        FormAdditional_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the additional rows for Fyear.
    ''' </summary>
    Public Function FormAdd_DALC_GetRecord(ByVal compId As Integer, ByVal Fyear As Integer) As DataSet
        Dim obj As New Additional_DALC(compId)
        FormAdd_DALC_GetRecord = obj.GetFrom_Aditional(Fyear)
        obj = Nothing
    End Function
    ''' <summary>
    ''' This delete disposes its helper, unlike the Insert and GetRecord wrappers beside it.
    ''' </summary>
    Public Function FormAdd_DALC_DeleteAdd(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New Additional_DALC(CompId)
        FormAdd_DALC_DeleteAdd = obj.DeleteAdditional(id, webexception)
        obj.Dispose()
    End Function
#End Region


#Region "Form_CommiteeMaster"
    ''' <summary>
    ''' Inserts committee data from the EntityPChild list.
    ''' </summary>
    Public Function FormComm_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New CommiteeMaster_DALC(compId)
        FormComm_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the committee masters; webexception comes back by reference.
    ''' </summary>
    Public Function Commitee_DALC_GetRecord(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New CommiteeMaster_DALC(compId)
        Commitee_DALC_GetRecord = obj.GetRecord_CommiteeMaster(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns one committee and its members for UpdatedID.
    ''' </summary>
    Public Function GetRecord_CommiteeAndMember(ByVal UpdatedID As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New CommiteeMaster_DALC(compId)
        GetRecord_CommiteeAndMember = obj.GetRecord_CommiteeAndMember(UpdatedID, webex)
        obj = Nothing
    End Function


    ''' <summary>
    ''' No As clause, so the result of CommiteeMaster_DALC.GetRecord is returned as Object.
    ''' </summary>
    Public Function GetRecord(ByVal compId As Integer, ByVal Fyear As Integer)
        Dim obj As New CommiteeMaster_DALC(compId)
        GetRecord = obj.GetRecord(Fyear)
        obj = Nothing
    End Function


    ''' <summary>
    ''' Returns the board-meeting data with the designation list appended as a copied tbl_dirMas
    ''' table.
    ''' </summary>
    Public Function GetDataBoardMeeting(ByVal compId As Integer) As DataSet
        Dim ds As DataSet
        Dim dsNew As DataSet
        Dim objComMas As CommiteeMaster_DALC = New CommiteeMaster_DALC(compId)
        ' dsNew becomes the result, so the merge below relies on GetDataBoardMeeting returning
        ' an instance.
        dsNew = objComMas.GetDataBoardMeeting()
        objComMas = Nothing

        Dim ObjDesignationsMaster As DesignationsMaster = New DesignationsMaster
        ds = ObjDesignationsMaster.GetDesigList
        ObjDesignationsMaster.Dispose()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(tbl_dirMas) Is Nothing) Then
                ' Copied because the table is still owned by ds.
                dsNew.Tables.Add(ds.Tables(tbl_dirMas).Copy)
                dsNew.AcceptChanges()
            End If
        End If
        ' Assigned after the merge, so the caller receives the extended DataSet.
        GetDataBoardMeeting = dsNew

    End Function

    ''' <summary>
    ''' Returns Object, like GetRecord.
    ''' </summary>
    Public Function GetRecordNew(ByVal compId As Integer, ByVal Fyear As Integer)
        Dim obj As New CommiteeMaster_DALC(compId)
        GetRecordNew = obj.GetRecordNew(Fyear)
        obj = Nothing
    End Function


    ''' <summary>
    ''' Returns Object holding CommiteeMaster_DALC.GetDesigData's result.
    ''' </summary>
    Public Function GetDssg(ByVal compId As Integer)
        Dim obj As New CommiteeMaster_DALC(compId)
        GetDssg = obj.GetDesigData
        obj = Nothing
    End Function
    ''' <summary>
    ''' Deletes one committee record and disposes its helper.
    ''' </summary>
    Public Function DeletePCRecord(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New CommiteeMaster_DALC(CompId)
        DeletePCRecord = obj.DeletePCRecord(id, webexception)
        obj.Dispose()
    End Function


#End Region

#Region "Form_BoardMaster"
    ''' <summary>
    ''' Inserts board data from the EntityPChild list.
    ''' </summary>
    Public Function FormBoard_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New BoardMaster_DALC(compId)
        FormBoard_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the board masters; webexception comes back by reference.
    ''' </summary>
    Public Function Board_DALC_GetRecord(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New BoardMaster_DALC(compId)
        Board_DALC_GetRecord = obj.GetRecord_BoardMaster(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns one board and its members for UpdatedID.
    ''' </summary>
    Public Function GetRecord_BoardndMember(ByVal UpdatedID As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New BoardMaster_DALC(compId)
        GetRecord_BoardndMember = obj.GetRecord_BoardAndMember(UpdatedID, webex)
        obj = Nothing
    End Function

    ''' <summary>
    ''' No As clause, so the result is returned as Object.
    ''' </summary>
    Public Function GetRecordBoard(ByVal compId As Integer, ByVal Fyear As Integer)
        Dim obj As New BoardMaster_DALC(compId)
        GetRecordBoard = obj.GetRecord(Fyear)
        obj = Nothing
    End Function

    ''' <summary>
    ''' Returns Object, like GetRecordBoard.
    ''' </summary>
    Public Function GetRecordBoardNew(ByVal compId As Integer, ByVal Fyear As Integer)
        Dim obj As New BoardMaster_DALC(compId)
        GetRecordBoardNew = obj.GetRecordNew(Fyear)
        obj = Nothing
    End Function

    ''' <summary>
    ''' Deletes one board record through DeletePCRecord1 and disposes its helper.
    ''' </summary>
    Public Function DeletePCRecord1(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New BoardMaster_DALC(CompId)
        DeletePCRecord1 = obj.DeletePCRecord1(id, webexception)
        obj.Dispose()
    End Function

#End Region

#Region "BoardMeeting_Word"
    ''' <summary>
    ''' Inserts board-meeting word data from the EntityPChild list.
    ''' </summary>
    Public Function BoardMeeting_Word_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New BoardMeeting_Word_DALC(compId)
        BoardMeeting_Word_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' ds starts as Nothing and is replaced by the helper's result, so a Nothing from the
    ''' helper reaches the caller unchanged.
    ''' </summary>
    Public Function BoardMeeting_Word_DALC_GetDBData(ByVal MasterId As Integer, ByVal compId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Dim obj As New BoardMeeting_Word_DALC(compId)
        ds = obj.BoardMeeting_Word_DALC_GetBDData(MasterId, webexception)
        obj = Nothing
        Return ds
    End Function
    ''' <summary>
    ''' IsData starts False but is always overwritten by the helper's answer.
    ''' </summary>
    Public Function BoardMeeting_Word_DALC_IsData(ByVal Condition As String, ByVal compId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim IsData As Boolean = False
        Dim obj As New BoardMeeting_Word_DALC(compId)
        IsData = obj.BoardMeeting_Word_DALC_IsData(Condition, webexception)
        obj = Nothing
        Return IsData
    End Function
    ''' <summary>
    ''' Condition is forwarded verbatim to the search helper.
    ''' </summary>
    Public Function BoardMeeting_Word_DALC_GetDBData_ForSearch(ByVal Condition As String, ByVal compId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Dim obj As New BoardMeeting_Word_DALC(compId)
        ds = obj.BoardMeeting_Word_DALC_GetBDData_ForSearch(Condition, webexception)
        obj = Nothing
        Return ds
    End Function

    ''' <summary>
    ''' Returns the helper's Boolean from the delete.
    ''' </summary>
    Public Function BoardMeeting_Word_DALC_DeleteBDData(ByVal Id As Integer, ByVal compId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim IsDelete As Boolean = False
        Dim obj As New BoardMeeting_Word_DALC(compId)
        IsDelete = obj.BoardMeeting_Word_DALC_DeleteBDData(Id, webexception)
        obj = Nothing
        Return IsDelete
    End Function
    ''' <summary>
    ''' Sends the EntityBaseNew list to UpdateSchema; the Boolean comes from that call.
    ''' </summary>
    Public Function BoardMeeting_Word_DALC_CheckSchemaStructure(ByVal objEntity As List(Of W23ACEntity.EntityBaseNew), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New BoardMeeting_Word_DALC(compId)
        BoardMeeting_Word_DALC_CheckSchemaStructure = obj.UpdateSchema(objEntity, webex)
        obj = Nothing
    End Function

    ''' <summary>
    ''' Returns the meeting data for the bound company.
    ''' </summary>
    Public Function BoardMeeting_Word_DALC_GetDBDataMee(ByVal compId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Dim obj As New BoardMeeting_Word_DALC(compId)
        ds = obj.BoardMeeting_Word_DALC_GetBDDatamee(webexception)
        obj = Nothing
        Return ds
    End Function
#End Region

#Region "ShareCapital"
    ''' <summary>
    ''' Inserts authorised capital from the EntityPChild list.
    ''' </summary>
    Public Function AuthCapital_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New AuthcapialMaster_DALC(compId)
        AuthCapital_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the authorised capital rows for the bound company.
    ''' </summary>
    Public Function AuthcapialMaster_DALC_GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New AuthcapialMaster_DALC(compId)
        AuthcapialMaster_DALC_GetDataList = obj.GetDataList(webex)
        obj = Nothing
    End Function

    ''' <summary>
    ''' ShareCategory and Id are passed together to IsExistShareCategory.
    ''' </summary>
    Public Function AuthcapialMaster_DALC_IsExistShareCategory(ByVal ShareCategory As String, ByVal Id As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New AuthcapialMaster_DALC(compId)
        AuthcapialMaster_DALC_IsExistShareCategory = obj.IsExistShareCategory(ShareCategory, Id, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Inserts issued capital from the EntityPChild list.
    ''' </summary>
    Public Function IssuedCapitalMaster_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New IssuedCapitalMaster_DALC(compId)
        IssuedCapitalMaster_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the issued capital rows through GetDatalist.
    ''' </summary>
    Public Function IssuedCapitalMaster_DALC_GetDataList(ByVal comID As Integer, ByRef Webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New IssuedCapitalMaster_DALC(comID)
        IssuedCapitalMaster_DALC_GetDataList = obj.GetDatalist(Webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns whether AuthCapMasId is used in the issued capital master.
    ''' </summary>
    Public Function IssuedCapitalMaster_DALC_IsExist_InIssuedCapitalMaster(ByVal AuthCapMasId As Integer, ByVal comID As Integer, ByRef Webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New IssuedCapitalMaster_DALC(comID)
        IssuedCapitalMaster_DALC_IsExist_InIssuedCapitalMaster = obj.IsExist_InIssuedCapitalMaster(AuthCapMasId, Webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Inserts share increase and decrease rows.
    ''' </summary>
    Public Function ShareIncreaseDecrease_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New ShareIncreaseDecrease_DALC(compId)
        ShareIncreaseDecrease_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the increase and decrease rows.
    ''' </summary>
    Public Function ShareIncreaseDecrease_DALC_GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ShareIncreaseDecrease_DALC(compId)
        ShareIncreaseDecrease_DALC_GetDataList = obj.GetDataList(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' CompId precedes webex here, unlike most Insert wrappers in this group.
    ''' </summary>
    Public Function PaidUpShareCapital_DALC_Insert(ByVal objPACap As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New PaidUpShareCapital_DALC(compId)
        PaidUpShareCapital_DALC_Insert = obj.Insert(objPACap, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the paid-up capital rows.
    ''' </summary>
    Public Function PaidUpShareCapital_DALC_GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New PaidUpShareCapital_DALC(compId)
        PaidUpShareCapital_DALC_GetDataList = obj.GetDataList(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Inserts applicant masters.
    ''' </summary>
    Public Function ApplicantMaster_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New ApplicantMaster_DALC(compId)
        ApplicantMaster_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns all applicant rows.
    ''' </summary>
    Public Function ApplicantMaster_DALC_GetDataList(ByVal comID As Integer, ByRef Webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ApplicantMaster_DALC(comID)
        ApplicantMaster_DALC_GetDataList = obj.GetDataList(Webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the applicant rows for prmmstrIsd.
    ''' </summary>
    Public Function ApplicantMaster_DALC_GetDataListByMasterId(ByVal prmmstrIsd As Integer, ByVal comID As Integer, ByRef Webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ApplicantMaster_DALC(comID)
        ApplicantMaster_DALC_GetDataListByMasterId = obj.GetDataListByMasterId(prmmstrIsd, Webex)
        obj = Nothing
    End Function

    ''' <summary>
    ''' Returns the transfer view of applicants through GetDataListTrnsfer.
    ''' </summary>
    Public Function ApplicantMaster_DALC_GetDataListTransfer(ByVal comID As Integer, ByRef Webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ApplicantMaster_DALC(comID)
        ApplicantMaster_DALC_GetDataListTransfer = obj.GetDataListTrnsfer(Webex)
        obj = Nothing
    End Function

    ''' <summary>
    ''' Inserts the folio settings.
    ''' </summary>
    Public Function ShareFolioSetting_MBP1_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New ShareFolioSetting_DALC(compId)
        ShareFolioSetting_MBP1_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the folio settings.
    ''' </summary>
    Public Function ShareFolioSetting_MBP1_DALC_GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ShareFolioSetting_DALC(compId)
        ShareFolioSetting_MBP1_DALC_GetDataList = obj.GetDataList(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns whether a folio setting exists for AuthCapMasId.
    ''' </summary>
    Public Function ShareFolioSetting_MBP1_DALC_IsExist_ShareFolioSetting(ByVal AuthCapMasId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New ShareFolioSetting_DALC(compId)
        ShareFolioSetting_MBP1_DALC_IsExist_ShareFolioSetting = obj.IsExist_ShareFolioSetting(AuthCapMasId, webex)
        obj = Nothing
    End Function

    ''' <summary>
    ''' Returns the application rows for prmmstrIsd through GetDataListByAmtdue.
    ''' </summary>
    Public Function ShareAppMaster_DALC_GetDataListByamtdue(ByVal prmmstrIsd As Integer, ByVal comID As Integer, ByRef Webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ShareAppMaster_DALC(comID)
        ShareAppMaster_DALC_GetDataListByamtdue = obj.GetDataListByAmtdue(prmmstrIsd, Webex)
        obj = Nothing
    End Function

    ''' <summary>
    ''' Inserts share applications.
    ''' </summary>
    Public Function ShareAppMaster_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New ShareAppMaster_DALC(compId)
        ShareAppMaster_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns all share applications.
    ''' </summary>
    Public Function ShareAppMaster_DALC_GetDataList(ByVal comID As Integer, ByRef Webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ShareAppMaster_DALC(comID)
        ShareAppMaster_DALC_GetDataList = obj.GetDataList(Webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the applications for prmmstrIsd.
    ''' </summary>
    Public Function ShareAppMaster_DALC_GetDataListByMasterId(ByVal prmmstrIsd As Integer, ByVal comID As Integer, ByRef Webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ShareAppMaster_DALC(comID)
        ShareAppMaster_DALC_GetDataListByMasterId = obj.GetDataListByMasterId(prmmstrIsd, Webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' valu starts False and is replaced by IsData's answer before being returned.
    ''' </summary>
    Public Function ShareAppMaster_DALC_Isdata(ByVal comID As Integer, ByRef Webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New ShareAppMaster_DALC(comID)
        Dim valu As Boolean = False
        valu = obj.IsData(Webex)
        obj = Nothing
        Return valu
    End Function
    ''' <summary>
    ''' Inserts the applicant folio rows.
    ''' </summary>
    Public Function ApplcantFolio_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New ApplcantFolio_DALC(compId)
        ApplcantFolio_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the applicant folio rows.
    ''' </summary>
    Public Function ApplcantFolio_DALC_GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ApplcantFolio_DALC(compId)
        ApplcantFolio_DALC_GetDataList = obj.GetDataList(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the folio text the helper produces for this applicant and authorised capital
    ''' master.
    ''' </summary>
    Public Function ApplcantFolio_DALC_GetApplicantFolio_FrmDb(ByVal prmApplicantMast As String, ByVal prmAuthCapMastId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim obj As New ApplcantFolio_DALC(compId)
        ApplcantFolio_DALC_GetApplicantFolio_FrmDb = obj.GetApplicantFolio_FrmDb(prmApplicantMast, prmAuthCapMastId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Inserts allotments; CompId precedes webex in this signature.
    ''' </summary>
    Public Function ShareAllotment_DALC_Insert(ByVal objPACap As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New ShareAllotment_DALC(compId)
        ShareAllotment_DALC_Insert = obj.Insert(objPACap, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the allotments.
    ''' </summary>
    Public Function ShareAllotment_DALC_GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ShareAllotment_DALC(compId)
        ShareAllotment_DALC_GetDataList = obj.GetDataList(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the payment details for sharecategoryId.
    ''' </summary>
    Public Function ShareAllotment_DALC_GetDataListPaymentDetail(ByVal compId As Integer, ByVal sharecategoryId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ShareAllotment_DALC(compId)
        ShareAllotment_DALC_GetDataListPaymentDetail = obj.GetDataListPaymentDetail(sharecategoryId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Same purpose as the previous wrapper but without webexception, reaching
    ''' GetdataPaymentdetails.
    ''' </summary>
    Public Function ShareAllotment_DALC_GetdataPaymentdetails(ByVal compId As Integer, ByVal categoryId As Integer) As DataSet
        Dim obj As New ShareAllotment_DALC(compId)
        ShareAllotment_DALC_GetdataPaymentdetails = obj.GetdataPaymentdetails(categoryId)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the maximum allotment number as the String the helper builds.
    ''' </summary>
    Public Function ShareAllotment_DALC_GetMaxallotmentNo(ByVal compId As Integer, ByVal categoryId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim obj As New ShareAllotment_DALC(compId)
        ShareAllotment_DALC_GetMaxallotmentNo = obj.GetMaxAllotmentNo_FromAllotment(categoryId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Deletes the allotments for categoryId.
    ''' </summary>
    Public Function ShareAllotment_DALC_DeleteAllotMent(ByVal categoryId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New ShareAllotment_DALC(compId)
        ShareAllotment_DALC_DeleteAllotMent = obj.Deletedataallotment(categoryId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Inserts share board meetings; CompId precedes webex.
    ''' </summary>
    Public Function ShareBoardMeeting_DALC_Insert(ByVal objPACap As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New ShareBoardMeeting_DALC(compId)
        ShareBoardMeeting_DALC_Insert = obj.Insert(objPACap, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the share board meetings.
    ''' </summary>
    Public Function ShareBoardMeeting_DALC_GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ShareBoardMeeting_DALC(compId)
        ShareBoardMeeting_DALC_GetDataList = obj.GetDataList(webex)
        obj = Nothing
    End Function

    ''' <summary>
    ''' Returns whether any share board meeting exists.
    ''' </summary>
    Public Function ShareBoardMeeting_DALC_IsDataExist(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New ShareBoardMeeting_DALC(compId)
        ShareBoardMeeting_DALC_IsDataExist = obj.IsDataExist(webex)
        obj = Nothing
    End Function

    ''' <summary>
    ''' Inserts ledger folio rows.
    ''' </summary>
    Public Function ShareLedgerFolio_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New ShareLedgerFolio_DALC(compId)
        ShareLedgerFolio_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the ledger folio rows.
    ''' </summary>
    Public Function ShareLedgerFolio_DALC_GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ShareLedgerFolio_DALC(compId)
        ShareLedgerFolio_DALC_GetDataList = obj.GetDataList(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the transferee name list through GetDataListTrsName.
    ''' </summary>
    Public Function ShareLedgerFolio_DALC_GetDataListTranname(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ShareLedgerFolio_DALC(compId)
        ShareLedgerFolio_DALC_GetDataListTranname = obj.GetDataListTrsName(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the list built by GetDataListSplist.
    ''' </summary>
    Public Function ShareLedgerFolio_DALC_GetDataListsplist(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New ShareLedgerFolio_DALC(compId)
        ShareLedgerFolio_DALC_GetDataListsplist = obj.GetDataListSplist(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns whether a folio exists for ShareAllotmentId.
    ''' </summary>
    Public Function ShareLedgerFolio_DALC_IsExistShareFolio(ByVal ShareAllotmentId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New ShareLedgerFolio_DALC(compId)
        ShareLedgerFolio_DALC_IsExistShareFolio = obj.IsExistFolio(ShareAllotmentId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the maximum distinctive number for the authorised capital master as a String.
    ''' </summary>
    Public Function ShareLedgerFolio_DALC_GetMaxDistinctiveNo_FromSLFolio(ByVal prmAuthcapialMasterId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim obj As New ShareLedgerFolio_DALC(compId)
        ShareLedgerFolio_DALC_GetMaxDistinctiveNo_FromSLFolio = obj.GetMaxDistinctiveNo_FromSLFolio(prmAuthcapialMasterId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the maximum allotment number from the ledger helper as a String.
    ''' </summary>
    Public Function ShareLedgerAllotmentNo(ByVal prmAuthcapialMasterId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim obj As New ShareLedgerFolio_DALC(compId)
        ShareLedgerAllotmentNo = obj.GetMaxAllotmentNO(prmAuthcapialMasterId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the maximum certificate number as a String.
    ''' </summary>
    Public Function ShareLedgerFolio_DALC_GetMaxCertificNo_FromSLFolio(ByVal prmAuthcapialMasterId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim obj As New ShareLedgerFolio_DALC(compId)
        ShareLedgerFolio_DALC_GetMaxCertificNo_FromSLFolio = obj.GetMaxCertificNo_FromSLFolio(prmAuthcapialMasterId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Transfer variant of the certificate-number lookup.
    ''' </summary>
    Public Function ShareLedgerFolio_DALC_GetMaxCertificNo_FromSLFolioTransfer(ByVal prmAuthcapialMasterId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim obj As New ShareLedgerFolio_DALC(compId)
        ShareLedgerFolio_DALC_GetMaxCertificNo_FromSLFolioTransfer = obj.GetMaxCertificNo_FromSLFolioTransfer(prmAuthcapialMasterId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the maximum folio number as a String.
    ''' </summary>
    Public Function ShareLedgerFolio_DALC_GetMaxFolioNoNo_FromSLFolio(ByVal prmAuthcapialMasterId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Dim obj As New ShareLedgerFolio_DALC(compId)
        ShareLedgerFolio_DALC_GetMaxFolioNoNo_FromSLFolio = obj.GetMaxFolioNoNo_FromSLFolio(prmAuthcapialMasterId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the Integer from ReturncurrId.
    ''' </summary>
    Public Function ShareLedgerFolio_DALC_ReturncurrId(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Integer
        Dim obj As New ShareLedgerFolio_DALC(compId)
        ShareLedgerFolio_DALC_ReturncurrId = obj.ReturncurrId(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Deletes the folio rows for cateId.
    ''' </summary>
    Public Function ShareLedgerFolio_DALC_Deletedata(ByVal cateId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New ShareLedgerFolio_DALC(compId)
        ShareLedgerFolio_DALC_Deletedata = obj.Deletedatafolio(cateId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Inserts paid-status rows.
    ''' </summary>
    Public Function AltS_PaidStatus_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New AltS_PaidStatus_DALC(compId)
        AltS_PaidStatus_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the paid-status rows.
    ''' </summary>
    Public Function AltS_PaidStatus_DALC_GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New AltS_PaidStatus_DALC(compId)
        AltS_PaidStatus_DALC_GetDataList = obj.GetDataList(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Inserts next-payment rows.
    ''' </summary>
    Public Function AltS_NextPayment_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New AltS_NextPayment_DALC(compId)
        AltS_NextPayment_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the next-payment rows.
    ''' </summary>
    Public Function AltS_NextPayment_DALC_GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New AltS_NextPayment_DALC(compId)
        AltS_NextPayment_DALC_GetDataList = obj.GetDataList(webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Inserts transfer additional data.
    ''' </summary>
    Public Function TransAdditionl_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New TransAdditionl_DALC(compId)
        TransAdditionl_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the transfer additional form data.
    ''' </summary>
    Public Function GetFormdataadd(ByVal compId As Integer) As DataSet
        Dim obj As New TransAdditionl_DALC(compId)
        GetFormdataadd = obj.Getformdata()
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the report rows for a member and category.
    ''' </summary>
    Public Function Trns_GetReportData(ByVal MemId As Integer, ByVal cateId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New TransAdditionl_DALC(compId)
        Trns_GetReportData = obj.GetDataReprtList(MemId, cateId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Adds ApplicantMasterId to the member and category when selecting final report rows.
    ''' </summary>
    Public Function Trns_GetReportFinal(ByVal MemId As Integer, ByVal ApplicantMasterId As Integer, ByVal cateId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New TransAdditionl_DALC(compId)
        Trns_GetReportFinal = obj.GetDataFinalreport(MemId, ApplicantMasterId, cateId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Non-member counterpart of Trns_GetReportFinal, with the same arguments.
    ''' </summary>
    Public Function Trns_GetDataFinalNonMemberreport(ByVal MemId As Integer, ByVal ApplicantMasterId As Integer, ByVal cateId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim obj As New TransAdditionl_DALC(compId)
        Trns_GetDataFinalNonMemberreport = obj.GetDataFinalNonMemberreport(MemId, ApplicantMasterId, cateId, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Deletes transfer additional data for CtaeID and disposes its helper.
    ''' </summary>
    Public Function Deletedataadd(ByVal CtaeID As Integer, ByVal CompID As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New TransAdditionl_DALC(CompID)
        Deletedataadd = obj.Deletedataadd(CtaeID, webex)
        obj.Dispose()
    End Function
    ''' <summary>
    ''' Inserts share transfers.
    ''' </summary>
    Public Function TransferShare_DALC_Insert(ByVal objEntityPChild As System.Collections.Generic.List(Of W23ACEntity.EntityPChild), ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Dim obj As New TransferShare_DALC(compId)
        TransferShare_DALC_Insert = obj.Insert(objEntityPChild, webex)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the transfer form data.
    ''' </summary>
    Public Function GetFormdata(ByVal compId As Integer) As DataSet
        Dim obj As New TransferShare_DALC(compId)
        GetFormdata = obj.Getformdata()
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the rows from GetformdataTranssfer.
    ''' </summary>
    Public Function GetFormdataTrasssfer(ByVal compId As Integer) As DataSet
        Dim obj As New TransferShare_DALC(compId)
        GetFormdataTrasssfer = obj.GetformdataTranssfer()
        obj = Nothing
    End Function
    ''' <summary>
    ''' disfrom is an Integer but disto is a String; both pass unchanged to GetformdataReprt.
    ''' </summary>
    Public Function GetFormdatareport(ByVal authId As Integer, ByVal MemberId As Integer, ByVal disfrom As Integer, ByVal disto As String, ByVal compId As Integer) As DataSet
        Dim obj As New TransferShare_DALC(compId)
        GetFormdatareport = obj.GetformdataReprt(authId, MemberId, disfrom, disto)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Returns the transfer report rows for authId.
    ''' </summary>
    Public Function GetFormdatatrnsferreport(ByVal authId As Integer, ByVal compId As Integer) As DataSet
        Dim obj As New TransferShare_DALC(compId)
        GetFormdatatrnsferreport = obj.GetformdatatransferReprt(authId)
        obj = Nothing
    End Function
    ''' <summary>
    ''' Deletes the transfer data for cateId.
    ''' </summary>
    Public Function deletedataTrans(ByVal cateId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New TransferShare_DALC(compId)
        deletedataTrans = obj.DeletedataTrans(cateId, webex)
        obj = Nothing
    End Function
#End Region

#Region "Detailed Special Bank Note"

#Region "DetlSpecBnkNotes_Insert"
    ''' <summary>
    ''' Inserts detailed special bank-note rows for CompId.
    ''' </summary>
    Public Function DetlSpecBnkNotes_Insert(ByVal alist_DetlSpecBnkNotes As ArrayList, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim obj As New DetlSpecBnkNotes_Dalc(CompId)
        DetlSpecBnkNotes_Insert = obj.Insert(alist_DetlSpecBnkNotes, webexception)
        obj.Dispose()

    End Function
#End Region

#Region "GetData"
    ''' <summary>
    ''' Returns those rows for the year and form type.
    ''' </summary>
    Public Function DetlSpecBnkNotes_DALC_GetData(ByVal FYear As Integer, ByVal FrmType As String, ByVal CompId As Integer) As DataSet
        Dim obj As New DetlSpecBnkNotes_Dalc(CompId)
        DetlSpecBnkNotes_DALC_GetData = obj.GetData(FYear, FrmType)
        obj.Dispose()

    End Function
#End Region

#End Region

#Region "Group master"

    ''' <summary>
    ''' Checks the group name through CheckGroupNameExist; there is no webexception, so only the
    ''' Boolean reaches the caller.
    ''' </summary>
    Public Function GroupMaster_CheckGroupNameExist(ByVal pGPName As String) As Boolean
        Dim obj As New GroupMaster_DALC
        GroupMaster_CheckGroupNameExist = obj.CheckGroupNameExist(pGPName)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Inserts group masters through InsertGMast.
    ''' </summary>
    Public Function GroupMaster_Insert(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New GroupMaster_DALC
        GroupMaster_Insert = obj.InsertGMast(alist_Company, webexception)
        obj.Dispose()

    End Function

    ''' <summary>
    ''' Updates group masters through Update_GMast.
    ''' </summary>
    Public Function GroupMaster_Update(ByVal alist_GroupMaster As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim obj As New GroupMaster_DALC
        GroupMaster_Update = obj.Update_GMast(alist_GroupMaster, webexception)
        obj.Dispose()
    End Function
    ''' <summary>
    ''' Parameterless overload that returns all group masters.
    ''' </summary>
    Public Function GroupMaster_GetData() As DataSet
        Dim obj As New GroupMaster_DALC
        GroupMaster_GetData = obj.GetData_GMast
        obj.Dispose()

    End Function
    ''' <summary>
    ''' Overload that returns one group master by id.
    ''' </summary>
    Public Function GroupMaster_GetData(ByVal id As Integer) As DataSet
        Dim obj As New GroupMaster_DALC
        GroupMaster_GetData = obj.GetData_GMast(id)
        obj.Dispose()
    End Function

    ''' <summary>
    ''' Unlike GroupMaster_CheckGroupNameExist, this check reports errors through webexception.
    ''' </summary>
    Public Function GroupMaster_IsExist(ByVal pGMast As String, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean


        Dim obj As New GroupMaster_DALC
        GroupMaster_IsExist = obj.GroupMaster_IsExist(pGMast, webexception)
        obj.Dispose()

    End Function
#End Region

End Class
