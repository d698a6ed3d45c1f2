Imports System.Xml
Imports BrasatiaException
Imports W23ACBLL
Imports WebControlCS

Partial Public Class ImportNewPdf
#Region "Data Members"
    ''' <summary>
    ''' dsnewbankinfo holds the element master table that xbrlcode searches. dsnewdirtable is filled
    ''' by Getdirdata. dsnewauditable is filled by Getaudidata with the auditors already stored for
    ''' the company.
    ''' </summary>
    Private dsnewbankinfo, dsnewdirtable, dsnewauditable As DataSet
    Private objdirector As DirectorMaster
    Private objauditor As AuditorMaster
    ''' <summary>
    ''' Financial year stamped on every general info, dividend, report and auditor SRN row queued
    ''' below.
    ''' </summary>
    Private fy As Integer
    ''' <summary>
    ''' Source filing document, which must be loaded before InsertAudit or Insertfinancialdata runs,
    ''' since both read it through GetElementsByTagName.
    ''' </summary>
    Private xmlnew As XmlDocument

    Private objerr As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Business object that collects queued rows through its Add methods until Insert saves them
    ''' for the company. It is recreated for each batch and released after saving.
    ''' </summary>
    Private aa As GeneralInfo_BLL
    Private objaoc4 As AOC4_BLL

#End Region


#Region "Functions"
    ''' <summary>
    ''' Converts a period element name read from the filing into the numeric element id stored in
    ''' the database, returned as text. Each known TransElements period name is swapped for its
    ''' OperationResultElements address before lookup. Any other value is used as the address
    ''' itself. For example, if seva equals TransElements.BalanceSheet_ProfitLoss_Quarter2 and the
    ''' element table maps the Quarter2 address to id 57, the result is "57".
    ''' </summary>
    Private Function getvalfbseprofitlossq(ByVal seva As String) As String
        Dim faddress As String
        If seva = TransElements.BalanceSheet_ProfitLoss_Quarter1 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_Quarter1

        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_Quarter2 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_Quarter2
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_Quarter3 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_Quarter3
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_Quarter4 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_Quarter4
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_YearTodateQuarter1 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_YearTodateQuarter1
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_YearTodateQuarter2 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_YearTodateQuarter2
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_YearTodateQuarter3 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_YearTodateQuarter3
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_YearTodateQuarter4 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_YearTodateQuarter4
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_PreviousYearQuarter1 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_PreviousYearQuarter1
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_PreviousYearQuarter2 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_PreviousYearQuarter2
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_PreviousYearQuarter3 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_PreviousYearQuarter3
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_PreviousYearQuarter4 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_PreviousYearQuarter4
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_PreviousYear Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_PreviousYear
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_FullFinancialYearPrevious Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_FullFinancialYearPrevious
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_FullFinancialYearCurrent4 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_FullFinancialYearCurrent4
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_FullFinancialYearCurrent3 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_FullFinancialYearCurrent3
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_FullFinancialYearCurrent2 Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_FullFinancialYearCurrent2
        ElseIf seva = TransElements.BalanceSheet_ProfitLoss_FullFinancialYear Then
            faddress = OperationResultElements.BalanceSheet_ProfitLoss_FullFinancialYear

        Else
            ' Unmapped names fall through unchanged, so a raw element address can be passed in
            ' directly.
            faddress = seva
        End If
        ' When no element matches, xbrlcode returns 0, so the caller receives "0" rather than an
        ' empty string.
        getvalfbseprofitlossq = xbrlcode(faddress).ToString
    End Function
    ''' <summary>
    ''' Returns the ElementMasId of the first element row whose address equals str. It returns 0
    ''' when the dataset or its element table is missing or when no row matches. If several rows
    ''' share an address, only the first one is used.
    ''' </summary>
    Private Function xbrlcode(ByVal str As String) As Integer
        Dim code As Integer = 0
        If dsnewbankinfo IsNot Nothing Then
            If dsnewbankinfo.Tables(ElementMaster.TableName) IsNot Nothing Then
                Dim dr() As DataRow = dsnewbankinfo.Tables(ElementMaster.TableName).Select(ElementMaster.Elementaddress & "='" & Replace(str, "'", "''") & "'")
                If dr.Length > 0 Then
                    code = CInt(CompressW23ACUtil.numDbexp(dr(0).Item(ElementMaster.ElementMasId)))

                End If
            End If
        End If
        Return code
    End Function
    ''' <summary>
    ''' Loads the company's director list into dsnewdirtable. The DirectorMaster instance is only
    ''' needed for this call and is released right after it.
    ''' </summary>
    Private Sub Getdirdata()

        objdirector = New DirectorMaster
        dsnewdirtable = objdirector.GetDirectorList(Me._LocalTmpCompId)
        objdirector = Nothing
    End Sub

#End Region
    ''' <summary>
    ''' Imports auditors in two passes. The first pass queues every auditor and their category
    ''' values, and Insert stores them. Getaudidata then reloads the stored auditors, so the second
    ''' pass can find each one's master id by first name and attach the SRN from the same node. The
    ''' reload must come after the insert, or new auditors would not be found.
    ''' </summary>
    Private Sub InsertAudit()

        ' Only the first AuditorDetails element is read, and each of its child nodes describes one
        ' auditor.
        Dim nodelist As XmlNodeList = xmlnew.GetElementsByTagName(TransElements.AuditorDetails)
        If nodelist.Count > 0 Then
            If nodelist(0).ChildNodes.Count > 0 Then
                objerr = BrasatiaException.BrasatiaException.getNewObject
                ' One AuditorMaster instance accumulates all auditors and categories across the
                ' loop and is saved once by Insert after the loop.
                Dim audmst As Object = New AuditorMaster
                For Each xNode As XmlNode In nodelist(0).ChildNodes
                    If Not xNode.Item(OperationResultElements.FirstName) Is Nothing Then audmst.Data_Auditor.FirstName = CompressW23ACUtil.stringDbexp(xNode.Item(OperationResultElements.FirstName).InnerText)
                    If Not xNode.Item(OperationResultElements.FirstName) Is Nothing Then audmst.Data_Auditor.AudFirstName = CompressW23ACUtil.stringDbexp(xNode.Item(OperationResultElements.FirstName).InnerText)
                    If Not xNode.Item(OperationResultElements.FirmClassification) Is Nothing Then
                        ' The PAN is read only when the classification text is exactly "CIN
                        ' Company". The type id is set to 1 in both branches.
                        If CompressW23ACUtil.stringDbexp(xNode.Item(OperationResultElements.FirmClassification).InnerText) = "CIN Company" Then
                            audmst.Data_Auditor.AuditTypeId = 1
                            If Not xNode.Item(OperationResultElements.AuditorPanNumber) Is Nothing Then
                                audmst.Data_Auditor.AuditPan = CompressW23ACUtil.stringDbexp(xNode.Item(OperationResultElements.AuditorPanNumber).InnerText)
                            End If
                        Else
                            audmst.Data_Auditor.AuditTypeId = 1
                        End If
                    End If
                    If Not xNode.Item(OperationResultElements.AuditorAddress) Is Nothing Then audmst.Data_Auditor.Address = CompressW23ACUtil.stringDbexp(xNode.Item(OperationResultElements.AuditorAddress).InnerText)
                    If Not xNode.Item(OperationResultElements.AuditorFirmRegistrationNo) Is Nothing Then audmst.Data_Auditor.FirmRegNo = CompressW23ACUtil.stringDbexp(xNode.Item(OperationResultElements.AuditorFirmRegistrationNo).InnerText)
                    ' Queues the auditor fields set above before the category values of the same
                    ' node are filled in.
                    audmst.AuditorDataaud()

                    If Not xNode.Item(ElementsInBSE.OtherDetails_Category1ResultOption1Option2Option3_Element7) Is Nothing Then audmst.Data_Category.CategoryId8 = CompressW23ACUtil.stringDbexp(xNode.Item(ElementsInBSE.OtherDetails_Category1ResultOption1Option2Option3_Element7).InnerText)
                    If Not xNode.Item(ElementsInBSE.OtherDetails_UINNumber_Element52) Is Nothing Then audmst.Data_Category.CategoryId = CompressW23ACUtil.stringDbexp(xNode.Item(ElementsInBSE.OtherDetails_UINNumber_Element52).InnerText)
                    If Not xNode.Item(ElementsInBSE.OtherDetails_Category2Result_Element8) Is Nothing Then audmst.Data_Category.CategoryId10 = CompressW23ACUtil.stringDbexp(xNode.Item(ElementsInBSE.OtherDetails_Category2Result_Element8).InnerText)
                    If Not xNode.Item(ElementsInBSE.OtherDetails_Category3Result_Element9) Is Nothing Then audmst.Data_Category.CategoryId9 = CompressW23ACUtil.stringDbexp(xNode.Item(ElementsInBSE.OtherDetails_Category3Result_Element9).InnerText)
                    ' The same category values are queued twice, once under category type 1 and
                    ' once under type 2.
                    audmst.Data_Category.CategoryTypeId = 1
                    audmst.AddCategory()
                    audmst.Data_Category.CategoryTypeId = 2
                    audmst.AddCategory()
                Next
                audmst.Insert(objerr, _LocalTmpCompId)
                objaoc4 = Nothing
                ' Reloads the auditor table so the rows just inserted, with their generated ids,
                ' can be matched in the next loop.
                Getaudidata()
                aa = New GeneralInfo_BLL

                ' Second pass over the same nodes: it links each auditor's SRN and financial year
                ' to the stored auditor row.
                For Each xNode As XmlNode In nodelist(0).ChildNodes
                    Dim k As Integer = 0
                    If Not xNode.Item(OperationResultElements.FirstName) Is Nothing Then
                        ' Apostrophes are doubled so the name can sit inside the quoted
                        ' DataTable.Select filter. For example, O'Neil becomes O''Neil. Every
                        ' stored auditor with that first name matches.
                        Dim booArultdata As DataRow() = dsnewauditable.Tables(AuditorMaster.TableName).[Select](AuditorMaster.AudFirstname & "='" & Replace(xNode.Item(OperationResultElements.FirstName).InnerText, "'", "''") & "'")
                        ' Each matching row overwrites the same data_AudSRN fields, so AddAudSRN
                        ' after the loop queues the values of the last match only. When nothing
                        ' matches, nothing is queued for the node.
                        For k = 0 To booArultdata.Length - 1
                            Dim rcpRDatarow As DataRow = booArultdata(k)
                            aa.data_AudSRN.AuditorMasId = CInt(CompressW23ACUtil.numDbexp(rcpRDatarow.Item(ElementMaster.ElementMasId).ToString()))
                            If Not xNode.Item(TransElements.SRNnumber) Is Nothing Then aa.data_AudSRN.SRN = CStr(CompressW23ACUtil.stringDbexp(xNode.Item(TransElements.SRNnumber).InnerText))
                            aa.data_AudSRN.FlagN1 = fy
                        Next
                        If booArultdata.Length > 0 Then aa.AddAudSRN()
                    End If
                Next
                ' Saves all queued SRN links for the company in one call.
                Dim Status As Boolean = aa.Insert(_LocalTmpCompId, objerr)
                aa = Nothing

            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the auditors stored for the company into dsnewauditable. InsertAudit reads this table
    ''' to map first names to master ids.
    ''' </summary>
    Private Sub Getaudidata()
        objauditor = New AuditorMaster
        dsnewauditable = objauditor.GetAuditordata(_LocalTmpCompId)
        objdirector = Nothing
    End Sub
    ''' <summary>
    ''' Builds the general info rows for the report in a fixed order. Each row is set up through
    ''' Data_GeneralInfo (Data, Fyear, Elementname, FlagC1) and then queued by AddGeneralInfo. The
    ''' rows cover audit status flags, dividends, auditor and board report remarks, the equity
    ''' comment, and the review date. The queued rows are saved by Insert calls partway through and
    ''' at the end.
    ''' </summary>
    Private Sub Insertfinancialdata()
        aa = New GeneralInfo_BLL
        objerr = BrasatiaException.BrasatiaException.getNewObject
        ' The Heading_Audited answer sets the Result row. The same check below also decides
        ' whether any dividend information is imported at all.
        If getvalfbse(OperationResultElements.Heading_Audited).ToLower = GenConst.Yes Then
            aa.Data_GeneralInfo.Data = CStr(GeneralInformationXBRL.Result_Audited)
        Else
            aa.Data_GeneralInfo.Data = CStr(GeneralInformationXBRL.Result_UnAudited)
        End If

        aa.Data_GeneralInfo.Fyear = fy
        aa.Data_GeneralInfo.Elementname = GeneralInformationXBRL.Result
        aa.Data_GeneralInfo.FlagC1 = GeneralInformationXBRL.EntryTran
        aa.AddGeneralInfo()

        Dim nodelist As XmlNodeList
        If getvalfbse(OperationResultElements.Heading_Audited).ToLower = GenConst.Yes Then
            ' Dividends are imported only for audited results. Each child of the first
            ' DividendInformation element yields two rows: current year declared and previous year
            ' declared.
            nodelist = xmlnew.GetElementsByTagName(TransElements.DividendInformation)
            If nodelist.Count > 0 Then
                If nodelist(0).ChildNodes.Count > 0 Then
                    objerr = BrasatiaException.BrasatiaException.getNewObject
                    Dim i As Integer = 0
                    For Each xNode As XmlNode In nodelist(0).ChildNodes
                        If Not xNode.Item(TransElements.CurrentYearDeclaredDividend) Is Nothing Then
                            ' The value comes from getvalfbse for the element name, not from
                            ' xNode's own child text. xNode is only used to test that the element
                            ' is present.
                            aa.Data_GeneralInfo.Data = getvalfbse(TransElements.CurrentYearDeclaredDividend)
                        End If


                        aa.Data_GeneralInfo.Fyear = fy
                        aa.Data_GeneralInfo.Elementname = GeneralInformationXBRL.CurrentFinDeclaredDividend
                        aa.Data_GeneralInfo.FlagC1 = GeneralInformationXBRL.EntryTran
                        aa.AddGeneralInfo()


                        If Not xNode.Item(TransElements.PreviousYearDeclareDividend) Is Nothing Then
                            aa.Data_GeneralInfo.Data = getvalfbse(TransElements.PreviousYearDeclareDividend)
                        End If
                        aa.Data_GeneralInfo.Fyear = fy
                        aa.Data_GeneralInfo.Elementname = GeneralInformationXBRL.PreviousFinDeclaredDividend
                        aa.Data_GeneralInfo.FlagC1 = GeneralInformationXBRL.EntryTran
                        aa.AddGeneralInfo()

                    Next

                End If
            End If
        End If

        ' Heading_Audited3, Heading_Audited4 and Heading_Audited5 each decide the audited or
        ' unaudited flag of their own row. When the answer is not "yes", the row is stored as
        ' unaudited.
        If getvalfbse(OperationResultElements.Heading_Audited3).ToLower = GenConst.Yes Then
            aa.Data_GeneralInfo.Data = CStr(GeneralInformationXBRL.Result_Audited)
        Else
            aa.Data_GeneralInfo.Data = CStr(GeneralInformationXBRL.Result_UnAudited)
        End If

        aa.Data_GeneralInfo.Fyear = fy
        aa.Data_GeneralInfo.Elementname = GeneralInformationXBRL.YearFRQcoverByReport
        aa.Data_GeneralInfo.FlagC1 = GeneralInformationXBRL.EntryTran
        aa.AddGeneralInfo()
        ' Each child of the first ActuarialInfo element supplies the auditor qualification and
        ' board report remarks for one audit report row.
        nodelist = xmlnew.GetElementsByTagName(TransElements.ActuarialInfo)
        If nodelist.Count > 0 Then
            If nodelist(0).ChildNodes.Count > 0 Then
                objerr = BrasatiaException.BrasatiaException.getNewObject
                For Each row As XmlNode In nodelist(0).ChildNodes
                    If Not row.Item(TransElements.Auditornamequalifi) Is Nothing Then
                        aa.data_audreport.Auditorquali = CStr(CompressW23ACUtil.stringDbexp(row.Item(TransElements.Auditornamequalifi).InnerText))
                    End If
                    If Not row.Item(TransElements.BoardDirecorReport) Is Nothing Then
                        aa.data_audreport.dirbordreport = CStr(CompressW23ACUtil.stringDbexp(row.Item(TransElements.BoardDirecorReport).InnerText))
                    End If


                    aa.data_audreport.Fyear = fy
                    aa.Audreport()
                Next
                ' When this branch runs, Insert saves the report rows together with the general
                ' info rows queued so far. The object is then dropped, and a fresh one is created
                ' below for the remaining rows.
                Dim blstatus As Boolean = aa.Insert(_LocalTmpCompId, objerr)
                aa = Nothing
            End If
        End If
        If aa IsNot Nothing Then aa.Insert(_LocalTmpCompId, objerr)
        aa = New GeneralInfo_BLL
        If getvalfbse(OperationResultElements.Heading_Audited4).ToLower = GenConst.Yes Then
            aa.Data_GeneralInfo.Data = CStr(GeneralInformationXBRL.Result_Audited)
        Else
            aa.Data_GeneralInfo.Data = CStr(GeneralInformationXBRL.Result_UnAudited)
        End If

        aa.Data_GeneralInfo.Fyear = fy
        aa.Data_GeneralInfo.Elementname = GeneralInformationXBRL.YearFRQofreferredShare
        aa.Data_GeneralInfo.FlagC1 = GeneralInformationXBRL.EntryTran
        aa.AddGeneralInfo()
        If getvalfbse(OperationResultElements.Heading_Audited5).ToLower = GenConst.Yes Then
            aa.Data_GeneralInfo.Data = CStr(GeneralInformationXBRL.Result_Audited)
        Else
            aa.Data_GeneralInfo.Data = CStr(GeneralInformationXBRL.Result_UnAudited)
        End If
        aa.Data_GeneralInfo.Fyear = fy
        aa.Data_GeneralInfo.Elementname = GeneralInformationXBRL.YearFRQofequityShare
        aa.Data_GeneralInfo.FlagC1 = GeneralInformationXBRL.EntryTran
        aa.AddGeneralInfo()

        aa.Data_GeneralInfo.Data = getvalfbse(TransElements.EquityCommentIn)
        aa.Data_GeneralInfo.Fyear = fy
        aa.Data_GeneralInfo.Elementname = GeneralInformationXBRL.CONEquityCommentIn
        aa.Data_GeneralInfo.FlagC1 = GeneralInformationXBRL.EntryTran
        aa.AddGeneralInfo()


        ' The review date is converted only when getvalfbse returns a non-empty string. CDate
        ' parses it using the current culture and throws if the text is not a date. DateToNumber
        ' turns it into the numeric form stored in Data.
        If Not getvalfbse(TransElements.DateOfDirectorSignatureViAnnuOrDigiSig) = "" Then
            aa.Data_GeneralInfo.Data = CStr(WebControlCS.UtilHelper.DateToNumber(CDate(getvalfbse(TransElements.DateOfDirectorSignatureViAnnuOrDigiSig))))
        End If
        aa.Data_GeneralInfo.Fyear = fy
        aa.Data_GeneralInfo.Elementname = GeneralInformationXBRL.DateOfreview
        aa.Data_GeneralInfo.FlagC1 = GeneralInformationXBRL.EntryTran
        aa.AddGeneralInfo()

        ' The equity comment is stored a second time under CONEquityCommentIn1, this time as an
        ' element id: a period name is mapped first, and any other text is looked up as an
        ' address, giving "0" when nothing matches.
        aa.Data_GeneralInfo.Data = getvalfbseprofitlossq(getvalfbse(TransElements.EquityCommentIn))
        aa.Data_GeneralInfo.Fyear = fy
        aa.Data_GeneralInfo.Elementname = GeneralInformationXBRL.CONEquityCommentIn1
        aa.Data_GeneralInfo.FlagC1 = GeneralInformationXBRL.EntryTran
        aa.AddGeneralInfo()
        ' Saves every row queued since the fresh GeneralInfo_BLL was created: the two share flags,
        ' the equity comment, the review date and the mapped comment.
        Dim blinsert As Boolean = aa.Insert(_LocalTmpCompId, objerr)
        aa = Nothing

    End Sub

End Class
