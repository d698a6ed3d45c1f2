Imports WebControlCS.UtilHelper
Imports BrasatiaException.BrasatiaException
Imports W23ACBLL
Imports W23ACBLL.CompanyMaster
Imports W23ACBLL.FinancialTag_BLL
Imports W23ACBLL.XMLdata_BLL
Imports W23ACBLL.GeneralInfo_BLL
Imports W23ACBLL.XmlStructureMas_BLL
Imports W23ACEntity
Imports W23ACEntity.FinancialTag
Imports S33301Rtf.RTFUtilProx
Imports System.Reflection.Assembly
Imports System.Resources.ResourceManager
Imports System.Globalization.CultureInfo
Imports System.Xml

Partial Public Class ImportNewPdf
    ''' <summary>
    ''' Company details loaded by GetStoredData; each call replaces the previous dataset.
    ''' </summary>
    Private dt_CompName As DataSet
    Private dt_DirName As DataSet
    ''' <summary>
    ''' Financial tag rows for YYear and _LocalTmpCompId, filled by GetData and searched by
    ''' GetTagDataRecordId.
    ''' </summary>
    Private dt_ComTagdata As DataSet
    ''' <summary>
    ''' Financial year passed to every loader here (GetData, GetPresentationData, GetROCData), so it
    ''' must be set before any of them run.
    ''' </summary>
    Private YYear As Integer
    Private dt_PresentationElementsaoc4 As DataSet
    ''' <summary>
    ''' The imported form; every tag lookup reads it, so it must be loaded before Serach_CompName or
    ''' UpdateBalanceSheetAOC4 is called.
    ''' </summary>
    Private xmlDoc As XmlDocument
    ''' <summary>
    ''' Error holder handed to Insert calls; it is recreated before each batch so a failure message
    ''' reflects only that batch.
    ''' </summary>
    Private Webtelexp As BrasatiaException.BrasatiaException
    Private cmobj As W23ACBLL.CompanyMaster
    Private dt_FinanaclPresentData_XML As DataSet
    Private dt_FinanaclPresentData_RDLC As DataSet
    ''' <summary>
    ''' Set by GetPeriodType; keeps its earlier value when no period row matches.
    ''' </summary>
    Private PeriodType As Integer
    Private obj_GenInfo_BLL As GeneralInfo_BLL
    ''' <summary>
    ''' ROC lookup table loaded by GetROCData and searched by GetROCData_Form18.
    ''' </summary>
    Private dt_ROC As DataSet
    Private obj_XmlStrMas_BLL As XmlStructureMas_BLL
    ''' <summary>
    ''' Returns the primary keys of all tag rows whose element name and year match. It returns an
    ''' empty list when no data has been loaded, the table is absent or nothing matches.
    ''' </summary>
    Public Function GetTagDataRecordId(ByVal elementname As String, ByVal YYear As Integer, ByVal prvYearIndicator As Integer) As ArrayList
        Dim _Return As New ArrayList
        If dt_ComTagdata IsNot Nothing Then
            If dt_ComTagdata.Tables(StrTableFinancialTag) IsNot Nothing Then
                ' The name is uppercased and trimmed, and single quotes are doubled because Select
                ' treats a quote as the end of a string literal; for example " ab'c " becomes
                ' 'AB''C'.
                Dim filterstr As String = StrFinancialTag_ElementName & "='" & Replace(UCase(elementname).Trim, "'", "''") & "'" & " AND " & StrFinancialTag_YYear & "=" & YYear
                Dim dr As DataRow
                Dim drr() As DataRow
                drr = dt_ComTagdata.Tables(StrTableFinancialTag).Select(filterstr)
                For Each dr In drr
                    _Return.Add(dr(StrPK))
                Next
            End If
        End If
        Return _Return
    End Function
    ''' <summary>
    ''' Loads the XML presentation data, the report data and the presentation elements for YYear,
    ''' then derives PeriodType and finally loads the company and designation lists.
    ''' </summary>
    Private Sub GetPresentationData()
        Dim obj As W23ACBLL.CompanyMaster
        obj = New W23ACBLL.CompanyMaster
        dt_FinanaclPresentData_XML = obj.GetData_GenerateXml_FormAOCNew(YYear)
        obj = Nothing

        Dim obj_XMLdata As XMLdata_BLL
        obj_XMLdata = New XMLdata_BLL
        dt_FinanaclPresentData_RDLC = obj_XMLdata.GetData_FormAOC4_Gen(YYear, PeriodType)
        obj_XMLdata = Nothing

        Dim obj_Pres As Presentation_BLL
        obj_Pres = New Presentation_BLL
        dt_PresentationElementsaoc4 = obj_Pres.GetdataPresentationAOC4(Type_Natureofreport, PeriodType)
        obj_Pres = Nothing

        ' Runs after the two PeriodType-based loads above, so those loads used the PeriodType
        ' value held before this call.
        GetPeriodType()

        Serach_DirName()
    End Sub
    ''' <summary>
    ''' Reads the type of the first period row and sets PeriodType from the first branch that
    ''' matches. Twice wins when the first row is current or the second is previous. With no match,
    ''' or no rows, PeriodType is left unchanged.
    ''' </summary>
    Private Sub GetPeriodType()
        If dt_FinanaclPresentData_RDLC IsNot Nothing Then
            If dt_FinanaclPresentData_RDLC.Tables(StrTablePeriod) IsNot Nothing Then
                If dt_FinanaclPresentData_RDLC.Tables(StrTablePeriod).Rows.Count > 0 Then
                    If CheckForEqual(dt_FinanaclPresentData_RDLC.Tables(StrTablePeriod).Rows(0).Item(StrTablePeriodFieldType), Ktag_Current, CaseSensitive) OrElse (dt_FinanaclPresentData_RDLC.Tables(StrTablePeriod).Rows.Count > 1 AndAlso CheckForEqual(dt_FinanaclPresentData_RDLC.Tables(StrTablePeriod).Rows(1).Item(StrTablePeriodFieldType), Ktag_Previous, CaseSensitive)) Then
                        PeriodType = Twice
                    ElseIf CheckForEqual(dt_FinanaclPresentData_RDLC.Tables(StrTablePeriod).Rows(0).Item(StrTablePeriodFieldType), Ktag_All, CaseSensitive) Then
                        PeriodType = ktag_allThisYear
                    ElseIf CheckForEqual(dt_FinanaclPresentData_RDLC.Tables(StrTablePeriod).Rows(0).Item(StrTablePeriodFieldType), KTag_Quarter1, CaseSensitive) Then
                        PeriodType = KTag_Quarter1
                    ElseIf CheckForEqual(dt_FinanaclPresentData_RDLC.Tables(StrTablePeriod).Rows(0).Item(StrTablePeriodFieldType), KTag_Quarter2, CaseSensitive) Then
                        PeriodType = KTag_Quarter2
                    ElseIf CheckForEqual(dt_FinanaclPresentData_RDLC.Tables(StrTablePeriod).Rows(0).Item(StrTablePeriodFieldType), KTag_Quarter3, CaseSensitive) Then
                        PeriodType = KTag_Quarter3
                    ElseIf CheckForEqual(dt_FinanaclPresentData_RDLC.Tables(StrTablePeriod).Rows(0).Item(StrTablePeriodFieldType), KTag_Quarter4, CaseSensitive) Then
                        PeriodType = KTag_Quarter4
                    ElseIf CheckForEqual(dt_FinanaclPresentData_RDLC.Tables(StrTablePeriod).Rows(0).Item(StrTablePeriodFieldType), KTag_HalfYear1, CaseSensitive) Then
                        PeriodType = KTag_HalfYear1
                    ElseIf CheckForEqual(dt_FinanaclPresentData_RDLC.Tables(StrTablePeriod).Rows(0).Item(StrTablePeriodFieldType), KTag_HalfYear2, CaseSensitive) Then
                        PeriodType = KTag_HalfYear2
                    End If
                End If
            End If
        End If
    End Sub
    'Sep2012 Chages
    Private Sub Serach_DirName()
        GetStoredData()
        GetCompNameDirName()
    End Sub
    Private Sub GetStoredData()
        Dim obj_Comp As W23ACBLL.CompanyMaster
        obj_Comp = New W23ACBLL.CompanyMaster
        dt_CompName = obj_Comp.GetDataCompanyDetails
        obj_Comp = Nothing
    End Sub
    Private Sub GetCompNameDirName()
        Dim obj_Desig As W23ACBLL.DesignationMaster
        obj_Desig = New W23ACBLL.DesignationMaster
        dt_DirName = obj_Desig.GetDesigList
        obj_Desig = Nothing
    End Sub
    ''' <summary>
    ''' Must run before GetTagDataRecordId; without it that method returns an empty list, or results
    ''' for an earlier year or company.
    ''' </summary>
    Private Sub GetData()
        Dim obj_fintag As FinancialTag_BLL
        obj_fintag = New FinancialTag_BLL
        dt_ComTagdata = obj_fintag.GetData(YYear, _LocalTmpCompId)
        obj_fintag = Nothing
    End Sub
    ''' <summary>
    ''' Creates a company from the form's CIN, but only when the prefill lookup returns the same
    ''' CIN. Returns True only if the final Insert succeeds. If the form has no CIN it returns False
    ''' and leaves MessageReturn untouched; on a CIN mismatch it sets MessageReturn to StrMsg5860. A
    ''' database failure shows the error text in a message box.
    ''' </summary>
    Private Function Serach_CompName(ByRef MessageReturn As String) As Boolean
        Dim BolComp As Boolean = False
        Webtelexp = BrasatiaException.BrasatiaException.getNewObject
        cmobj = New W23ACBLL.CompanyMaster
        ' dt_ROC must be loaded here because GetROCData_Form18 reads it further down.
        GetROCData()
        Dim tmpcmpflag As Boolean = False
        If GetXMLTagValueAOC4(KTAG_CompanyCIN).Trim.Length > 0 Then
            Dim _PopUpData As New CompanyPrefill()
            Dim objwmdclass As Cls_ComPrefil
            cmobj.Data_CompanyMaster.CompanyCIN = GetXMLTagValueAOC4(KTAG_CompanyCIN).Trim.ToUpper
            objwmdclass = _PopUpData.GetComDetails(cmobj.Data_CompanyMaster.CompanyCIN)
            ' The form's CIN is uppercased, but the prefill CIN is compared exactly as returned,
            ' so a prefill value that differs only in case counts as a mismatch.
            If cmobj.Data_CompanyMaster.CompanyCIN.ToUpper = objwmdclass.CIN Then

                _LocalTmpCompId = 0
                ' A fresh CompanyMaster discards the CIN set above, which is why CompanyCIN is
                ' assigned again from the prefill data below.
                cmobj = New W23ACBLL.CompanyMaster
                Webtelexp = BrasatiaException.BrasatiaException.getNewObject
                cmobj.Data_CompanyList.DisplayName = objwmdclass.Company_Name
                cmobj.Data_CompanyList.CompanyName = objwmdclass.Company_Name
                ' Each Data_ section is filled before its matching Add call, and everything staged
                ' is written together by Insert further down.
                cmobj.AddCompanyList()
                cmobj.Data_Login.LoginName = ""
                cmobj.Data_Login.LoginPassword = ""
                cmobj.AddLogin()
                cmobj.Data_CompanyMaster.FlagN9 = 1

                cmobj.Data_CompanyMaster.CompanyCIN = objwmdclass.CIN
                cmobj.Data_CompanyMaster.FlagC1 = GetXMLTagValueAOC4(KTagCheckRule4)
                cmobj.Data_CompanyMaster.FlagN1 = FindBitNew(GetXMLTagValueAOC4(KTagCheckRule15))


                '15 June Changes
                cmobj.Data_CompanyMaster.Auth_capital = Val(objwmdclass.Authorised_Capital)
                ' Val reads only leading numeric characters, so "1,000" gives 1 and non-numeric
                ' text gives 0; Auth_capital above is parsed the same way.
                cmobj.Data_CompanyMaster.NoOfMembr = Val(objwmdclass.Number_of_Members)
                cmobj.Data_CompanyMaster.TypeOfcomppany = "Unlimited"
                ' Any class other than the public and private constants, including an empty one,
                ' falls to the government-company value.
                If objwmdclass.Class_of_Company.ToString = Str_Class_of_Company_Public Then
                    cmobj.Data_CompanyMaster.FlagC9 = Str_Class_of_Company_Public_Value
                ElseIf objwmdclass.Class_of_Company.ToString = Str_Class_of_Company_Private Then
                    cmobj.Data_CompanyMaster.FlagC9 = Str_Class_of_Company_Private_Value
                Else
                    cmobj.Data_CompanyMaster.FlagC9 = Str_Class_of_Company_Private_GovtCompany_Value
                End If

                ' This test is exact and untrimmed, unlike the trimmed, lowercased comparisons
                ' below; a match gives 1 and anything else gives 2.
                If objwmdclass.Company_SubCategory = Str_Class_of_Company_SubCategory_Subsidiary Then
                    cmobj.Data_CompanyMaster.TypeOfComp = 1
                Else
                    cmobj.Data_CompanyMaster.TypeOfComp = 2
                End If

                ' The category is trimmed and lowercased, and any of the three government
                ' categories also sets FlagN12 to 1. Other categories leave Statepurofcomp and
                ' FlagN12 unassigned.
                If objwmdclass.Company_Category.Trim.ToLower = Str_Company_Category_StateGovtCompany.ToLower Then
                    cmobj.Data_CompanyMaster.Statepurofcomp = Str_Company_Category_StateGovtCompany_value
                    cmobj.Data_CompanyMaster.FlagN12 = 1
                ElseIf objwmdclass.Company_Category.Trim.ToLower = Str_Company_Category_CenteralGovtCompany.ToLower Then
                    cmobj.Data_CompanyMaster.Statepurofcomp = Str_Company_Category_CenteralGovtCompany_Value
                    cmobj.Data_CompanyMaster.FlagN12 = 1
                ElseIf objwmdclass.Company_Category.Trim.ToLower = Str_Company_Category_OtherGovtCompany.ToLower Then
                    cmobj.Data_CompanyMaster.Statepurofcomp = Str_Company_Category_OtherGovtCompany_value
                    cmobj.Data_CompanyMaster.FlagN12 = 1
                End If
                ' The first matching subcategory wins; an unmatched one leaves Subcatofcomp
                ' unassigned.
                If objwmdclass.Company_SubCategory.Trim.ToLower = Str_Indian_Non_Government_Company.ToLower Then
                    cmobj.Data_CompanyMaster.Subcatofcomp = Str_Indian_Non_Government_Company_value
                ElseIf objwmdclass.Company_SubCategory.Trim.ToLower = Str_Guarantee_Comp_Grtd_by_Shares.ToLower Then
                    cmobj.Data_CompanyMaster.Subcatofcomp = Str_Guarantee_Comp_Grtd_by_Shares_value
                ElseIf objwmdclass.Company_SubCategory.Trim.ToLower = Str_Company_SubCategory_Subsidiary.ToLower Then
                    cmobj.Data_CompanyMaster.Subcatofcomp = Str_Guarantee_Comp_Grtd_by_Shares_Unimited_Value
                ElseIf objwmdclass.Company_SubCategory.Trim.ToLower = Kcompty_0.ToLower Then
                    cmobj.Data_CompanyMaster.Subcatofcomp = Kcompty_01value
                ElseIf objwmdclass.Company_SubCategory.Trim.ToLower = Kcompty_1_1.ToLower Then
                    cmobj.Data_CompanyMaster.Subcatofcomp = Kcompty_11
                End If

                ' Maps the trimmed ROC code through dt_ROC; an unknown code stores an empty
                ' string.
                cmobj.Data_CompanyMaster.FlagC8 = GetROCData_Form18(objwmdclass.ROCCode.Trim)
                cmobj.Data_CompanyMaster.FlagN2 = 1
                ' Only years after 1900 are converted, and any exception is swallowed, so a bad
                ' incorporation date just leaves FlagN15 unset.
                Try
                    If objwmdclass.Date_of_Incorporation.Year > 1900 Then
                        cmobj.Data_CompanyMaster.FlagN15 = Convert.ToDouble(DateToNumber(objwmdclass.Date_of_Incorporation))
                    End If
                Catch ex As Exception

                End Try
                Dim totaldirec As Integer
                ' The comma-stripping reader lets Val parse grouped numbers, for example "1,200"
                ' gives 1200. A missing tag gives 0, which sets FlagN5 to 2.
                totaldirec = Val(GetXMLTagValueAld(Kno_of_directors))
                If totaldirec > 0 Then
                    cmobj.Data_CompanyMaster.FlagN5 = 1
                Else
                    cmobj.Data_CompanyMaster.FlagN5 = 2
                End If
                cmobj.Data_CompanyMaster.SubsdiaryTotNo = totaldirec
                cmobj.AddCompanyMaster()
                cmobj.Data_AddressReg.Line1 = objwmdclass.AddLine1.Trim
                cmobj.Data_AddressReg.Line2 = objwmdclass.AddLine2.Trim
                cmobj.Data_AddressReg.City = objwmdclass.CIty.Trim
                cmobj.Data_AddressReg.Pin = objwmdclass.PinCode.Trim
                cmobj.Data_AddressReg.email = GetXMLTagValueAOC4(KTAG_Email_ID)
                Dim statenew As Integer = 0
                Dim NewCountry As Integer = 0
                '17 Jan 2012
                statenew = FindBit(objwmdclass.State)
                NewCountry = FindBitCountry(objwmdclass.Country)
                ' For country 1 the resolved state id is stored; for any other country the state
                ' becomes Kother_22 and the state text goes into StateDetail.
                If NewCountry = 1 Then
                    cmobj.Data_AddressReg.StateId = statenew
                    cmobj.Data_AddressReg.CountryID = NewCountry
                Else
                    cmobj.Data_AddressReg.StateId = Kother_22
                    cmobj.Data_AddressReg.StateDetail = GetStateDetail(objwmdclass.State)
                    cmobj.Data_AddressReg.CountryID = NewCountry
                End If
                cmobj.AddRegisterofficeAdd()
                ' The corporate address gets only the email; no other fields are set before it is
                ' staged.
                cmobj.Data_Addresscorp.email = GetXMLTagValueAOC4(KTAG_Email_ID)
                cmobj.AddCorporateofficeAdd()
                ' A single Insert writes the staged list entry, login, master record and both
                ' addresses; on failure BolComp stays False.
                If cmobj.Insert(Webtelexp, _LocalTmpCompId) Then
                    BolComp = True
                Else
                    Dim result As DialogResult = MessageBox.Show(Webtelexp.DatabaseError.ToString(), StrMessageBoxCaption, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                End If
                cmobj = Nothing
            Else
                MessageReturn = StrMsg5860
            End If
        End If
        Return BolComp
    End Function
    ''' <summary>
    ''' Loads the ROC table for YYear.
    ''' </summary>
    Private Sub GetROCData()
        obj_XmlStrMas_BLL = New XmlStructureMas_BLL
        dt_ROC = obj_XmlStrMas_BLL.GetData_Form18_Roc(YYear)
        obj_XmlStrMas_BLL = Nothing
    End Sub
    ''' <summary>
    ''' Returns the entity column of the first row whose code equals the input exactly, or an empty
    ''' string when the dataset or table is missing or nothing matches.
    ''' </summary>
    Private Function GetROCData_Form18(ByVal _Roc_Code_Form18 As String) As String
        Dim ret As String = ""
        If dt_ROC IsNot Nothing Then

            If dt_ROC.Tables(StrTable_Entity_Form18_AOC4) IsNot Nothing Then
                Dim filterstr As String = StrFiled_Code_Form18_AOC4 & "='" & Replace(_Roc_Code_Form18, "'", "''") & "'"
                Dim drr() As DataRow
                drr = dt_ROC.Tables(StrTable_Entity_Form18_AOC4).Select(filterstr)
                If drr.Length > 0 Then
                    ret = CType(drr(0).Item(StrFiled_Entity_Form18_AOC4), String)
                End If
            End If
        End If
        Return ret
    End Function
    ''' <summary>
    ''' GetElementsByTagName searches the whole document, so only the first element with that name
    ''' counts. An absent tag and an empty element both return an empty string.
    ''' </summary>
    Private Function GetXMLTagValueAOC4(ByVal ColumnName As String) As String
        Dim ret As String = ""
        Dim nodeImpoSubsid As XmlNodeList = xmlDoc.GetElementsByTagName(ColumnName)
        If nodeImpoSubsid.Count > 0 Then
            ret = nodeImpoSubsid.Item(0).InnerText
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Same lookup, with commas removed so the text can be parsed as a number; for example
    ''' "12,34,567" becomes "1234567".
    ''' </summary>
    Private Function GetXMLTagValueAld(ByVal ColumnName As String) As String
        Dim ret As String = ""
        Dim nodeImpoSubsid As XmlNodeList = xmlDoc.GetElementsByTagName(ColumnName)
        If nodeImpoSubsid.Count > 0 Then
            ret = nodeImpoSubsid.Item(0).InnerText.Replace(",", "")
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Stages one general-info record per element row, taking the value from the form tag named in
    ''' the row. All records are then inserted together under _LocalTmpCompId.
    ''' </summary>
    Private Sub UpdateBalanceSheetAOC4()
        If dt_FinanaclPresentData_XML IsNot Nothing Then
            If dt_FinanaclPresentData_XML.Tables(StrTableName_Element) IsNot Nothing Then
                obj_GenInfo_BLL = New GeneralInfo_BLL
                Webtelexp = BrasatiaException.BrasatiaException.getNewObject
                Dim drr() As DataRow
                Dim dr As DataRow
                '3 Aug 2011 only creating genral info table
                drr = dt_FinanaclPresentData_XML.Tables(StrTableName_Element).Select(KTag_Entity_ID)
                For Each dr In drr

                    ' A record is still staged below when the tag is missing or empty; only the
                    ' Data assignment is skipped.
                    If GetXMLTagValueAOC4(dr.Item(StrTableName_Element_AttributeData).ToString) <> "" Then
                        ' For string tags, the trimmed, uppercased value is mapped as follows:
                        ' Kyes_1 gives 1, Kreadmore_2 gives 1, and Kno_0 gives 2 unless the tag
                        ' name equals Nill, in which case it gives 1. Any other value gives 2.
                        If dr.Item(StrTableName_Element_AttributeDataType).ToString = Kstring Then
                            If GetXMLTagValueAOC4(CType(dr.Item(StrTableName_Element_AttributeData), String)).ToUpper.Trim = Kyes_1 Then
                                obj_GenInfo_BLL.Data_GeneralInfo.Data = 1
                            Else
                                If GetXMLTagValueAOC4(CType(dr.Item(StrTableName_Element_AttributeData), String)).ToUpper.Trim = Kno_0 Then
                                    If CType(dr.Item(StrTableName_Element_AttributeData), String) = Nill Then
                                        obj_GenInfo_BLL.Data_GeneralInfo.Data = 1
                                    Else
                                        obj_GenInfo_BLL.Data_GeneralInfo.Data = 2
                                    End If

                                Else
                                    If GetXMLTagValueAOC4(CType(dr.Item(StrTableName_Element_AttributeData), String)).ToUpper.Trim = Kreadmore_2 Then
                                        obj_GenInfo_BLL.Data_GeneralInfo.Data = 1
                                    Else
                                        obj_GenInfo_BLL.Data_GeneralInfo.Data = 2
                                    End If
                                End If
                            End If
                        ElseIf dr.Item(StrTableName_Element_AttributeDataType).ToString = Kdate Then
                            ' CType parses the text as a date using the current culture and throws
                            ' on text it cannot read. The date is then stored in its numeric form.
                            obj_GenInfo_BLL.Data_GeneralInfo.Data = DateToNumber(CType(GetXMLTagValueAOC4(dr.Item(StrTableName_Element_AttributeData).ToString), Date))
                        Else
                            ' Values of any other type are stored as the raw tag text.
                            obj_GenInfo_BLL.Data_GeneralInfo.Data = GetXMLTagValueAOC4(dr.Item(StrTableName_Element_AttributeData).ToString)
                        End If
                    End If
                    ' Year, element name and FlagC1 are set for every row, whether or not Data was
                    ' assigned.
                    obj_GenInfo_BLL.Data_GeneralInfo.Fyear = YYear
                    obj_GenInfo_BLL.Data_GeneralInfo.Elementname = dr.Item(StrTableName_Element_AttributeName).ToString
                    obj_GenInfo_BLL.Data_GeneralInfo.FlagC1 = Kvalue_002
                    obj_GenInfo_BLL.AddGeneralInfo()

                Next

                ' One Insert writes all the staged rows for the company; any database error is
                ' recorded in Webtelexp.
                obj_GenInfo_BLL.Insert(_LocalTmpCompId, Webtelexp)
                obj_GenInfo_BLL = Nothing
            End If
        End If
    End Sub
End Class
