Imports W23ACBLL
Imports W23ACBLL.BLLCommon
Imports W23ACBLL.BLLCommonForm
Imports W23ACEntity.EntityCommonForm
Imports W23ACBLL.BLL_H
Imports W23ACBLL.BLL_U
Imports W23ACBLL.BLL_C
Imports W23ACBLL.BLL_CH
Imports W23ACBLL.BLL_D
Imports W23ACEntity
Imports W23ACBLL.BLLCommonCS
Imports Brasatia.Web.Util23AC
Imports WebUtilCS
Imports W23ACBLL.DataHelper
Imports WebControlCS.UtilHelper

Partial Public Class cls_GenerateXML_FormMGT7

    ''' <summary>
    ''' Each private section writer reads one named table from the data set zti and appends
    ''' XBRL-style markup to the shared builder zte, so the output order follows the order in
    ''' which the writers are called. zte must be assigned before any writer runs, but a Nothing
    ''' zti is checked and only leads to placeholder output. Every writer follows the same
    ''' pattern: a marker starts at its initial value, the table's rows are written one element
    ''' per row, and if the marker is unchanged afterwards a placeholder block with the same
    ''' element structure is written instead. The two asset sections first drop rows whose
    ''' codeid is 3, the provisions section also advances the class-level counter zug, and the
    ''' subsidiary section totals three columns before writing any rows.
    ''' </summary>
    Private zte As Text.StringBuilder
    ''' <summary>
    ''' Source of every section; each method checks it for Nothing and looks up its table by
    ''' name, so a missing table is handled the same way as an empty one.
    ''' </summary>
    Private zti As DataSet

    ''' <summary>
    ''' zut adds one to this for each provision row it writes and never resets it, so the value
    ''' keeps growing if zut runs more than once.
    ''' </summary>
    Dim zug As Integer

    'Emp_Sectionaa 
    Private Sub zuq()

        ' Counts the rows written; it stays 0 when zti is Nothing, the table is absent or the
        ' table has no rows, and only that zero selects the placeholder block below.
        Dim flage As Integer = 0
        If zti IsNot Nothing Then
            If zti.Tables("Emp_Sectionaa") IsNot Nothing Then
                If zti.Tables("Emp_Sectionaa").Rows.Count > 0 Then

                    zte.Append("<!--Employment and Demographic-->")
                    For Each rows As DataRow In zti.Tables("Emp_Sectionaa").Rows
                        flage = flage + 1
                        zte.Append("<gaap:AdditionalInformationOneTextBlock id=" & Chr(34) & "AdditionalInformationOneTextBlock1")
                        zte.Append(Chr(34) & ">")

                        zte.Append("<Content>")
                        ' Each text column is converted with conv, trimmed and passed through
                        ' addEscapeInXBRL before it is placed between its tags.
                        zte.Append("<uk-gaap-pt:NatureOfBusinessOtherThan>" & addEscapeInXBRL(CStr(conv(rows.Item("Principal_Activities")).Trim)) & "</uk-gaap-pt:NatureOfBusinessOtherThan>")
                        ' The date column is read as a number: a value above 0 goes through
                        ' NumberToDate and is written as yyyy-MM-dd, and any value not above 0
                        ' gets an xsi:nil BalanceSheetDate instead.
                        If CDec(conv(rows.Item("statistical_Date"), conv_.CDEC)) > 0 Then

                            zte.Append("<uk-gaap-pt:BalanceSheetDate>" & NumberToDate(conv(rows.Item("statistical_Date")).Trim).ToString("yyyy-MM-dd") & "</uk-gaap-pt:BalanceSheetDate>")

                        Else
                            zte.Append("<uk-gaap-pt:BalanceSheetDate xsi:nil=""true""></uk-gaap-pt:BalanceSheetDate>")
                        End If
                        zte.Append("<uk-gaap-pt:AuthorisationStatementByDirectors>" & addEscapeInXBRL(CStr(conv(rows.Item("Stmt_by_Director")).Trim)) & "</uk-gaap-pt:AuthorisationStatementByDirectors>")
                        zte.Append("<uk-gaap-pt:BalanceSheetSignedOnBehalfOfTheBoard>" & addEscapeInXBRL(CStr(conv(rows.Item("Approving_BoardMember")).Trim)) & "</uk-gaap-pt:BalanceSheetSignedOnBehalfOfTheBoard>")
                        zte.Append("|<uk-gaap-pt:DirectorSigningFinancialStatements>" & addEscapeInXBRL(CStr(conv(rows.Item("Directors_SignBalance_Sheet")).Trim)) & "</uk-gaap-pt:DirectorSigningFinancialStatements>")
                        zte.Append("</Content>")

                        zte.Append("</gaap:AdditionalInformationOneTextBlock>")
                    Next
                    zte.Append("<!--End Of Employment and Demographic-->")
                End If
            End If
        End If

        ' This is the no-data fallback: one block with the same elements, each marked xsi:nil,
        ' so the section still appears in the output.
        If (flage = 0) Then

            zte.Append("<!--Employment and Demographic-->")
            zte.Append("<gaap:AdditionalInformationOneTextBlock id=" & Chr(34) & "AdditionalInformationOneTextBlock1")
            zte.Append(Chr(34) & ">")
            zte.Append("<Content>")
            zte.Append("<uk-gaap-pt:NatureOfBusinessOtherThan xsi:nil=""true""></uk-gaap-pt:NatureOfBusinessOtherThan>")

            zte.Append("<uk-gaap-pt:BalanceSheetDate xsi:nil=""true""></uk-gaap-pt:BalanceSheetDate>")

            zte.Append("<uk-gaap-pt:AuthorisationStatementByDirectors xsi:nil=""true""></uk-gaap-pt:AuthorisationStatementByDirectors>")
            zte.Append("<uk-gaap-pt:BalanceSheetSignedOnBehalfOfTheBoard xsi:nil=""true""></uk-gaap-pt:BalanceSheetSignedOnBehalfOfTheBoard>")
            zte.Append("|<uk-gaap-pt:DirectorSigningFinancialStatements xsi:nil=""true""></uk-gaap-pt:DirectorSigningFinancialStatements >")

            zte.Append("</Content>")

            zte.Append("</gaap:AdditionalInformationOneTextBlock>")
            zte.Append("<!--End Of Employment and Demographic-->")
        End If

    End Sub

    'supportingInfo22

    ''' <summary>
    ''' Intangible asset
    ''' </summary>
    Private Sub zur()

        ' Incremented for each row that is written; only a value of zero after the filtered
        ' loop produces the placeholder.
        Dim flagarcpn As Integer = 0
        If zti IsNot Nothing Then
            If zti.Tables("IA_ClosingCPT") IsNot Nothing Then
                If zti.Tables("IA_ClosingCPT").Rows.Count > 0 Then
                    Dim IA_ClosingCPT As EnumerableRowCollection(Of DataRow)
                    ' Rows whose codeid is 3 are dropped, and a DBNull codeid is treated as 0
                    ' and kept, so rows with codes 1, DBNull and 3 leave the first two.
                    IA_ClosingCPT = (From myTable In zti.Tables("IA_ClosingCPT") Where
                                   IIf(IsDBNull(myTable.Item("codeid")), 0, myTable.Item("codeid")) <> 3 Select myTable)
                    If IA_ClosingCPT IsNot Nothing Then
                        ' CopyToDataTable throws on a sequence with no rows, so the count is
                        ' checked first; when the filter removes every row, the GoTo jumps to
                        ' the label, which falls through to the placeholder check with the
                        ' counter still 0.
                        If IA_ClosingCPT.Count > 0 Then
                            Dim tblIA_ClosingCPT1 = IA_ClosingCPT.CopyToDataTable
                            ' One wrapper element encloses all rows, and the header and item
                            ' lines are repeated inside it for each row rather than written
                            ' once.
                            zte.Append("<uk-gaap-pt:AdditionalInformationIntangibleAssets>")
                            For Each rows As DataRow In tblIA_ClosingCPT1.Rows
                                flagarcpn = flagarcpn + 1
                                zte.Append("<Header>Header</Header>")
                                zte.Append("<Item>Item 1</Item>")
                                zte.Append("|<Item>Item 2</Item>")
                                zte.Append("<Item>Item 3</Item>")
                                ' The acquisitions figure goes into an attribute of Component,
                                ' while the estid, name and nature columns become child
                                ' elements; estid is written through CStr.
                                zte.Append("<Component uk-gaap-pt:ComponentAdditionsAcquisitionsFromThirdParties=" & Chr(34) + addEscapeInXBRL(conv(rows("CLOS_GC_SALE_PURC_INTANGASSETS")).Trim) + Chr(34) & ">")
                                zte.Append("<uk-gaap-pt:Guid>" & CStr(rows("estid")) & "</uk-gaap-pt:Guid>")
                                zte.Append("<uk-gaap-pt:NameOfAsset>" & addEscapeInXBRL(conv(rows("ESTABLISHMENT_NAME")).Trim) & "</uk-gaap-pt:NameOfAsset>")
                                zte.Append("<uk-gaap-pt:DescriptionOfNatureOfAsset>" & addEscapeInXBRL(conv(rows("Nature_of_asset")).Trim) & "</uk-gaap-pt:DescriptionOfNatureOfAsset>")
                                ' CLOS_CY feeds both RevaluationMethodology and
                                ' ComponentAdditionsInternalDevelopment; the I-Eoy context and
                                ' the unit and decimals attributes are fixed strings.
                                zte.Append("<uk-gaap-pt:RevaluationMethodology contextRef=" + Chr(34) + "I-Eoy" + Chr(34) + " unitRef=" + Chr(34) + " GBP" + Chr(34) + " decimals=" + Chr(34) + "INF" + Chr(34) + ">" & addEscapeInXBRL(conv(rows("CLOS_CY")).Trim) & "</uk-gaap-pt:RevaluationMethodology>")
                                zte.Append("|<uk-gaap-pt:ComponentAdditionsInternalDevelopment contextRef=" + Chr(34) + "I-Eoy" + Chr(34) + ">" & conv(rows("CLOS_CY")).Trim & "</uk-gaap-pt:ComponentAdditionsInternalDevelopment>")
                                zte.Append("</Component>")
                            Next
                            zte.Append("</uk-gaap-pt:AdditionalInformationIntangibleAssets>")
                        Else
                            GoTo lvl1arc_intgbl_bih
                        End If
                    End If
                Else
