Imports System.Collections.Generic
Imports System.Data
Imports System.Windows.Forms


''' <summary>
''' Dialog that lists the accounts tagged to one tree node's element, one grid row per account with
''' values for both years, and saves row removals and rebuilt footnotes. Callers must go through
''' SendOption before showing it, since every other member reads the dataset, node, years and
''' hashtables that SendOption sets up.
''' </summary>
Public Class frm_ViewDetails
    ''' <summary>
    ''' Source data. Fill_Grid reads only its "DtlFootnotesInst" table, and a Nothing dataset or a
    ''' missing table leaves the grid empty.
    ''' </summary>
    Dim _Dsdetail As DataSet
    ''' <summary>
    ''' Node whose Cells(1) value is the element name. It filters the dataset's RoleMap column and
    ''' is the ElementName on every tag and footnote record saved.
    ''' </summary>
    Dim _Nodedetail As AdvancedDataGridView.TreeGridNode
    Dim CurFYear As Integer
    Dim PrevFYear As Integer
    Dim FTBLL As W23ACBLL.FinancialTag_BLL
    Dim FNBLL As W23ACBLL.FootNotes_BLL
    Dim WEX As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Text for the current-year footnote record; sFootNote1 below holds the prior-year text.
    ''' UpdateData rebuilds both from the grid on every call, and btn_SaveFootnote_Click reads them.
    ''' </summary>
    Dim sFootNote As String
    Dim sFootNote1 As String
    ''' <summary>
    ''' Footnote record IDs passed in by SendOption. The current-year ID goes with sFootNote and the
    ''' prior-year ID with sFootNote1.
    ''' </summary>
    Dim sQuestionId_CurrentYear As Integer
    Dim sQuestionId_PrvYear As Integer
    ''' <summary>
    ''' Keyed by the current grid row index; RowsRemoved shifts the keys down. The prior table holds
    ''' the positive ID in that row's Cells(6) and the current table the one in Cells(7); RowsRemoved
    ''' looks these up to learn which saved records a removed row carried.
    ''' </summary>
    Dim SavePrvValue_Htble As Hashtable
    Dim SaveCurValue_Htble As Hashtable
    ''' <summary>
    ''' IDs collected by RowsRemoved. UpdateData queues each one with the deleted flag, so removing
    ''' a row changes nothing in storage until a save button is pressed.
    ''' </summary>
    Dim DeletedPrvValue_Arr As ArrayList
    Dim DeletedCurValue_Arr As ArrayList
    ''' <summary>
    ''' Row index to the non-blank text of Cells(10) and Cells(11), captured by Fill_Grid.
    ''' </summary>
    Dim PrvAmt_Htble As Hashtable
    Dim CurrAmt_Htble As Hashtable
    ''' <summary>
    ''' True while Fill_Grid rebuilds the grid, so the RowsRemoved events raised by Rows.Clear are
    ''' not taken as user deletions.
    ''' </summary>
    Dim IrrConfirm As Boolean
    ''' <summary>
    ''' Caller-supplied indicator, copied onto FlagN2 of prior-year tag records only.
    ''' </summary>
    Dim preYearWrongFlag_flag As Integer
    ''' <summary>
    ''' Flag sent with the prior-year footnote record; SendOption chooses it from the fiscal year.
    ''' </summary>
    Dim PreYear_Flag As Integer


    ''' <summary>
    ''' Loads the dialog: it stores the inputs, derives both years, recreates every tracking
    ''' collection and fills the grid. Calling it again discards pending deletions, because the
    ''' arrays are recreated.
    ''' </summary>
    Public Sub SendOption(ByVal ds As DataSet, ByVal nd As AdvancedDataGridView.TreeGridNode, _
ByVal CYearNoteId As Integer, ByVal PrevYearNoteId As Integer, ByVal prvYearIndicator As Integer)
        _Dsdetail = ds
        _Nodedetail = nd
        CurFYear = W23ACFix.Common.getFYear
        PrevFYear = W23ACFix.Common.getFYear - 1
        ' A fiscal year greater than LAST_YEAR_PVALUE picks PRE_YEAR_INC_FLAG; an equal or lower
        ' one picks PRE_YEAR_INC_FLAG_OR.
        If W23ACFix.Common.getFYear > W23ACFix.Common.LAST_YEAR_PVALUE Then
            PreYear_Flag = W23ACFix.Common.PRE_YEAR_INC_FLAG
        Else
            PreYear_Flag = W23ACFix.Common.PRE_YEAR_INC_FLAG_OR
        End If
        sQuestionId_CurrentYear = CYearNoteId
        sQuestionId_PrvYear = PrevYearNoteId
        SavePrvValue_Htble = New System.Collections.Hashtable
        SaveCurValue_Htble = New System.Collections.Hashtable
        DeletedPrvValue_Arr = New System.Collections.ArrayList
        DeletedCurValue_Arr = New System.Collections.ArrayList
        PrvAmt_Htble = New System.Collections.Hashtable
        CurrAmt_Htble = New System.Collections.Hashtable
        preYearWrongFlag_flag = prvYearIndicator
        IrrConfirm = False
        ' Must stay last, after the hashtables exist, because Fill_Grid adds into PrvAmt_Htble and
        ' CurrAmt_Htble without creating them.
        Call Fill_Grid()
    End Sub

    ''' <summary>
    ''' Shared by both save buttons. It walks the grid to rebuild both footnote texts and queue tag
    ''' records, queues the removed-row IDs, and writes everything in one FTBLL.Insert.
    ''' IsSaveNRedirect also saves the footnotes afterwards. The form closes on every path except a
    ''' failed tag insert, where the error is shown and the dialog stays open.
    ''' </summary>
    Private Sub UpdateData(ByVal IsSaveNRedirect As Boolean)
        sFootNote = ""
        sFootNote1 = ""

        ' A new BLL and exception holder are made on each call.
        FTBLL = New W23ACBLL.FinancialTag_BLL
        WEX = BrasatiaException.BrasatiaException.getNewObject
        Dim i As Integer
        Dim FullyDeletedRowBefore As Boolean = False
        i = 0
        For Each dgvRow As DataGridViewRow In dgv_Detail.Rows
            i = i + 1
            With dgvRow

                ' i counts from 1, so this skips the final grid row. When the grid allows
                ' user-added rows, that row is its blank new-row entry.
                If i <> dgv_Detail.Rows.Count Then
                    ' A line break goes before every row but the first. For example, rows giving
                    ' "A - x" and "B - y" produce "A - x", a newline, then "B - y".
                    If (.Index > 0) Then
                        sFootNote = sFootNote & vbNewLine
                        sFootNote1 = sFootNote1 & vbNewLine
                    End If
                    ' Each footnote line is the row's footnote text, a dash, then Cells(2) or
                    ' Cells(3), with "0.00" used when that cell is null.
                    sFootNote = sFootNote & W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(10).Value).ToString & " - " & W23ACWebControl.FormUtility.convertNullToValue(.Cells(2).Value, "0.00") 'FoonNoteUpdate 13 july 2011
                    sFootNote1 = sFootNote1 & W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(11).Value).ToString & " - " & W23ACWebControl.FormUtility.convertNullToValue(.Cells(3).Value, "0.00") 'FoonNoteUpdate 13 july 2011

                    ' When Cells(2) and Cells(3) differ, a prior-year tag record is queued from
                    ' Cells(0), Cells(1) and Cells(5) for the node's element.
                    If .Cells(2).Value <> .Cells(3).Value Then
                        FTBLL.Data_finTag.AccountName = W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(0).Value)
                        FTBLL.Data_finTag.ElementName = W23ACWebControl.FormUtility.convertNullToEmptyString(_Nodedetail.Cells(1).Value) 'Xbrlmappinguse Dec 2012
                        FTBLL.Data_finTag.ParentElementName = ""
                        FTBLL.Data_finTag.Amount = W23ACWebControl.FormUtility.convertNullToValue(.Cells(1).Value, "0.00")
                        FTBLL.Data_finTag.FYear = PrevFYear
                        FTBLL.Data_finTag.RoleName = W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(5).Value)
                        ' Only the prior-year record sets this indicator; the current-year block
                        ' below does not assign FlagN2.
                        FTBLL.Data_finTag.FlagN2 = preYearWrongFlag_flag '(uat-767)
                        FTBLL.AddfinTag()
                        ' When the row carried a saved ID in Cells(6), the record is queued a
                        ' second time with that ID and the deleted flag.
                        If W23ACWebControl.FormUtility.convertNullToValue(.Cells(6).Value, "0") > 0 Then
                            FTBLL.Data_finTag.ID = W23ACWebControl.FormUtility.convertNullToValue(.Cells(6).Value, "0")
                            FTBLL.Data_finTag.FlagN1 = W23ACFix.Common.RM_DELETED_FLAG  'TO YEAR  -1 FLAG
                            FTBLL.AddfinTag()
                        End If

                        ' Any queued record makes the single Insert below run; without this flag
                        ' the records above would never be written.
                        FullyDeletedRowBefore = True

                        ' The label in Cells(2) is removed from the highlight list. rmStdIDList is
                        ' preferred, and mmStdIDList is used only when rm is Nothing.
                        If W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(2).Value).Trim.Length > 0 Then
                            If Not W23ACCache.CacheManager.rmStdIDList Is Nothing Then
                                W23ACCache.CacheManager.rmStdIDList.RemoveColor(W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(2).Value).Trim)
                            ElseIf Not W23ACCache.CacheManager.mmStdIDList Is Nothing Then
                                W23ACCache.CacheManager.mmStdIDList.RemoveColor(W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(2).Value).Trim)
                            End If
                        End If
                    End If
                    ' Same handling for the current year. It compares Cells(8) with Cells(9),
                    ' takes the amount from Cells(8) and the ID from Cells(7), and removes the
                    ' highlight for Cells(3).
                    If .Cells(8).Value <> .Cells(9).Value Then
                        FTBLL.Data_finTag.AccountName = W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(0).Value)
                        FTBLL.Data_finTag.ElementName = W23ACWebControl.FormUtility.convertNullToEmptyString(_Nodedetail.Cells(1).Value) 'Xbrlmappinguse Dec 2012
                        FTBLL.Data_finTag.ParentElementName = ""
                        FTBLL.Data_finTag.Amount = W23ACWebControl.FormUtility.convertNullToValue(.Cells(8).Value, "0.00")
                        FTBLL.Data_finTag.FYear = CurFYear
                        FTBLL.Data_finTag.RoleName = W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(5).Value)
                        FTBLL.AddfinTag()
                        If W23ACWebControl.FormUtility.convertNullToValue(.Cells(7).Value, "0") > 0 Then
                            FTBLL.Data_finTag.ID = W23ACWebControl.FormUtility.convertNullToValue(.Cells(7).Value, "0")
                            FTBLL.Data_finTag.FlagN1 = W23ACFix.Common.RM_DELETED_FLAG   'CURRENT YEAR FLAG FOR UPDATION
                            FTBLL.AddfinTag()
                        End If
                        FullyDeletedRowBefore = True

                        If W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(3).Value).Trim.Length > 0 Then
                            If Not W23ACCache.CacheManager.rmStdIDList Is Nothing Then
                                W23ACCache.CacheManager.rmStdIDList.RemoveColor(W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(3).Value).Trim)
                            ElseIf Not W23ACCache.CacheManager.mmStdIDList Is Nothing Then
                                W23ACCache.CacheManager.mmStdIDList.RemoveColor(W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(3).Value).Trim)
                            End If
                        End If
                    End If
                End If
            End With
        Next
        ' Each ID the user removed is queued as a deleted record, and also makes the Insert below
        ' run.
        For prv As Integer = 0 To DeletedPrvValue_Arr.Count - 1
            FTBLL.Data_finTag.ID = DeletedPrvValue_Arr(prv)
            FTBLL.Data_finTag.FlagN1 = W23ACFix.Common.RM_DELETED_FLAG    'CURRENT YEAR FLAG FOR UPDATION
            FTBLL.AddfinTag()
            FullyDeletedRowBefore = True
        Next
        For cur As Integer = 0 To DeletedCurValue_Arr.Count - 1
            FTBLL.Data_finTag.ID = DeletedCurValue_Arr(cur)
            FTBLL.Data_finTag.FlagN1 = W23ACFix.Common.RM_DELETED_FLAG   'CURRENT YEAR FLAG FOR UPDATION
            FTBLL.AddfinTag()
            FullyDeletedRowBefore = True
        Next
        ' When nothing was queued, no tag insert is attempted.
        If FullyDeletedRowBefore Then '(Given condition will be true when entire row will be deleted)
            ' All queued tag records go in one call under the logged-in user. On success, each
            ' cached list that exists is marked as holding saved tag data.
            If FTBLL.Insert(WEX, W23ACFix.Common.loggedInUserId) Then
                If Not W23ACCache.CacheManager.rmStdIDList Is Nothing Then
                    W23ACCache.CacheManager.rmStdIDList.TagDataSaved = True
                End If
                If Not W23ACCache.CacheManager.mmStdIDList Is Nothing Then
                    W23ACCache.CacheManager.mmStdIDList.TagDataSaved = True
                End If
                ' Footnotes are saved only after the tags succeed, using the texts built in the
                ' loop above, so this call must stay after that loop.
                If IsSaveNRedirect Then
                    btn_SaveFootnote_Click()
                End If
                Me.Close()
            Else
                ' On failure the form stays open and the deleted-ID arrays keep their entries, so
                ' pressing save again queues them again.
                MessageBox.Show(WEX.DatabaseError, W23ACFix.Common.cMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' With no tag changes, the footnote button still saves the footnotes; the plain save
            ' button only closes.
            If IsSaveNRedirect Then
                btn_SaveFootnote_Click()
                Me.Close()
            Else
                Me.Close()
            End If

        End If

    End Sub
    Private Sub removeCache()
        If Not W23ACCache.CacheManager.mmStdIDList Is Nothing Then
            For Each sqId As String In PrvAmt_Htble.Values
                W23ACCache.CacheManager.mmStdIDList.RemoveColor(sqId)
            Next
            For Each sqId As String In CurrAmt_Htble.Values
                W23ACCache.CacheManager.mmStdIDList.RemoveColor(sqId)
            Next
        ElseIf Not W23ACCache.CacheManager.rmStdIDList Is Nothing Then
            For Each sqId As String In PrvAmt_Htble.Values
                W23ACCache.CacheManager.rmStdIDList.RemoveColor(sqId)
            Next
            For Each sqId As String In CurrAmt_Htble.Values
                W23ACCache.CacheManager.rmStdIDList.RemoveColor(sqId)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Not an event handler despite its name: UpdateData calls it after building sFootNote and
    ''' sFootNote1. It queues the current-year and then the prior-year footnote record and writes
    ''' both in one Insert. A failure only shows the message; UpdateData closes the form either way.
    ''' </summary>
    Private Sub btn_SaveFootnote_Click()
        WEX = BrasatiaException.BrasatiaException.getNewObject
        FNBLL = New W23ACBLL.FootNotes_BLL
        FNBLL.Data_footNote.ID = sQuestionId_CurrentYear
        FNBLL.Data_footNote.FootNoteData = sFootNote
        FNBLL.Data_footNote.ElementName = W23ACWebControl.FormUtility.convertNullToEmptyString(_Nodedetail.Cells(1).Value) 'Xbrlmappinguse Dec 2012
        FNBLL.Data_footNote.FYear = CurFYear
        FNBLL.AddfootNote()

        ' The same Data_footNote is filled again for the prior year; PreYear_Flag is set only for
        ' this second record.
        FNBLL.Data_footNote.ID = sQuestionId_PrvYear
        FNBLL.Data_footNote.FootNoteData = sFootNote1
        FNBLL.Data_footNote.ElementName = W23ACWebControl.FormUtility.convertNullToEmptyString(_Nodedetail.Cells(1).Value) 'Xbrlmappinguse Dec 2012
        FNBLL.Data_footNote.FYear = PrevFYear
        FNBLL.Data_footNote.PreYear_Flag = PreYear_Flag
        FNBLL.AddfootNote()

        ' On success only one cached list is marked: mmStdIDList if present, otherwise
        ' rmStdIDList.
        If FNBLL.Insert(WEX, W23ACFix.Common.loggedInUserId) Then
            If Not W23ACCache.CacheManager.mmStdIDList Is Nothing Then
                W23ACCache.CacheManager.mmStdIDList.FootNodeSaved = True
            ElseIf Not W23ACCache.CacheManager.rmStdIDList Is Nothing Then
                W23ACCache.CacheManager.rmStdIDList.FootNodeSaved = True
            End If
        Else
            MessageBox.Show(WEX.DatabaseError, W23ACFix.Common.cMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the grid from the dataset rows for the node's element. Current-year rows each
    ''' become a new row; prior-year rows are then matched onto those rows by trimmed label, or
    ''' appended. Last, it records per-row IDs and footnote texts in hashtables keyed by row index.
    ''' </summary>
    Private Sub Fill_Grid()
        ' Set before Rows.Clear so the removals it raises are not added to the deleted-ID arrays;
        ' reset at the end.
        IrrConfirm = True
        dgv_Detail.Rows.Clear()
        SavePrvValue_Htble = New System.Collections.Hashtable
        SaveCurValue_Htble = New System.Collections.Hashtable
        If Not _Dsdetail Is Nothing Then
            If Not _Dsdetail.Tables("DtlFootnotesInst") Is Nothing Then
                Dim indx As Integer = 0
                ' The node's Cells(1) value goes through replaceQuote before it is placed in
                ' single quotes in the Select filter. This first pass takes the CurFYear rows.
                Dim Prevrow As DataRow() = _Dsdetail.Tables("DtlFootnotesInst").Select("RoleMap='" & W23ACWebControl.FormUtility.replaceQuote(W23ACWebControl.FormUtility.convertNullToEmptyString(_Nodedetail.Cells(1).Value)) & "' and YearID=" & CurFYear)
                ' Each row fills cells 0 and 2 with the trimmed Label2, cells 1 and 9 with Val of
                ' Value, cell 10 with FoonNote, cell 5 with longName and cell 6 with ID.
                For Each row As DataRow In Prevrow
                    dgv_Detail.Rows.Add()
                    dgv_Detail.Rows(indx).Cells(0).Value = W23ACWebControl.FormUtility.convertNullToEmptyString(row("Label2")).Trim
                    ' Val reads the leading number and gives 0 for empty text, so a blank Value
                    ' shows as 0.
                    dgv_Detail.Rows(indx).Cells(1).Value = Val(W23ACWebControl.FormUtility.convertNullToEmptyString(row("Value")))
                    dgv_Detail.Rows(indx).Cells(9).Value = Val(W23ACWebControl.FormUtility.convertNullToEmptyString(row("Value")))
                    dgv_Detail.Rows(indx).Cells(10).Value = W23ACWebControl.FormUtility.convertNullToEmptyString(row("FoonNote"))
                    dgv_Detail.Rows(indx).Cells(2).Value = W23ACWebControl.FormUtility.convertNullToEmptyString(row("Label2")).Trim
                    dgv_Detail.Rows(indx).Cells(5).Value = W23ACWebControl.FormUtility.convertNullToEmptyString(row("longName"))
                    dgv_Detail.Rows(indx).Cells(6).Value = W23ACWebControl.FormUtility.convertNullToValue(row("ID"), "0")
                    indx += 1
                Next
                ' Second pass, over the PrevFYear rows.
                Dim CurRowSelect As DataRow() = _Dsdetail.Tables("DtlFootnotesInst").Select("RoleMap='" & W23ACWebControl.FormUtility.replaceQuote(W23ACWebControl.FormUtility.convertNullToEmptyString(_Nodedetail.Cells(1).Value)) & "' and YearID=" & PrevFYear)
                ' Keys are the label, "-" and the grid row index, so each grid row takes at most
                ' one prior-year row per label. With current rows Cash, Cash and prior rows Cash,
                ' Cash, Bank: the first Cash fills row 0 (key "Cash-0"), the second skips row 0
                ' and fills row 1 ("Cash-1"), and Bank finds no match and becomes row 2.
                Dim CurRowHash As New Hashtable
                For Each row As DataRow In CurRowSelect
                    Dim flag As Boolean = False
                    For i As Integer = 0 To dgv_Detail.Rows.Count - 1
                        With dgv_Detail.Rows(i)

                            ' Matching compares the trimmed text of Cells(0) with the prior-year
                            ' row's trimmed Label2.
                            If W23ACWebControl.FormUtility.convertNullToEmptyString(.Cells(0).Value).Trim = W23ACWebControl.FormUtility.convertNullToEmptyString(row("Label2")).Trim Then

                                If Not CurRowHash.Contains(W23ACWebControl.FormUtility.convertNullToEmptyString(row("Label2")) & "-" & CType(i, String)) Then
                                    CurRowHash.Add(W23ACWebControl.FormUtility.convertNullToEmptyString(row("Label2")) & "-" & CType(i, String), "")
                                    ' A match fills cells 3 and 8 with Val of Value, cell 11 with
                                    ' FoonNote and cell 7 with ID; Exit For then ends the row
                                    ' search.
                                    .Cells(3).Value = Val(W23ACWebControl.FormUtility.convertNullToEmptyString(row("Value")))
                                    .Cells(8).Value = Val(W23ACWebControl.FormUtility.convertNullToEmptyString(row("Value")))
                                    .Cells(11).Value = W23ACWebControl.FormUtility.convertNullToEmptyString(row("FoonNote"))
                                    .Cells(7).Value = W23ACWebControl.FormUtility.convertNullToValue(row("ID"), "0")
                                    flag = True
                                    Exit For
                                End If

                            End If
                        End With
                    Next
                    ' An unmatched prior-year row is added after all existing rows, where indx
                    ' points, and gets only cells 2, 3, 4 and 5.
                    If flag = False Then
                        dgv_Detail.Rows.Add()
                        dgv_Detail.Rows(indx).Cells(2).Value = W23ACWebControl.FormUtility.convertNullToEmptyString(row("Label2")).Trim
                        dgv_Detail.Rows(indx).Cells(3).Value = Val(W23ACWebControl.FormUtility.convertNullToEmptyString(row("Value")))
                        dgv_Detail.Rows(indx).Cells(4).Value = W23ACWebControl.FormUtility.convertNullToEmptyString(row("Label2")).Trim
                        dgv_Detail.Rows(indx).Cells(5).Value = W23ACWebControl.FormUtility.convertNullToEmptyString(row("longName"))
                        indx += 1
                    End If
                Next
            End If
        End If
        '(uat-767)
        For i As Integer = 0 To dgv_Detail.Rows.Count - 1
            ' Only values above zero count as IDs; a null cell becomes "0" and is skipped.
            If W23ACWebControl.FormUtility.convertNullToValue(dgv_Detail.Rows(i).Cells(6).Value, "0") > 0 Then
                ' Remove followed by Add replaces any entry already stored for the same index.
                If Not SavePrvValue_Htble.Contains(i) Then
                    SavePrvValue_Htble.Add(i, W23ACWebControl.FormUtility.convertNullToValue(dgv_Detail.Rows(i).Cells(6).Value, "0"))
                Else
                    SavePrvValue_Htble.Remove(i)
                    SavePrvValue_Htble.Add(i, W23ACWebControl.FormUtility.convertNullToValue(dgv_Detail.Rows(i).Cells(6).Value, "0"))
                End If
            End If
            If W23ACWebControl.FormUtility.convertNullToValue(dgv_Detail.Rows(i).Cells(7).Value, "0") > 0 Then
                If Not SaveCurValue_Htble.Contains(i) Then
                    SaveCurValue_Htble.Add(i, W23ACWebControl.FormUtility.convertNullToValue(dgv_Detail.Rows(i).Cells(7).Value, "0"))
                Else
                    SaveCurValue_Htble.Remove(i)
                    SaveCurValue_Htble.Add(i, W23ACWebControl.FormUtility.convertNullToValue(dgv_Detail.Rows(i).Cells(7).Value, "0"))
                End If
            End If
            '-------------------------------------------------------------
            If W23ACWebControl.FormUtility.convertNullToEmptyString(dgv_Detail.Rows(i).Cells(10).Value).Trim.Length > 0 Then
                ' Blank footnote text is left out, so these tables hold only rows with text in
                ' Cells(10) or Cells(11).
                If Not PrvAmt_Htble.Contains(i) Then
                    PrvAmt_Htble.Add(i, W23ACWebControl.FormUtility.convertNullToValue(dgv_Detail.Rows(i).Cells(10).Value, ""))
                Else
                    PrvAmt_Htble.Remove(i)
                    PrvAmt_Htble.Add(i, W23ACWebControl.FormUtility.convertNullToValue(dgv_Detail.Rows(i).Cells(10).Value, ""))
                End If
            End If
            If W23ACWebControl.FormUtility.convertNullToEmptyString(dgv_Detail.Rows(i).Cells(11).Value).Trim.Length > 0 Then
                If Not CurrAmt_Htble.Contains(i) Then
                    CurrAmt_Htble.Add(i, W23ACWebControl.FormUtility.convertNullToValue(dgv_Detail.Rows(i).Cells(11).Value, ""))
                Else
                    CurrAmt_Htble.Remove(i)
                    CurrAmt_Htble.Add(i, W23ACWebControl.FormUtility.convertNullToValue(dgv_Detail.Rows(i).Cells(11).Value, ""))
                End If
            End If
        Next

        ' From here on, row removals count as user deletions.
        IrrConfirm = False
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub

    Private Sub frm_ViewDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview is on, so Escape (key code 27) closes the dialog even while the grid has
        ' focus.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' Tag save without the footnote step; it still closes the form when nothing was queued.
        UpdateData(False)
    End Sub

    ''' <summary>
    ''' The "Save Footnote(s)" button also runs the full tag save first, then saves the footnotes.
    ''' </summary>
    Private Sub btn_saveTagFC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveFootnote.Click
        UpdateData(True)
    End Sub

    ''' <summary>
    ''' Records the saved IDs of the user-removed rows, looked up by their index, then moves the keys
    ''' of the rows below up by the number removed. Events with a RowCount of 0, and removals made
    ''' during Fill_Grid, are ignored.
    ''' </summary>
    Private Sub dgv_Detail_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgv_Detail.RowsRemoved
        If Not IrrConfirm Then
            If e.RowCount > 0 Then
                For r As Integer = e.RowIndex To e.RowIndex + e.RowCount - 1
                    If SavePrvValue_Htble.Contains(r) Then
                        DeletedPrvValue_Arr.Add(SavePrvValue_Htble(r))
                    End If
                    If SaveCurValue_Htble.Contains(r) Then
                        Dim ttemp As Integer = DeletedCurValue_Arr.Add(SaveCurValue_Htble(r))
                    End If
                Next
                SavePrvValue_Htble = ShiftRowKeys(SavePrvValue_Htble, e.RowIndex, e.RowCount)
                SaveCurValue_Htble = ShiftRowKeys(SaveCurValue_Htble, e.RowIndex, e.RowCount)
            End If
        End If
    End Sub

    Private Function ShiftRowKeys(ByVal tbl As Hashtable, ByVal removedAt As Integer, ByVal removedCount As Integer) As Hashtable
        Dim shifted As New Hashtable
        For Each key As Integer In tbl.Keys
            If key >= removedAt + removedCount Then
                shifted.Add(key - removedCount, tbl(key))
            ElseIf key < removedAt Then
                shifted.Add(key, tbl(key))
            End If
        Next
        Return shifted
    End Function
End Class
