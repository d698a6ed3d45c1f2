Imports System.Text
Imports WebControlCS

Partial Public Class cls_GenerateXML_FormMGT7

    ''' <summary>
    ''' Output buffer shared by both methods. Each appends its fragments in order, so the order the
    ''' methods are called in is the order their fragments appear in the file. Neither method checks
    ''' it for Nothing, so it must be created before either is called.
    ''' </summary>
    Private strGENxml As StringBuilder
    ''' <summary>
    ''' Form data read by both methods. Every read below is guarded by a check that this DataSet is
    ''' not Nothing, except the date lookup inside the director loop, which sits under the guards at
    ''' the top of that method.
    ''' </summary>
    Private dsMGT7 As DataSet

#Region "Section B: Board Information"
    ''' <summary>
    ''' Writes the director table. A Table1 element holds one DirectorsRow block per row of the
    ''' B_016 table, followed by one blank block. If nothing was written because the DataSet or
    ''' table is missing or the table has no rows, it writes Table1 with four blank blocks instead.
    ''' intCounter decides which of the two paths runs.
    ''' </summary>
    Private Sub sb_b_Director_information()
        ' Stays zero whenever any of the three guards below fails. The check after the main block
        ' uses that to choose the four-blank-block layout. Any non-empty table raises it at least
        ' to 1, so the two paths never both run.
        Dim intCounter As Integer = 0
        Dim row As DataRow
        Dim Res() As DataRow
        Dim ResSecond() As DataRow
        Dim ResDate() As DataRow
        Dim decDate As Decimal
        Dim dtDate As Date
        Dim decRowDate As Decimal
        Dim dtRowDate As Date
        Dim i As Integer
        If Not Me.dsMGT7 Is Nothing Then
            If Not Me.dsMGT7.Tables(conTables_tbl_mgt7_B_016_) Is Nothing Then
                If Me.dsMGT7.Tables(conTables_tbl_mgt7_B_016_).Rows.Count > 0 Then
                    ' Table1 is opened once, before the loop, so all director blocks sit under one
                    ' Table1 element.
                    strGENxml.Append(vbLf & " <Table1>" & vbLf)

                    For Each row In Me.dsMGT7.Tables(conTables_tbl_mgt7_B_016_).Rows
                        intCounter += 1 'count the directors
                        strGENxml.Append(vbLf & " <DirectorsRow>" & vbLf)
                        ' StringBuilder.Append returns the builder it was called on. These append_
                        ' variables therefore all refer to strGENxml itself, and their values are
                        ' never read.
                        Dim append_DirectorRow As StringBuilder = strGENxml.Append(vbLf & " <DirectorRow>" & vbLf)
                        strGENxml.Append(vbLf & " <DirectorSection>" & vbLf)
                        strGENxml.Append("")
                        Dim append_Section As StringBuilder = strGENxml.Append("")
                        ' The salutation comes from Res(0), the first selected row of the B_006
                        ' table, not from the current director row. Every director therefore gets
                        ' the same salutation element.
                        If Not Me.dsMGT7 Is Nothing Then
                            If Not Me.dsMGT7.Tables(conTables_tbl_mgt7_B_006_) Is Nothing Then
                                Res = Me.dsMGT7.Tables(conTables_tbl_mgt7_B_006_).Select("")
                                If Res.Length > 0 Then
                                    ' Maps the Anrede code to a single Yes element: "2" writes
                                    ' Mrs, "1" writes Ms and "3" writes NotSpecified. Any other
                                    ' positive code writes nothing. For example, a value of "1"
                                    ' produces <Ms>Yes</Ms> in this director's block.
                                    If NN(Res(0).Item("Anrede"), "") > 0 Then
                                        If NN(Res(0).Item("Anrede"), "") = "2" Then
                                            Dim append_DirectorName As StringBuilder = strGENxml.Append(vbLf & " <Mrs>Yes</Mrs>")
                                        ElseIf NN(Res(0).Item("Anrede"), "") = "1" Then
                                            Dim append_DirectorName As StringBuilder = strGENxml.Append(vbLf & " <Ms>Yes</Ms>")
                                        ElseIf NN(Res(0).Item("Anrede"), "") = "3" Then
                                            Dim append_DirectorName As StringBuilder = strGENxml.Append(vbLf & " <NotSpecified>Yes</NotSpecified>")
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        ' Repeats the same first-row lookup on the B_006 table, acting only on
                        ' codes "2" and "1".
                        If Not Me.dsMGT7 Is Nothing Then
                            If Not Me.dsMGT7.Tables(conTables_tbl_mgt7_B_006_) Is Nothing Then
                                ResSecond = Me.dsMGT7.Tables(conTables_tbl_mgt7_B_006_).Select("")
                                If ResSecond.Length > 0 Then
                                    If NN(ResSecond(0).Item("Anrede"), "") > 0 Then
                                        If NN(ResSecond(0).Item("Anrede"), "") = "2" Then
                                            strGENxml.Append("")
                                        ElseIf NN(ResSecond(0).Item("Anrede"), "") = "1" Then
                                            strGENxml.Append("")
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        ' Reads the same first-row Anrede value again, this time as a number. CDec
                        ' throws if the value can't be converted to Decimal, so that column must
                        ' hold numeric text here.
                        If Not Me.dsMGT7.Tables(conTables_tbl_mgt7_B_006_) Is Nothing AndAlso Me.dsMGT7.Tables(conTables_tbl_mgt7_B_006_).Rows.Count > 0 Then
                            ResDate = Me.dsMGT7.Tables(conTables_tbl_mgt7_B_006_).Select("")
                            If ResDate.Length > 0 Then
                                decDate = CDec(NN(ResDate(0).Item("Anrede"), ""))
                                If decDate > 0 Then
                                    ' Only a positive number reaches NumberToDate. The resulting
                                    ' Date is written as yyyy-MM-dd; a Date of 15 March 2020
                                    ' becomes 2020-03-15. Zero or a negative value takes the Else
                                    ' branch and no date is written.
                                    dtDate = UtilHelper.NumberToDate(decDate)
                                    Dim append_Date As StringBuilder = strGENxml.Append("" & dtDate.ToString("yyyy-MM-dd") & "")
                                Else
                                    Dim append_NoDate As StringBuilder = strGENxml.Append("")
                                End If
                            End If
                        End If
                        ' Unlike the lookups above, F_00130 is read from the current director row,
                        ' so this date differs per director. A positive value is converted by
                        ' NumberToDate and written in Date44234631 as yyyy-MM-dd. A non-positive
                        ' value writes nothing for this element.
                        If NN(row.Item("F_00130"), "") > 0 Then
                            decRowDate = CDec(NN(row.Item("F_00130"), ""))
                            ' The conversion reads the column again rather than using decRowDate;
                            ' both come from the same value, so they match.
                            dtRowDate = UtilHelper.NumberToDate(CDec(NN(row.Item("F_00130"), "")))
                            Dim append_BirthDate As StringBuilder = strGENxml.Append(vbLf & " <Date44234631>" & dtRowDate.ToString("yyyy-MM-dd") & "</Date44234631>")
                        Else
                            Dim append_NoBirthDate As StringBuilder = strGENxml.Append("")
                        End If
                        Dim append_Detail1 As StringBuilder = strGENxml.Append("")
                        strGENxml.Append("")
                        strGENxml.Append("")
                        ' Text fields come from the current director row and are trimmed before
                        ' they are appended. Leading or trailing spaces typed into the form never
                        ' reach the file.
                        Dim append_Detail2 As StringBuilder = strGENxml.Append("" & NN(NNS(row.Item("")).Trim()) & "")
                        ' Val parses the leading numeric part of the text and stops at the first
                        ' character it can't use. For example, "12abc" gives 12 and "abc" gives 0,
                        ' so a non-numeric entry is written as a formatted zero instead of raising
                        ' an error.
                        Dim append_Number1 As StringBuilder = strGENxml.Append("" & Val(NN(row.Item(""), "")).ToString("") & "")
                        Dim append_Number2 As StringBuilder = strGENxml.Append("" & Val(NN(row.Item(""), "")).ToString("") & "")
                        Dim append_Detail3 As StringBuilder = strGENxml.Append("" & NN(NNS(row.Item("")).Trim()) & "")
                        Dim append_Detail4 As StringBuilder = strGENxml.Append("" & NN(NNS(row.Item("")).Trim()) & "")
                        Dim append_Detail5 As StringBuilder = strGENxml.Append("" & NN(NNS(row.Item("")).Trim()) & "")
                        Dim append_Detail6 As StringBuilder = strGENxml.Append("" & NN(NNS(row.Item("")).Trim()) & "")
                        Dim append_Detail7 As StringBuilder = strGENxml.Append("")
                        Dim append_Detail8 As StringBuilder = strGENxml.Append("" & NN(NNS(row.Item("")).Trim()) & "")
                        strGENxml.Append("" & NN(NNS(row.Item("")).Trim()) & "")
                        strGENxml.Append("" & NN(NNS(row.Item("")).Trim()) & "")
                        strGENxml.Append("" & NN(NNS(row.Item("")).Trim()) & "")
                        ' These closing appends end each director's block before the loop moves to
                        ' the next row.
                        Dim append_Close1 As StringBuilder = strGENxml.Append("")
                        Dim append_Close2 As StringBuilder = strGENxml.Append("")
                        Dim append_Close3 As StringBuilder = strGENxml.Append("")
                        Dim append_Close4 As StringBuilder = strGENxml.Append("")
                        Dim append_Close5 As StringBuilder = strGENxml.Append("")
                    Next
                    ' Still inside the non-empty branch, one blank director block is always added
                    ' after the real ones. Three directors therefore give four DirectorsRow blocks
                    ' under Table1.
                    strGENxml.Append(vbLf & " <DirectorsRow>" & vbLf)
                    Dim append_Empty1 As StringBuilder = strGENxml.Append(vbLf & " <DirectorRow>" & vbLf)
                    strGENxml.Append(vbLf & " <DirectorSection>" & vbLf)
                    Dim append_Empty2 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty3 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty4 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty5 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty6 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty7 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty8 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty9 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty10 As StringBuilder = strGENxml.Append("")
                    strGENxml.Append("")
                    Dim append_Empty11 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty12 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty13 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty14 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty15 As StringBuilder = strGENxml.Append("")
                    strGENxml.Append("")
                    strGENxml.Append("")
                    strGENxml.Append("")
                    Dim append_Empty16 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty17 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty18 As StringBuilder = strGENxml.Append("")
                    strGENxml.Append("")
                    strGENxml.Append("")
                    Dim append_Empty19 As StringBuilder = strGENxml.Append("")
                    Dim append_Empty20 As StringBuilder = strGENxml.Append("")
                    strGENxml.Append("")
                    Dim append_Empty21 As StringBuilder = strGENxml.Append("")
                End If
            End If
        End If
        ' Reached with intCounter still zero only if no director block was written. Table1 was not
        ' opened above in that case, so it is opened here. An empty or missing table thus yields
        ' exactly four blank DirectorsRow blocks.
        If intCounter = 0 Then
            strGENxml.Append(vbLf & " <Table1>" & vbLf)
            ' Fixed count of four, independent of any data. Every blank block has the same element
            ' layout as the trailing blank block above.
            For i = 1 To 4 Step 1
                strGENxml.Append(vbLf & " <DirectorsRow>" & vbLf)
                Dim append_Fill1 As StringBuilder = strGENxml.Append(vbLf & " <DirectorRow>" & vbLf)
                strGENxml.Append(vbLf & " <DirectorSection>" & vbLf)
                strGENxml.Append("")
                Dim append_Fill2 As StringBuilder = strGENxml.Append("")
                strGENxml.Append("")
                Dim append_Fill3 As StringBuilder = strGENxml.Append("")
                Dim append_Fill4 As StringBuilder = strGENxml.Append("")
                Dim append_Fill5 As StringBuilder = strGENxml.Append("")
                Dim append_Fill6 As StringBuilder = strGENxml.Append("")
                Dim append_Fill7 As StringBuilder = strGENxml.Append("")
                Dim append_Fill8 As StringBuilder = strGENxml.Append("")
                strGENxml.Append("")
                strGENxml.Append("")
                strGENxml.Append("")
                Dim append_Fill9 As StringBuilder = strGENxml.Append("")
                strGENxml.Append("")
                strGENxml.Append("")
                Dim append_Fill10 As StringBuilder = strGENxml.Append("")
                Dim append_Fill11 As StringBuilder = strGENxml.Append("")
                strGENxml.Append("")
                Dim append_Fill12 As StringBuilder = strGENxml.Append("")
                Dim append_Fill13 As StringBuilder = strGENxml.Append("")
                Dim append_Fill14 As StringBuilder = strGENxml.Append("")
                strGENxml.Append("")
                strGENxml.Append("")
                Dim append_Fill15 As StringBuilder = strGENxml.Append("")
                Dim append_Fill16 As StringBuilder = strGENxml.Append("")
                strGENxml.Append("")
            Next
            ' Runs once, after all four blank blocks.
            strGENxml.Append("")
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Collects amounts for up to three matching rows, then writes one more director block. Rows
    ''' are matched in two passes over two selections that share one counter. Matches from the first
    ''' pass fill slots first and the second pass continues from where it stopped. For example, two
    ''' matches in the first pass and two in the second fill slots 1 and 2, then 3; the fourth match
    ''' is counted but stored nowhere.
    ''' </summary>
    Private Sub sb_c_Details()
        ' strFirstN through strFourthN hold the four amounts of the Nth matching row, N from 1 to
        ' 3. All start blank, so a slot with no match stays blank.
        Dim strFourth1, strFourth2, strFourth3, strThird1, strThird2, strThird3, strSecond1, strSecond2, strSecond3, strFirst1, strFirst2, strFirst3 As String
        Dim intTotal As Integer = 0
        ' intFound counts matches across both loops and is not reset between them. That is what
        ' lets the second pass continue numbering from the first.
        Dim intFound As Integer = 0
        strFirst1 = ""
        strFirst2 = ""
        strFirst3 = ""
        strSecond1 = ""
        strSecond2 = ""
        strSecond3 = ""
        strThird1 = ""
        strThird2 = ""
        strThird3 = ""
        strFourth1 = ""
        strFourth2 = ""
        strFourth3 = ""
        If Not Me.dsMGT7 Is Nothing Then
            ' If the DataSet or the table is Nothing, both passes are skipped and every slot keeps
            ' its blank value. The block written at the end still runs.
            If Not Me.dsMGT7.Tables("") Is Nothing Then
                Dim rowsFound() As DataRow = Me.dsMGT7.Tables("").Select("")
                Dim rowFirst, rowSecond As DataRow
                If rowsFound.Length > 0 Then
                    For Each rowFirst In rowsFound
                        ' CInt converts the row's key before the lookup. It throws on non-numeric
                        ' text and rounds halves to the nearest even number, so "2.5" gives 2 and
                        ' "3.5" gives 4. A row counts as a match only when GetFieldText's result
                        ' equals the compared text.
                        If GetFieldText("", "", 0, CInt(NN(rowFirst.Item(""), ""))) = "" Then
                            intFound += 1
                            If intFound = 1 Then
                                ' Each of the four amounts in a slot comes from its own
                                ' GetFieldAmount call, keyed by the same row value, and is stored
                                ' as formatted text.
                                strFirst1 = GetFieldAmount("", "", 0, CInt(NN(rowFirst.Item(""), ""))).ToString("")
                                strSecond1 = GetFieldAmount("", "", 0, CInt(NN(rowFirst.Item(""), ""))).ToString("")
                                strThird1 = GetFieldAmount("", "", 0, CInt(NN(rowFirst.Item(""), ""))).ToString("")
                                strFourth1 = GetFieldAmount("", "", 0, CInt(NN(rowFirst.Item(""), ""))).ToString("")
                            ElseIf intFound = 2 Then
                                strFirst2 = GetFieldAmount("", "", 0, CInt(NN(rowFirst.Item(""), ""))).ToString("")
                                strSecond2 = GetFieldAmount("", "", 0, CInt(NN(rowFirst.Item(""), ""))).ToString("")
                                strThird2 = GetFieldAmount("", "", 0, CInt(NN(rowFirst.Item(""), ""))).ToString("")
                                strFourth2 = GetFieldAmount("", "", 0, CInt(NN(rowFirst.Item(""), ""))).ToString("")
                            ElseIf intFound = 3 Then
                                strFirst3 = GetFieldAmount("", "", 0, CInt(NN(rowFirst.Item(""), ""))).ToString("")
                                strSecond3 = GetFieldAmount("", "", 0, CInt(NN(rowFirst.Item(""), ""))).ToString("")
                                strThird3 = GetFieldAmount("", "", 0, CInt(NN(rowFirst.Item(""), ""))).ToString("")
                                strFourth3 = GetFieldAmount("", "", 0, CInt(NN(rowFirst.Item(""), ""))).ToString("")
                            End If
                        End If
                    Next
                End If
                ' The rowsFound variable is reused for the second selection. Only the table is
                ' re-queried; intFound keeps its count from the first pass.
                rowsFound = Me.dsMGT7.Tables("").Select("")
                If rowsFound.Length > 0 Then
                    For Each rowSecond In rowsFound
                        ' Same test and slot filling as the first pass, keyed from rowSecond.
                        If GetFieldText("", "", 0, CInt(NN(rowSecond.Item(""), ""))) = "" Then
                            intFound += 1
                            If intFound = 1 Then
                                strFirst1 = GetFieldAmount("", "", 0, CInt(NN(rowSecond.Item(""), ""))).ToString("")
                                strSecond1 = GetFieldAmount("", "", 0, CInt(NN(rowSecond.Item(""), ""))).ToString("")
                                strThird1 = GetFieldAmount("", "", 0, CInt(NN(rowSecond.Item(""), ""))).ToString("")
                                strFourth1 = GetFieldAmount("", "", 0, CInt(NN(rowSecond.Item(""), ""))).ToString("")
                            ElseIf intFound = 2 Then
                                strFirst2 = GetFieldAmount("", "", 0, CInt(NN(rowSecond.Item(""), ""))).ToString("")
                                strSecond2 = GetFieldAmount("", "", 0, CInt(NN(rowSecond.Item(""), ""))).ToString("")
                                strThird2 = GetFieldAmount("", "", 0, CInt(NN(rowSecond.Item(""), ""))).ToString("")
                                strFourth2 = GetFieldAmount("", "", 0, CInt(NN(rowSecond.Item(""), ""))).ToString("")
                            ElseIf intFound = 3 Then
                                strFirst3 = GetFieldAmount("", "", 0, CInt(NN(rowSecond.Item(""), ""))).ToString("")
                                strSecond3 = GetFieldAmount("", "", 0, CInt(NN(rowSecond.Item(""), ""))).ToString("")
                                strThird3 = GetFieldAmount("", "", 0, CInt(NN(rowSecond.Item(""), ""))).ToString("")
                                strFourth3 = GetFieldAmount("", "", 0, CInt(NN(rowSecond.Item(""), ""))).ToString("")
                            End If
                        End If
                    Next
                End If
            End If
        End If
        ' Sits outside every guard, so this block is appended on every call, even when dsMGT7 is
        ' Nothing. It relies only on strGENxml having been created.
        Dim append_Block1 As StringBuilder = strGENxml.Append("")
        ' Opens the same DirectorsRow, DirectorRow and DirectorSection nesting used by the
        ' director blocks in sb_b_Director_information.
        Dim append_Block2 As StringBuilder = strGENxml.Append(vbLf & " <DirectorsRow>" & vbLf)
        Dim append_Block3 As StringBuilder = strGENxml.Append(vbLf & " <DirectorRow>" & vbLf)
        Dim append_Block4 As StringBuilder = strGENxml.Append(vbLf & " <DirectorSection>" & vbLf)
        Dim append_Block5 As StringBuilder = strGENxml.Append("")
        Dim append_Block6 As StringBuilder = strGENxml.Append("")
        Dim append_Block7 As StringBuilder = strGENxml.Append("")
        strGENxml.Append("")
        strGENxml.Append("")
        Dim append_Block8 As StringBuilder = strGENxml.Append("")
        Dim append_Block9 As StringBuilder = strGENxml.Append("")
        Dim append_Block10 As StringBuilder = strGENxml.Append("")
        strGENxml.Append("")
        Dim append_Block11 As StringBuilder = strGENxml.Append("")
        strGENxml.Append("")
        Dim append_Block12 As StringBuilder = strGENxml.Append("")
        strGENxml.Append("")
        ' Like the blank blocks in the director table, this block appends a fixed sequence and
        ' takes no per-row input, so its layout is the same on every call.
        Dim append_Block13 As StringBuilder = strGENxml.Append("")
        Dim append_Block14 As StringBuilder = strGENxml.Append("")
        Dim append_Block15 As StringBuilder = strGENxml.Append("")
        Dim append_Block16 As StringBuilder = strGENxml.Append("")
        strGENxml.Append("")
        Dim append_Block17 As StringBuilder = strGENxml.Append("")
    End Sub

End Class