lvl1arc_intgbl_bih:
                End If
            End If
        End If

        ' Reached when zti or the table is missing, the table is empty, or every row had
        ' codeid 3; it writes one Component whose fields carry no row data.
        If flagarcpn = 0 Then
            zte.Append("<uk-gaap-pt:AdditionalInformationIntangibleAssets>")
            zte.Append("<Header>Header</Header>")
            zte.Append("<Item>Item 1</Item>")
            zte.Append("|<Item>Item 2</Item>")
            zte.Append("<Item>Item 3</Item>")
            zte.Append("<Component uk-gaap-pt:ComponentAdditionsAcquisitionsFromThirdParties=" & Chr(34) & Chr(34) & ">")
            zte.Append("<uk-gaap-pt:Guid>" & Chr(34) & Chr(34) & "</uk-gaap-pt:Guid>")
            zte.Append("<uk-gaap-pt:NameOfAsset>" & Chr(34) & Chr(34) & "</uk-gaap-pt:NameOfAsset>")
            zte.Append("<uk-gaap-pt:DescriptionOfNatureOfAsset>" & Chr(34) & Chr(34) & "</uk-gaap-pt:DescriptionOfNatureOfAsset>")
            zte.Append("<uk-gaap-pt:RevaluationMethodology contextRef=" + Chr(34) + "I-Eoy" + Chr(34) + " unitRef=" + Chr(34) + " GBP" + Chr(34) + " decimals=" + Chr(34) + "INF" + Chr(34) + ">" & Chr(34) & Chr(34) & "</uk-gaap-pt:RevaluationMethodology>")
            zte.Append("|<uk-gaap-pt:ComponentAdditionsInternalDevelopment contextRef=" + Chr(34) + "I-Eoy" + Chr(34) + ">" & Chr(34) & Chr(34) & "</uk-gaap-pt:ComponentAdditionsInternalDevelopment>")
            zte.Append("</Component>")
            zte.Append("</uk-gaap-pt:AdditionalInformationIntangibleAssets>")
        End If

    End Sub


    'supportingInfo23
    ''' <summary>
    '''tangible asset
    ''' </summary>
    Private Sub zus()
        ' Counts the tangible rows written; a zero value after the loop triggers the
        ' placeholder InformationPrepared block.
        Dim flagarcp As Integer = 0
        If zti IsNot Nothing Then
            If zti.Tables("ARCLOSING") IsNot Nothing Then
                If zti.Tables("ARCLOSING").Rows.Count > 0 Then
                    Dim ARCLOSING As EnumerableRowCollection(Of DataRow)
                    ' Same filter as the intangible section: codeid 3 is excluded and a DBNull
                    ' codeid counts as 0.
                    ARCLOSING = (From myTable In zti.Tables("ARCLOSING") Where
                       IIf(IsDBNull(myTable.Item("codeid")), 0, myTable.Item("codeid")) <> 3 Select myTable)
                    If ARCLOSING IsNot Nothing Then
                        ' An empty filtered result branches to lvl1 for the same reason as in
                        ' zur, because CopyToDataTable cannot be called on an empty sequence.
                        If ARCLOSING.Count > 0 Then
                            Dim tblARCLOSING1 = ARCLOSING.CopyToDataTable
                            ' All tangible rows share one InformationPrepared wrapper, and
                            ' each row adds a header, a single item and a Component.
                            zte.Append("<uk-gaap-pt:InformationPrepared>")
                            For Each rows As DataRow In tblARCLOSING1.Rows
                                flagarcp = flagarcp + 1
                                zte.Append("<Header>Header</Header>")
                                zte.Append("<Item>Item 1</Item>")
                                ' Acquisitions come from CLOS_GC_SALE_PURC_PPE, the asset type
                                ' from PPETYPEID_TEXT and internal development from
                                ' CLOS_GC_PPE, while CLOS_CY again feeds
                                ' RevaluationMethodology.
                                zte.Append("<Component uk-gaap-pt:ComponentAdditionsAcquisitionsFromThirdParties=" & Chr(34) + conv(rows("CLOS_GC_SALE_PURC_PPE")).Trim + Chr(34) & ">")
                                zte.Append("<uk-gaap-pt:Guid>" & rows("estid") & "</uk-gaap-pt:Guid>")
                                zte.Append("<uk-gaap-pt:NameOfAsset>" & addEscapeInXBRL(conv(rows("ESTABLISHMENT_NAME")).Trim) & "</uk-gaap-pt:NameOfAsset>")
                                zte.Append("<uk-gaap-pt:TypeOfAsset>" & addEscapeInXBRL(conv(rows("PPETYPEID_TEXT")).Trim) & "</uk-gaap-pt:TypeOfAsset>")
                                zte.Append("<uk-gaap-pt:RevaluationMethodology contextRef=" + Chr(34) + "I-Eoy" + Chr(34) + " unitRef=" + Chr(34) + " GBP" + Chr(34) + " decimals=" + Chr(34) + "INF" + Chr(34) + ">" & addEscapeInXBRL(conv(rows("CLOS_CY")).Trim) & "</uk-gaap-pt:RevaluationMethodology>")
                                zte.Append("|<uk-gaap-pt:ComponentAdditionsInternalDevelopment contextRef=" + Chr(34) + "I-Eoy" + Chr(34) + ">" & addEscapeInXBRL(conv(rows("CLOS_GC_PPE")).Trim) & "</uk-gaap-pt:ComponentAdditionsInternalDevelopment>")
                                zte.Append("</Component>")
                            Next
                            zte.Append("</uk-gaap-pt:InformationPrepared>")
                        Else
                            GoTo lvl1
                        End If
                    End If
                Else
lvl1:
                End If
            End If
        End If
        ' Placeholder for a missing dataset or table, an empty table, or a table in which
        ' every row had codeid 3; its structure matches one data row.
        If (flagarcp = 0) Then
            zte.Append("<uk-gaap-pt:InformationPrepared>")
            zte.Append("<Header>Header</Header>")
            zte.Append("<Item>Item 1</Item>")
            zte.Append("<Component uk-gaap-pt:ComponentAdditionsAcquisitionsFromThirdParties=" & Chr(34) & Chr(34) & ">")
            zte.Append("<uk-gaap-pt:Guid>" & Chr(34) & Chr(34) & "</uk-gaap-pt:Guid>")
            zte.Append("<uk-gaap-pt:NameOfAsset>" & Chr(34) & Chr(34) & "</uk-gaap-pt:NameOfAsset>")
            zte.Append("<uk-gaap-pt:TypeOfAsset>" & Chr(34) & Chr(34) & "</uk-gaap-pt:TypeOfAsset>")
            zte.Append("<uk-gaap-pt:RevaluationMethodology contextRef=" + Chr(34) + "I-Eoy" + Chr(34) + " unitRef=" + Chr(34) + " GBP" + Chr(34) + " decimals=" + Chr(34) + "INF" + Chr(34) + ">" & Chr(34) & Chr(34) & "</uk-gaap-pt:RevaluationMethodology>")
            zte.Append("|<uk-gaap-pt:ComponentAdditionsInternalDevelopment contextRef=" + Chr(34) + "I-Eoy" + Chr(34) + ">" & Chr(34) & Chr(34) & "</uk-gaap-pt:ComponentAdditionsInternalDevelopment>")
            zte.Append("</Component>")
            zte.Append("</uk-gaap-pt:InformationPrepared>")
        End If
    End Sub

    'supportingInfo3
    Private Sub zut()

        ' Counts provision rows; unlike the asset sections there is no codeid filter, so every
        ' CTI_CPT row is written.
        Dim flagcti As Integer = 0
        If zti IsNot Nothing Then
            If zti.Tables("CTI_CPT") IsNot Nothing Then
                If zti.Tables("CTI_CPT").Rows.Count > 0 Then
                    ' Each row becomes a ProvisionLiabilitiesMovement in the I-Eoy context,
                    ' with comptypename as Header and the column named
                    ' uk-gaap-pt:ProfessionalMembershipSubscriptions as Provision.
                    zte.Append("<!--ProvisionAndLiabilitiesMovement-->")
                    For Each rows As DataRow In zti.Tables("CTI_CPT").Rows
                        flagcti = flagcti + 1
                        zte.Append("<uk-gaap:ProvisionLiabilitiesMovement contextRef=" & Chr(34) & "I-Eoy" & Chr(34) & ">")
                        zte.Append("")
                        zte.Append("")
                        zte.Append("")
                        zte.Append("")
                        zte.Append("<Header>" & addEscapeInXBRL(conv(rows.Item("comptypename")).Trim) + "</Header>")
                        zte.Append("<Provision>" & addEscapeInXBRL(conv(rows.Item("uk-gaap-pt:ProfessionalMembershipSubscriptions")).Trim) + "</Provision>")
                        If CBool(conv(rows.Item(""), conv_.cint)) Then
                            zte.Append("" & CStr(NumberToDate(conv(rows.Item("")).Trim)) & "")
                        Else
                            zte.Append("")
                        End If
                        ' CLOS_GC goes through zun before trimming and addEscapeInXBRL, so
                        ' CoveredPolicies holds zun's result rather than the raw column value.
                        zte.Append("<uk-gaap-pt:CoveredPolicies>" & addEscapeInXBRL(zun(conv(rows.Item("CLOS_GC"))).Trim) + "</uk-gaap-pt:CoveredPolicies>")
                        zte.Append("" & addEscapeInXBRL(conv(rows.Item("")).Trim) & "")
                        zte.Append("" & addEscapeInXBRL(conv(rows.Item("")).Trim) & "")
                        zte.Append("")
                        zte.Append("")
                        zte.Append("")
                        zte.Append("</uk-gaap:ProvisionLiabilitiesMovement>")
                        ' The class counter moves only here, once for each row actually
                        ' written; the placeholder path below leaves it unchanged.
                        zug = zug + 1
                    Next
                    zte.Append("<!--end ProvisionAndLiabilitiesMovement-->")
                Else
                    ' An empty table jumps to lvl2, which sits in the branch for a missing
                    ' table, so both cases leave flagcti at 0 and reach the placeholder.
                    GoTo lvl2
                End If
            Else
lvl2:
            End If
        End If

        ' Writes one ProvisionLiabilitiesMovement with empty Header, Provision and
        ' CoveredPolicies, so the section keeps its shape when there is no data.
        If flagcti = 0 Then
            zte.Append("<!--ProvisionAndLiabilitiesMovement-->")
            zte.Append("<uk-gaap:ProvisionLiabilitiesMovement contextRef=" & Chr(34) & "I-Eoy" & Chr(34) & ">")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("<Header></Header>")
            zte.Append("<Provision></Provision>")
            zte.Append("")
            zte.Append("<uk-gaap-pt:CoveredPolicies></uk-gaap-pt:CoveredPolicies>")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("")
            zte.Append("</uk-gaap:ProvisionLiabilitiesMovement>")
            zte.Append("<!--end ProvisionAndLiabilitiesMovement-->")
        End If
    End Sub


    'supportingInfo25
    Private Sub zuu()
        ' Running totals for the CLOS_CY, CLOS_PY and Gt columns; a first pass fills them
        ' before any element is written, so the totals are already complete when they are
        ' placed inside a row element.
        Dim sumclos_cy As Double = 0.0
        Dim sumclos_py As Double = 0.0
        Dim sumclos_gc As Double = 0.0

        ' This is a row marker rather than a plain count: it starts at 4 and becomes 5 for the
        ' first row, so 7 means the third row, and a value still at 4 after the loops means no
        ' row was written.
        Dim skp2 As Integer = 4

        If zti IsNot Nothing Then
            If zti.Tables("subsidiary_cpt1") IsNot Nothing Then
                If zti.Tables("subsidiary_cpt1").Rows.Count > 0 Then

                    zte.Append("<!--StocksSummaryBox-->")

                    For Each rows2 As DataRow In zti.Tables("subsidiary_cpt1").Rows
                        ' Every row adds to all three totals, with no filter on comptypename;
                        ' each amount goes through conv and then Val before it is added.
                        sumclos_cy = sumclos_cy + Val(conv(rows2("CLOS_CY"), conv_.cdec))
                        sumclos_py = sumclos_py + Val(conv(rows2("CLOS_PY"), conv_.cdec))
                        sumclos_gc = sumclos_gc + Val(conv(rows2("Gt"), conv_.cdec))
                    Next

                    ' The second pass writes one element per row, and CurrentPeriod,
                    ' PriorPeriod and CarriedForward carry that row's own values as text.
                    For Each rows As DataRow In zti.Tables("subsidiary_cpt1").Rows

                        skp2 = skp2 + 1

                        zte.Append("<uk-gaap-pt:SubsidiaryBusinessCombination contextRef=" & Chr(34) & "I-Eoy" & Chr(34) & ">")
                        zte.Append("")
                        zte.Append("")
                        zte.Append("")
                        zte.Append("")
                        zte.Append("<Header>" & addEscapeInXBRL(conv(rows("comptypename")).Trim) + "</Header>")
                        zte.Append("<uk-gaap-pt:CurrentPeriod>" & addEscapeInXBRL(conv(rows("CLOS_CY")).Trim) + "</uk-gaap-pt:CurrentPeriod>")
                        zte.Append("<Item>" & addEscapeInXBRL(conv(rows("BUSSINESS_NAME")).Trim) + "</Item>")
                        zte.Append("<uk-gaap-pt:PriorPeriod>" & addEscapeInXBRL(conv(rows("CLOS_PY")).Trim) + "</uk-gaap-pt:PriorPeriod>")
                        zte.Append("<uk-gaap-pt:SubsidiaryDescription>" & addEscapeInXBRL(conv(rows("Descriptions")).Trim) + "</uk-gaap-pt:SubsidiaryDescription>")
                        zte.Append("<uk-gaap-pt:CarriedForward>" & addEscapeInXBRL(conv(rows("Gt")).Trim) + "</uk-gaap-pt:CarriedForward>")

                        ' Totals are appended only inside the third row's element, after its
                        ' own CarriedForward. For example, with CLOS_CY values of 100, 250 and
                        ' 1234.6, the extra CurrentPeriod reads $1,585. With fewer than three
                        ' rows no totals are written, and rows after the third get none.
                        If skp2 = 7 Then
                            ' The current-year total uses the custom format $#,##0, so it is
                            ' rounded to a whole number with the current culture's group
                            ' separators and a literal dollar sign; the other two totals are
                            ' only rounded to two decimals with Math.Round.
                            zte.Append("<uk-gaap-pt:CurrentPeriod>" & sumclos_cy.ToString("$#,##0") & "</uk-gaap-pt:CurrentPeriod>")
                            zte.Append("<uk-gaap-pt:PriorPeriod>" & Math.Round(sumclos_py, 2) & "</uk-gaap-pt:PriorPeriod>")
                            zte.Append("<uk-gaap-pt:CarriedForward>" & Math.Round(sumclos_gc, 2) & "</uk-gaap-pt:CarriedForward>")
                        End If

                        zte.Append("")
                        zte.Append("")
                        zte.Append("")
                        zte.Append("</uk-gaap-pt:SubsidiaryBusinessCombination>")
                    Next
                    zte.Append("<!--end SubsidiaryBusinessCombination-->")   '[/end of supportingInfo25]
                End If
            End If
        End If

        ' If the marker is still 4, no row was processed, so three
        ' SubsidiaryBusinessCombination elements are written for cnt 5 to 7, matching the
        ' marker values of the data path.
        If skp2 = 4 Then
            zte.Append("<!--StocksSummaryBox-->")
            For cnt As Integer = 5 To 7
                zte.Append("<uk-gaap-pt:SubsidiaryBusinessCombination contextRef=" & Chr(34) & "I-Eoy" & Chr(34) & ">")
                zte.Append("")
                zte.Append("")
                zte.Append("")
                zte.Append("")
                zte.Append("")
                zte.Append("")
                zte.Append("")
                zte.Append("")
                zte.Append("")
                zte.Append("")
                If cnt = 7 Then
                    zte.Append("")
                    zte.Append("")
                    zte.Append("")
                End If
                zte.Append("")
                zte.Append("")
                zte.Append("")
                zte.Append("</uk-gaap-pt:SubsidiaryBusinessCombination>")
            Next
            zte.Append("<!--end SubsidiaryBusinessCombination-->")
        End If
    End Sub

End Class
