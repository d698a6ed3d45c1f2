Imports WebControlCS

Partial Public Class cls_Generatexml_FormAOC4
    ''' <summary>
    ''' The two datasets that every case reads from. They must be loaded before any field is
    ''' requested. Most cases read ds_INPUT and return "" when it is Nothing. The company address,
    ''' phone, fax and nationality cases also read tblSigner_Item from ds_INPUT2.
    ''' </summary>
    Private ds_INPUT, ds_INPUT2 As DataSet

    'Funcion khai bao gia tri cua the Value="" dua vao de build nen file XML dang ky duoc
    'Id dau vao
    'Kieu du lieu tra ve tuy thuoc vao tung Id (hien tai cua cac muc IFRS, la Monetary, Dateitem, Enumeration, Structure, String, Value)
    'Kieu tra ve (Return type)
    'Gia tri tra ve phuong phap tinh toan (Calculation)
    Private Function sub_return_Fieldvalue(ByVal fieldid As String) As String
        ' Stays "" in two situations: no Case matches the id, or a table, row or lookup match that
        ' the case checks for is absent.
        Dim result As String = ""
        ' Both the id and each Case label are trimmed and lowercased, so matching ignores case and
        ' surrounding spaces. For example, "IFRS-full_ProfitLoss" and " ifrs-full_profitloss "
        ' reach the same branch. A Nothing fieldid throws here, before any case runs.
        Select Case fieldid.Trim().ToLower()
            Case "ifrs-full_RevenueFromContractsWithCustomers".Trim().ToLower()
                ' Sums CY_GrossProfit over every financial statement row. An empty table gives a
                ' total of 0, which is formatted as "0".
                Dim tong As Double = 0
                If Not ds_INPUT Is Nothing Then
                    For Each row As DataRow In ds_INPUT.Tables("tblFinancialStatement_Item").Rows
                        ' Val reads only the leading number of its text. So "1500" adds 1500,
                        ' "12abc" adds 12, and a value with no leading digits adds 0 instead of
                        ' failing.
                        tong += Val(xoadau(row("CY_GrossProfit"), "0"))
                    Next
                End If
                ' The "#,##0" pattern rounds to a whole number and inserts the current culture's
                ' group separators. For example, a total of 1234567.8 becomes "1,234,568" where
                ' the separator is a comma.
                result = tong.ToString("#,##0")
            Case "ifrs-full_GrossProfit".Trim().ToLower()
                ' Uses the same summing pattern as the case above, but over the Total_Expense
                ' column.
                Dim tong As Double = 0
                If Not ds_INPUT Is Nothing Then
                    For Each row As DataRow In ds_INPUT.Tables("tblFinancialStatement_Item").Rows
                        tong += Val(xoadau(row("Total_Expense"), "0"))
                    Next
                End If
                result = tong.ToString("#,##0")
            Case "IFRS-full_ProfitLoss".Trim().ToLower()
                ' Uses the same summing pattern over Total_ProfitAfterTax. A row with a negative
                ' value lowers the total, and a negative sum keeps its minus sign in the formatted
                ' text.
                Dim tong As Double = 0
                If Not ds_INPUT Is Nothing Then
                    For Each row As DataRow In ds_INPUT.Tables("tblFinancialStatement_Item").Rows
                        tong += Val(xoadau(row("Total_ProfitAfterTax"), "0"))
                    Next
                End If
                result = tong.ToString("#,##0")
            Case "OE-PR-AOC4_20516_20516_13d89f0906b041c196e4df516dd10100_1;1;OE-PR-20211029_20516_20516_13d89f0906b041c196e4df516dd10100_1;1".Trim().ToLower()
                ' This is a two-step lookup. The first general information row with a non-empty
                ' LastestQ2M3_PreviousQ2M3 supplies an id, and the NodupeTable row with that id
                ' supplies STRINGNODUPE. A missing table, an empty NodupeTable or an unmatched id
                ' leaves the result as "".
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblGeneralInformation_Item") IsNot Nothing Then
                        Dim kq_nodupe() As DataRow = ds_INPUT.Tables("tblGeneralInformation_Item").Select("LastestQ2M3_PreviousQ2M3<>''")
                        If kq_nodupe.Length > 0 Then
                            If ds_INPUT.Tables("NodupeTable") IsNot Nothing Then
                                If ds_INPUT.Tables("NodupeTable").Rows.Count > 0 Then
                                    ' The filter is built by concatenation, so a stored value of 7
                                    ' gives the expression "id=7". Only the first matching row is
                                    ' used.
                                    Dim kq_check() As DataRow = ds_INPUT.Tables("NodupeTable").Select("id=" & xoadau(kq_nodupe(0)("LastestQ2M3_PreviousQ2M3"), "-1"))
                                    If kq_check.Length > 0 Then
                                        result = vfnRemoveSpecialForXBRL(kq_check(0)("STRINGNODUPE")).Trim()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "border-business-type".Trim().ToLower()
                ' Takes Comment from the first row where both LastestQ2M3_PreviousQ2M3 and Comment
                ' are non-empty. It can therefore come from a different row than the sector case
                ' below, which only requires Comment.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblGeneralInformation_Item") IsNot Nothing Then
                        Dim kq_nodupe() As DataRow = ds_INPUT.Tables("tblGeneralInformation_Item").Select("LastestQ2M3_PreviousQ2M3<>'' AND Comment<>''")
                        If kq_nodupe.Length > 0 Then
                            result = vfnRemoveSpecialForXBRL(kq_nodupe(0)("Comment")).Trim()
                        End If
                    End If
                End If
            Case "border-business-sector".Trim().ToLower()
                ' Uses the first row with any non-empty Comment, regardless of
                ' LastestQ2M3_PreviousQ2M3.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblGeneralInformation_Item") IsNot Nothing Then
                        Dim kq_nodupe() As DataRow = ds_INPUT.Tables("tblGeneralInformation_Item").Select("Comment<>''")
                        If kq_nodupe.Length > 0 Then
                            result = vfnRemoveSpecialForXBRL(kq_nodupe(0)("Comment")).Trim()
                        End If
                    End If
                End If
            Case "border-business-code".Trim().ToLower()
                ' Performs the same NodupeTable lookup as the long ifrs id case above. Instead of
                ' returning text, it converts the matched CODE with CInt and passes it to
                ' GetBusinessCode.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblGeneralInformation_Item") IsNot Nothing Then
                        Dim kq_nodupe() As DataRow = ds_INPUT.Tables("tblGeneralInformation_Item").Select("LastestQ2M3_PreviousQ2M3<>''")
                        If kq_nodupe.Length > 0 Then
                            If ds_INPUT.Tables("NodupeTable") IsNot Nothing Then
                                If ds_INPUT.Tables("NodupeTable").Rows.Count > 0 Then
                                    Dim kq_check() As DataRow = ds_INPUT.Tables("NodupeTable").Select("id=" & xoadau(kq_nodupe(0)("LastestQ2M3_PreviousQ2M3"), "-1"))
                                    If kq_check.Length > 0 Then
                                        result = GetBusinessCode(CInt(xoadau(kq_check(0)("CODE"), "-1")))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "border-business-adress-company".Trim().ToLower()
                ' Selects general information rows by a non-empty CompanyMaincorp. The signer row
                ' is then matched using that row's LastestQ2M3_PreviousQ2M3 value as its id.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblGeneralInformation_Item") IsNot Nothing Then
                        Dim kq_nodupe() As DataRow = ds_INPUT.Tables("tblGeneralInformation_Item").Select("CompanyMaincorp<>''")
                        If kq_nodupe.Length > 0 Then
                            If ds_INPUT2.Tables("tblSigner_Item") IsNot Nothing Then
                                If ds_INPUT2.Tables("tblSigner_Item").Rows.Count > 0 Then
                                    Dim kq_check() As DataRow = ds_INPUT2.Tables("tblSigner_Item").Select("id=" & xoadau(kq_nodupe(0)("LastestQ2M3_PreviousQ2M3"), "-1"))
                                    If kq_check.Length > 0 Then
                                        ' The address is passed through xoadau and trimmed, but
                                        ' not through vfnRemoveSpecialForXBRL, unlike the business
                                        ' type and sector text.
                                        result = xoadau(kq_check(0)("CompanyAdress"), "").ToString().Trim()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "border_business_phone_number".Trim().ToLower()
                ' Uses the same signer lookup as the address case, but returns the Phone column.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblGeneralInformation_Item") IsNot Nothing Then
                        Dim kq_nodupe() As DataRow = ds_INPUT.Tables("tblGeneralInformation_Item").Select("CompanyMaincorp<>''")
                        If kq_nodupe.Length > 0 Then
                            If ds_INPUT2.Tables("tblSigner_Item") IsNot Nothing Then
                                If ds_INPUT2.Tables("tblSigner_Item").Rows.Count > 0 Then
                                    Dim kq_check() As DataRow = ds_INPUT2.Tables("tblSigner_Item").Select("id=" & xoadau(kq_nodupe(0)("LastestQ2M3_PreviousQ2M3"), "-1"))
                                    If kq_check.Length > 0 Then
                                        result = xoadau(kq_check(0)("Phone"), "").ToString().Trim()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "border_business_fax".Trim().ToLower()
                ' Uses the same signer lookup as the address case, but returns the Fax column.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblGeneralInformation_Item") IsNot Nothing Then
                        Dim kq_nodupe() As DataRow = ds_INPUT.Tables("tblGeneralInformation_Item").Select("CompanyMaincorp<>''")
                        If kq_nodupe.Length > 0 Then
                            If ds_INPUT2.Tables("tblSigner_Item") IsNot Nothing Then
                                If ds_INPUT2.Tables("tblSigner_Item").Rows.Count > 0 Then
                                    Dim kq_check() As DataRow = ds_INPUT2.Tables("tblSigner_Item").Select("id=" & xoadau(kq_nodupe(0)("LastestQ2M3_PreviousQ2M3"), "-1"))
                                    If kq_check.Length > 0 Then
                                        result = xoadau(kq_check(0)("Fax"), "").ToString().Trim()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "border-directors-nationality".Trim().ToLower()
                ' Uses the same signer lookup as the address case, but returns
                ' RepresentorNationality.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblGeneralInformation_Item") IsNot Nothing Then
                        Dim kq_nodupe() As DataRow = ds_INPUT.Tables("tblGeneralInformation_Item").Select("CompanyMaincorp<>''")
                        If kq_nodupe.Length > 0 Then
                            If ds_INPUT2.Tables("tblSigner_Item") IsNot Nothing Then
                                If ds_INPUT2.Tables("tblSigner_Item").Rows.Count > 0 Then
                                    Dim kq_check() As DataRow = ds_INPUT2.Tables("tblSigner_Item").Select("id=" & xoadau(kq_nodupe(0)("LastestQ2M3_PreviousQ2M3"), "-1"))
                                    If kq_check.Length > 0 Then
                                        result = xoadau(kq_check(0)("RepresentorNationality"), "").ToString().Trim()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "border-directors-surname-id".Trim().ToLower()
                ' Reads only the first declaration row. Its IdentityType is converted with CInt
                ' and turned into a name by GetIdentityTypeName.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblDeclaration_General") IsNot Nothing Then
                        If ds_INPUT.Tables("tblDeclaration_General").Rows.Count > 0 Then
                            result = GetIdentityTypeName(CInt(xoadau(ds_INPUT.Tables("tblDeclaration_General").Rows(0)("IdentityType"), "-1")))
                        End If
                    End If
                End If
            Case "border-auditor-audit-opinion".Trim().ToLower()
                ' Reads neither dataset, so this field reflects whatever gAuditOpinion holds at
                ' the time of the call.
                result = gAuditOpinion
            Case "border-auditor-auditor-company".Trim().ToLower()
                ' This case and the contracting unit case below read a column named exactly like
                ' the field id from the first declaration row. The value is cleaned by
                ' vfnRemoveSpecialForXBRL and trimmed.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblDeclaration_General") IsNot Nothing Then
                        If ds_INPUT.Tables("tblDeclaration_General").Rows.Count > 0 Then
                            result = vfnRemoveSpecialForXBRL(ds_INPUT.Tables("tblDeclaration_General").Rows(0)("border-auditor-auditor-company")).Trim()
                        End If
                    End If
                End If
            Case "border-auditor-auditor-contracting-unit".Trim().ToLower()
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblDeclaration_General") IsNot Nothing Then
                        If ds_INPUT.Tables("tblDeclaration_General").Rows.Count > 0 Then
                            result = vfnRemoveSpecialForXBRL(ds_INPUT.Tables("tblDeclaration_General").Rows(0)("border-auditor-auditor-contracting-unit")).Trim()
                        End If
                    End If
                End If
            Case "border-auditor-auditor-contracting-unit-registration-number".Trim().ToLower()
                ' Unlike the two auditor names above, this value goes through xoadau and CStr
                ' only, with no vfnRemoveSpecialForXBRL or Trim.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblDeclaration_General") IsNot Nothing Then
                        If ds_INPUT.Tables("tblDeclaration_General").Rows.Count > 0 Then
                            result = CStr(xoadau(ds_INPUT.Tables("tblDeclaration_General").Rows(0)("border-auditor-auditor-contracting-unit-registration-number"), ""))
                        End If
                    End If
                End If
            Case "border-description-request".Trim().ToLower()
                ' Finds the declaration party whose Oid equals the first declaration row's Series;
                ' for example, Series 12 gives the filter "Oid=12". It returns that party's
                ' OrgName, cleaned but not trimmed.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblDeclaration_General") IsNot Nothing Then
                        If ds_INPUT.Tables("tblDeclaration_Party") IsNot Nothing AndAlso ds_INPUT.Tables("tblDeclaration_General").Rows.Count > 0 Then
                            Dim kq_check() As DataRow = ds_INPUT.Tables("tblDeclaration_Party").Select("Oid=" & ds_INPUT.Tables("tblDeclaration_General").Rows(0)("Series"))
                            If kq_check.Length > 0 Then
                                result = vfnRemoveSpecialForXBRL(kq_check(0)("OrgName"))
                            End If
                        End If
                    End If
                End If
            Case "border-business-noteread-ind".Trim().ToLower()
                ' This is a yes/no indicator. It gives "1" only when IsThisParty equals 1, and "0"
                ' for any other value, including the "-1" passed as xoadau's second argument. An
                ' empty declaration table leaves "".
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblDeclaration_General") IsNot Nothing Then
                        If ds_INPUT.Tables("tblDeclaration_General").Rows.Count > 0 Then
                            If xoadau(ds_INPUT.Tables("tblDeclaration_General").Rows(0)("IsThisParty"), "-1") = 1 Then
                                result = "1"
                            Else
                                result = "0"
                            End If
                        End If
                    End If
                End If
            Case "border-business-ownership-ind".Trim().ToLower()
                ' Applies the same indicator rule to the Opinion column.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblDeclaration_General") IsNot Nothing Then
                        If ds_INPUT.Tables("tblDeclaration_General").Rows.Count > 0 Then
                            If xoadau(ds_INPUT.Tables("tblDeclaration_General").Rows(0)("Opinion"), "-1") = 1 Then
                                result = "1"
                            Else
                                result = "0"
                            End If
                        End If
                    End If
                End If
            Case "border-business-aps-ind".Trim().ToLower()
                ' Both of these indicators are fixed at "1", whatever the loaded data holds.
                result = "1"
            Case "border-business-card-ind".Trim().ToLower()
                result = "1"
            Case "border-business-othallowed-ind".Trim().ToLower()
                ' Applies the same indicator rule to ContentDetail.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblDeclaration_General") IsNot Nothing Then
                        If ds_INPUT.Tables("tblDeclaration_General").Rows.Count > 0 Then
                            If xoadau(ds_INPUT.Tables("tblDeclaration_General").Rows(0)("ContentDetail"), "-1") = 1 Then
                                result = "1"
                            Else
                                result = "0"
                            End If
                        End If
                    End If
                End If
            Case "border-report-date".Trim().ToLower()
                ' Uses the first general information row with a non-empty CY_GrossProfit. Its
                ' Comment is read as a number for UtilHelper.NumberToDate, and the field reports
                ' the day after the resulting date.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblGeneralInformation_Item") IsNot Nothing Then
                        Dim kq_nodupe() As DataRow = ds_INPUT.Tables("tblGeneralInformation_Item").Select("CY_GrossProfit<>''")
                        If kq_nodupe.Length > 0 Then
                            Dim tong As Date = UtilHelper.NumberToDate(CDec(xoadau(kq_nodupe(0)("Comment"), "0")))
                            ' Adding a day rolls over month and year ends. For example, 2023-12-31
                            ' becomes 2024-01-01, which the pattern below writes as "2024-01-01".
                            tong = tong.AddDays(1)
                            result = tong.ToString("yyyy-MM-dd")
                        End If
                    End If
                End If
            Case "border_description_periodic_form".Trim().ToLower()
                ' Reports the number of stockholder rows. The Integer count is converted to text,
                ' so 4 rows give "4", and zero rows leave "".
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblStockHolders_General") IsNot Nothing Then
                        If ds_INPUT.Tables("tblStockHolders_General").Rows.Count > 0 Then
                            result = ds_INPUT.Tables("tblStockHolders_General").Rows.Count
                        End If
                    End If
                End If
            Case "border-business-registration-number".Trim().ToLower()
                ' Assembles the declaration party's address in this order: HouseNo, Street, Ward,
                ' Address, district, province, postal code. The party row is found the same way as
                ' in the description case.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblDeclaration_General") IsNot Nothing Then
                        If ds_INPUT.Tables("tblDeclaration_Party") IsNot Nothing AndAlso ds_INPUT.Tables("tblDeclaration_General").Rows.Count > 0 Then
                            Dim kq_check() As DataRow = ds_INPUT.Tables("tblDeclaration_Party").Select("Oid=" & ds_INPUT.Tables("tblDeclaration_General").Rows(0)("Series"))
                            If kq_check.Length > 0 Then
                                ' Each of the first four parts is added, followed by ", ", only
                                ' when it is non-empty after cleaning. For example, HouseNo "12",
                                ' an empty Street, Ward "W" and an empty Address give "12, W, " at
                                ' this point.
                                If vfnRemoveSpecialForXBRL(kq_check(0)("HouseNo")).Trim().Length > 0 Then
                                    result = vfnRemoveSpecialForXBRL(kq_check(0)("HouseNo")).Trim() & ", "
                                End If
                                If vfnRemoveSpecialForXBRL(kq_check(0)("Street")).Trim().Length > 0 Then
                                    result = result & vfnRemoveSpecialForXBRL(kq_check(0)("Street")).Trim() & ", "
                                End If
                                If vfnRemoveSpecialForXBRL(kq_check(0)("Ward")).Trim().Length > 0 Then
                                    result = result & vfnRemoveSpecialForXBRL(kq_check(0)("Ward")).Trim() & ", "
                                End If
                                If vfnRemoveSpecialForXBRL(kq_check(0)("Address")).Trim().Length > 0 Then
                                    result = result & vfnRemoveSpecialForXBRL(kq_check(0)("Address")).Trim() & ", "
                                End If
                                ' The district and province are always appended, even when their
                                ' names come back empty. A ", " follows the district, and a single
                                ' space separates the province from the postal code.
                                result = result & GetDistrictName(CInt(xoadau(kq_check(0)("DistrictID"), "-1"))).Trim() & ", "
                                result = result & GetProvinceName(CInt(xoadau(kq_check(0)("ProvinceID"), "-1"))).Trim() & " "
                                result &= vfnRemoveSpecialForXBRL(kq_check(0)("PostalCode")).Trim()
                            End If
                        End If
                    End If
                End If
            Case "border-business-cr-pagenumbers".Trim().ToLower()
                ' This and the count cases below follow the same rule. The field is the row count
                ' of one table as text, or "" when that table is missing or empty. This one counts
                ' balance sheet part rows.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblBalanceSheet_Part") IsNot Nothing Then
                        If ds_INPUT.Tables("tblBalanceSheet_Part").Rows.Count > 0 Then
                            result = ds_INPUT.Tables("tblBalanceSheet_Part").Rows.Count
                        End If
                    End If
                End If
            Case "border-business-cr-noofsheets".Trim().ToLower()
                ' Counts instruction rows.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblInstructions_Instruction") IsNot Nothing Then
                        If ds_INPUT.Tables("tblInstructions_Instruction").Rows.Count > 0 Then
                            result = ds_INPUT.Tables("tblInstructions_Instruction").Rows.Count
                        End If
                    End If
                End If
            Case "border-business-noofopinions".Trim().ToLower()
                ' Counts declaration opinion rows.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblDeclaration_Opinion") IsNot Nothing Then
                        If ds_INPUT.Tables("tblDeclaration_Opinion").Rows.Count > 0 Then
                            result = ds_INPUT.Tables("tblDeclaration_Opinion").Rows.Count
                        End If
                    End If
                End If
            Case "border-business-noofledgerrounds".Trim().ToLower()
                ' Counts the rows of View_Ledger_round.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("View_Ledger_round") IsNot Nothing Then
                        If ds_INPUT.Tables("View_Ledger_round").Rows.Count > 0 Then
                            result = ds_INPUT.Tables("View_Ledger_round").Rows.Count
                        End If
                    End If
                End If
            Case "border-business-noofitems".Trim().ToLower()
                ' Counts financial statement item rows, from the same table that the first three
                ' cases sum over.
                If Not ds_INPUT Is Nothing Then
                    If ds_INPUT.Tables("tblFinancialStatement_Item") IsNot Nothing Then
                        If ds_INPUT.Tables("tblFinancialStatement_Item").Rows.Count > 0 Then
                            result = ds_INPUT.Tables("tblFinancialStatement_Item").Rows.Count
                        End If
                    End If
                End If
        End Select

        Return result
    End Function
End Class
