Imports System.Xml
Partial Public Class cls_Generatexml_FormAOC4

    ''' <summary>
    ''' Walks the rows of the "data" table, ordered by index1 and then col_seq, and appends XML text
    ''' for each one to the shared sbXml builder. It then writes the builder to the given path.
    ''' col_seq gives each row its role: 1 opens an element or runs one of the dedicated WriteType
    ''' section writers, 2 closes an element, and 3 writes an element with content chosen by
    ''' value_type. Unit and scale text pass through the strUnit and strScale fields: a value_type 3
    ''' row computes strUnit first, and the branch chosen for that same row reads it. intLevel,
    ''' strUnit, strScale and lstUnits are reset before and after the walk, so one call's
    ''' indentation and unit state do not carry into the next.
    ''' </summary>
    Sub GenerateXml(ByVal PdfPath As String)
        Dim strScale As String
        Dim strUnit As String
        ' This method only appends to sbXml and never resets it, so anything the builder already
        ' holds stays ahead of this declaration in the saved text.
        sbXml.Append(("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "utf-8" & Chr(34) & "?>").ToString & Environment.NewLine)

        ' If the data set or its "data" table is missing, no rows are processed, but the file at
        ' the end is still written with whatever the builder holds.
        If dsData IsNot Nothing Then
            If dsData.Tables("data") IsNot Nothing Then

                intLevel = "1" : strUnit = "" : strScale = ""

                lstUnits = New List(Of KeyValuePair(Of String, Integer))

                ' An empty filter selects every row. The sort string orders them by index1, with
                ' col_seq breaking ties, so the rows that share an index1 are handled in col_seq
                ' order.
                For Each dr As DataRow In dsData.Tables("data").Select("", "index1,col_seq")
                    ' This gate runs before the col_seq dispatch, so it applies to an "H1" row of
                    ' any seq. The row is skipped only when the structure table has a column_no
                    ' '1' row whose MDCS_REQD is 0 or null. If no structure row matches, the row
                    ' is kept.
                    If NullToValue(dr("col_type"), "").ToString.Trim = "H1" Then
                        Dim drStructure() As System.Data.DataRow
                        drStructure = dsStructure.Tables("structure").Select("column_no='1'")
                        If drStructure.Length > 0 Then
                            If NullToValue(drStructure(0)("MDCS_REQD"), "0") = 0 Then
                                Continue For
                            End If
                        End If

                    End If

                    ' A null or unexpected col_seq becomes 0 or another value that matches none of
                    ' the three branches, so that row adds nothing to the output.
                    If NullToValue(dr("col_seq"), "0") = 1 Then
                        ' The trimmed col_type is tested against GtHText5 entries 1 to 12 in
                        ' order, and the first match wins. Entries 1 and 2 both go to WriteTypeH1.
                        If NullToValue(dr("col_type"), "").ToString.Trim = GtHText5(1) Then
                            WriteTypeH1()
                        ElseIf NullToValue(dr("col_type"), "").ToString.Trim = GtHText5(2) Then
                            WriteTypeH1()
                        ElseIf NullToValue(dr("col_type"), "").ToString.Trim = GtHText5(3) Then
                            WriteTypeH2()
                        ElseIf NullToValue(dr("col_type"), "").ToString.Trim = GtHText5(4) Then
                            WriteTypeH3()
                        ElseIf NullToValue(dr("col_type"), "").ToString.Trim = GtHText5(5) Then
                            WriteTypeH4()
                        ElseIf NullToValue(dr("col_type"), "").ToString.Trim = GtHText5(6) Then
                            WriteTypeH5()
                        ElseIf NullToValue(dr("col_type"), "").ToString.Trim = GtHText5(7) Then
                            WriteTypeH6()
                        ElseIf NullToValue(dr("col_type"), "").ToString.Trim = GtHText5(8) Then
                            ' A positive result is written as the element's value with
                            ' isnil="false". Zero or a negative result produces a self-closing
                            ' element with isnil="true".
                            Dim intAmendment As Integer = AmendmentBooleanFlga()
                            If intAmendment > 0 Then
                                sbXml.Append(GetXmlText(intLevel) & "<IsAmendment isnil=" & Chr(34) & "false" & Chr(34) & ">" & CStr(intAmendment) & "</IsAmendment>" & Environment.NewLine)
                            Else
                                sbXml.Append(GetXmlText(intLevel) & "<IsAmendment isnil=" & Chr(34) & "true" & Chr(34) & "/>" & Environment.NewLine)
                            End If
                        ElseIf NullToValue(dr("col_type"), "").ToString.Trim = GtHText5(9) Then
                            WriteTypeH7()
                        ElseIf NullToValue(dr("col_type"), "").ToString.Trim = GtHText5(10) Then
                            WriteTypeH8()
                        ElseIf NullToValue(dr("col_type"), "").ToString.Trim = GtHText5(11) Then
                            WriteTypeH9()
                        ElseIf NullToValue(dr("col_type"), "").ToString.Trim = GtHText5(12) Then
                            WriteTypeH10()
                        Else
                            ' This is the fallback for an ordinary opening row, with the tag named
                            ' by col_type. When is_nill_element is 1, the isnil attribute and the
                            ' col_value_attach text go inside the tag before it is closed. For
                            ' example, col_type "Foo" with an empty attach gives <Foo
                            ' isnil="true">.
                            sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim)
                            If NullToValue(dr("is_nill_element"), "0") = 1 Then
                                sbXml.Append(" isnil=" & Chr(34) & "true" & Chr(34) & NullToString(dr("col_value_attach")).Trim)
                            End If

                            sbXml.Append(">" & Environment.NewLine)

                        End If

                    ElseIf NullToValue(dr("col_seq"), "0") = 2 Then
                        ' For an "E7" closing row, the four steps are written in this order: the
                        ' Level3ContinuanceSheetRows opening, the E7 closing tag, the PitchBori7A
                        ' text, and then the WriteTypeH11 output. These lines have no GetXmlText
                        ' indentation prefix.
                        If NullToValue(dr("col_type"), "").ToString.Trim = "E7" Then
                            sbXml.Append("<Level3ContinuanceSheetRows>" & Environment.NewLine)
                            sbXml.Append("</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                            sbXml.Append(PitchBori7A & Environment.NewLine)
                            WriteTypeH11()
                        Else
                            ' Every other closing row writes its end tag at the current intLevel
                            ' indentation.
                            sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                        End If

                    ElseIf NullToValue(dr("col_seq"), "0") = 3 Then
                        ' A value_type outside 1 to 4 writes nothing for the row. Type 1 puts
                        ' col_value_attach inside the element only when is_nill_element is 1.
                        ' Otherwise it leaves an open/close pair with only the indentation text
                        ' between them.
                        If NullToValue(dr("value_type"), "0") = 1 Then
                            sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                            If NullToValue(dr("is_nill_element"), "0") = 1 Then
                                sbXml.Append("" & NullToString(dr("col_value_attach")).Trim)
                            End If
                            sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                        ElseIf NullToValue(dr("value_type"), "0") = 2 Then
                            ' Type 2 writes the raw col_value, passed through NullToValue, between
                            ' the tags.
                            sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                            sbXml.Append(NullToValue(NullToString(dr("col_value"))))
                            sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                        ElseIf NullToValue(dr("value_type"), "0") = 3 Then
                            ' A null unit or value becomes "", and null decimals counts become 0.
                            ' strUnit is reassigned on every type 3 row, and every branch below
                            ' reads it.
                            strUnit = GetXmlText(NullToString(dr("col_value_attach_unit")), NullToString(dr("col_value")), CInt(NullToValue(dr("htmldecimals"), "0")), CInt(NullToValue(dr("xbrldecimals"), "0")))
                            ' These comparisons use col_type without Trim, unlike the checks
                            ' above. A padded name therefore matches none of the named cases and
                            ' falls through to the strUnit test or the nil element at the end.
                            If NullToValue(dr("col_type"), "") = GtHText5(1) Then
                                sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                                ' The GetUnitText call runs only when strUnit is non-empty. The
                                ' element content is always strUnit itself.
                                If strUnit.Length > 0 Then GetUnitText(strUnit)
                                sbXml.Append(NullToValue(strUnit))
                                sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                            ElseIf NullToValue(dr("col_type"), "") = HUNDRED Then
                                sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                                Dim str1 As String = ""
                                ' Each scale branch from here through PitchBori12 has the same
                                ' shape. It passes its own constant together with this row's
                                ' strUnit to GetUnitText, keeps the result in strScale, and writes
                                ' it as the content.
                                strScale = GetUnitText(HUNDRED, strUnit)
                                sbXml.Append(NullToValue(strScale))
                                sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                            ElseIf NullToValue(dr("col_type"), "") = THOUSAND Then
                                sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                                strScale = GetUnitText(THOUSAND, strUnit)
                                sbXml.Append(NullToValue(strScale))
                                sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                            ElseIf NullToValue(dr("col_type"), "") = LAKHS Then
                                sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                                strScale = GetUnitText(LAKHS, strUnit)
                                sbXml.Append(NullToValue(strScale))
                                sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                            ElseIf NullToValue(dr("col_type"), "") = CRORES Then
                                sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                                strScale = GetUnitText(CRORES, strUnit)
                                sbXml.Append(NullToValue(strScale))
                                sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                            ElseIf NullToValue(dr("col_type"), "") = LACS Then
                                sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                                strScale = GetUnitText(LACS, strUnit)
                                sbXml.Append(NullToValue(strScale))
                                sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                            ElseIf NullToValue(dr("col_type"), "") = PitchBori11 Then
                                sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                                strScale = GetUnitText(PitchBori11, strUnit)
                                sbXml.Append(NullToValue(strScale))
                                sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                            ElseIf NullToValue(dr("col_type"), "") = PitchBori12 Then
                                sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                                strScale = GetUnitText(PitchBori12, strUnit)
                                sbXml.Append(NullToValue(strScale))
                                sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                            ElseIf NullToValue(dr("col_type"), "") = PitchBori22 Then
                                Dim lv As String = ""
                                sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                                ' lv stays "" unless the category option is enabled and col_value
                                ' differs from Currency.PrimaryUnit. That comparison trims
                                ' col_value and lowercases both sides, so " Abc " equals "abc" and
                                ' leaves lv unchanged.
                                If File23ACXBRL.IsAddCategoryEnabled() Then
                                    If NullToString(dr("col_value")).Trim.ToLower <> Currency.PrimaryUnit.ToLower Then
                                        lv = GetUnitText(NullToString(dr("col_value")))
                                    End If
                                End If
                                ' Both outcomes write strUnit and close the element. Only the
                                ' branch where lv differs from NoUnit also calls GetXmlText with
                                ' PitchBori38.
                                If lv <> cls_Generatexml_FormAOC4.NoUnit Then
                                    sbXml.Append(strUnit)
                                    sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                                    GetXmlText(PitchBori38)
                                Else
                                    sbXml.Append(strUnit)
                                    sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                                End If
                            ElseIf NullToValue(dr("col_type"), "") = PitchBori23 Then
                                Dim lv As String = ""
                                sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                                ' This mirrors the branch above, but it compares against
                                ' Currency.SecondaryUnit.
                                If File23ACXBRL.IsAddCategoryEnabled() Then
                                    If NullToString(dr("col_value")).Trim.ToLower <> Currency.SecondaryUnit.ToLower Then
                                        lv = GetUnitText(NullToString(dr("col_value")))
                                    End If
                                End If
                                ' Unlike the PitchBori22 branch, this one never writes strUnit. It
                                ' writes NoUnit when lv differs from NoUnit, and EmptyUnit
                                ' otherwise.
                                If lv <> cls_Generatexml_FormAOC4.NoUnit Then
                                    sbXml.Append(cls_Generatexml_FormAOC4.NoUnit)
                                    sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                                    GetXmlText(PitchBori40)
                                Else
                                    sbXml.Append(cls_Generatexml_FormAOC4.EmptyUnit)
                                    sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                                End If
                            ElseIf strUnit.Trim.Length > 0 Then
                                sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                                sbXml.Append(NullToValue(strUnit))
                                sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                            Else
                                sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & " isnil=" & Chr(34) & "true" & Chr(34) & "/>" & Environment.NewLine)
                            End If
                        ElseIf NullToValue(dr("value_type"), "0") = 4 Then
                            ' Type 4 converts col_value through the single-argument GetUnitText
                            ' before writing it.
                            sbXml.Append(GetXmlText(intLevel) & "<" & NullToString(dr("col_type")).Trim & ">")
                            sbXml.Append(NullToValue(GetUnitText(NullToString(dr("col_value")))))
                            sbXml.Append(GetXmlText(intLevel) & "</" & NullToString(dr("col_type")).Trim & ">" & Environment.NewLine)
                        End If
                    End If
                Next

                ' Resetting here, after a successful walk, means the next call starts at level 1
                ' with no leftover unit, scale or lstUnits entries.
                intLevel = "1" : strUnit = "" : strScale = ""
                If lstUnits Is Nothing = False Then lstUnits.Clear()
            End If
        End If
        ' WriteAllText creates or overwrites the file and, with no encoding given, writes UTF-8
        ' without a byte-order mark, which agrees with the declaration. Any IO exception
        ' propagates to the caller.
        IO.File.WriteAllText(PdfPath, sbXml.ToString)
    End Sub

End Class
