Imports System.Text
Imports WebControlCS

Partial Public Class cls_GenerateXML_FormMGT7
    ''' <summary>
    ''' Shared output buffer. Every Add method appends one complete continuation sheet to it, so the
    ''' order of the calls sets the order of the sheets in the XML. It must be created before any of
    ''' them runs, because Append on Nothing throws.
    ''' </summary>
    Private sb As StringBuilder
    ''' <summary>
    ''' Source tables read by all four methods: Table7 for interests, Table11 for the associate
    ''' join, and Table17 and Table18 for loans and investments. When it is Nothing, each method
    ''' writes only its blank sheet.
    ''' </summary>
    Private dsInterest As DataSet
    ''' <summary>
    ''' Supplies the Table7 side of the join in AddAssociree, while dsInterest supplies the Table11
    ''' side.
    ''' </summary>
    Private dsInterest_Copy As DataSet

    ''' <summary>
    ''' Writes continuation_sheet_2 from the Table7 rows whose column 72 is not null. It writes one
    ''' item_Series per row, and only the first item carries the five column totals.
    ''' </summary>
    Private Sub AddInterestNote()
        ' Counts the items written. It stays 0 on every path that writes no item, and that is what
        ' triggers the blank sheet at the end.
        Dim idx As Integer = 0
        If dsInterest IsNot Nothing Then

            If dsInterest.Tables("Table7") IsNot Nothing Then
                If dsInterest.Tables("Table7").Rows.Count > 0 Then

                    ' Field(Of String) returns Nothing for a DBNull cell, so rows with an empty
                    ' column 72 are dropped here.
                    Dim dtQuery = From r In dsInterest.Tables("Table7")
                  Where r.Field(Of String)("72") IsNot Nothing _
                  Select r

                    If dtQuery IsNot Nothing Then
                        ' CopyToDataTable throws on an empty sequence, so the count check must
                        ' come before it.
                        Dim counts As Integer = dtQuery.Count
                        If counts > 0 Then

                            Dim dtInterest As DataTable = dtQuery.CopyToDataTable
                            sb.Append("<continuation_sheet_2>")
                            ' The totals are summed in a separate first pass because the first
                            ' item needs the full sums before the later rows are written.
                            Dim total_i As Double = 0.0
                            Dim total_ii As Double = 0.0
                            Dim total_iii As Double = 0.0
                            Dim total_iv As Double = 0.0
                            Dim total_v As Double = 0.0
                            For Each dr As DataRow In dtInterest.Rows
                                ' Appending an empty string turns DBNull into an empty string. Val
                                ' then reads the leading number and gives 0 for empty or
                                ' non-numeric text, so bad cells add nothing instead of throwing.
                                total_i += Val(dr.Item("76") & "")
                                total_ii += Val(dr.Item("77") & "")
                                total_iii += Val(dr.Item("78") & "")
                                total_iv += Val(dr.Item("79") & "")
                                total_v += Val(dr.Item("80") & "")
                            Next

                            For Each dr As DataRow In dtInterest.Rows
                                idx += 1
                                sb.Append("<item_Series>")
                                sb.Append("<item_i/>")
                                sb.Append("<item_ii/>")
                                sb.Append("<item_iii/>")
                                sb.Append("<item_iv/>")
                                ' Series IDs run M1, M2 and onward in the order of the filtered
                                ' rows.
                                sb.Append("<Series_ID value=""M" _
                    & idx & """/>")

                                ' Column 67 must hold an integer, since CInt throws on an empty or
                                ' non-numeric value. The same code keys both the nature text and
                                ' the Type1Code.
                                sb.Append("<TenSeries_ID value=""" _
                    & Trim(GetInterestNature(CInt(dr.Item("67") & ""))) & """/>")

                                sb.Append("<Type1Code value=""" _
                    & Trim(GetInterestREG_123(CInt(dr.Item("67") & ""))) & """/>")
                                ' Each amount is rounded to a whole number by the "0" format, away
                                ' from zero at .5, so 1200.5 is written as 1201.
                                sb.Append("<RateType value=""" _
                    & Val(dr.Item("76") & "").ToString("0") & """/>")
                                sb.Append("<false value=""" _
                    & Val(dr.Item("77") & "").ToString("0") & """/>")
                                sb.Append("<false value=""" _
                    & Val(dr.Item("78") & "").ToString("0") & """/>")
                                sb.Append("<false value=""" _
                    & Val(dr.Item("79") & "").ToString("0") & """/>")
                                sb.Append("<false value=""" _
                    & Val(dr.Item("80") & "").ToString("0") & """/>")

                                ' Only the first item carries the totals. For example, column 76
                                ' values of 1200.4 and 300 give total_i 1500.4, written as 1500,
                                ' and the second item gets an empty totalDepsloans_i.
                                If idx = 1 Then
                                    sb.Append("<totalDepsloans_i value=""" _
                & total_i.ToString("0") & """/>")
                                    sb.Append("<totalDepsloans_ii value=""" _
         & total_ii.ToString("0") & """/>")
                                    sb.Append("<totalDepsloans_iii value=""" _
         & total_iii.ToString("0") & """/>")
                                    sb.Append("<totalDepsloans_iv value=""" _
         & total_iv.ToString("0") & """/>")
                                    sb.Append("<totalDepsloans_v value=""" _
         & total_v.ToString("0") & """/>")
                                ElseIf idx > 1 Then
                                    sb.Append("<totalDepsloans_i/>")
                                    sb.Append("<totalDepsloans_ii/>")
                                    sb.Append("<totalDepsloans_iii/>")
                                    sb.Append("<totalDepsloans_iv/>")
                                    sb.Append("<totalDepsloans_v/>")
                                End If
                                sb.Append("<item_v/>")
                                sb.Append("<item_vi/>")
                                sb.Append("<item_vii/>")
                                sb.Append("</item_Series>")
                            Next
                            sb.Append("</continuation_sheet_2>")
                        End If
                    End If

                End If
            End If
        End If
        ' Reached with idx 0 when the dataset or table is missing, the table is empty or no row
        ' passed the filter. The empty item keeps the sheet present with the same element layout.
        If idx = 0 Then
            sb.Append("<continuation_sheet_2>")
            sb.Append("<item_Series>")
            sb.Append("<item_i/>")
            sb.Append("<item_ii/>")
            sb.Append("<item_iii/>")
            sb.Append("<item_iv/>")
            sb.Append("<Series_ID/>")
            sb.Append("<TenSeries_ID/>")
            sb.Append("<Type1Code/>")
            sb.Append("<RateType/>")
            sb.Append("<false/>")
            sb.Append("<false/>")
            sb.Append("<false/>")
            sb.Append("<false/>")

            sb.Append("<totalDepsloans_i/>")
            sb.Append("<totalDepsloans_ii/>")
            sb.Append("<totalDepsloans_iii/>")
            sb.Append("<totalDepsloans_iv/>")
            sb.Append("<totalDepsloans_v/>")

            sb.Append("<item_v/>")
            sb.Append("<item_vi/>")
            sb.Append("<item_vii/>")
            sb.Append("</item_Series>")
            sb.Append("</continuation_sheet_2>")
        End If
    End Sub

    ''' <summary>
    ''' Writes continuation_sheet_12 from the join of Table11 and the copy's Table7 on column 91. It
    ''' writes one item per matched pair, each with two total and current figures and a percentage
    ''' for each pair.
    ''' </summary>
    Private Sub AddAssociree()

        Dim idx As Integer = 0
        Dim percent As Double = 0.0
        Dim total As Integer = 0
        Dim cur As Integer = 0
        If dsInterest IsNot Nothing Then

            If dsInterest.Tables("Table11") IsNot Nothing Then
                If dsInterest_Copy.Tables("Table7") IsNot Nothing Then

                    ' Pairs rows by column 91. A Table11 row with no match yields nothing, and one
                    ' with several matches yields one result for each match. Item2 to Item4 and ID
                    ' all come from the Table7 side.
                    Dim dtQuery = From r1 In dsInterest.Tables("Table11") _
                    Join r2 In dsInterest_Copy.Tables("Table7") _
                    On r1.Item("91") Equals r2.Item("91") _
                     Select Item1 = r1.Field(Of String)("91"), Item2 = r2.Field(Of String)("93"), Item3 = r2.Field(Of String)("94"), Item4 = r2.Field(Of String)("95"), ID = r2.Item("6")


                    If dtQuery IsNot Nothing AndAlso dtQuery.Any() Then

                        sb.Append("<continuation_sheet_12>")

                        For Each cust In dtQuery
                            idx += 1

                            sb.Append("<item_Series>")
                            sb.Append("<item_i/>")
                            sb.Append("<item_ii/>")
                            sb.Append("<item_iii/>")
                            sb.Append("<item_iv/>")
                            sb.Append("<Series_ID value=""M" _
                    & idx & """/>")

                            ' The ID of the Table7 row keys all four lookups, so it must convert
                            ' to an integer.
                            total = GetCurrencyTotal(CInt(cust.ID))
                            cur = GetCurrencyInteger(CInt(cust.ID))

                            ' Reset for each row so that a zero total leaves the percentage at 0
                            ' rather than the previous row's value. The total > 0 check also keeps
                            ' the division from running with a zero divisor.
                            percent = 0.0

                            If total > 0 Then
                                ' The / operator divides as Double even with Integer operands, so
                                ' cur 250 and total 1000 give 25.0, not 0.
                                percent = (cur / total) * 100.0
                            End If

                            ' Columns 93, 94 and 95 are joined into one string, and only the ends
                            ' of the result are trimmed.
                            sb.Append("<totalDepsloans_i value=""" & System.Security.SecurityElement.Escape(Trim(CStr(cust.Item2) & CStr(cust.Item3) & CStr(cust.Item4))) & """/>")
                            sb.Append("<totalDepsloans_ii value=""" & total & """/>")
                            sb.Append("<totalDepsloans_iii value=""" & cur & """/>")
                            ' The percentage is rounded to a whole number before fstring receives
                            ' it, so 33.33 is passed as 33.
                            sb.Append("<totalDepsloans_iv value=""" & fstring(CDbl(percent.ToString("0"))) & """/>")

                            ' The same calculation is repeated for the second pair of lookups,
                            ' reusing total, cur and percent.
                            total = GetSecondTotal(CInt(cust.ID))
                            cur = GetSecondInteger(CInt(cust.ID))

                            percent = 0.0

                            If total > 0 Then
                                percent = (cur / total) * 100.0
                            End If

                            sb.Append("<totalDepsloans_v value=""" & total & """/>")
                            sb.Append("<totalDepsloans_vi value=""" & cur & """/>")
                            sb.Append("<totalDepsloans_vii value=""" & fstring(CDbl(percent.ToString("0"))) & """/>")
                            ' The viii and ix slots are always written empty in this section.
                            sb.Append("<totalDepsloans_viii/>")
                            sb.Append("<totalDepsloans_ix/>")
                            sb.Append("<item_v/>")
                            sb.Append("<item_vi/>")
                            sb.Append("<item_vii/>")
                            sb.Append("</item_Series>")
                        Next

                        sb.Append("</continuation_sheet_12>")

                    End If
                End If
            End If

        End If
        ' Mirrors the layout of a filled item with every element empty, including all nine
        ' totalDepsloans slots.
        If idx = 0 Then
            sb.Append("<continuation_sheet_12>")
            sb.Append("<item_Series>")
            sb.Append("<item_i/>")
            sb.Append("<item_ii/>")
            sb.Append("<item_iii/>")
            sb.Append("<item_iv/>")
            sb.Append("<Series_ID/>")

            sb.Append("<totalDepsloans_i/>")
            sb.Append("<totalDepsloans_ii/>")
            sb.Append("<totalDepsloans_iii/>")
            sb.Append("<totalDepsloans_iv/>")
            sb.Append("<totalDepsloans_v/>")
            sb.Append("<totalDepsloans_vi/>")
            sb.Append("<totalDepsloans_vii/>")
            sb.Append("<totalDepsloans_viii/>")
            sb.Append("<totalDepsloans_ix/>")

            sb.Append("<item_v/>")
            sb.Append("<item_vi/>")
            sb.Append("<item_vii/>")
            sb.Append("</item_Series>")
            sb.Append("</continuation_sheet_12>")
        End If
    End Sub

    ''' <summary>
    ''' Writes continuation_sheet_20 from the Table17 rows whose contents match the filter. It
    ''' writes one item per row, with a name, a date, two counts and a percentage.
    ''' </summary>
    Private Sub AddLoan()

        Dim idx As Integer = 0
        Dim cust_row As Integer = 0
        Dim cust_col As Integer = 0
        Dim percent As Double = 0.0

        If dsInterest IsNot Nothing Then
            If dsInterest.Tables("Table17") IsNot Nothing Then
                If dsInterest.Tables("Table17").Rows.Count > 0 Then

                    ' The second argument sorts the matching rows ascending by column 74, then by
                    ' column 75, which fixes the order of the items.
                    Dim dr_loan = dsInterest.Tables("Table17").Select("contents like '%神戸%'
or contents like '%福岡%' or contents like '%三宮%又%天神%'
or contents like '%神戸%又%福岡%' or contents like '%兵庫%又%福岡%'", "74,75")

                    If dr_loan.Length > 0 Then
                        sb.Append("<continuation_sheet_20>")

                        For Each dr As DataRow In dr_loan
                            idx += 1
                            sb.Append("<item_Series>")
                            sb.Append("<item_i/>")
                            sb.Append("<item_ii/>")
                            sb.Append("<item_iii/>")
                            sb.Append("<item_iv/>")
                            ' Column 74 must hold an integer, since CInt throws on an empty value.
                            ' It is written as the first count.
                            cust_row = CInt(dr.Item("74") & "")
                            ' The second count is the number of Table18 rows that share this row's
                            ' ID. The ID is placed into the filter unquoted, so it must be
                            ' numeric, and Table18 must be present.
                            Dim dr_sub = dsInterest.Tables("Table18").Select("ID = " & dr.Item("ID") & "")
                            cust_col = dr_sub.Length
                            sb.Append("<TenSeries_ID value=""" _
                    & Trim(GetInterestName(CInt(dr.Item("56") & ""))) & """/>")

                            ' Val gives 0 for an empty or non-numeric column 68, so such a row
                            ' gets an empty date element and NumberToDate is never called for it.
                            If Val(dr.Item("68") & "") > 0 Then
                                sb.Append("<mainCust_i value=""" _
                & UtilHelper.NumberToDate(CStr(dr.Item("68")).Trim).ToString("yyyy-MM-dd") & """/>")
                            Else
                                sb.Append("<mainCust_i/>")
                            End If
                            sb.Append(
                            "<totalDepsloans_i value=""" &
                            cust_row &
                            """/>")
                            sb.Append("<totalDepsloans_ii value=""" &
                            cust_col &
                            """/>")
                            ' Unlike in AddInvestment, this percentage comes from
                            ' GetInterestPercent keyed by column 56 and rounded to a whole number,
                            ' not from the two counts.
                            sb.Append("<totalDepsloans_iii value=""" _
                & GetInterestPercent(CInt(dr.Item("56") & "")).ToString("0") & """/>")

                            sb.Append("<item_v/>")
                            sb.Append("<item_vi/>")
                            sb.Append("<item_vii/>")
                            sb.Append("</item_Series>")
                        Next

                        sb.Append("</continuation_sheet_20>")
                    Else
                    End If
                End If
            End If
        End If
        ' Also reached when the table has rows but none matched the filter, since idx is still 0.
        If idx = 0 Then
            sb.Append("<continuation_sheet_20>")
            sb.Append("<item_Series>")
            sb.Append("<item_i/>")
            sb.Append("<item_ii/>")
            sb.Append("<item_iii/>")
            sb.Append("<item_iv/>")
            sb.Append("<TenSeries_ID/>")
            sb.Append("<mainCust_i/>")
            sb.Append("<totalDepsloans_i/>")
            sb.Append("<totalDepsloans_ii/>")
            sb.Append("<totalDepsloans_iii/>")
            sb.Append("<item_v/>")
            sb.Append("<item_vi/>")
            sb.Append("<item_vii/>")
            sb.Append("</item_Series>")
            sb.Append("</continuation_sheet_20>")
        End If
    End Sub

    ''' <summary>
    ''' Writes continuation_sheet_21 in the same way as AddLoan, but it selects rows with a
    ''' different contents pattern, writes no TenSeries_ID and derives the percentage from the two
    ''' counts.
    ''' </summary>
    Private Sub AddInvestment()

        Dim idx As Integer = 0
        Dim cust_row As Integer = 0
        Dim cust_col As Integer = 0
        Dim percent As Double = 0.0
        If dsInterest IsNot Nothing Then
            If dsInterest.Tables("Table17") IsNot Nothing Then
                If dsInterest.Tables("Table17").Rows.Count > 0 Then

                    ' Uses the same sort by columns 74 and 75 as AddLoan, so the items come out in
                    ' the same kind of order.
                    Dim dr_loan = dsInterest.Tables("Table17").Select("contents like '%海%外%進%出%'", "74,75")
                    If dr_loan.Length > 0 Then
                        sb.Append("<continuation_sheet_21>")

                        For Each dr As DataRow In dr_loan

                            idx += 1
                            sb.Append("<item_Series>")
                            sb.Append("<item_i/>")
                            sb.Append("<item_ii/>")
                            sb.Append("<item_iii/>")
                            sb.Append("<item_iv/>")
                            cust_row = CInt(dr.Item("74") & "")
                            Dim dr_sub = dsInterest.Tables("Table18").Select("ID = " & dr.Item("ID") & "")
                            cust_col = dr_sub.Length

                            If Val(dr.Item("68") & "") > 0 Then
                                sb.Append("<mainCust_i value=""" _
                & UtilHelper.NumberToDate(CStr(dr.Item("68")).Trim).ToString("yyyy-MM-dd") & """/>")
                            Else
                                sb.Append("<mainCust_i/>")
                            End If

                            sb.Append("<totalDepsloans_i value=""" &
                            cust_row &
                            """/>")
                            sb.Append("<totalDepsloans_ii value=""" &
                            cust_col &
                            """/>")
                            ' Dividing a Double by zero gives a non-finite value rather than an
                            ' error, hence this guard. For example, cust_row 4 and cust_col 3 give
                            ' 75, while cust_row 0 writes an empty element.
                            If cust_row > 0 Then
                                percent = (cust_col / cust_row) * 100.0
                                sb.Append("<totalDepsloans_iii value=""" _
                & fstring(CDbl(percent.ToString("0"))) & """/>")
                            Else
                                sb.Append("<totalDepsloans_iii/>")
                            End If

                            sb.Append("<item_v/>")
                            sb.Append("<item_vi/>")
                            sb.Append("<item_vii/>")
                            sb.Append("</item_Series>")
                        Next

                        sb.Append("</continuation_sheet_21>")
                    End If
                End If
            End If
        End If

        ' Keeps the sheet present with AddInvestment's own layout, which leaves out TenSeries_ID.
        If idx = 0 Then
            sb.Append("<continuation_sheet_21>")
            sb.Append("<item_Series>")
            sb.Append("<item_i/>")
            sb.Append("<item_ii/>")
            sb.Append("<item_iii/>")
            sb.Append("<item_iv/>")
            sb.Append("<mainCust_i/>")
            sb.Append("<totalDepsloans_i/>")
            sb.Append("<totalDepsloans_ii/>")
            sb.Append("<totalDepsloans_iii/>")
            sb.Append("<item_v/>")
            sb.Append("<item_vi/>")
            sb.Append("<item_vii/>")
            sb.Append("</item_Series>")
            sb.Append("</continuation_sheet_21>")
        End If
    End Sub

End Class
