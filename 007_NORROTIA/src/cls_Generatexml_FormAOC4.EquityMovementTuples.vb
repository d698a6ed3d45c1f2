Imports System.Collections.Generic
Imports WinHTMLEditorControl
Imports WebControlCS
Imports WebUtilCs
Imports System.Text
Imports W23ACEntity

Partial Public Class cls_Generatexml_FormAOC4
    ''' <summary>
    ''' Accumulates the XML for one equity-movement section. CreateTuple_AOC creates it fresh,
    ''' copies it into sb_i when the section closes, then sets it to Nothing.
    ''' </summary>
    Dim sb_AOC As StringBuilder
    ''' <summary>
    ''' Main output buffer that receives each finished section. It must already exist before
    ''' CreateTuple_AOC runs, because that method appends to it directly.
    ''' </summary>
    Dim sb_i As StringBuilder
    ''' <summary>
    ''' Current indentation depth passed to CreateTabSpace. Each opening tag raises it by one and
    ''' each closing tag lowers it, so a complete section leaves it where it started.
    ''' </summary>
    Dim li_AOC As Integer
    ''' <summary>
    ''' Source data for the section. CreateTuple_AOC reads only its "dt_AOC" table and writes
    ''' nothing when the set or that table is absent.
    ''' </summary>
    Dim ds_AOC As DataSet
    ''' <summary>
    ''' Section keys already seen, in order of arrival. ExtractContentLayer only checks whether a
    ''' key is present, and Push_Index_List1 always stores zero with each key.
    ''' </summary>
    Dim lisdt_number As List(Of KeyValuePair(Of String, Integer))
    ''' <summary>
    ''' Maps a tag code eb and a value tg to a context label, but only once the required earlier
    ''' section key is in lisdt_number; otherwise it returns an empty string. For "t.2", "t.3" and
    ''' "t.4", tg is a column index: 0 is current year, 1 is previous year and 2 is recently
    ''' disclosed. For "t.5" to "t.7" and an empty eb, the value itself is returned. Some matches
    ''' also register a new key, so one call can change the results of later calls.
    ''' </summary>
    Private Function ExtractContentLayer(eb As Object, tg As Object) As String
        Dim str As String = ""
        Dim value As Object

        Dim read_Index As Integer = 0
        value = New Object

        ' Example: with "d.3.3.2" already pushed, eb "t.2" and tg 1 give
        ' "FromPreviousYearSubtotal". With neither d.3.3 key present, the result stays "".
        If eb = "t.2" Then

            value = tg
            ' A non-numeric tg leaves read_Index at 0, so it is treated as the current-year
            ' column.
            If IsNumeric(value) Then
                read_Index = value
            End If
            If lisdt_number IsNot Nothing Then
                If lisdt_number.Count > 0 Then
                    For Each kp1 As KeyValuePair(Of String, Integer) In lisdt_number
                        Dim key As String = ""
                        Dim val As Integer
                        key = kp1.Key
                        val = kp1.Value
                        If key = "d.3.3.1" Or key = "d.3.3.2" Then
                            Select Case read_Index
                                Case 0
                                    str = "FromCurrentYearSubtotal"
                                Case 1
                                    str = "FromPreviousYearSubtotal"
                                Case 2
                                    str = "FromRecentlyDisclosedSubtotal"
                                Case Else
                                    str = ""
                            End Select

                            ' Stops at the first matching key, so duplicate entries in the list
                            ' cannot change the result.
                            Exit For
                        End If

                    Next
                End If
            End If
        ElseIf eb = "t.3" Then

            value = tg
            If IsNumeric(value) Then
                read_Index = value
            End If
            If lisdt_number IsNot Nothing Then
                If lisdt_number.Count > 0 Then
                    For Each kp1 As KeyValuePair(Of String, Integer) In lisdt_number
                        Dim key As String = ""
                        Dim val As Integer
                        key = kp1.Key
                        val = kp1.Value
                        If key = "d.2" Then
                            Select Case read_Index
                                Case 0
                                    str = "ToCurrentYear"
                                    ' Choosing the current-year column here adds auto.1. After
                                    ' that, "t.7" calls return their value even without a d.3.3
                                    ' key.
                                    Push_Index_List1("auto.1")
                                Case 1
                                    str = "ToPreviousYear"
                                Case 2
                                    str = "ToRecentlyDisclosed"
                                Case Else
                                    str = ""
                            End Select

                            Exit For
                        End If

                    Next
                End If
            End If
        ElseIf eb = "t.4" Then

            value = tg
            If IsNumeric(value) Then
                read_Index = value
            End If
            If lisdt_number IsNot Nothing Then
                If lisdt_number.Count > 0 Then
                    For Each kp1 As KeyValuePair(Of String, Integer) In lisdt_number
                        Dim key As String = ""
                        Dim val As Integer
                        key = kp1.Key
                        val = kp1.Value
                        If key = "d.2" Then
                            Select Case read_Index
                                Case 0
                                    str = "ToCurrentYear"
                                    ' Here the current-year column adds d.3.1, the key that "t.5"
                                    ' waits for. Each such call adds another entry, because
                                    ' Push_Index_List1 does not check for duplicates.
                                    Push_Index_List1("d.3.1")
                                Case 1
                                    str = "ToPreviousYear"
                                Case 2
                                    str = "ToRecentlyDisclosed"
                                Case Else
                                    str = ""
                            End Select

                            Exit For
                        End If

                    Next
                End If
            End If
        ElseIf eb = "t.5" Then
            value = tg
            If lisdt_number IsNot Nothing Then
                If lisdt_number.Count > 0 Then
                    For Each kp1 As KeyValuePair(Of String, Integer) In lisdt_number
                        Dim key As String = ""
                        Dim val As Integer
                        key = kp1.Key
                        If key = "d.3.1" Then
                            ' The value is returned unchanged, with tg converted to a string when
                            ' it is assigned to str.
                            str = value
                            Exit For
                        End If

                    Next
                End If
            End If
        ElseIf eb = "t.6" Then
            value = tg
            If lisdt_number IsNot Nothing Then
                If lisdt_number.Count > 0 Then
                    For Each kp1 As KeyValuePair(Of String, Integer) In lisdt_number
                        Dim key As String = ""
                        Dim val As Integer
                        key = kp1.Key
                        val = kp1.Value
                        If key = "d.3.3.1" Or key = "d.3.3.2" Then
                            str = value
                            ' Only a non-empty value adds d.4, which the empty-eb branch requires
                            ' before it returns anything.
                            If str.Length > 0 Then
                                Push_Index_List1("d.4")
                            End If
                            Exit For
                        End If

                    Next
                End If
            End If

        ElseIf eb = "t.7" Then
            value = tg

            If lisdt_number IsNot Nothing Then
                If lisdt_number.Count > 0 Then
                    For Each kp1 As KeyValuePair(Of String, Integer) In lisdt_number
                        Dim key As String = ""
                        Dim val As Integer
                        key = kp1.Key
                        val = kp1.Value
                        If key = "d.3.3.1" Or key = "d.3.3.2" Or key = "auto.1" Then
                            str = value
                            Exit For
                        End If

                    Next
                End If
            End If

        ElseIf eb = "" Then
            ' An empty tag code passes the value through once d.4 has been recorded.
            value = tg

            If lisdt_number IsNot Nothing AndAlso lisdt_number.Count > 0 Then
                For Each kp1 As KeyValuePair(Of String, Integer) In lisdt_number
                    Dim key As String = ""
                    Dim val As Integer
                    key = kp1.Key
                    val = kp1.Value
                    If key = "d.4" Then
                        str = value
                        Exit For
                    End If

                Next
            End If

        End If

        ' Any eb not matched above, or a match whose required key is missing, yields "".
        Return str
    End Function
    ''' <summary>
    ''' Appends a recognised section key with the count 0 and ignores unknown keys. The list must
    ''' already exist, because this method never creates it.
    ''' </summary>
    Private Sub Push_Index_List1(eb As Object)
        Dim kp1 As KeyValuePair(Of String, Integer)
        If eb = "d.1" Then
            lisdt_number.Add(New KeyValuePair(Of String, Integer)("d.1", 0))
        ElseIf eb = "d.2" Then
            lisdt_number.Add(New KeyValuePair(Of String, Integer)("d.2", 0))

        ElseIf eb = "auto.1" Then
            lisdt_number.Add(New KeyValuePair(Of String, Integer)("auto.1", 0))

        ElseIf eb = "d.3.1" Then
            lisdt_number.Add(New KeyValuePair(Of String, Integer)("d.3.1", 0))
        ElseIf eb = "d.3.3.1" Then
            lisdt_number.Add(New KeyValuePair(Of String, Integer)("d.3.3.1", 0))
        ElseIf eb = "d.3.3.2" Then
            lisdt_number.Add(New KeyValuePair(Of String, Integer)("d.3.3.2", 0))

        ElseIf eb = "d.4" Then
            lisdt_number.Add(New KeyValuePair(Of String, Integer)("d.4", 0))

        End If
    End Sub

    ''' <summary>
    ''' Writes the equity-component block: an opening wrapper, then one inner element per row of
    ''' dt_AOC, then the closing wrapper. Only at the end does it append the whole block to sb_i.
    ''' </summary>
    Private Sub CreateTuple_AOC()
        If ds_AOC Is Nothing Then
            Return
        End If
        If ds_AOC.Tables("dt_AOC") Is Nothing Then
            Return
        End If

        sb_AOC = New StringBuilder
        sb_AOC.Append(CreateTabSpace(li_AOC) + "<dpe-it:SoCFY19AOCLracmtOfEquityAXS>" + Environment.NewLine)
        li_AOC = li_AOC + 1
        Dim typecol As Double
        Dim typecol1 As Double
        ' Row counter starting at 1, used to build per-row context ids. For example, the third row
        ' references "ctx-AOCINcInt-3".
        Dim numbercolumn As Integer = 1
        For Each row As DataRow In ds_AOC.Tables("dt_AOC").Rows
            sb_AOC.Append(CreateTabSpace(li_AOC) + "<dpe-it:AOCLracmtAbsSub>" + Environment.NewLine)
            li_AOC = li_AOC + 1
            sb_AOC.Append(CreateTabSpace(li_AOC) + "" + Environment.NewLine)
            sb_AOC.Append(CreateTabSpace(li_AOC) + "<dpe-it:AOCOCINoncontrollingInterestMember contextRef=""ctx-AOCINcInt-" + CStr(numbercolumn) + """/>" + Environment.NewLine)
            sb_AOC.Append(CreateTabSpace(li_AOC) + "<dpe-it:AOCLracmtEquityComponentMember contextRef=""ctx-AOCLrec_MemberAxis-Subtotal"" />" + Environment.NewLine)
            sb_AOC.Append(CreateTabSpace(li_AOC) + "" + Environment.NewLine)

            ' Each amount goes through ev.DUv with a comma before CDbl converts it. If the result
            ' cannot be converted, CDbl raises an exception, and because sb_i is appended only at
            ' the end, nothing from this section reaches it.
            typecol = CDbl(ev.DUv(row("AOC_Amount1"), ","))
            typecol1 = CDbl(ev.DUv(row("AOC_Amount2"), ","))

            ' The context reference for each amount comes from the row's Column_Current_Year text,
            ' trimmed. The fact is tagged with unit baht and two decimals.
            sb_AOC.Append(CreateTabSpace(li_AOC) + "<dpe-it:AOCLracmtAmountIncreaseDecrease contextRef=""" + ev.DUv(ev.ChkStrBlank(row("Column_Current_Year")).Trim) + """ unitRef=""baht"" decimals=""2"">" + Environment.NewLine)
            sb_AOC.Append(CreateTabSpace(li_AOC) + "" + ev.DUv(ev.ChkStrBlank(row("")).Trim) + "" + Environment.NewLine)
            ' "#,##0.00" adds group separators and exactly two decimals. Under a culture with
            ' comma grouping, 1234567.5 becomes "1,234,567.50".
            sb_AOC.Append(CreateTabSpace(li_AOC) + "" + typecol.ToString("#,##0.00") + "</dpe-it:AOCLracmtAmountIncreaseDecrease>" + Environment.NewLine)
            ' The previous-year fact follows the same pattern, taking its context from
            ' Column_Previous_Year and its amount from AOC_Amount2.
            sb_AOC.Append(CreateTabSpace(li_AOC) + "<dpe-it:AOCLracmtAmountincreaseDecrease contextRef=""" + ev.DUv(ev.ChkStrBlank(row("Column_Previous_Year")).Trim) + """ unitRef=""baht"" decimals=""2"">" + Environment.NewLine)
            sb_AOC.Append(CreateTabSpace(li_AOC) + "" + ev.DUv(ev.ChkStrBlank(row("")).Trim) + "" + Environment.NewLine)
            sb_AOC.Append(CreateTabSpace(li_AOC) + "" + typecol1.ToString("#,##0.00") + "</dpe-it:AOCLracmtAmountincreaseDecrease>" + Environment.NewLine)
            sb_AOC.Append(CreateTabSpace(li_AOC) + "" + Environment.NewLine)
            sb_AOC.Append(CreateTabSpace(li_AOC) + "" + Environment.NewLine)
            sb_AOC.Append(CreateTabSpace(li_AOC) + "" + Environment.NewLine)
            ' Restores the depth raised for this row, so the closing tag lines up with its opening
            ' tag.
            li_AOC = li_AOC - 1
            sb_AOC.Append(CreateTabSpace(li_AOC) + "</dpe-it:AOCLracmtAbsSub>" + Environment.NewLine)
            ' Advances the id so the next row's context reference differs from this one.
            numbercolumn = numbercolumn + 1
        Next
        ' Undoes the increase made after the outer opening tag, returning li_AOC to its value on
        ' entry.
        li_AOC = li_AOC - 1
        sb_AOC.Append(CreateTabSpace(li_AOC) + "</dpe-it:SoCFY19AOCLracmtOfEquityAXS>" + Environment.NewLine)
        ' Copies only the finished block into the main output. The early returns above leave sb_i
        ' untouched.
        sb_i.Append(sb_AOC.ToString)
        sb_AOC = Nothing
    End Sub

End Class
