' Members that the pieces of ClsImportXMLFormAoc4 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class ClsImportXMLFormAoc4
    Friend Function _getCode3Icewil(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Sub aabr()
    End Sub
    Friend Function aabs(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function aabt(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function aayy(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function aazb(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    ' The tag text as a number when it is one, else the text itself (callers also compare it with YES/NO).
    Public Function castDecimalIcewil(ByVal value As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return 0D
        Dim text As String = CStr(value).Trim
        If IsNumeric(text) Then Return CDec(text)
        Return text
    End Function
    Friend Function CharKlart(ByVal value As Object, Optional ByVal format As Object = Nothing) As Object
        ' One argument: the value as trimmed text. With "YYYY": the year of a date, or of a text
        ' that starts with four digits.
        Dim text As String = If(value Is Nothing OrElse IsDBNull(value), "", CStr(value).Trim)
        ' The filing's CIN field saying "Use Existing CorporateIdentityNumber" holds no year: the filing's own
        ' financial year (CurrentFY) stands for it, as FunImportXML3 reads the year from it.
        If text = "Use Existing CorporateIdentityNumber" AndAlso GetContentByTagName(TagNames.CurrentFY).Trim <> "" Then text = GetContentByTagName(TagNames.CurrentFY).Trim
        If format Is Nothing Then Return text
        If CStr(format).ToUpper = "YYYY" Then
            If IsDate(text) AndAlso text.Length > 4 Then Return CDate(text).Year
            Return CInt(Val(Left(text, 4)))
        End If
        Return text
    End Function
    Friend Function CheckSingleQuote(ByVal text As Object) As String
        If text Is Nothing OrElse IsDBNull(text) Then Return ""
        Return CStr(text).Replace("'", "''")
    End Function
    Friend Const CompanyLimitedByGuareeComCat As String = ""
    Friend NotInheritable Class Configurations
        Public Const machineName As String = "machineName"
    End Class
    Friend NotInheritable Class ConstantData
        ' FlagN9 of a company made from the MCA prefill: 1 (yes).
        Public Const MCAEnableVal As Integer = 1
    End Class
    Friend Function ConValToYesNoVal(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend convalyesNo As Object
    Friend Function CopyRocFile(ByVal sourcePath As Object, ByVal targetPath As Object) As Boolean
        System.IO.File.Copy(CStr(sourcePath), CStr(targetPath), True)
        Return True
    End Function
    Friend NotInheritable Class FeildNames
        Public Const Code As String = "Code"
        Public Const DataFormat As String = "DataFormat"
        Public Const DespName As String = "DespName"
        Public Const ElementName As String = "ElementName"
        Public Const MenuId As String = "MenuId"
        Public Const MenuTagName As String = "MenuTagName"
        Public Const NCYear As String = "NCYear"
        Public Const RecordId As String = "RecordId"
    End Class
    ' The auditors of the filing (names, opinion, audit software, SRNs), under the filing's year.
    Friend Sub Funauditor_INFO()
        uploadFile = xmlRocApproval
        flag = liFinYear
        runSecondAOCTwoCombined()
    End Sub
    Friend Sub FunBalancesheet()
    End Sub
    Friend Sub FunBALSHID()
    End Sub
    ' The id of the company holding that CIN (company details list one table per company id, with
    ' its tnm_CompanyCIN); 0 when none does. "Use Existing CorporateIdentityNumber" stands for the CIN the
    ' filing carries (CINNumber).
    Friend Function funcCompId(ByVal cin As Object) As Integer
        If CStr(cin) = "Use Existing CorporateIdentityNumber" Then cin = GetContentByTagName(TagNames.CINNumber).Trim
        getCompanyDetails()
        If dsComp IsNot Nothing Then
            For Each dt As DataTable In dsComp.Tables
                If dt.Columns.Contains("tnm_CompanyCIN") AndAlso IsNumeric(dt.TableName) Then
                    If dt.Select("tnm_CompanyCIN='" & CheckSingleQuote(cin) & "'").Length > 0 Then Return CInt(dt.TableName)
                End If
            Next
        End If
        Return 0
    End Function
    Friend Sub funcContext_Insert_Balsheet()
    End Sub
    Friend Sub funcContext_Insert_CoverPage()
    End Sub
    Friend Sub funcTableDataInsert(ByVal arg1 As Object)
    End Sub
    Friend Sub funEnd()
    End Sub
    Friend Function fungetValueFrmXml(ByVal tagName As Object) As String
        ' The text of the first element of that name in the ROCapproval part; "" when it has none.
        If xmlRocApproval Is Nothing Then Return ""
        Dim nodes As System.Xml.XmlNodeList = xmlRocApproval.GetElementsByTagName(CStr(tagName))
        If nodes.Count = 0 Then Return ""
        Return nodes.Item(0).InnerText
    End Function
    ' The SRNs saved for the year as getSRN reads them (table AuditorSRN): each beside its auditor's
    ' name and display name from the auditor master.
    Friend Sub FunLoadMasterData()
        Dim auditors As DataTable = dsCodeList.Tables("AuditorMaster")
        Dim srns As DataTable = New W23ACBLL.GeneralInfo_BLL().GetSigninSRN(liFinYear, _LocalTmpCompId).Tables("tblAuditorSRN")
        Dim t As New DataTable("AuditorSRN")
        t.Columns.Add("AuditorName") : t.Columns.Add("ProfessionFormalName") : t.Columns.Add("SRN")
        If auditors IsNot Nothing AndAlso srns IsNot Nothing Then
            For Each r As DataRow In srns.Rows
                For Each a As DataRow In auditors.Select("id = " & CInt(Val(r("AuditorMasId").ToString)))
                    t.Rows.Add(a("auditor_name"), a("display_name"), r("SRN"))
                Next
            Next
        End If
        dsTableSRN = New DataSet
        dsTableSRN.Tables.Add(t)
    End Sub
    ''' <summary>
    ''' The second pass of runSecondAOCTwoCombined reads its AuditorMaster table to turn each
    ''' auditor name into the id stored as AuditorMasId: the auditor data (FunGetAuditorData), read
    ''' when asked, so it holds the auditors the first pass has just written.
    ''' </summary>
    Private ReadOnly Property dsCodeList As DataSet
        Get
            FunGetAuditorData()
            Return dsAuditor
        End Get
    End Property
    Friend Sub funOtherinfo()
    End Sub
    Friend Sub funPocketFrom()
    End Sub
    Friend Sub funregisterFrom()
    End Sub
    Friend Sub funSE()
    End Sub
    Friend Sub funStandalones()
    End Sub
    ' The filing's company is checked against the prefill and made (CheckLogin); its id is then the
    ' import's company.
    Friend Function FunValidateImport(ByRef msg As String) As Boolean
        Return CheckLogin(msg)
    End Function
    ' The audit results of the filing (SRO, auditor's qualifications, meeting), under the filing's year.
    Friend Sub FunWrite_AuditResult()
        uploadFile = xmlRocApproval
        flag = liFinYear
        runThirdAOCTwoCombinedThree()
    End Sub
    ' The general information of the filing, under the filing's year.
    Friend Sub FunwriteGen()
        flag = liFinYear
        runFirstAOC4()
    End Sub
    Friend Sub FunXBRL()
    End Sub
    Friend NotInheritable Class GeneralConstantData
        ' TypeOfComp as the company master stores it: 1 a company, 2 otherwise (LLP).
        Public Const Company As Integer = 1
        Public Const ConNcYearData As String = ""
        Public Const FullYearVal As String = ""
        ' FlagN4 as the company master stores it (1 or 0): 0 for a 2019 first year, else 1.
        Public Const Fy2019_Cal As Integer = 0
        Public Const Fy2019_V As String = "2019"
        Public Const HalfyearVal As String = ""
        Public Const LLP As Integer = 2
        Public Const NoDefaultVal As String = ""
        Public Const StatePCLtdbySharesval As String = ""
        Public Const StatePCLtdval As String = ""
        Public Const StatePCUnLtdval As String = ""
        Public Const SubcatCompval1 As String = ""
        Public Const SubcatCompval2 As String = ""
        Public Const SubcatCompval3 As String = ""
        Public Const SubcatCompval4 As String = ""
        Public Const SubcatCompval5 As String = ""
        Public Const compClass1 As String = ""
        Public Const compClass2 As String = ""
        Public Const compClass3 As String = ""
    End Class
    Friend Function GetContentByTagName(ByVal tagName As Object) As String
        ' The text of the first element of that name in the ROCapproval part; "" when it has none.
        If xmlRocApproval Is Nothing Then Return ""
        Dim nodes As System.Xml.XmlNodeList = xmlRocApproval.GetElementsByTagName(CStr(tagName))
        If nodes.Count = 0 Then Return ""
        Return nodes.Item(0).InnerText
    End Function
    Friend Function GetStateByCode(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function GetStateId(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function getValue(ByVal tagName As Object) As String
        ' The text of the first element of that name in the ROCapproval part; "" when it has none.
        If xmlRocApproval Is Nothing Then Return ""
        Dim nodes As System.Xml.XmlNodeList = xmlRocApproval.GetElementsByTagName(CStr(tagName))
        If nodes.Count = 0 Then Return ""
        Return nodes.Item(0).InnerText
    End Function
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property GlobalErrorHeading As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    ' The financial year worked on.
    Friend ReadOnly Property GlobalFinancialYear As Integer
        Get
            Return FinYear
        End Get
    End Property
    ' The company the user works on.
    Friend ReadOnly Property GlobalTmpCompId As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend Const GovtCompanyCat As String = ""
    Friend IndiaId As Object
    Friend IndianCompany As Object
    Friend Const LimitedComCat As String = ""
    Friend Const NonGovtAssociateCat As String = ""
    Friend Const NonGovtCompanyCat As String = ""
    Friend Const NonGovtSubsidaiaryCat As String = ""
    Friend OutsideIndiaStateId As Object
    Friend Const RegClosedCmp As String = ""
    Friend Const RegOpenCmp As String = ""
    Friend Function ReplaceCharIllegalXML(ByVal text As Object, Optional ByVal dataType As Object = Nothing) As String
        If text Is Nothing OrElse IsDBNull(text) Then Return ""
        Return New String(CStr(text).Where(Function(ch) Not Char.IsControl(ch)).ToArray()).Trim
    End Function
    Friend Const Subsidiarycat As String = ""
    Friend Const Tag_Sec_Director_DIN_1 As String = ""
    Friend Const Tag_Sec_Director_DinPan_1 As String = ""
    Friend Const Tag_Sec_Director_DirectorName As String = ""
    Friend Const Tag_Sec_Director_Signing_Date As String = ""
    Friend Const Tag_Sec_DirectorPartOfOtherCompany_1 As String = ""
    Friend Const Tag_Sec_DirectorPartOfOtherCompany_Address_1 As String = ""
    Friend Const Tag_Sec_DirectorPartOfOtherCompany_CIN_1 As String = ""
    Friend Const Tag_Sec_DirectorPartOfOtherCompany_FCRA_1 As String = ""
    Friend Const Tag_Sec_DirectorPartOfOtherCompany_Name_1 As String = ""
    Friend Const Tag_Sec_DirectorPartOfOtherCompany_PAN_1 As String = ""
    Friend Const Tag_Sec_DirectorPartOfOtherCompany_ROC_1 As String = ""
    Friend Tag_Sec_DirectorPartOfOtherCompany_totalNums_1 As Object
    Friend Const Tag_Sec_FillDetails_DIN_1 As String = ""
    Friend Const Tag_Sec_FillDetails_Name_1 As String = ""
    Friend Const Tag_Sec_FillDetails_Pan_1 As String = ""
    Friend Const Tag_Sec_FillDetails_Signing_Date As String = ""
    Friend NotInheritable Class TagNames
        Public Const CINNumber As String = "CINNumber"
        Public Const CompanyixbrlId As String = "CompanyixbrlId"
        Public Const CurrentFY As String = "CurrentFY"
        Public Const EmailAddrregOff As String = "EmailAddrregOff"
        Public Const ListedStatus As String = "ListedStatus"
        Public Const NumberOfSubsidariesCmp As String = "NumberOfSubsidariesCmp"
    End Class
    Friend NotInheritable Class TblNames
        Public Const EkapapTmpField As String = "EkapapTmpField"
        Public Const Form18Roc As String = "Form18Roc"
        Public Const LinkMasterAOC4 As String = "LinkMasterAOC4"
    End Class
    Friend Const UnlimitedComCat As String = ""
End Class
