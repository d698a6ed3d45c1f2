Imports System
Imports System.Data
Imports System.Text
Partial Public Class cls_GenerateXML_FormMGT7

    ''' <summary>
    ''' Shared output buffer: every routine here appends to it in place, so the order in which the
    ''' routines run is the order their tables appear in the output. It must be set before any
    ''' routine runs, or the first Append throws a NullReferenceException.
    ''' </summary>
    Dim msBuilder As StringBuilder
    ''' <summary>
    ''' DataSet holding the loaded tables, looked up by name constants. All three routines read the
    ''' same ENTITYTABLE3_7 table from it. When it is Nothing, each routine writes only its
    ''' empty-table block.
    ''' </summary>
    Dim mdictioData As DataSet

    ''' <summary>
    ''' Writes one output row for every row of ENTITYTABLE3_7, with no filtering, so rows that
    ''' PRNTable3_7_4 drops are still written here. The running count works only as a flag: while it
    ''' stays 0, the empty-table block at the end is written instead.
    ''' </summary>
    Private Sub PRNTable3_7_3()
        ' Counts rows written. Any value above 0 stops the empty-table block from being written.
        Dim vRowCnt As Double = 0
        ' If any of these three guards fails, nothing is written inside them and the count stays
        ' 0. Control then falls through to the empty-table block, so the section is never left out
        ' of the output.
        If Not mdictioData Is Nothing Then
            If Not mdictioData.Tables(ENTITYTABLE3_7) Is Nothing Then
                If mdictioData.Tables(ENTITYTABLE3_7).Rows.Count > 0 Then


                    Dim vSb As StringBuilder
                    ' The same comment marker is written on both the data path and the empty path,
                    ' so the section can be found in the output either way.
                    vSb = msBuilder.Append("<!-- table 3a.07.(3)A: Number of returnees, persons engaged in specific types of occupation by sex -->")


                    For Each vRow As DataRow In mdictioData.Tables(ENTITYTABLE3_7).Rows

                        vRowCnt = vRowCnt + 1


                        vSb = msBuilder.Append("")
                        vSb = msBuilder.Append("")
                        msBuilder.Append("")
                        vSb = msBuilder.Append("")
                        vSb = msBuilder.Append("")
                        ' Cell text is passed through NullToString, then Trim, then CheckValue
                        ' before it is joined into the output.
                        msBuilder.Append("" & CheckValue(NullToString(vRow.Item(ELE3_7_3_OCCUPATION)).Trim()) & "")
                        msBuilder.Append("")
                        vSb = msBuilder.Append("" & CheckValue(NullToString(vRow.Item(ELE3_7_3_MALE)).Trim()) & "")

                        If CheckValue(vRow.Item(ELE3_7_3_TOTAL), "") > 0 Then
                            vSb = msBuilder.Append("" & Val(CheckValue(vRow.Item(ELE3_7_3_TOTAL), "")).ToString(UtilFormatData.FORMATTYPE18) & "")
                        Else
                            vSb = msBuilder.Append("")
                        End If
                        vSb = msBuilder.Append("" & CheckValue(NullToString(vRow.Item(ELE3_7_3_LESS_1_MONTH)).Trim()) & "")
                        vSb = msBuilder.Append("" & CheckValue(NullToString(vRow.Item(ELE3_7_3_MORE_1_MONTH_3_MONTHS)).Trim()) & "")
                        msBuilder.Append("" & CheckValue(NullToString(vRow.Item(ELE3_7_3_LESS_6_MONTHS)).Trim()) & "")
                        vSb = msBuilder.Append("")
                        vSb = msBuilder.Append("")
                        vSb = msBuilder.Append("")
                        vSb = msBuilder.Append("")

                    Next
                    Dim vSb2 As StringBuilder
                    ' Closes the section once, after the last row. The empty-table block writes
                    ' its own closing tag, so each path closes the section exactly once.
                    vSb2 = msBuilder.Append("</dataPart>")
                End If
            End If
        End If
        ' Runs when the guards above failed or the table had no rows. It writes the marker, a
        ' blank row skeleton and the closing tag.
        If vRowCnt = 0 Then
            Dim vSb As StringBuilder
            vSb = msBuilder.Append("<!-- table 3a.07.(3)A: Number of returnees, persons engaged in specific types of occupation by sex -->")
            vSb = msBuilder.Append("")
            msBuilder.Append("")
            msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            msBuilder.Append("")
            msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            msBuilder.Append("")
            msBuilder.Append("")
            msBuilder.Append("")
            msBuilder.Append("")
            vSb = msBuilder.Append("")
            msBuilder.Append("")
            msBuilder.Append("</dataPart>")

        End If
    End Sub
    ''' <summary>
    ''' Works in two passes over the same filtered rows. The first pass adds up the column totals.
    ''' The second writes each row with a serial number, an occupation name and code looked up from
    ''' its column index, and the five formatted amounts. The totals are written only once the
    ''' running count reaches DBCHK_RECORD_COUNT_4.
    ''' </summary>
    Private Sub PRNTable3_7_4()
        Dim vRowCnt As Integer = 0
        Dim vDataTable As DataTable = Nothing
        ' Running column sums. They are filled completely in the first pass, so they already hold
        ' the final totals when the second pass writes them.
        Dim dblMaleSUM1 As Double
        Dim dblFemaleSUM1 As Double
        Dim dblTotalSUM4 As Double
        Dim dblLess1MonthSUM4 As Double
        Dim dblMoreThan1M3MSUM2 As Double


        If Not mdictioData Is Nothing Then
            If Not mdictioData.Tables(ENTITYTABLE3_7) Is Nothing Then
                If mdictioData.Tables(ENTITYTABLE3_7).Rows.Count > 0 Then
                    ' Keeps only rows whose column index is at least 7. For example, a row with
                    ' index 6 is dropped and one with index 7 is kept. PRNTable3_7_3 reads the
                    ' same table without this filter.
                    Dim query = From pvRow In mdictioData.Tables(ENTITYTABLE3_7) _
                                Where CheckValue(pvRow.Item(ELE3_7_4_COLUMNINDEX), eTypeNumber.eInteger) >= 7 Select pvRow
                    If Not query Is Nothing Then

                        ' CopyToDataTable throws InvalidOperationException on an empty sequence,
                        ' so it is called only after Count confirms there are rows. Count and
                        ' CopyToDataTable each run the deferred query again.
                        If query.Count > 0 Then
                            vDataTable = query.CopyToDataTable

                            Dim vSb As StringBuilder
                            vSb = msBuilder.Append("<!-- table 3a.07.(3)B: Number of returnees, persons engaged in specific types of occupation by sex -->")
                            ' The sums are set to zero just before they are added up, so each call
                            ' starts its totals from nothing.
                            dblMaleSUM1 = 0
                            dblFemaleSUM1 = 0
                            dblTotalSUM4 = 0
                            dblLess1MonthSUM4 = 0
                            dblMoreThan1M3MSUM2 = 0
                            For Each vRow As DataRow In vDataTable.Rows
                                ' Val turns each checked value into a Double. It reads leading
                                ' digits and gives 0 where there are none, so a blank cell adds
                                ' nothing to the sum. For example, values "5", "" and "3" give a
                                ' total of 8.
                                dblMaleSUM1 = dblMaleSUM1 + Val(CheckValue(vRow.Item(ELE3_7_4_MALE), ""))
                                dblFemaleSUM1 = dblFemaleSUM1 + Val(CheckValue(vRow.Item(ELE3_7_4_FEMALE), ""))
                                dblTotalSUM4 = dblTotalSUM4 + Val(CheckValue(vRow.Item(ELE3_7_4_TOTAL), ""))
                                dblLess1MonthSUM4 = dblLess1MonthSUM4 + Val(CheckValue(vRow.Item(ELE3_7_4_LESS_1_MONTH), ""))
                                dblMoreThan1M3MSUM2 = dblMoreThan1M3MSUM2 + Val(CheckValue(vRow.Item(ELE3_7_4_MORE_1_MONTH_3_MONTHS), ""))


                            Next
                            ' The second pass numbers the rows from 1 in the order CopyToDataTable
                            ' produced them.
                            For Each vRow As DataRow In vDataTable.Rows

                                vRowCnt = vRowCnt + 1

                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("")
                                ' The running count is written as the row's serial number. It also
                                ' decides where the totals go and whether the empty-table block
                                ' runs.
                                vSb = msBuilder.Append("" & vRowCnt & "")
                                ' The row's column index is converted with CInt and used as the
                                ' key for both the name lookup and the code lookup. CInt throws if
                                ' the checked value is not numeric text.
                                vSb = msBuilder.Append("" & CheckValue(GetOccupationName(CInt(CheckValue(vRow.Item(ELE3_7_4_COLUMNINDEX), "")))) & "")
                                vSb = msBuilder.Append("" & CheckValue(GetOccupationCode(CInt(CheckValue(vRow.Item(ELE3_7_4_COLUMNINDEX), "")))) & "")
                                ' The row amounts and the totals use the same
                                ' UtilFormatData.FORMATTYPE18 format, so they are written in one
                                ' consistent form.
                                vSb = msBuilder.Append("" & Val(CheckValue(vRow.Item(ELE3_7_4_MALE), "")).ToString(UtilFormatData.FORMATTYPE18) & "")
                                vSb = msBuilder.Append("" & Val(CheckValue(vRow.Item(ELE3_7_4_FEMALE), "")).ToString(UtilFormatData.FORMATTYPE18) & "")
                                vSb = msBuilder.Append("" & Val(CheckValue(vRow.Item(ELE3_7_4_TOTAL), "")).ToString(UtilFormatData.FORMATTYPE18) & "")
                                vSb = msBuilder.Append("" & Val(CheckValue(vRow.Item(ELE3_7_4_LESS_1_MONTH), "")).ToString(UtilFormatData.FORMATTYPE18) & "")
                                vSb = msBuilder.Append("" & Val(CheckValue(vRow.Item(ELE3_7_4_MORE_1_MONTH_3_MONTHS), "")).ToString(UtilFormatData.FORMATTYPE18) & "")
                                ' The totals are written only on the row whose serial number
                                ' equals DBCHK_RECORD_COUNT_4. Rows after it take the ElseIf
                                ' branch instead. If there are fewer filtered rows than that
                                ' constant, no totals are written at all.
                                If vRowCnt = DBCHK_RECORD_COUNT_4 Then

                                    msBuilder.Append("")
                                    vSb = msBuilder.Append("" & dblMaleSUM1.ToString(UtilFormatData.FORMATTYPE18) & "")
                                    vSb = msBuilder.Append("" & dblFemaleSUM1.ToString(UtilFormatData.FORMATTYPE18) & "")
                                    vSb = msBuilder.Append("" & dblTotalSUM4.ToString(UtilFormatData.FORMATTYPE18) & "")
                                    vSb = msBuilder.Append("" & dblLess1MonthSUM4.ToString(UtilFormatData.FORMATTYPE18) & "")
                                    vSb = msBuilder.Append("" & dblMoreThan1M3MSUM2.ToString(UtilFormatData.FORMATTYPE18) & "")

                                ElseIf vRowCnt > DBCHK_RECORD_COUNT_4 Then

                                    vSb = msBuilder.Append("")
                                    msBuilder.Append("")
                                    vSb = msBuilder.Append("")
                                    vSb = msBuilder.Append("")

                                End If
                                msBuilder.Append("")
                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("")
                                msBuilder.Append("")
                                msBuilder.Append("")
                            Next
                            ' This close is written only when at least one filtered row was
                            ' written. Otherwise the block below writes its own.
                            Dim vSb2 As StringBuilder
                            vSb2 = msBuilder.Append("</dataPart>")
                        End If
                    End If

                End If
            End If
        End If
        ' Runs when no filtered row was written, whether the DataSet or table was missing, the
        ' table was empty, or no row passed the filter. It checks this by comparing the count with
        ' DBCHK_EMPTY.
        If vRowCnt = DBCHK_EMPTY Then

            Dim vSb As StringBuilder
            vSb = msBuilder.Append("<!-- table 3a.07.(3)B: Number of returnees, persons engaged in specific types of occupation by sex -->")
            msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            msBuilder.Append("")
            msBuilder.Append("</dataPart>")

        End If
    End Sub
    ''' <summary>
    ''' Has the same two-pass shape as PRNTable3_7_4 and reads the same ELE3_7_4 column keys. It
    ''' differs only in how rows are chosen, using CheckTable3_7_5Row, and in what it writes around
    ''' the rows.
    ''' </summary>
    Private Sub PRNTable3_7_5()
        Dim vRowCnt As Integer = 0
        Dim vDataTable As DataTable = Nothing
        Dim dblMaleSUM1 As Double
        Dim dblFemaleSUM1 As Double
        Dim dblTotalSUM4 As Double
        Dim dblLess1MonthSUM4 As Double
        Dim dblMoreThan1M3MSUM2 As Double


        If Not mdictioData Is Nothing Then
            If Not mdictioData.Tables(ENTITYTABLE3_7) Is Nothing Then
                If mdictioData.Tables(ENTITYTABLE3_7).Rows.Count > 0 Then
                    ' Each row is kept or dropped by CheckTable3_7_5Row. The row's own cells are
                    ' not tested here.
                    Dim query = From pvRow In mdictioData.Tables(ENTITYTABLE3_7) _
                                Where CheckTable3_7_5Row(pvRow) Select pvRow
                    If Not query Is Nothing Then

                        If query.Count > 0 Then
                            ' As in PRNTable3_7_4, the copy happens only after Count shows at
                            ' least one row, because CopyToDataTable throws on an empty sequence.
                            vDataTable = query.CopyToDataTable

                            Dim vSb As StringBuilder
                            vSb = msBuilder.Append("")
                            dblMaleSUM1 = 0
                            dblFemaleSUM1 = 0
                            dblTotalSUM4 = 0
                            dblLess1MonthSUM4 = 0
                            dblMoreThan1M3MSUM2 = 0
                            ' The first pass adds up all five columns before any row is written,
                            ' so the totals written later already cover every selected row.
                            For Each vRow As DataRow In vDataTable.Rows
                                dblMaleSUM1 = dblMaleSUM1 + Val(CheckValue(vRow.Item(ELE3_7_4_MALE), ""))
                                dblFemaleSUM1 = dblFemaleSUM1 + Val(CheckValue(vRow.Item(ELE3_7_4_FEMALE), ""))
                                dblTotalSUM4 = dblTotalSUM4 + Val(CheckValue(vRow.Item(ELE3_7_4_TOTAL), ""))
                                dblLess1MonthSUM4 = dblLess1MonthSUM4 + Val(CheckValue(vRow.Item(ELE3_7_4_LESS_1_MONTH), ""))
                                dblMoreThan1M3MSUM2 = dblMoreThan1M3MSUM2 + Val(CheckValue(vRow.Item(ELE3_7_4_MORE_1_MONTH_3_MONTHS), ""))


                            Next
                            ' The serial number starts again at 1 for this table. It does not
                            ' continue from PRNTable3_7_4's count, because vRowCnt is a local
                            ' variable.
                            For Each vRow As DataRow In vDataTable.Rows

                                vRowCnt = vRowCnt + 1

                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("" & vRowCnt & "")
                                msBuilder.Append("" & CheckValue(GetOccupationName(CInt(CheckValue(vRow.Item(ELE3_7_4_COLUMNINDEX), "")))) & "")
                                vSb = msBuilder.Append("" & CheckValue(GetOccupationCode(CInt(CheckValue(vRow.Item(ELE3_7_4_COLUMNINDEX), "")))) & "")
                                vSb = msBuilder.Append("" & Val(CheckValue(vRow.Item(ELE3_7_4_MALE), "")).ToString(UtilFormatData.FORMATTYPE18) & "")
                                vSb = msBuilder.Append("" & Val(CheckValue(vRow.Item(ELE3_7_4_FEMALE), "")).ToString(UtilFormatData.FORMATTYPE18) & "")
                                vSb = msBuilder.Append("" & Val(CheckValue(vRow.Item(ELE3_7_4_TOTAL), "")).ToString(UtilFormatData.FORMATTYPE18) & "")
                                vSb = msBuilder.Append("" & Val(CheckValue(vRow.Item(ELE3_7_4_LESS_1_MONTH), "")).ToString(UtilFormatData.FORMATTYPE18) & "")
                                msBuilder.Append("" & Val(CheckValue(vRow.Item(ELE3_7_4_MORE_1_MONTH_3_MONTHS), "")).ToString(UtilFormatData.FORMATTYPE18) & "")
                                ' The totals go on the row numbered DBCHK_RECORD_COUNT_4, as in
                                ' PRNTable3_7_4. Later rows take the other branch, and with fewer
                                ' selected rows no totals appear.
                                If vRowCnt = DBCHK_RECORD_COUNT_4 Then

                                    vSb = msBuilder.Append("" & dblMaleSUM1.ToString(UtilFormatData.FORMATTYPE18) & "")
                                    vSb = msBuilder.Append("" & dblFemaleSUM1.ToString(UtilFormatData.FORMATTYPE18) & "")
                                    vSb = msBuilder.Append("" & dblTotalSUM4.ToString(UtilFormatData.FORMATTYPE18) & "")
                                    vSb = msBuilder.Append("" & dblLess1MonthSUM4.ToString(UtilFormatData.FORMATTYPE18) & "")
                                    msBuilder.Append("" & dblMoreThan1M3MSUM2.ToString(UtilFormatData.FORMATTYPE18) & "")

                                ElseIf vRowCnt > DBCHK_RECORD_COUNT_4 Then

                                    vSb = msBuilder.Append("")
                                    vSb = msBuilder.Append("")
                                    msBuilder.Append("")
                                    vSb = msBuilder.Append("")
                                    vSb = msBuilder.Append("")

                                End If
                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("")
                                vSb = msBuilder.Append("")
                            Next
                            Dim vSb2 As StringBuilder
                            vSb2 = msBuilder.Append("")
                        End If
                    End If

                End If
            End If
        End If
        ' Writes the empty row skeleton when no row was selected, so this section is written even
        ' with no data.
        If vRowCnt = DBCHK_EMPTY Then

            Dim vSb As StringBuilder
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            vSb = msBuilder.Append("")
            msBuilder.Append("")
            Dim vSb2 As StringBuilder
            vSb2 = msBuilder.Append("")

        End If
    End Sub
End Class
