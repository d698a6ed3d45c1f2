Imports System.Xml
Imports W23ACBLL
Imports BrasatiaException
Imports WebControlCS

Imports W23ACCOMMON

Partial Public Class ClsImportXMLFormAoc4
    ''' <summary>
    ''' Dataset that GetTagDataRecordId queries; when it or its EkapapTmpField table is Nothing,
    ''' that method returns an empty list.
    ''' </summary>
    Dim ds_XMLData As DataSet
    ''' <summary>
    ''' Used as the Fyear of every general info entry and as the year passed when loading the Form18
    ''' Roc table, so it must be set before SaveGeneralInfo and CheckLogin run.
    ''' </summary>
    Dim FinancialYear As Integer
    ''' <summary>
    ''' Parsed filing that LoadSubdiaries searches for holding, subsidiary and associate company
    ''' nodes.
    ''' </summary>
    Dim Xmldoc As XmlDocument
    ''' <summary>
    ''' Replaced with a new object before each batch Insert, so every Insert gets its own error
    ''' holder; CheckLogin reads its DatabaseError when the company insert fails.
    ''' </summary>
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    Dim ObjComMaster As W23ACBLL.CompanyMaster
    ''' <summary>
    ''' SaveGeneralInfo reads the LinkMasterAOC4 table from this dataset to map XML tags to element
    ''' names and formats.
    ''' </summary>
    Dim dsXMlLink As DataSet
    Dim blGeneral As W23ACBLL.GeneralInfo_BLL
    ''' <summary>
    ''' Filled by FillForm18XmlDtdDetails and read by GetRocName, so it is empty until CheckLogin
    ''' has loaded it.
    ''' </summary>
    Dim dsXmltag As DataSet
    Dim blXMLStrut As W23ACBLL.XmlStructureMas_BLL

    ''' <summary>
    ''' Collects the RecordId of every EkapapTmpField row whose element name and year match, in the
    ''' order Select returns them.
    ''' </summary>
    Public Function GetTagDataRecordId(ByVal elementname As String, ByVal YYear As Integer, ByVal prvYearIndicator As Integer) As ArrayList
        Dim RecordList As New ArrayList
        If Not ds_XMLData Is Nothing Then
            If Not ds_XMLData.Tables(TblNames.EkapapTmpField) Is Nothing Then
                Dim row As DataRow
                Dim lResult As DataRow()
                ' CheckSingleQuote is applied to the name before it goes inside quotes, and the
                ' year is appended unquoted; for example, "Revenue" and year 2 give a filter
                ' comparing ElementName with 'Revenue' and NCYear with 2.
                lResult = ds_XMLData.Tables(TblNames.EkapapTmpField).Select(FeildNames.ElementName & "='" & CheckSingleQuote(elementname).Trim & "' and " & FeildNames.NCYear & "=" & YYear)
                For Each row In lResult
                    Dim recid As Integer = RecordList.Add(row(FeildNames.RecordId))
                Next
            End If
        End If
        ' The list is empty when the dataset or table is missing or when no row matches.
        GetTagDataRecordId = RecordList
    End Function

    'Save General Info Here
    Private Sub SaveGeneralInfo()

        ' Builds one general info entry per link row and writes them all with a single Insert at
        ' the end.
        If Not dsXMlLink Is Nothing Then
            If Not dsXMlLink.Tables(TblNames.LinkMasterAOC4) Is Nothing Then
                blGeneral = New W23ACBLL.GeneralInfo_BLL
                objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject

                Dim row As DataRow
                Dim lResult As DataRow()
                ' Only link rows whose MenuId is 43 are processed.
                lResult = dsXMlLink.Tables(TblNames.LinkMasterAOC4).Select(FeildNames.MenuId & "=" & "43")
                For Each row In lResult
                    ' When the tag is empty, only the value assignment is skipped; the entry is
                    ' still added below with its year, element name and flag.
                    If GetContentByTagName(row(FeildNames.MenuTagName).ToString) <> "" Then
                        ' ENTITY values are trimmed and upper-cased before comparison, so " yes "
                        ' gives YesVal; any text other than YES, NO or HALFYEAR falls through to
                        ' FullYearVal.
                        If row(FeildNames.DataFormat).ToString = "ENTITY" Then
                            If GetContentByTagName(NullToString(row(FeildNames.MenuTagName))).ToUpper.Trim = "YES" Then
                                blGeneral.Data_GeneralInfo.Data = CStr(W23ACEntity.ConstantData.YesVal)
                            ElseIf GetContentByTagName(NullToString(row(FeildNames.MenuTagName))).ToUpper.Trim = "NO" Then
                                ' NatureOfBusinessCmp is the one tag whose NO answer maps to
                                ' NoDefaultVal rather than NoVal.
                                If NullToString(row(FeildNames.MenuTagName)) = "NatureOfBusinessCmp" Then
                                    blGeneral.Data_GeneralInfo.Data = CStr(GeneralConstantData.NoDefaultVal)
                                Else
                                    blGeneral.Data_GeneralInfo.Data = CStr(W23ACEntity.ConstantData.NoVal)
                                End If
                            ElseIf GetContentByTagName(NullToString(row(FeildNames.MenuTagName))).ToUpper.Trim = "HALFYEAR" Then
                                blGeneral.Data_GeneralInfo.Data = CStr(GeneralConstantData.HalfyearVal)
                            Else
                                blGeneral.Data_GeneralInfo.Data = CStr(GeneralConstantData.FullYearVal)
                            End If
                        ElseIf row(FeildNames.DataFormat).ToString = "Date" Then
                            ' Date values go through CDate and then DateToNumber; text that CDate
                            ' cannot parse raises an exception that this method does not catch.
                            blGeneral.Data_GeneralInfo.Data = CStr(UtilHelper.DateToNumber(CDate(GetContentByTagName(row(FeildNames.MenuTagName).ToString))))
                        Else
                            ' All other formats store the tag text unchanged.
                            blGeneral.Data_GeneralInfo.Data = GetContentByTagName(row(FeildNames.MenuTagName).ToString)
                        End If
                    End If
                    blGeneral.Data_GeneralInfo.Fyear = FinancialYear
                    blGeneral.Data_GeneralInfo.Elementname = row(FeildNames.ElementName).ToString()
                    blGeneral.Data_GeneralInfo.FlagC1 = GeneralConstantData.ConNcYearData 'Main(Non Comparative) Year 
                    ' AddGeneralInfo only queues the current entry; nothing reaches the store
                    ' until Insert.
                    blGeneral.AddGeneralInfo()
                Next

                ' One Insert call writes every queued entry under _LocalTmpCompId.
                Dim GI_Bl As Boolean = blGeneral.Insert(_LocalTmpCompId, objBrasatiaException)
                blGeneral = Nothing
            End If
        End If


    End Sub

    ''' <summary>
    ''' Returns True only when the company insert succeeds. It returns False with strError unchanged
    ''' when the CIN tag is empty or the insert fails, and sets strError when the prefill CIN does
    ''' not match.
    ''' </summary>
    Private Function CheckLogin(ByRef strError As String) As Boolean
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        ObjComMaster = New W23ACBLL.CompanyMaster
        ' Loads the Roc table first because GetRocName, called later in this method, reads it.
        FillForm18XmlDtdDetails()
        Dim McaType As Boolean = False
        If GetContentByTagName(TagNames.CINNumber).Trim.Length > 0 Then
            Dim ComprifillObj As CompanyPrefill
            ComprifillObj = New CompanyPrefill
            ObjComMaster.Data_CompanyMaster.CompanyCIN = GetContentByTagName(TagNames.CINNumber).Trim.ToUpper
            ' Prefill details are looked up with the trimmed, upper-cased CIN from the filing.
            Dim ComPrefillinfo As Cls_ComPrefil = ComprifillObj.GetComDetails(ObjComMaster.Data_CompanyMaster.CompanyCIN)
            ' The upper-cased filing CIN must equal the prefill CIN exactly as the prefill returns
            ' it.
            If ObjComMaster.Data_CompanyMaster.CompanyCIN.ToUpper = ComPrefillinfo.CIN Then
                _LocalTmpCompId = 0
                ' A fresh CompanyMaster is used here, so the CIN set during the lookup is not
                ' carried over; it is set again from the prefill below.
                ObjComMaster = New W23ACBLL.CompanyMaster
                objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
                ObjComMaster.Data_CompanyList.DisplayName = ComPrefillinfo.Company_Name
                ObjComMaster.Data_CompanyList.CompanyName = ComPrefillinfo.Company_Name
                ObjComMaster.AddCompanyList()

                ' The login is added with an empty name and password.
                ObjComMaster.Data_Login.LoginName = ""
                ObjComMaster.Data_Login.LoginPassword = ""
                ObjComMaster.AddLogin()

                ObjComMaster.Data_CompanyMaster.FlagN9 = ConstantData.MCAEnableVal

                ObjComMaster.Data_CompanyMaster.CompanyCIN = ComPrefillinfo.CIN
                ObjComMaster.Data_CompanyMaster.FlagC1 = GetContentByTagName(TagNames.CompanyixbrlId)
                ObjComMaster.Data_CompanyMaster.FlagN1 = ConValToYesNoVal(GetContentByTagName(TagNames.ListedStatus))
                ' Val reads only the leading numeric part, so "500000" gives 500000, "1,000" gives
                ' 1 and non-numeric text gives 0.
                ObjComMaster.Data_CompanyMaster.Auth_capital = CDbl(Val(ComPrefillinfo.Authorised_Capital))
                ObjComMaster.Data_CompanyMaster.NoOfMembr = CInt(Val((ComPrefillinfo.Number_of_Members)))

                ObjComMaster.Data_CompanyMaster.TypeOfcomppany = IndianCompany
                ' A class equal to RegClosedCmp gives compClass1 and RegOpenCmp gives compClass2;
                ' any other value, including empty, gives compClass3.
                If NullToString(ComPrefillinfo.Class_of_Company).ToString = RegClosedCmp Then
                    ObjComMaster.Data_CompanyMaster.FlagC9 = GeneralConstantData.compClass1
                ElseIf NullToString(ComPrefillinfo.Class_of_Company).ToString = RegOpenCmp Then
                    ObjComMaster.Data_CompanyMaster.FlagC9 = GeneralConstantData.compClass2
                Else
                    ObjComMaster.Data_CompanyMaster.FlagC9 = GeneralConstantData.compClass3
                End If

                ' This test is an exact, case-sensitive match: only NonGovtCompanyCat gives
                ' Company, and every other subcategory gives LLP.
                If ComPrefillinfo.Company_SubCategory = NonGovtCompanyCat Then
                    ObjComMaster.Data_CompanyMaster.TypeOfComp = GeneralConstantData.Company
                Else
                    ObjComMaster.Data_CompanyMaster.TypeOfComp = GeneralConstantData.LLP
                End If

                ' Category is trimmed and compared case-insensitively; when none of the three
                ' matches, Statepurofcomp and FlagN12 are not set here.
                If (NullToString(ComPrefillinfo.Company_Category).Trim.ToLower()) = LimitedComCat.ToLower Then
                    ObjComMaster.Data_CompanyMaster.Statepurofcomp = GeneralConstantData.StatePCLtdval
                    ObjComMaster.Data_CompanyMaster.FlagN12 = 12
                ElseIf (NullToString(ComPrefillinfo.Company_Category).Trim.ToLower()) = CompanyLimitedByGuareeComCat.ToLower Then
                    ObjComMaster.Data_CompanyMaster.Statepurofcomp = GeneralConstantData.StatePCLtdbySharesval
                    ObjComMaster.Data_CompanyMaster.FlagN12 = 13
                ElseIf (NullToString(ComPrefillinfo.Company_Category).Trim.ToLower()) = UnlimitedComCat.ToLower Then
                    ObjComMaster.Data_CompanyMaster.Statepurofcomp = GeneralConstantData.StatePCUnLtdval
                    ObjComMaster.Data_CompanyMaster.FlagN12 = 14
                End If

                ' Subcategory is also trimmed and compared case-insensitively; with no match,
                ' Subcatofcomp is left unset.
                If (NullToString(ComPrefillinfo.Company_SubCategory).Trim.ToLower()) = GovtCompanyCat.ToLower Then
                    ObjComMaster.Data_CompanyMaster.Subcatofcomp = GeneralConstantData.SubcatCompval1

                ElseIf (NullToString(ComPrefillinfo.Company_SubCategory).Trim.ToLower()) = Subsidiarycat.ToLower Then
                    ObjComMaster.Data_CompanyMaster.Subcatofcomp = GeneralConstantData.SubcatCompval2

                ElseIf (NullToString(ComPrefillinfo.Company_SubCategory).Trim.ToLower()) = NonGovtCompanyCat.ToLower Then

                    ObjComMaster.Data_CompanyMaster.Subcatofcomp = GeneralConstantData.SubcatCompval3

                ElseIf (NullToString(ComPrefillinfo.Company_SubCategory).Trim.ToLower()) = NonGovtSubsidaiaryCat.ToLower Then

                    ObjComMaster.Data_CompanyMaster.Subcatofcomp = GeneralConstantData.SubcatCompval4

                ElseIf (NullToString(ComPrefillinfo.Company_SubCategory).Trim.ToLower()) = NonGovtAssociateCat.ToLower Then
                    ObjComMaster.Data_CompanyMaster.Subcatofcomp = GeneralConstantData.SubcatCompval5
                End If

                ' The prefill ROC code is matched against DespName in the Roc table; an unknown
                ' code gives an empty string.
                ObjComMaster.Data_CompanyMaster.FlagC8 = GetRocName(ComPrefillinfo.ROCCode.Trim)
                ObjComMaster.Data_CompanyMaster.FlagN2 = 10
                ' CurrentFY is trimmed and lower-cased before comparison; any other year sets
                ' FlagN4 to 1.
                If GetContentByTagName(TagNames.CurrentFY).ToLower.Trim = GeneralConstantData.Fy2019_V Then
                    ObjComMaster.Data_CompanyMaster.FlagN4 = GeneralConstantData.Fy2019_Cal
                Else
                    ObjComMaster.Data_CompanyMaster.FlagN4 = 1
                End If
                ' Incorporation dates in 1900 or earlier are skipped, and any exception while
                ' reading or converting the date is swallowed, leaving FlagN15 unset.
                Try
                    If ComPrefillinfo.Date_of_Incorporation.Year > 1900 Then
                        ObjComMaster.Data_CompanyMaster.FlagN15 = Convert.ToDouble(UtilHelper.DateToNumber(ComPrefillinfo.Date_of_Incorporation))
                    End If
                Catch ex As Exception

                End Try


                ' Non-numeric or empty text gives 0; for example "3" sets FlagN5 to 39 and
                ' SubsdiaryTotNo to 3, while "" sets convalyesNo and 0.
                Dim SubsidaryCount As Integer = CInt(Val(GetContentByTagName(TagNames.NumberOfSubsidariesCmp)))
                If SubsidaryCount > 0 Then
                    ObjComMaster.Data_CompanyMaster.FlagN5 = 39
                Else
                    ObjComMaster.Data_CompanyMaster.FlagN5 = convalyesNo
                End If
                ObjComMaster.Data_CompanyMaster.SubsdiaryTotNo = SubsidaryCount
                ' The master entry is queued only after all its fields are set; the address
                ' entries are queued after it, before the single Insert.
                ObjComMaster.AddCompanyMaster()

                ObjComMaster.Data_AddressReg.Line1 = ComPrefillinfo.AddLine1.Trim
                ObjComMaster.Data_AddressReg.Line2 = ComPrefillinfo.AddLine2.Trim
                ObjComMaster.Data_AddressReg.City = ComPrefillinfo.CIty.Trim
                ObjComMaster.Data_AddressReg.Pin = ComPrefillinfo.PinCode.Trim
                ' The same EmailAddrregOff tag supplies the email for both the registered and
                ' corporate office.
                ObjComMaster.Data_AddressReg.email = GetContentByTagName(TagNames.EmailAddrregOff)
                Dim SeqNo As Integer = 0
                Dim Seqcntry As Integer = 0
                SeqNo = GetStateId(NullToString(ComPrefillinfo.State))
                Seqcntry = CInt(GetCountryID(NullToString(ComPrefillinfo.Country)))
                ' For India the state comes from GetStateId; for any other country a fixed
                ' OutsideIndiaStateId is stored and the state text goes into StateDetail.
                If Seqcntry = IndiaId Then
                    ObjComMaster.Data_AddressReg.StateId = SeqNo
                    ObjComMaster.Data_AddressReg.CountryID = Seqcntry
                Else
                    ObjComMaster.Data_AddressReg.StateId = OutsideIndiaStateId
                    ObjComMaster.Data_AddressReg.StateDetail = GetStateByCode(NullToString(ComPrefillinfo.State))
                    ObjComMaster.Data_AddressReg.CountryID = Seqcntry
                End If
                ObjComMaster.AddRegisterofficeAdd()

                ' The corporate office entry receives only the email address.
                ObjComMaster.Data_Addresscorp.email = GetContentByTagName(TagNames.EmailAddrregOff)
                ObjComMaster.AddCorporateofficeAdd()

                ' One Insert writes the company list, login, master and both addresses; on failure
                ' a message box shows the database error and the function returns its default
                ' False.
                If ObjComMaster.Insert(objBrasatiaException, _LocalTmpCompId) = True Then
                    CheckLogin = True

                Else
                    Dim DlgRes As DialogResult = MessageBox.Show(objBrasatiaException.DatabaseError.ToString(), MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' Released in both the success and failure branches.
                ObjComMaster = Nothing
            Else
                strError = "Company authentication failed,CIN is not found in the database"
                Exit Function
            End If
        End If
    End Function

    Private Sub FillForm18XmlDtdDetails()
        blXMLStrut = New W23ACBLL.XmlStructureMas_BLL
        ' Any previously loaded Roc table is replaced by the one for the current FinancialYear.
        dsXmltag = blXMLStrut.GetData_Form18_Roc(FinancialYear)
        blXMLStrut = Nothing
    End Sub

    ''' <summary>
    ''' Returns the Code of the first Roc row whose DespName equals the given code, or an empty
    ''' string if dsXmltag, its table or a match is missing.
    ''' </summary>
    Private Function GetRocName(RocCode As String) As String
        Dim Str As String = ""
        If Not dsXmltag Is Nothing Then
            If Not dsXmltag.Tables(TblNames.Form18Roc) Is Nothing Then
                Dim lResult As DataRow()
                lResult = dsXmltag.Tables(TblNames.Form18Roc).Select(FeildNames.DespName & "='" & RocCode & "'")
                If lResult.Length > 0 Then
                    Str = NullToString(lResult(0)(FeildNames.Code))
                End If
            End If
        End If
        Return Str
    End Function

    ''' <summary>
    ''' Reads each child of the first holding/associate container node as one company and writes
    ''' them all with a single Insert under _LocalTmpCompId.
    ''' </summary>
    Private Sub LoadSubdiaries()
        If GetContentByTagName(TagNames.NumberOfSubsidariesCmp) IsNot Nothing Then
            ' A count that is zero or non-numeric skips the whole import.
            If Convert.ToInt32(Val(GetContentByTagName(TagNames.NumberOfSubsidariesCmp))) > 0 Then
                Dim SubsidaryNodeList As Xml.XmlNodeList
                ' Only the first container node found is read, even if the filing has more.
                SubsidaryNodeList = Xmldoc.GetElementsByTagName("RelatedParties:DetailsRegardingHoldingAssociateCompaniesSoftbg")
                If SubsidaryNodeList.Count > 0 Then
                    If SubsidaryNodeList(0).ChildNodes.Count > 0 Then
                        ' Declared As Object, so the member calls below are resolved at run time.
                        Dim ObjSubsidary As Object = New W23ACBLL.SubsidiaryComp_BLL
                        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
                        For Each NodeSub As XmlNode In SubsidaryNodeList(0).ChildNodes
                            ' Each field is assigned only when its element exists in the node.
                            If Not NodeSub.Item("RelatedParties:CINOfHoldingAssociateCompanies") Is Nothing Then
                                ObjSubsidary.Data_SubsidaryComp.Cin = IfNull(NodeSub.Item("RelatedParties:CINOfHoldingAssociateCompanies").InnerText, "")
                            End If
                            If Not NodeSub.Item("RelatedParties:NameOfHoldingAssociateCompaniesSoftbg") Is Nothing Then
                                ObjSubsidary.Data_SubsidaryComp.name = IfNull(NodeSub.Item("RelatedParties:NameOfHoldingAssociateCompaniesSoftbg").InnerText, "")
                            End If
                            If Not NodeSub.Item("RelatedParties:AssociateOrSubsidaryCmp") Is Nothing Then
                                ' Holdingtype gets the mapped text, while FlagC2 keeps the raw
                                ' text from the filing.
                                ObjSubsidary.Data_SubsidaryComp.Holdingtype = GetHoldingType(CStr(IfNull(NodeSub.Item("RelatedParties:AssociateOrSubsidaryCmp").InnerText, "")))
                                ObjSubsidary.Data_SubsidaryComp.FlagC2 = IfNull(NodeSub.Item("RelatedParties:AssociateOrSubsidaryCmp").InnerText, "")
                            End If

                            ' Queues one entry per child node; nothing is written until Insert.
                            ObjSubsidary.AddSubsidaryComp()
                        Next
                        ObjSubsidary.Insert(objBrasatiaException, _LocalTmpCompId)
                        ObjSubsidary = Nothing
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' After trimming, exact case-sensitive matches map "Subsidiary" to "Subsidiary company" and
    ''' "Associate" to "Associate company"; any other text, such as "Holding", gives an empty
    ''' string.
    ''' </summary>
    Private Function GetHoldingType(ByVal strHoldingType As String) As String
        Dim strValue As String = ""
        If strHoldingType.Trim = "Subsidiary" Then
            strValue = "Subsidiary company"
        ElseIf strHoldingType.Trim = "Associate" Then
            strValue = "Associate company"
        End If
        Return strValue
    End Function

End Class
