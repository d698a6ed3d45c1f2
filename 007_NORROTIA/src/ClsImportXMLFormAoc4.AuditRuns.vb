Option Compare Text

Imports W23ACBLL
Imports System.Xml
Imports WebControlCS
Imports WebUtilCS
Partial Public Class ClsImportXMLFormAoc4
    ''' <summary>
    ''' Holds the company details dataset; only getCompanyDetails fills it, and none of the import
    ''' routines here read it.
    ''' </summary>
    Private dsComp As DataSet
    ''' <summary>
    ''' Lookup source for getYearMonthOfNumber, which expects a table named
    ''' ProfessionQualificationCode with ProfessionFormalName and ParameterPK columns; if the
    ''' dataset or table is Nothing, every category code resolves to 0.
    ''' </summary>
    Private dsCodeProfess As DataSet
    ''' <summary>
    ''' getSRN reads its AuditorSRN table, matching on AuditorName or ProfessionFormalName and
    ''' returning the SRN column, so the dataset must be loaded before getSRN runs.
    ''' </summary>
    Private dsTableSRN As DataSet
    ''' <summary>
    ''' Financial year written into every Fyear and FlagN1 field, so it must be set before any run
    ''' method is called.
    ''' </summary>
    Private flag As Integer
    ''' <summary>
    ''' Parsed XML source that every run method reads, either through GetElementsByTagName or
    ''' through getValue.
    ''' </summary>
    Private uploadFile As XmlDocument
    ''' <summary>
    ''' Error collector handed to every Insert call; each batch gets a fresh object from
    ''' getNewObject before its rows are queued.
    ''' </summary>
    Private exp As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Each batch creates a new instance, fills it, calls Insert and then sets it to Nothing, so
    ''' code after an Insert must create a new instance before queuing more rows.
    ''' </summary>
    Private bllGeneralInfo As GeneralInfo_BLL
    Private bllAOC4 As AOC4_BLL

    ''' <summary>
    ''' Every row is queued the same way: set Data, Fyear, Elementname and FlagC1, then call
    ''' AddGeneralInfo. The Insert at the end writes all queued rows in one call. The stored element
    ''' names differ from the source tags; for example, the DateOne value is saved as
    ''' YearStartDateDuringReportedPeriod.
    ''' </summary>
    Private Sub runFirstAOC4()

        Me.bllGeneralInfo = New GeneralInfo_BLL

        Me.exp = BrasatiaException.BrasatiaException.getNewObject()

        ' ReplaceCharIllegalXML with "String" prepares the raw text before it is stored.
        Me.bllGeneralInfo.Data_GeneralInfo.Data = ReplaceCharIllegalXML(getValue("DateAuditorAppointmentBeginDuringReportedPeriodDateOne"), "String")
        Me.bllGeneralInfo.Data_GeneralInfo.Fyear = flag
        Me.bllGeneralInfo.Data_GeneralInfo.Elementname = "YearStartDateDuringReportedPeriod"
        Me.bllGeneralInfo.Data_GeneralInfo.FlagC1 = "V2011-07-01"
        Me.bllGeneralInfo.AddGeneralInfo()

        Me.bllGeneralInfo.Data_GeneralInfo.Data = ReplaceCharIllegalXML(getValue("DateAuditorAppointmentBeginDuringReportedPeriodDateTwo"), "String")
        Me.bllGeneralInfo.Data_GeneralInfo.Fyear = flag
        Me.bllGeneralInfo.Data_GeneralInfo.Elementname = "YearEndDateDuringReportedPeriodAuditingStarted"
        Me.bllGeneralInfo.Data_GeneralInfo.FlagC1 = "V2011-07-01"
        Me.bllGeneralInfo.AddGeneralInfo()

        Me.bllGeneralInfo.Data_GeneralInfo.Data = ReplaceCharIllegalXML(getValue("BusinessProcessingAOCFourDate"), "String")
        Me.bllGeneralInfo.Data_GeneralInfo.Fyear = flag
        Me.bllGeneralInfo.Data_GeneralInfo.Elementname = "InitialNoticeDateEnforcementAdministrativePenaltyTaxCollection"
        Me.bllGeneralInfo.Data_GeneralInfo.FlagC1 = "V2011-07-01"
        Me.bllGeneralInfo.AddGeneralInfo()

        ' Nothing is written before this call; all three rows go to _LocalTmpCompId together, and
        ' any errors are collected in exp.
        Me.bllGeneralInfo.Insert(_LocalTmpCompId, Me.exp)
        Me.bllGeneralInfo = Nothing
    End Sub

    ''' <summary>
    ''' Looks up an SRN by name in either name column. Single quotes are doubled so the DataTable
    ''' filter stays valid; for example, A'B becomes A''B. If nothing matches, the result is an
    ''' empty string.
    ''' </summary>
    Private Function getSRN(ByVal strName As String) As String
        Dim strResult As String = ""
        Dim dtTable As DataTable = dsTableSRN.Tables("AuditorSRN")
        Dim rowTable() As DataRow
        Dim strNameFilter As String = Replace(strName, "'", "''")
        rowTable = dtTable.Select("AuditorName = '" & strNameFilter & "' OR ProfessionFormalName ='" & strNameFilter & "'")
        If rowTable.Length > 0 Then
            ' Each matching row overwrites strResult, so when several rows match, the SRN of the
            ' last row is returned.
            For Each r As DataRow In rowTable
                strResult = r("SRN").ToString
            Next
        End If
        Return strResult
    End Function

    ''' <summary>
    ''' Walks the children of the first AuditingSoftwareAppropirateness element twice. The first
    ''' pass queues one auditor master row and one audit software row per child, then inserts them
    ''' in one call. The second pass matches each child's capacity text against dsCodeList to get
    ''' the auditor's ParameterPK, then queues and inserts SRN rows through a new GeneralInfo_BLL.
    ''' </summary>
    Private Sub runSecondAOCTwoCombined()
        ' GetElementsByTagName searches the whole document, but only the first match (index 0) is
        ' processed; later elements with the same tag are ignored.
        Dim listDataAOC2 As XmlNodeList = uploadFile.GetElementsByTagName("AuditingSoftwareAppropirateness")
        Dim data As String
        Dim nodeSRN As DataRow

        If listDataAOC2.Count > 0 Then
            If listDataAOC2(0).ChildNodes.Count > 0 Then
                Me.exp = BrasatiaException.BrasatiaException.getNewObject
                ' Declared As Object, so members such as Data_audMas and AddAuditorMaster are
                ' resolved by late binding at run time; a wrong member name fails only when that
                ' line executes.
                Dim bll As Object = New AuditorMaster
                Dim j As Integer = 0
                For Each node As XmlNode In listDataAOC2(0).ChildNodes
                    If (Not node.Item("AuditorCapacityTypeOpinionExpression") Is Nothing) Then
                        ' ProfesName set here is replaced at the AuditorNameText check below
                        ' whenever that element is present.
                        bll.Data_audMas.ProfesName = ReplaceCharIllegalXML(node.Item("AuditorCapacityTypeOpinionExpression").InnerText, "String")
                    End If
                    If (Not node.Item("AuditorCapacityTypeOpinionExpression") Is Nothing) Then
                        bll.Data_audMas.SRN = ReplaceCharIllegalXML(node.Item("AuditorCapacityTypeOpinionExpression").InnerText, "String")
                    End If
                    If Not node.Item("AuditorOpinionScaleProvisionType") Is Nothing Then
                        ' Option Compare Text makes this comparison case-insensitive, so "trueind"
                        ' also gives FlagAud 1; any other text, including empty, gives 0.
                        If ReplaceCharIllegalXML(node.Item("AuditorOpinionScaleProvisionType").InnerText, "String") = "TrueInd" Then
                            bll.Data_audMas.FlagAud = 1
                            ' Willingness and difficulty text are read only when the opinion type
                            ' is TrueInd.
                            If (Not node.Item("AuditorWillingnessReelectionIndicator") Is Nothing) Then
                                bll.Data_audMas.aud_willThisYear = ReplaceCharIllegalXML(node.Item("AuditorWillingnessReelectionIndicator").InnerText, "String")
                            End If
                            If Not node.Item("AuditorDifficultyCausationDescription") Is Nothing Then
                                bll.Data_audMas.aud_DiffDesc = ReplaceCharIllegalXML(node.Item("AuditorDifficultyCausationDescription").InnerText, "String")
                            End If
                        Else
                            bll.Data_audMas.FlagAud = 0
                        End If
                    End If

                    If (Not node.Item("AuditorNameText") Is Nothing) Then
                        bll.Data_audMas.ProfesName = ReplaceCharIllegalXML(node.Item("AuditorNameText").InnerText, "String")
                    End If
                    If (Not node.Item("EngagmentPartnerNameText") Is Nothing) Then
                        bll.Data_audMas.enggagement_NameText = ReplaceCharIllegalXML(node.Item("EngagmentPartnerNameText").InnerText, "String")
                    End If

                    ' One auditor master row is queued per child node, whichever optional elements
                    ' that child had.
                    bll.AddAuditorMaster()

                    ' Only the first child of the nested software element is examined for the
                    ' software name and appropriateness flag.
                    If node.Item("AuditingSoftwareAppropirateness") IsNot Nothing Then
                        Dim countChildAuditor As Integer = node.Item("AuditingSoftwareAppropirateness").ChildNodes.Count
                        data = countChildAuditor.ToString()
                        If node.Item("AuditingSoftwareAppropirateness").ChildNodes.Count > 0 Then
                            If node.Item("AuditingSoftwareAppropirateness").ChildNodes(0).Item("AuditingSoftwareNameText") IsNot Nothing Then
                                bll.Data_audApproAudSoftware.Data_NameAudSoftwar = ReplaceCharIllegalXML(node.Item("AuditingSoftwareAppropirateness").ChildNodes(0).Item("AuditingSoftwareNameText").InnerText, "String")
                            End If
                            If node.Item("AuditingSoftwareAppropirateness").ChildNodes(0).Item("AuditingSoftwareAppropirateness") IsNot Nothing Then
                                bll.Data_audApproAudSoftware.FlagAudSoftwar = ReplaceCharIllegalXML(node.Item("AuditingSoftwareAppropirateness").ChildNodes(0).Item("AuditingSoftwareAppropirateness").InnerText, "String")
                            End If
                            If node.Item("AuditingSoftwareAppropirateness")("FormatAppropirateness") IsNot Nothing Then
                                ' Both FlagOpnEcn1 and FlagOpnEcn2 take the same
                                ' FormatAppropirateness text, read from the node's first child.
                                bll.Data_audApproAudSoftware.FlagOpnEcn1 = ReplaceCharIllegalXML(node.ChildNodes(0)("FormatAppropirateness").InnerText, "String")
                            End If
                            If node.Item("AuditingSoftwareAppropirateness")("FormatAppropirateness") IsNot Nothing Then
                                bll.Data_audApproAudSoftware.FlagOpnEcn2 = ReplaceCharIllegalXML(node.ChildNodes(0)("FormatAppropirateness").InnerText, "String")
                            End If
                        End If
                    End If

                    ' That same text is converted with DateToYYYYMMDD and then DateToNumber; this
                    ' runs for every child node whose first child has that element, after the
                    ' software fields are set.
                    If node.ChildNodes(0).Item("FormatAppropirateness") IsNot Nothing Then
                        bll.Data_audApproAudSoftware.DateOpnEcn1 = WebUtilCS.DateUtil.DateToNumber(WebUtilCS.DateUtil.DateToYYYYMMDD(CStr(ReplaceCharIllegalXML(node.ChildNodes(0).Item("FormatAppropirateness").InnerText, "String"))))
                    End If
                    bll.Data_audApproAudSoftware.AudApp_ID = 0
                    bll.AddAudApproAudSoftware()
                Next
                ' All auditor and software rows queued in the loop are written together for
                ' _LocalTmpCompId.
                bll.Insert(Me._LocalTmpCompId, Me.exp)
                Me.bllAOC4 = Nothing
                getSRN("")

                ' For each child that has a capacity element, auditor rows whose AuditorName
                ' equals that text are looked up. AddAudSRN runs once per matched child after the inner
                ' loop, so when several rows match, the values set for the last match are the ones
                ' in place when it is queued.
                bllGeneralInfo = New GeneralInfo_BLL
                For Each node As XmlNode In listDataAOC2(0).ChildNodes
                    If node.Item("AuditorCapacityTypeOpinionExpression") IsNot Nothing Then
                        Dim rowsAuditor As DataRow() = dsCodeList.Tables("AuditorMaster").Select("auditor_name ='" & Replace(node.Item("AuditorCapacityTypeOpinionExpression").InnerText, "'", "''") & "'")
                        For Each nodeSRN In rowsAuditor
                            ' ParameterPK is passed through ReplaceCharIllegalXML with "Integer"
                            ' before CInt converts it to the auditor master id.
                            bllGeneralInfo.data_AudSRN.AuditorMasId = CInt(ReplaceCharIllegalXML(nodeSRN("id").ToString(), "Integer"))
                            If node.Item("AuditorNameText") IsNot Nothing Then
                                bllGeneralInfo.data_AudSRN.SRN = ReplaceCharIllegalXML(node.Item("AuditorNameText").InnerText, "String")
                            End If
                            bllGeneralInfo.data_AudSRN.FlagN1 = flag
                        Next
                        If rowsAuditor.Length > 0 Then
                            bllGeneralInfo.AddAudSRN()
                        End If
                    End If
                Next

                ' Writes all queued SRN rows in one call.
                bllGeneralInfo.Insert(Me._LocalTmpCompId, exp)
                bllGeneralInfo = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores yes/no indicators as 0 or 1, where only the text "false" (any case) gives 0. For
    ''' example, "False" gives 0, while "true" or an empty value gives 1. The method also stores SRO
    ''' detail rows, auditor qualification rows, meeting facts and a category code resolved through
    ''' getProfessionCode.
    ''' </summary>
    Private Sub runThirdAOCTwoCombinedThree()
        Me.bllGeneralInfo = New GeneralInfo_BLL
        Me.exp = BrasatiaException.BrasatiaException.getNewObject()
        If getValue("ParticipationSelfRegulatoryOrganizationRegistrationIndicator").ToLower = "false" Then
            Me.bllGeneralInfo.Data_GeneralInfo.Data = 0

        Else
            Me.bllGeneralInfo.Data_GeneralInfo.Data = 1

        End If

        Me.bllGeneralInfo.Data_GeneralInfo.Fyear = flag
        Me.bllGeneralInfo.Data_GeneralInfo.Elementname = "AuditorInvolvementInFinancialConsultantCapitalMarkConsultantCash"
        Me.bllGeneralInfo.Data_GeneralInfo.FlagC1 = "V2011-07-01"
        Me.bllGeneralInfo.AddGeneralInfo()

        ' SRO detail rows are read only when the participation indicator is "false".
        If getValue("ParticipationSelfRegulatoryOrganizationRegistrationIndicator").ToLower = "false" Then
            Dim listDataAOC2 As XmlNodeList = uploadFile.GetElementsByTagName("DetailsSROCoreCompetencyReport")
            If listDataAOC2.Count > 0 Then
                If listDataAOC2(0).ChildNodes.Count > 0 Then
                    Me.exp = BrasatiaException.BrasatiaException.getNewObject
                    Dim countSRO As Integer = 0
                    For Each n As XmlNode In listDataAOC2(0).ChildNodes
                        If Not n.Item("DetailsSROName") Is Nothing Then
                            ' The child n decides whether Data is assigned, and the value itself
                            ' comes from that element of n. The row is queued
                            ' whether or not the element exists.
                            bllGeneralInfo.Data_GeneralInfo.Data = n.Item("DetailsSROName").InnerText
                        End If
                        bllGeneralInfo.Data_GeneralInfo.Fyear = flag
                        bllGeneralInfo.Data_GeneralInfo.Elementname = "OrgansationAssociatedAuditorInvolvementInFinancialConsultantCapitalMarkConsultantCashString"
                        bllGeneralInfo.Data_GeneralInfo.FlagC1 = "V2011-07-01"
                        bllGeneralInfo.AddGeneralInfo()

                        If n.Item("DetailsCompetencyCoreSROPropertyCertificateReportingDescription") IsNot Nothing Then
                            bllGeneralInfo.Data_GeneralInfo.Data = n.Item("DetailsCompetencyCoreSROPropertyCertificateReportingDescription").InnerText
                        End If
                        bllGeneralInfo.Data_GeneralInfo.Fyear = flag
                        bllGeneralInfo.Data_GeneralInfo.Elementname = "SROCoreCompetencyReportDescription"
                        bllGeneralInfo.Data_GeneralInfo.FlagC1 = "V2011-07-01"
                        bllGeneralInfo.AddGeneralInfo()
                    Next
                End If
            End If
        End If

        ' Same false-to-0, anything-else-to-1 mapping as the participation indicator.
        If getValue("AuditorQualificationIndicator").ToLower = "false" Then
            Me.bllGeneralInfo.Data_GeneralInfo.Data = 0
        Else
            Me.bllGeneralInfo.Data_GeneralInfo.Data = 1
        End If
        Me.bllGeneralInfo.Data_GeneralInfo.Fyear = flag
        Me.bllGeneralInfo.Data_GeneralInfo.Elementname = "AuditorQualificationIndicator"
        Me.bllGeneralInfo.Data_GeneralInfo.FlagC1 = "V2011-07-01"
        Me.bllGeneralInfo.AddGeneralInfo()

        Dim listQualification As XmlNodeList = uploadFile.GetElementsByTagName("AuditorQualificationDetails")
        If listQualification.Count > 0 Then
            If listQualification(0).ChildNodes.Count > 0 Then
                Me.exp = BrasatiaException.BrasatiaException.getNewObject
                ' Each child of the first AuditorQualificationDetails element becomes one audit
                ' report row, queued with Audreport and carrying the qualification text and the
                ' directors' comment.
                For Each q As XmlNode In listQualification(0).ChildNodes
                    If q.Item("AuditorQualificationText") IsNot Nothing Then
                        bllGeneralInfo.data_audreport.Auditorquali = ReplaceCharIllegalXML(q.Item("AuditorQualificationText").InnerText, "String")
                    End If
                    If q.Item("DirectorsCommentText") IsNot Nothing Then
                        bllGeneralInfo.data_audreport.dirbordreport = ReplaceCharIllegalXML(q.Item("DirectorsCommentText").InnerText, "String")
                    End If
                    bllGeneralInfo.data_audreport.Fyear = flag
                    bllGeneralInfo.Audreport()
                Next
                ' Writes the qualification rows together with the indicator rows queued earlier in
                ' this method on the same instance.
                Me.bllGeneralInfo.Insert(Me._LocalTmpCompId, Me.exp)
                Me.bllGeneralInfo = Nothing
            End If
        End If

        ' A new instance begins the batch of meeting facts, which is written by the Insert at the
        ' end of the method.
        If Me.bllGeneralInfo IsNot Nothing Then Me.bllGeneralInfo.Insert(Me._LocalTmpCompId, Me.exp)
        Me.bllGeneralInfo = New GeneralInfo_BLL
        If getValue("MeetingHeldIndicator").ToLower = "false" Then
            Me.bllGeneralInfo.Data_GeneralInfo.Data = 0
        Else
            Me.bllGeneralInfo.Data_GeneralInfo.Data = 1
        End If
        Me.bllGeneralInfo.Data_GeneralInfo.Fyear = flag
        Me.bllGeneralInfo.Data_GeneralInfo.Elementname = "MeetingHeld"
        Me.bllGeneralInfo.Data_GeneralInfo.FlagC1 = "V2011-07-01"
        Me.bllGeneralInfo.AddGeneralInfo()

        If getValue("ExtensionGrantedIndicator").ToLower = "false" Then
            Me.bllGeneralInfo.Data_GeneralInfo.Data = 0
        Else
            Me.bllGeneralInfo.Data_GeneralInfo.Data = 1
        End If
        Me.bllGeneralInfo.Data_GeneralInfo.Fyear = flag
        Me.bllGeneralInfo.Data_GeneralInfo.Elementname = "ExtensionGranted"
        Me.bllGeneralInfo.Data_GeneralInfo.FlagC1 = "V2011-07-01"
        Me.bllGeneralInfo.AddGeneralInfo()

        Me.bllGeneralInfo.Data_GeneralInfo.Data = getValue("CategoryText")
        Me.bllGeneralInfo.Data_GeneralInfo.Fyear = flag
        Me.bllGeneralInfo.Data_GeneralInfo.Elementname = "CategoryText"
        Me.bllGeneralInfo.Data_GeneralInfo.FlagC1 = "V2011-07-01"
        Me.bllGeneralInfo.AddGeneralInfo()

        ' The date is stored as a number from DateToNumber only when the text is non-empty; CDate
        ' throws if the text cannot be parsed as a date.
        If getValue("MeetingDate") <> "" Then
            Me.bllGeneralInfo.Data_GeneralInfo.Data = CStr(WebControlCS.UtilHelper.DateToNumber(CDate(getValue("MeetingDate"))))
        End If
        Me.bllGeneralInfo.Data_GeneralInfo.Fyear = flag
        Me.bllGeneralInfo.Data_GeneralInfo.Elementname = "MeetingDate"
        Me.bllGeneralInfo.Data_GeneralInfo.FlagC1 = "V2011-07-01"
        Me.bllGeneralInfo.AddGeneralInfo()

        ' CategoryCode stores the numeric key resolved from the category text, whereas the
        ' CategoryText row above stores the raw text.
        Me.bllGeneralInfo.Data_GeneralInfo.Data = getProfessionCode(getValue("CategoryText"))
        Me.bllGeneralInfo.Data_GeneralInfo.Fyear = flag
        Me.bllGeneralInfo.Data_GeneralInfo.Elementname = "CategoryCode"
        Me.bllGeneralInfo.Data_GeneralInfo.FlagC1 = "V2011-07-01"
        Me.bllGeneralInfo.AddGeneralInfo()

        Me.bllGeneralInfo.Insert(Me._LocalTmpCompId, Me.exp)
        Me.bllGeneralInfo = Nothing

    End Sub

    ''' <summary>
    ''' Option Compare Text makes each comparison case-insensitive, so "code05" maps to
    ''' "Category05". Text that matches no branch is passed on unchanged. The mapped name is then
    ''' resolved to a ParameterPK by getYearMonthOfNumber, so the result is always an integer
    ''' written as text, and "0" when no lookup row matches.
    ''' </summary>
    Private Function getProfessionCode(ByVal strText As String) As String
        Dim strResult As String
        If strText = "Code01" Then
            strResult = "Category01"
        ElseIf strText = "Code02" Then
            strResult = "Category02"
        ElseIf strText = "Code03" Then
            strResult = "Category03"
        ElseIf strText = "Code04" Then
            strResult = "Category04"
        ElseIf strText = "Code05" Then
            strResult = "Category05"
        ElseIf strText = "Code06" Then
            strResult = "Category06"
        ElseIf strText = "Code07" Then
            strResult = "Category07"
        ElseIf strText = "Code08" Then
            strResult = "Category08"
        ElseIf strText = "Code09" Then
            strResult = "Category09"
        ElseIf strText = "Code10" Then
            strResult = "Category10"
        ElseIf strText = "Code11" Then
            strResult = "Category11"
        ElseIf strText = "Code12" Then
            strResult = "Category12".ToLower()
        Else
            strResult = strText
        End If
        strResult = getYearMonthOfNumber(strResult).ToString()
        Return strResult
    End Function

    ''' <summary>
    ''' Finds the ProfessionQualificationCode row whose ProfessionFormalName equals the argument and
    ''' returns the ParameterPK of the first match. The result is 0 when the dataset or table is
    ''' missing or no row matches.
    ''' </summary>
    Private Function getYearMonthOfNumber(ByVal number As String) As Integer
        Dim intYearMonth As Integer = 0
        If Not dsCodeProfess Is Nothing Then
            If Not dsCodeProfess.Tables("ProfessionQualificationCode") Is Nothing Then
                ' Single quotes are doubled so the DataTable filter expression stays valid.
                Dim dtProfessServicesTmp() As DataRow = dsCodeProfess.Tables("ProfessionQualificationCode").Select("ProfessionFormalName = '" & Replace(number, "'", "''") & "'")
                If dtProfessServicesTmp.Length > 0 Then
                    intYearMonth = CInt(ReplaceCharIllegalXML(dtProfessServicesTmp(0)("ParameterPK"), "Integer"))
                End If
            End If
        End If
        Return intYearMonth
    End Function

    ''' <summary>
    ''' Loads company details from CompanyMaster into dsComp, then releases the business object.
    ''' </summary>
    Private Sub getCompanyDetails()
        Dim bll As New CompanyMaster
        dsComp = bll.GetDataCompanyDetails
        bll = Nothing
    End Sub
End Class
