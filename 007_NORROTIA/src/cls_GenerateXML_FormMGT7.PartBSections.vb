Imports System.Data
Imports System.Data.Odbc
Imports WebControlCS.UtilHelper
Imports System.Text
Imports System.Windows.Forms
Imports System.Math
Imports System.Runtime.InteropServices
Imports W23AC.CommLayer
Imports Brasatia.Web.WebUtil23AC
Imports W23AC.FormEnum
Imports W23AC.Utilities
Imports RegistrationCommn



Partial Public Class cls_GenerateXML_FormMGT7

    ''' <summary>
    ''' Shared output buffer. Every generator here appends to it, so the order in which they are
    ''' called is the order of the sections in the final XML. It must already exist before any of
    ''' them runs, because none of them checks it for Nothing.
    ''' </summary>
    Private sbXMLforMGT7 As StringBuilder
    ''' <summary>
    ''' Source dataset read by all the generators. Each one returns early or writes a fallback when
    ''' it, or the table it needs, is missing, since DataSet.Tables(name) yields Nothing for a name
    ''' that is not present.
    ''' </summary>
    Private ds As Data.DataSet
    ' Closing tags for StartIGGRP and StartPayeeGRP (stand-ins, like those in GapsNamedValues).
    Private Const EndIGGRP As String = ""
    Private Const EndPayeeGRP As String = ""


    ''' <summary>
    ''' Writes one group per row of the strds_dsInternalGuarantee table between sbStartIG and EndIG.
    ''' A missing dataset, missing table or empty table writes nothing at all, not even the section
    ''' wrapper.
    ''' </summary>
    Private Sub generateXMLForMGT7_dsInternalGuarantee()
        If ds Is Nothing Then Return
        If ds.Tables(strds_dsInternalGuarantee) Is Nothing Then Return
        If ds.Tables(strds_dsInternalGuarantee).Rows.Count <= 0 Then Return
        Dim objRows As DataRow
        sbXMLforMGT7.Append(sbStartIG)

        For Each objRows In ds.Tables(strds_dsInternalGuarantee).Rows

            ' Each row opens the same wrapper sequence used by every section in this class, and
            ' the loop body closes it before moving to the next row.
            sbXMLforMGT7.Append(StartGRP)
            sbXMLforMGT7.Append(StartCompNameGRP)
            sbXMLforMGT7.Append(StartCompName)
            sbXMLforMGT7.Append(StartIsinGRP)
            sbXMLforMGT7.Append(StartIsin)

            ' Text values pass through ConvertNothingToStr, Trim and FormatXMLValue in that order,
            ' so a null cell becomes an element with empty content instead of raising an error.
            sbXMLforMGT7.Append(StartPayeeName & FormatXMLValue(ConvertNothingToStr(objRows.Item(PayeeName)).Trim) & strEndPayeeName)
            sbXMLforMGT7.Append(StartIGGRP)
            sbXMLforMGT7.Append(StartPayeeCIN & FormatXMLValue(ConvertNothingToStr(objRows.Item(PayeeCIN)).Trim) & strEndPayeeCIN)

            ' Only a value above zero is turned into a date. When the cell is null, ConvertNullTo
            ' gets strDefaultValue as its fallback; that value, or a zero, writes
            ' strEmptyPayeeDate, so the date element appears in every row. For example, a stored 0
            ' produces the empty form rather than a formatted date.
            If ConvertNullTo(objRows.Item(PayeeDate), strDefaultValue) > 0 Then
                ' The column text is trimmed, converted by NumberToDate and then formatted with
                ' strDateFormat.
                sbXMLforMGT7.Append(StartPayeeDate & NumberToDate(ConvertNothingToStr(objRows.Item(PayeeDate)).Trim).ToString(strDateFormat) & strEndPayeeDate)
            Else
                sbXMLforMGT7.Append(strEmptyPayeeDate)
            End If

            sbXMLforMGT7.Append(StartPayeeISIN & FormatXMLValue(ConvertNothingToStr(objRows.Item(PayeeISIN)).Trim) & strEndPayeeISIN)
            sbXMLforMGT7.Append(StartPANInternal & FormatXMLValue(ConvertNothingToStr(objRows.Item(panInternal)).Trim) & strEndPANInternal)
            sbXMLforMGT7.Append(StartPANForeign & FormatXMLValue(ConvertNothingToStr(objRows.Item(load_panforeign)).Trim) & strEndPANForeign)
            sbXMLforMGT7.Append(EndIGGRP)

            ' Closes the row wrapper with EndIsin, EndIsinGRP, EndCompNameGRP and EndGRP, in that
            ' order.
            sbXMLforMGT7.Append(EndIsin)
            sbXMLforMGT7.Append(EndIsinGRP)
            sbXMLforMGT7.Append(EndCompNameGRP)
            sbXMLforMGT7.Append(EndGRP)

        Next
        sbXMLforMGT7.Append(EndIG)
    End Sub


    ''' <summary>
    ''' Writes the borrowings section from the rows whose type is 'BI' and keeps running totals for
    ''' most amount fields, which are written after the section closes. If no group was written
    ''' because there is no dataset, no table or no matching row, one placeholder group of empty
    ''' elements is written instead, so the section always appears.
    ''' </summary>
    Private Sub generateXMLForMGT7_dsBorrowings()
        ' Holds one accumulator per totalled field. Fields 5, 6 and 7 are written for each row but
        ' have no accumulator.
        Dim dblTotalBorrowings4To7 As Double = 0
        Dim dblTotalBorrowings8 As Double = 0
        Dim dblTotalBorrowings9 As Double = 0
        Dim dblTotalBorrowings10 As Double = 0
        Dim dblTotalBorrowings11 As Double = 0
        Dim dblTotalBorrowings12 As Double = 0
        Dim dblTotalBorrowings13 As Double = 0
        Dim dblTotalBorrowings14 As Double = 0
        Dim dblTotalForInterestRate As Double = 0
        Dim dblAverageRateofInterest As Double = 0
        ' Counts the groups written. It stays 0 when the dataset, the table or the filtered rows
        ' are missing, and that zero is what triggers the placeholder block at the end.
        Dim iCnt As Integer = 0

        If ds IsNot Nothing Then
            If ds.Tables(strds_dsBorrowings) IsNot Nothing Then
                ' DataTable.Select keeps only the rows that match the filter, in table order. With
                ' default table settings the string comparison ignores case.
                Dim drBorrowingsArr As DataRow() = ds.Tables(strds_dsBorrowings).Select("type = 'BI'")

                If drBorrowingsArr.Length > 0 Then
                    Dim objRows As DataRow

                    sbXMLforMGT7.Append(sbStartBI)

                    For Each objRows In drBorrowingsArr
                        iCnt = iCnt + 1
                        sbXMLforMGT7.Append(StartGRP)
                        sbXMLforMGT7.Append(StartCompNameGRP)
                        sbXMLforMGT7.Append(StartCompName)
                        sbXMLforMGT7.Append(StartIsinGRP)
                        sbXMLforMGT7.Append(StartIsin)

                        ' Each total adds the number generateXMLForMGT7_ComboField returns for the
                        ' field key and the row's amt. The amount goes through CInt, which rounds
                        ' to the nearest integer (ties go to even) and throws if the value is
                        ' non-numeric or outside Integer range. For example, if the text8 calls
                        ' return 100 and 250 for two rows, dblTotalBorrowings8 ends at 350.
                        dblTotalBorrowings4To7 += generateXMLForMGT7_ComboField(strComboBorrowings, text4to7, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue)))

                        dblTotalBorrowings8 += generateXMLForMGT7_ComboField(strComboBorrowings, text8, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue)))

                        dblTotalBorrowings9 += generateXMLForMGT7_ComboField(strComboBorrowings, text9, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue)))

                        dblTotalBorrowings10 += generateXMLForMGT7_ComboField(strComboBorrowings, text10, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue)))

                        dblTotalForInterestRate += generateXMLForMGT7_ComboField(strComboBorrowings, textInterestRate, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue)))

                        dblTotalBorrowings11 += generateXMLForMGT7_ComboField(strComboBorrowings, text11, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue)))

                        dblTotalBorrowings12 += generateXMLForMGT7_ComboField(strComboBorrowings, text12, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue)))

                        dblTotalBorrowings13 += generateXMLForMGT7_ComboField(strComboBorrowings, text13, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue)))

                        dblTotalBorrowings14 += generateXMLForMGT7_ComboField(strComboBorrowings, text14, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue)))

                        ' strHTML is written before the amount elements in every group, including
                        ' the placeholder group.
                        sbXMLforMGT7.Append(strHTML)

                        ' The values written here come from fresh calls with the same arguments as
                        ' the ones summed above. If a field's key or arguments change, both places
                        ' must change, or the section totals will stop matching the row values.
                        sbXMLforMGT7.Append(StartBorrowings4To7 & generateXMLForMGT7_ComboField(strComboBorrowings, text4to7, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue))) & strEndBorrowings4To7)
                        sbXMLforMGT7.Append(StartBorrowings8 & generateXMLForMGT7_ComboField(strComboBorrowings, text8, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue))) & strEndBorrowings8)
                        sbXMLforMGT7.Append(StartBorrowings9 & generateXMLForMGT7_ComboField(strComboBorrowings, text9, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue))) & strEndBorrowings9)
                        sbXMLforMGT7.Append(StartBorrowings10 & generateXMLForMGT7_ComboField(strComboBorrowings, text10, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue))) & strEndBorrowings10)
                        ' The rate element uses literal tags instead of a Start/End constant pair,
                        ' and it sits between field 10 and field 5 in the row.
                        sbXMLforMGT7.Append("<RatePercent>" & generateXMLForMGT7_ComboField(strComboBorrowings, textInterestRate, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue))) & "</RatePercent>")
                        sbXMLforMGT7.Append(StartBorrowings5 & generateXMLForMGT7_ComboField(strComboBorrowings, text5, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue))) & strEndBorrowings5)
                        sbXMLforMGT7.Append(StartBorrowings6 & generateXMLForMGT7_ComboField(strComboBorrowings, text6, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue))) & strEndBorrowings6)
                        sbXMLforMGT7.Append(StartBorrowings7 & generateXMLForMGT7_ComboField(strComboBorrowings, text7, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue))) & strEndBorrowings7)

                        ' Fields 11 to 14 are written inside each row under the same
                        ' TotalTotalBorrowings tag names used for the section totals. They are
                        ' formatted with strThousandSeparator, while fields 4To7 to 10 and 5 to 7
                        ' in the row are written unformatted.
                        sbXMLforMGT7.Append("<TotalTotalBorrowings11>" & generateXMLForMGT7_ComboField(strComboBorrowings, text11, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue))).ToString(strThousandSeparator) & "</TotalTotalBorrowings11>")
                        sbXMLforMGT7.Append("<TotalTotalBorrowings12>" & generateXMLForMGT7_ComboField(strComboBorrowings, text12, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue))).ToString(strThousandSeparator) & "</TotalTotalBorrowings12>")
                        sbXMLforMGT7.Append("<TotalTotalBorrowings13>" & generateXMLForMGT7_ComboField(strComboBorrowings, text13, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue))).ToString(strThousandSeparator) & "</TotalTotalBorrowings13>")
                        sbXMLforMGT7.Append("<TotalTotalBorrowings14>" & generateXMLForMGT7_ComboField(strComboBorrowings, text14, 1, CInt(ConvertNullTo(objRows.Item(amt), strDefaultValue))).ToString(strThousandSeparator) & "</TotalTotalBorrowings14>")

                        sbXMLforMGT7.Append(EndIsin)
                        sbXMLforMGT7.Append(EndIsinGRP)
                        sbXMLforMGT7.Append(EndCompNameGRP)
                        sbXMLforMGT7.Append(EndGRP)
                    Next

                    ' The section totals are appended after EndBI, outside the repeating groups,
                    ' in the order 4To7, 8, 9, 10, 11, 12, 13, 14.
                    sbXMLforMGT7.Append(EndBI)

                    ' Continuing the earlier example, a field 8 total of 350 is written as 350
                    ' formatted with strThousandSeparator.
                    sbXMLforMGT7.Append("<TotalTotalBorrowings4To7>" & dblTotalBorrowings4To7.ToString(strThousandSeparator) & "</TotalTotalBorrowings4To7>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings8>" & dblTotalBorrowings8.ToString(strThousandSeparator) & "</TotalTotalBorrowings8>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings9>" & dblTotalBorrowings9.ToString(strThousandSeparator) & "</TotalTotalBorrowings9>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings10>" & dblTotalBorrowings10.ToString(strThousandSeparator) & "</TotalTotalBorrowings10>")

                    If drBorrowingsArr.Length > 0 Then
                        dblAverageRateofInterest = dblTotalForInterestRate / drBorrowingsArr.Length
                    End If

                    sbXMLforMGT7.Append("<TotalTotalBorrowings11>" & dblTotalBorrowings11.ToString(strThousandSeparator) & "</TotalTotalBorrowings11>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings12>" & dblTotalBorrowings12.ToString(strThousandSeparator) & "</TotalTotalBorrowings12>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings13>" & dblTotalBorrowings13.ToString(strThousandSeparator) & "</TotalTotalBorrowings13>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings14>" & dblTotalBorrowings14.ToString(strThousandSeparator) & "</TotalTotalBorrowings14>")
                Else
                    sbXMLforMGT7.Append("<TotalTotalBorrowings4To7>" & dblTotalBorrowings4To7.ToString(strThousandSeparator) & "</TotalTotalBorrowings4To7>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings8>" & dblTotalBorrowings8.ToString(strThousandSeparator) & "</TotalTotalBorrowings8>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings9>" & dblTotalBorrowings9.ToString(strThousandSeparator) & "</TotalTotalBorrowings9>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings10>" & dblTotalBorrowings10.ToString(strThousandSeparator) & "</TotalTotalBorrowings10>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings11>" & dblTotalBorrowings11.ToString(strThousandSeparator) & "</TotalTotalBorrowings11>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings12>" & dblTotalBorrowings12.ToString(strThousandSeparator) & "</TotalTotalBorrowings12>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings13>" & dblTotalBorrowings13.ToString(strThousandSeparator) & "</TotalTotalBorrowings13>")
                    sbXMLforMGT7.Append("<TotalTotalBorrowings14>" & dblTotalBorrowings14.ToString(strThousandSeparator) & "</TotalTotalBorrowings14>")
                End If
            End If
        End If

        ' Placeholder group. It uses the same wrapper and element order as a real row, but every
        ' value is written in its strEmpty form, including the rate.
        If iCnt = 0 Then
            sbXMLforMGT7.Append(sbStartBI)
            sbXMLforMGT7.Append(StartGRP)
            sbXMLforMGT7.Append(StartCompNameGRP)
            sbXMLforMGT7.Append(StartCompName)
            sbXMLforMGT7.Append(StartIsinGRP)
            sbXMLforMGT7.Append(StartIsin)
            sbXMLforMGT7.Append(strHTML)
            sbXMLforMGT7.Append(strEmptyBorrowings4To7)
            sbXMLforMGT7.Append(strEmptyBorrowings8)
            sbXMLforMGT7.Append(strEmptyBorrowings9)
            sbXMLforMGT7.Append(strEmptyBorrowings10)
            sbXMLforMGT7.Append(strEmptyRatePercent)
            sbXMLforMGT7.Append(strEmptyBorrowings5)
            sbXMLforMGT7.Append(strEmptyBorrowings6)
            sbXMLforMGT7.Append(strEmptyBorrowings7)
            sbXMLforMGT7.Append(strEmptyBorrowings11)
            sbXMLforMGT7.Append(strEmptyBorrowings12)
            sbXMLforMGT7.Append(strEmptyBorrowings13)
            sbXMLforMGT7.Append(strEmptyBorrowings14)

            sbXMLforMGT7.Append(EndIsin)
            sbXMLforMGT7.Append(EndIsinGRP)
            sbXMLforMGT7.Append(EndCompNameGRP)
            sbXMLforMGT7.Append(EndGRP)
            sbXMLforMGT7.Append(EndBI)
        End If
    End Sub


    ''' <summary>
    ''' Writes one group per row of strds_dsSocityPrincipalPlace between sbStartPB2 and EndPB2,
    ''' putting the place columns into the payee element tags. Nothing is written when the dataset
    ''' or table is missing or empty.
    ''' </summary>
    Private Sub generateXMLForMGT7_PartB_Page2()
        If ds Is Nothing Then Return
        If ds.Tables(strds_dsSocityPrincipalPlace) Is Nothing Then Return
        If ds.Tables(strds_dsSocityPrincipalPlace).Rows.Count <= 0 Then Return

        Dim objRows As DataRow

        sbXMLforMGT7.Append(sbStartPB2)
        ' StartPayeeGRP is written once, before the rows, not once per row.
        sbXMLforMGT7.Append(StartPayeeGRP)

        For Each objRows In ds.Tables(strds_dsSocityPrincipalPlace).Rows
            sbXMLforMGT7.Append(StartGRP)
            sbXMLforMGT7.Append(StartCompNameGRP)
            sbXMLforMGT7.Append(StartCompName)
            sbXMLforMGT7.Append(StartIsinGRP)
            sbXMLforMGT7.Append(StartIsin)

            ' PlaceName and PlaceCIN fill the PayeeName and PayeeCIN elements. They are trimmed
            ' and passed through FormatXMLValue like every other text value.
            sbXMLforMGT7.Append(StartPayeeName & FormatXMLValue(ConvertNothingToStr(objRows.Item(PlaceName)).Trim) & strEndPayeeName)
            sbXMLforMGT7.Append(StartPayeeCIN & FormatXMLValue(ConvertNothingToStr(objRows.Item(PlaceCIN)).Trim) & strEndPayeeCIN)

            ' PlaceDate follows the same rule as the guarantee date. A value above zero is
            ' converted and formatted with strDateFormat; a null or zero writes strEmptyPayeeDate.
            If ConvertNullTo(objRows.Item(PlaceDate), strDefaultValue) > 0 Then
                sbXMLforMGT7.Append(StartPayeeDate & NumberToDate(ConvertNothingToStr(objRows.Item(PlaceDate)).Trim).ToString(strDateFormat) & strEndPayeeDate)
            Else
                sbXMLforMGT7.Append(strEmptyPayeeDate)
            End If

            sbXMLforMGT7.Append(StartPayeeISIN & FormatXMLValue(ConvertNothingToStr(objRows.Item(PlaceISIN)).Trim) & strEndPayeeISIN)
            ' The remarks and remarks2 columns go into the Remark16 and Remark17 elements. These
            ' come after the ISIN in each group.
            sbXMLforMGT7.Append(StartRemark16 & FormatXMLValue(ConvertNothingToStr(objRows.Item(remarks)).Trim) & strEndRemark16)
            sbXMLforMGT7.Append(StartRemark17 & FormatXMLValue(ConvertNothingToStr(objRows.Item(remarks2)).Trim) & strEndRemark17)

            sbXMLforMGT7.Append(EndIsin)
            sbXMLforMGT7.Append(EndIsinGRP)
            sbXMLforMGT7.Append(EndCompNameGRP)
            sbXMLforMGT7.Append(EndGRP)
        Next
        sbXMLforMGT7.Append(EndPayeeGRP)
        sbXMLforMGT7.Append(EndPB2)
    End Sub


    ''' <summary>
    ''' Writes one group per row of strds_dsdescresproperty between sbStartdescresproperty and
    ''' EndResproperty, with the same early exit as the other row sections when the data is absent
    ''' or empty.
    ''' </summary>
    Private Sub generateXMLForMGT7_dsdescresproperty()
        If ds Is Nothing Then Return
        If ds.Tables(strds_dsdescresproperty) Is Nothing Then Return
        If ds.Tables(strds_dsdescresproperty).Rows.Count <= 0 Then Return

        Dim objRows As DataRow

        sbXMLforMGT7.Append(sbStartdescresproperty)

        For Each objRows In ds.Tables(strds_dsdescresproperty).Rows

            sbXMLforMGT7.Append(StartGRP)
            sbXMLforMGT7.Append(StartCompNameGRP)
            sbXMLforMGT7.Append(StartCompName)
            sbXMLforMGT7.Append(StartIsinGRP)
            sbXMLforMGT7.Append(StartIsin)

            ' The first folio is written before the date, while the second and third folios come
            ' after the retail value. The element order follows the order of these Append calls.
            sbXMLforMGT7.Append(StartFolio1 & FormatXMLValue(ConvertNothingToStr(objRows.Item(FolioNo)).Trim) & strEndFolio1)

            ' PropertyDate follows the same rule as the other dates. A value above zero is
            ' converted and formatted; anything else writes strEmptyPropertyDate, so the element
            ' is present in every group.
            If ConvertNullTo(objRows.Item(PropertyDate), strDefaultValue) > 0 Then
                sbXMLforMGT7.Append(StartPropertyDate & NumberToDate(ConvertNothingToStr(objRows.Item(PropertyDate)).Trim).ToString(strDateFormat) & strEndPropertyDate)
            Else
                sbXMLforMGT7.Append(strEmptyPropertyDate)
            End If

            sbXMLforMGT7.Append(StartCompRetail & FormatXMLValue(ConvertNothingToStr(objRows.Item(Retail)).Trim) & strEndCompRetail)
            ' FolioNo2 and FolioNo3 are trimmed and passed through FormatXMLValue, so empty cells
            ' still produce their elements.
            sbXMLforMGT7.Append(StartFolio2 & FormatXMLValue(ConvertNothingToStr(objRows.Item(FolioNo2)).Trim) & strEndFolio2)
            sbXMLforMGT7.Append(StartFolio3 & FormatXMLValue(ConvertNothingToStr(objRows.Item(FolioNo3)).Trim) & strEndFolio3)

            sbXMLforMGT7.Append(EndIsin)
            sbXMLforMGT7.Append(EndIsinGRP)
            sbXMLforMGT7.Append(EndCompNameGRP)
            sbXMLforMGT7.Append(EndGRP)

        Next
        ' The closing tag is appended only after every row's group has been closed, so the rows
        ' stay nested inside the section.
        sbXMLforMGT7.Append(EndResproperty)
    End Sub

End Class
