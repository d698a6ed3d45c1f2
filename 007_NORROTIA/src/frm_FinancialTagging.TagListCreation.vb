Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

#Region "Declaractions"
    ''' <summary>
    ''' Error holder passed to the Insert call; a new one is fetched just before each save so that
    ''' its DatabaseError text, shown on failure, belongs to that save only.
    ''' </summary>
    Private webEx As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Business-layer object that stores the tagging; SaveFinancialTag creates a new one on every
    ''' save, before the section totals are worked out and Insert is called.
    ''' </summary>
    Private _financialTagging As W23ACBLL.FinancialTag_BLL
    ''' <summary>
    ''' Year used with tagid to filter the "tag" table in FindDataDesc, so only amounts stored for
    ''' this year are summed.
    ''' </summary>
    Dim currentyear As Integer
    ''' <summary>
    ''' Wait window shown while saving; both the success and failure branches close it before their
    ''' message box appears.
    ''' </summary>
    Dim winWait As frm_wait
    ''' <summary>
    ''' Added to rowrange at the start of each save to give the first value of controlrowpos.
    ''' </summary>
    Dim agstrowallowance As Integer
    Dim rowrange As Integer

    ''' <summary>
    ''' Maps a group number to an ArrayList of expected labels; CreateTagList rebuilds it for the
    ''' selected tag type.
    ''' </summary>
    Dim ht As Hashtable
    ''' <summary>
    ''' Group numbers of ht in the order they were added; the search loops walk this list rather
    ''' than enumerating the Hashtable, so groups are visited in a fixed order starting from group
    ''' 1.
    ''' </summary>
    Dim onerowarray As ArrayList
    ''' <summary>
    ''' Row position set at the start of each save; findcontentby resets it to 6 and findcontentdate
    ''' overwrites it with the row where a stored amount matched.
    ''' </summary>
    Dim controlrowpos As Integer

    ''' <summary>
    ''' Must hold a "tag" table with tagid, year and amount columns for FindDataDesc; when it is
    ''' Nothing, every amount lookup reports no data.
    ''' </summary>
    Dim dtagdesc As DataSet

#End Region

#Region "Functions"

    Private Sub SaveFinancialTagRows() ' second piece of SaveFinancialTag (the Function in piece 6 keeps the name)

        ' DoEvents lets the wait window paint before the long work below runs on the UI thread.
        winWait = New frm_wait
        winWait.Show()
        Application.DoEvents()

        Dim colstotal, colstotal1, colstotal2, colstotal3 As Double

        colstotal2 = 0
        colstotal3 = 0

        colstotal = 0
        colstotal1 = 0

        ' Rebuilt from the two fields on every save, so a value left over from an earlier search
        ' does not carry into this one.
        controlrowpos = rowrange + agstrowallowance

        ' Must run before the scan below, which reads ht and onerowarray.
        CreateTagList()
        Dim checkbool As Boolean

        ' This scan only sets currentRowEditing; its Boolean result is False on every path.
        checkbool = findcontentbyrate()

        _financialTagging = New W23ACBLL.FinancialTag_BLL()

        Dim currencyValue, currentYr As Double

        ' currencyValue and currentYr are read right after each colsTotal call; the first call of
        ' a group assigns them, and each later call in the group adds to them.
        Me.colsTotal(GetColumnsTag("F2.1.1"), GetColumnsTag("E2.1.1"), currencyValue, currentYr)
        colstotal = currencyValue
        colstotal1 = currentYr
        Me.colsTotal(GetColumnsTag("F2.1.2"), GetColumnsTag("E2.1.2"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        Me.colsTotal(GetColumnsTag("F2.1.3"), GetColumnsTag("E2.1.3"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        ' Worked example: if the three F2.1 pairs leave 100, 200 and 300, F2.1 is handed 600 in
        ' colstotal, with the matching E-column sum in colstotal1.
        Me.colsTotal2("F2.1", colstotal, colstotal1)
        ' colstotal2 and colstotal3 carry the F2.1 subtotal forward so that F2 can be built from
        ' both sections.
        colstotal2 = colstotal
        colstotal3 = colstotal1

        '---------
        colstotal = 0
        colstotal1 = 0

        ' The first call of this section assigns rather than adds, so the F2.2 subtotal starts
        ' from this pair alone.
        Me.colsTotal(GetColumnsTag("F2.2.1"), GetColumnsTag("E2.2.1"), currencyValue, currentYr)
        colstotal = currencyValue
        colstotal1 = currentYr
        Me.colsTotal(GetColumnsTag("F2.2.2"), GetColumnsTag("E2.2.2"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        Me.colsTotal(GetColumnsTag("F2.2.3"), GetColumnsTag("E2.2.3"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        ' Continuing the example, if the F2.2 pairs leave 50, 50 and 0, F2.2 gets 100 and the
        ' running F2 total becomes 700.
        Me.colsTotal2("F2.2", colstotal, colstotal1)
        colstotal2 += colstotal
        colstotal3 += colstotal1
        ' F2 receives the combined F2.1 plus F2.2 totals for both columns.
        Me.colsTotal2("F2", colstotal2, colstotal3)

        Me.colsTotal(GetColumnsTag("F4.1.2.1"), GetColumnsTag("E4.1.2.1"), currencyValue, currentYr)
        colstotal2 += currencyValue
        colstotal3 += currentYr

        ' colstotal2 and colstotal3 are not read after this call.
        Me.colsTotal2("F4.1.2", colstotal2, colstotal3)


        ' The B section adds from its very first pair, so this reset is what stops the F2.2
        ' subtotal from leaking into B1.
        colstotal = 0
        colstotal1 = 0

        ' Eleven pairs, B2/A2 through b12/a12, are accumulated into the B1 total.
        Me.colsTotal(GetColumnsTag("B2"), GetColumnsTag("A2"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        Me.colsTotal(GetColumnsTag("B3"), GetColumnsTag("A3"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        Me.colsTotal(GetColumnsTag("B4"), GetColumnsTag("A4"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        Me.colsTotal(GetColumnsTag("B5"), GetColumnsTag("A5"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        Me.colsTotal(GetColumnsTag("B6"), GetColumnsTag("A6"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        Me.colsTotal(GetColumnsTag("B7"), GetColumnsTag("A7"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        Me.colsTotal(GetColumnsTag("B8"), GetColumnsTag("A8"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        Me.colsTotal(GetColumnsTag("B9"), GetColumnsTag("A9"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        Me.colsTotal(GetColumnsTag("B10"), GetColumnsTag("A10"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        Me.colsTotal(GetColumnsTag("B11"), GetColumnsTag("A11"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        Me.colsTotal(GetColumnsTag("b12"), GetColumnsTag("a12"), currencyValue, currentYr)
        colstotal += currencyValue
        colstotal1 += currentYr
        ' B1 is handed the sum of all eleven pairs for both columns.
        Me.colsTotal2("B1", colstotal, colstotal1)

        ' Fetched just before Insert so that only errors from this save are reported.
        webEx = BrasatiaException.BrasatiaException.getNewObject()

        ' Insert returns True on success. The views are then reloaded, the wait window closed and
        ' the tree rebuilt from its root node, all before the confirmation message is shown.
        If _financialTagging.Insert(webEx, das.username) = True Then

            LatestXBRLcontrol()
            Retrieve_Date()
            createDataGridView()
            winWait.Close()
            Application.DoEvents()
            ' The tree is filled only after the wait window is closed and DoEvents has let that
            ' close take effect.
            populatetreeview(TreeViewManager.Nodes(0))

            Dim dr As DialogResult = MessageBox.Show("Data updated", das.ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            ' The failure branch also closes the wait window, so it never stays open behind the
            ' error message.
            winWait.Close()
            Application.DoEvents()
            Dim dr As DialogResult = MessageBox.Show(webEx.DatabaseError, das.ApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Sheet row where the last label match was found; all three scan functions write it.
    ''' </summary>
    Private currentRowEditing As Integer

    ''' <summary>
    ''' Rebuilds ht and onerowarray from empty on each call. Reusing the old Hashtable would make
    ''' ht.Add throw on duplicate group numbers at the next save. When the selected ItemData is
    ''' neither "BLOCK" nor "TUPLE", both collections stay empty and the scans find nothing.
    ''' </summary>
    Private Sub CreateTagList()

        Dim oneRow As ArrayList = New ArrayList
        ht = New Hashtable
        onerowarray = New ArrayList

        ' BLOCK creates groups 1 to 26, each with one to eight labels; the group number is both
        ' the ht key and the value added to onerowarray.
        If cmb_tagtype.ItemData(cmb_tagtype.SelectedIndex).ToString.Trim = "BLOCK" Then
            Dim block1Item1Pos As Integer = oneRow.Add("StdRmk17")
            oneRow.Add("StdRmk18")
            Dim block1Item3Pos As Integer = oneRow.Add("StdRmk19")

            ' Each group is added to ht and onerowarray together, so every number in the order
            ' list has a matching entry.
            ht.Add(1, oneRow)
            Dim block1ListPos As Integer = onerowarray.Add(1)

            ' A new ArrayList is made per group; reusing the old one would make several ht entries
            ' share, and grow, one list.
            oneRow = New ArrayList
            Dim block2Item1Pos As Integer = oneRow.Add("StdRmk20")
            Dim block2Item2Pos As Integer = oneRow.Add("StdRmk31")
            Dim block2Item3Pos As Integer = oneRow.Add("StdRmk32")
            Dim block2Item4Pos As Integer = oneRow.Add("StdRmk33")

            ht.Add(2, oneRow)
            onerowarray.Add(2)

            oneRow = New ArrayList
            oneRow.Add("StdRmk77")
            Dim block3Item2Pos As Integer = oneRow.Add("StdRmk78")

            ht.Add(3, oneRow)
            Dim block3ListPos As Integer = onerowarray.Add(3)

            oneRow = New ArrayList
            Dim block4Item1Pos As Integer = oneRow.Add("StdRmk79")
            Dim block4Item2Pos As Integer = oneRow.Add("StdRmk80")

            ht.Add(4, oneRow)
            Dim block4ListPos As Integer = onerowarray.Add(4)

            oneRow = New ArrayList
            oneRow.Add("StdRmk43")
            Dim block5Item2Pos As Integer = oneRow.Add("StdRmk81")

            ht.Add(5, oneRow)
            Dim block5ListPos As Integer = onerowarray.Add(5)

            oneRow = New ArrayList
            Dim block6Item1Pos As Integer = oneRow.Add("StdRmk82")
            oneRow.Add("StdRmk83")
            Dim block6Item3Pos As Integer = oneRow.Add("StdRmk84")

            ht.Add(6, oneRow)
            Dim block6ListPos As Integer = onerowarray.Add(6)

            oneRow = New ArrayList
            Dim block7Item1Pos As Integer = oneRow.Add("StdRmk85")
            Dim block7Item2Pos As Integer = oneRow.Add("StdRmk86")

            ht.Add(7, oneRow)
            onerowarray.Add(7)

            oneRow = New ArrayList
            Dim block8Item1Pos As Integer = oneRow.Add("StdRmk87")
            Dim block8Item2Pos As Integer = oneRow.Add("StdRmk88")

            ht.Add(8, oneRow)
            Dim block8ListPos As Integer = onerowarray.Add(8)

            oneRow = New ArrayList
            Dim block9Item1Pos As Integer = oneRow.Add("StdRmk89")
            Dim block9Item2Pos As Integer = oneRow.Add("StdRmk90")

            ht.Add(9, oneRow)
            Dim block9ListPos As Integer = onerowarray.Add(9)

            oneRow = New ArrayList
            Dim block10Item1Pos As Integer = oneRow.Add("StdRmk91")
            Dim block10Item2Pos As Integer = oneRow.Add("StdRmk92")

            ht.Add(10, oneRow)
            Dim block10ListPos As Integer = onerowarray.Add(10)

            oneRow = New ArrayList
            oneRow.Add("StdRmk93")
            oneRow.Add("StdRmk94")

            ht.Add(11, oneRow)
            onerowarray.Add(11)

            oneRow = New ArrayList
            oneRow.Add("StdRmk95")
            Dim block12Item2Pos As Integer = oneRow.Add("StdRmk96")
            Dim block12Item3Pos As Integer = oneRow.Add("StdRmk97")
            Dim block12Item4Pos As Integer = oneRow.Add("StdRmk98")

            ht.Add(12, oneRow)
            Dim block12ListPos As Integer = onerowarray.Add(12)

            oneRow = New ArrayList
            Dim block13Item1Pos As Integer = oneRow.Add("StdRmk99")
            oneRow.Add("StdRmk100")

            ht.Add(13, oneRow)
            onerowarray.Add(13)

            oneRow = New ArrayList
            Dim block14Item1Pos As Integer = oneRow.Add("StdRmk101")
            Dim block14Item2Pos As Integer = oneRow.Add("StdRmk102")

            ht.Add(14, oneRow)
            onerowarray.Add(14)

            oneRow = New ArrayList
            Dim block15Item1Pos As Integer = oneRow.Add("StdRmk103")

            ht.Add(15, oneRow)
            Dim block15ListPos As Integer = onerowarray.Add(15)

            oneRow = New ArrayList
            Dim block16Item1Pos As Integer = oneRow.Add("StdRmk104")
            Dim block16Item2Pos As Integer = oneRow.Add("StdRmk105")

            ht.Add(16, oneRow)
            Dim block16ListPos As Integer = onerowarray.Add(16)

            oneRow = New ArrayList
            Dim block17Item1Pos As Integer = oneRow.Add("StdRmk106")
            Dim block17Item2Pos As Integer = oneRow.Add("StdRmk107")
            Dim block17Item3Pos As Integer = oneRow.Add("StdRmk108")
            Dim block17Item4Pos As Integer = oneRow.Add("StdRmk109")

            ht.Add(17, oneRow)
            onerowarray.Add(17)

            oneRow = New ArrayList
            Dim block18Item1Pos As Integer = oneRow.Add("StdRmk110")
            Dim block18Item2Pos As Integer = oneRow.Add("StdRmk111")
            Dim block18Item3Pos As Integer = oneRow.Add("StdRmk112")
            Dim block18Item4Pos As Integer = oneRow.Add("StdRmk113")

            ht.Add(18, oneRow)
            Dim block18ListPos As Integer = onerowarray.Add(18)

            oneRow = New ArrayList
            oneRow.Add("StdRmk114")
            Dim block19Item2Pos As Integer = oneRow.Add("StdRmk115")

            ht.Add(19, oneRow)
            Dim block19ListPos As Integer = onerowarray.Add(19)

            oneRow = New ArrayList
            Dim block20Item1Pos As Integer = oneRow.Add("StdRmk116")
            Dim block20Item2Pos As Integer = oneRow.Add("StdRmk117")
            oneRow.Add("StdRmk118")
            Dim block20Item4Pos As Integer = oneRow.Add("StdRmk119")

            ht.Add(20, oneRow)
            onerowarray.Add(20)

            oneRow = New ArrayList
            Dim block21Item1Pos As Integer = oneRow.Add("StdRmk120")
            Dim block21Item2Pos As Integer = oneRow.Add("StdRmk121")

            ht.Add(21, oneRow)
            Dim block21ListPos As Integer = onerowarray.Add(21)

            oneRow = New ArrayList
            Dim block22Item1Pos As Integer = oneRow.Add("StdRmk122")
            Dim block22Item2Pos As Integer = oneRow.Add("StdRmk123")

            ht.Add(22, oneRow)
            onerowarray.Add(22)

            oneRow = New ArrayList
            Dim block23Item1Pos As Integer = oneRow.Add("StdRmk124")
            Dim block23Item2Pos As Integer = oneRow.Add("StdRmk125")

            ht.Add(23, oneRow)
            Dim block23ListPos As Integer = onerowarray.Add(23)

            oneRow = New ArrayList
            Dim block24Item1Pos As Integer = oneRow.Add("StdRmk126")
            oneRow.Add("StdRmk127")
            Dim block24Item3Pos As Integer = oneRow.Add("StdRmk128")
            Dim block24Item4Pos As Integer = oneRow.Add("StdRmk129")
            Dim block24Item5Pos As Integer = oneRow.Add("StdRmk130")
            Dim block24Item6Pos As Integer = oneRow.Add("StdRmk131")
            oneRow.Add("StdRmk132")
            oneRow.Add("StdRmk133")

            ht.Add(24, oneRow)
            Dim block24ListPos As Integer = onerowarray.Add(24)

            oneRow = New ArrayList
            oneRow.Add("StdRmk134")
            Dim block25Item2Pos As Integer = oneRow.Add("StdRmk135")
            Dim block25Item3Pos As Integer = oneRow.Add("StdRmk136")
            Dim block25Item4Pos As Integer = oneRow.Add("StdRmk137")

            ht.Add(25, oneRow)
            onerowarray.Add(25)

            oneRow = New ArrayList
            Dim block26Item1Pos As Integer = oneRow.Add("StdRmk138")
            Dim block26Item2Pos As Integer = oneRow.Add("StdRmk139")

            ht.Add(26, oneRow)
            onerowarray.Add(26)

        ElseIf cmb_tagtype.ItemData(cmb_tagtype.SelectedIndex).ToString.Trim = "TUPLE" Then

            ' TUPLE group 1 reuses the ArrayList created at the top of the method, which is still
            ' empty here.
            Dim UOMPos As Integer = oneRow.Add("StdRmk58")
            Dim AmountPos As Integer = oneRow.Add("StdRmk59")

            ht.Add(1, oneRow)
            onerowarray.Add(1)

            oneRow = New ArrayList
            Dim tuple2Item1Pos As Integer = oneRow.Add("cp1148")
            Dim tuple2Item2Pos As Integer = oneRow.Add("cp1149")

            ht.Add(2, oneRow)
            onerowarray.Add(2)

            oneRow = New ArrayList
            Dim tuple3Item1Pos As Integer = oneRow.Add("cp1150")
            Dim tuple3Item2Pos As Integer = oneRow.Add("cp1151")

            ht.Add(3, oneRow)
            Dim tuple3ListPos As Integer = onerowarray.Add(3)

            oneRow = New ArrayList
            ' Groups 4, 5 and 6 repeat the labels of groups 1, 2 and 3. Because the scan runs in
            ' onerowarray order and stops at the first match, such a label is matched under the
            ' earlier group number.
            Dim tuple4Item1Pos As Integer = oneRow.Add("StdRmk58")
            Dim tuple4Item2Pos As Integer = oneRow.Add("StdRmk59")

            ht.Add(4, oneRow)
            Dim tuple4ListPos As Integer = onerowarray.Add(4)

            oneRow = New ArrayList
            Dim tuple5Item1Pos As Integer = oneRow.Add("cp1148")
            oneRow.Add("cp1149")

            ht.Add(5, oneRow)
            Dim tuple5ListPos As Integer = onerowarray.Add(5)

            oneRow = New ArrayList
            oneRow.Add("cp1150")
            Dim tuple6Item2Pos As Integer = oneRow.Add("cp1151")

            ht.Add(6, oneRow)
            Dim tuple6ListPos As Integer = onerowarray.Add(6)

            oneRow = New ArrayList
            oneRow.Add("cp1152")
            Dim tuple7Item2Pos As Integer = oneRow.Add("StdRmk140")

            ht.Add(7, oneRow)
            Dim tuple7ListPos As Integer = onerowarray.Add(7)

            oneRow = New ArrayList
            Dim tuple8Item1Pos As Integer = oneRow.Add("StdRmk141")
            Dim tuple8Item2Pos As Integer = oneRow.Add("StdRmk142")

            ht.Add(8, oneRow)
            onerowarray.Add(8)

            oneRow = New ArrayList
            oneRow.Add("StdRmk143")
            Dim tuple9Item2Pos As Integer = oneRow.Add("StdRmk144")
            oneRow.Add("StdRmk145")
            oneRow.Add("StdRmk146")

            ht.Add(9, oneRow)
            Dim tuple9ListPos As Integer = onerowarray.Add(9)

            oneRow = New ArrayList
            Dim tuple10Item1Pos As Integer = oneRow.Add("StdRmk147")
            Dim tuple10Item2Pos As Integer = oneRow.Add("StdRmk148")
            oneRow.Add("StdRmk149")
            Dim tuple10Item4Pos As Integer = oneRow.Add("StdRmk150")

            ht.Add(10, oneRow)
            Dim tuple10ListPos As Integer = onerowarray.Add(10)

            oneRow = New ArrayList
            Dim tuple11Item1Pos As Integer = oneRow.Add("StdRmk151")
            Dim tuple11Item2Pos As Integer = oneRow.Add("StdRmk152")

            ht.Add(11, oneRow)
            Dim tuple11ListPos As Integer = onerowarray.Add(11)

            oneRow = New ArrayList
            Dim tuple12Item1Pos As Integer = oneRow.Add("StdRmk153")
            Dim tuple12Item2Pos As Integer = oneRow.Add("StdRmk154")

            ht.Add(12, oneRow)
            Dim tuple12ListPos As Integer = onerowarray.Add(12)

            oneRow = New ArrayList
            oneRow.Add("StdRmk155")
            Dim tuple13Item2Pos As Integer = oneRow.Add("StdRmk156")

            ht.Add(13, oneRow)
            Dim tuple13ListPos As Integer = onerowarray.Add(13)

            oneRow = New ArrayList
            oneRow.Add("StdRmk157")
            Dim tuple14Item2Pos As Integer = oneRow.Add("StdRmk158")

            ht.Add(14, oneRow)
            Dim tuple14ListPos As Integer = onerowarray.Add(14)

            oneRow = New ArrayList
            Dim tuple15Item1Pos As Integer = oneRow.Add("StdRmk159")
            oneRow.Add("StdRmk160")

            ht.Add(15, oneRow)
            onerowarray.Add(15)

            oneRow = New ArrayList
            Dim tuple16Item1Pos As Integer = oneRow.Add("StdRmk161")
            Dim tuple16Item2Pos As Integer = oneRow.Add("StdRmk162")

            ht.Add(16, oneRow)
            Dim tuple16ListPos As Integer = onerowarray.Add(16)

            oneRow = New ArrayList
            Dim tuple17Item1Pos As Integer = oneRow.Add("StdRmk163")
            Dim tuple17Item2Pos As Integer = oneRow.Add("StdRmk164")
            oneRow.Add("StdRmk165")
            Dim tuple17Item4Pos As Integer = oneRow.Add("StdRmk166")

            ht.Add(17, oneRow)
            Dim tuple17ListPos As Integer = onerowarray.Add(17)

            oneRow = New ArrayList
            Dim tuple18Item1Pos As Integer = oneRow.Add("StdRmk167")
            Dim tuple18Item2Pos As Integer = oneRow.Add("StdRmk168")

            ht.Add(18, oneRow)
            onerowarray.Add(18)

            oneRow = New ArrayList
            Dim tuple19Item1Pos As Integer = oneRow.Add("StdRmk169")
            oneRow.Add("StdRmk170")

            ht.Add(19, oneRow)
            onerowarray.Add(19)

            oneRow = New ArrayList
            Dim tuple20Item1Pos As Integer = oneRow.Add("StdRmk171")
            Dim tuple20Item2Pos As Integer = oneRow.Add("StdRmk172")

            ht.Add(20, oneRow)
            Dim tuple20ListPos As Integer = onerowarray.Add(20)

        End If

    End Sub

    ''' <summary>
    ''' Walks each group in onerowarray order and checks rows 8 to 42 for every one of them. Each
    ''' label is compared, ignoring case, with the active cell's cleaned and trimmed text. The first
    ''' match records its row in currentRowEditing and leaves through the label; when nothing
    ''' matches, currentRowEditing keeps its earlier value.
    ''' </summary>
    Private Function findcontentbyrate() As Boolean

        Dim aa As IEnumerator

        findcontentbyrate = False

        aa = ht.GetEnumerator

        ' With an empty onerowarray this is -1, so the For loop never runs.
        Dim rowcount As Integer = onerowarray.Count - 1
        Dim xlsrow As Integer
        Dim oneRow As ArrayList

        For xlsrow = 0 To rowcount

            Dim arrpos As Integer = CType(onerowarray(xlsrow), Integer)
            ' A number missing from ht gives Nothing here, which the IsNot Nothing check below
            ' skips.
            oneRow = ht(arrpos)

            Dim colpos As Integer
            Dim columncount As Integer

            Dim colpos1rate As Integer = 8   'base on the colmn

            ' Do...Loop While runs the body for rows 8 through 42 inclusive, 35 rows per group.
            Do
                Dim cell As Object = sp_sea.ActiveSheet.Cells(colpos1rate, endYear).Value(Nothing)

                If oneRow IsNot Nothing Then

                    columncount = oneRow.Count - 1

                    For colpos = 0 To columncount

                        If oneRow(colpos).ToString.ToLower = CleanString(sp_sea.ActiveCell.Value).Trim.ToLower Then

                            currentRowEditing = colpos1rate

                            ' The GoTo leaves both loops at once, so later groups are not examined
                            ' once a label matches.
                            GoTo End_FindRowPos

                        End If
                    Next
                End If

                colpos1rate = colpos1rate + 1

            Loop While colpos1rate <= 42

        Next xlsrow

End_FindRowPos:

    End Function

    ''' <summary>
    ''' Same walk as findcontentbyrate, but over rows 15 to 42. On a label match, the group number
    ''' is used as the tagid to fetch the summed stored amount. When an amount exists, a descending
    ''' search looks for a cell value equal to it. Success sets controlrowpos and returns True;
    ''' otherwise the result is False and controlrowpos stays 6.
    ''' </summary>
    Private Function findcontentby() As Boolean

        Dim aa As IEnumerator

        findcontentby = False

        ' Reset before searching, so a failed search always leaves 6 here rather than the value
        ' set in SaveFinancialTag.
        controlrowpos = 6

        aa = ht.GetEnumerator

        Dim rowcount As Integer = onerowarray.Count - 1
        Dim xlsrow As Integer
        Dim oneRow As ArrayList
        Dim bb As Boolean

        For xlsrow = 0 To rowcount

            Dim arrpos As Integer = CType(onerowarray(xlsrow), Integer)
            oneRow = ht(arrpos)

            Dim colpos As Integer
            Dim columncount As Integer

            ' Rows 15 to 42 are checked for each group, 28 rows per group.
            Dim colpos0 As Integer = 15
            Dim dbdouble1 As Double

            Do
                Dim cell As Object = sp_sea.ActiveSheet.Cells(colpos0, endYear).Value(Nothing)

                If oneRow IsNot Nothing Then

                    columncount = oneRow.Count - 1

                    For colpos = 0 To columncount

                        If oneRow(colpos).ToString.ToLower = CleanString(sp_sea.ActiveCell.Value).Trim.ToLower Then

                            currentRowEditing = colpos0
                            bb = False
                            ' The group number becomes the tagid string, so group 3 looks up rows
                            ' with tagid '3' for currentyear.
                            dbdouble1 = FindDataDesc(CType(arrpos, String), bb)

                            ' bb is True only when FindDataDesc found at least one matching row,
                            ' so a group with no stored amount never starts the descending search.
                            If bb = True Then

                                ' Counts from 42 down to endYear + 1; with endYear = 5 that is 37
                                ' steps. If endYear is 42 or more, the loop does not run.
                                For firstrow As Integer = 42 To endYear + 1 Step -1

                                    Dim y As Object = sp_sea.ActiveSheet.Cells(colpos0, controlrowpos).Value(Nothing)

                                    ' Val gives 0 for text without a leading number, so such text
                                    ' equals a stored sum of exactly 0.
                                    If dbdouble1 = Val(CleanString(sp_sea.ActiveCell.Value)) Then

                                        controlrowpos = firstrow
                                        findcontentby = True

                                        GoTo End_FindRowPos
                                    End If

                                Next

                            End If

                        End If
                    Next
                End If

                colpos0 = colpos0 + 1

            Loop While colpos0 <= 42

        Next xlsrow

End_FindRowPos:

    End Function

    ''' <summary>
    ''' Same search as findcontentby, but it does not reset controlrowpos first, so a failed search
    ''' leaves the value already set. It reads Cells(row, xrow) during the descending pass.
    ''' </summary>
    Private Function findcontentdate() As Boolean

        Dim aa As IEnumerator

        findcontentdate = False

        aa = ht.GetEnumerator

        Dim rowcount As Integer = onerowarray.Count - 1
        Dim xlsrow As Integer
        Dim oneRow As ArrayList
        Dim bb As Boolean

        For xlsrow = 0 To rowcount

            Dim arrpos As Integer = CType(onerowarray(xlsrow), Integer)
            oneRow = ht(arrpos)

            Dim colpos As Integer
            Dim columncount As Integer

            Dim colpos0 As Integer = 15
            Dim dbdouble1 As Double

            Do
                Dim cell As Object = sp_sea.ActiveSheet.Cells(colpos0, endYear).Value(Nothing)

                If oneRow IsNot Nothing Then

                    columncount = oneRow.Count - 1

                    For colpos = 0 To columncount

                        If oneRow(colpos).ToString.ToLower = CleanString(sp_sea.ActiveCell.Value).Trim.ToLower Then

                            currentRowEditing = colpos0
                            ' FindDataDesc sets this ByRef flag to False on entry, so the True
                            ' assigned here never reaches the check below.
                            bb = True
                            dbdouble1 = FindDataDesc(CType(arrpos, String), bb)

                            If bb = True Then

                                ' Same bounds as in findcontentby: from row 42 down to endYear +
                                ' 1, empty when endYear is 42 or more.
                                For xrow As Integer = 42 To endYear + 1 Step -1

                                    Dim y As Object = sp_sea.ActiveSheet.Cells(colpos0, xrow).Value(Nothing)

                                    If dbdouble1 = Val(CleanString(sp_sea.ActiveCell.Value)) Then
                                        ' The row where the amount matched becomes controlrowpos,
                                        ' and the GoTo skips all remaining groups.
                                        controlrowpos = xrow
                                        findcontentdate = True

                                        GoTo End_FindRowPos
                                    End If

                                Next

                            End If

                        End If
                    Next
                End If

                colpos0 = colpos0 + 1

            Loop While colpos0 <= 42

        Next xlsrow

End_FindRowPos:

    End Function

    ''' <summary>
    ''' Returns the sum of amount over "tag" rows whose tagid equals the cleaned pitag and whose
    ''' year is currentyear, and sets nextdatafound to True. A missing dataset or table, no matching
    ''' rows, or any exception returns 0 with the flag False.
    ''' </summary>
    Private Function FindDataDesc(ByVal pitag As String, ByRef nextdatafound As Boolean) As Double

        ' Cleared first so that every early exit, including the silent Catch, reports that no data
        ' was found.
        nextdatafound = False

        If dtagdesc IsNot Nothing Then
            If dtagdesc.Tables("tag") IsNot Nothing Then
                Try
                    Dim aa As System.Data.DataRow()
                    ' The filter is built as text, for example "tagid='3' and year=" followed by
                    ' currentyear.
                    aa = dtagdesc.Tables("tag").Select("tagid='" & CleanValue(pitag).Trim & "' and year=" & currentyear)

                    ' The row count only decides whether a sum is worth computing; with no rows
                    ' the function keeps returning 0.
                    If aa.Length > 0 Then
                        ' Compute runs with the same filter as Select, and Nz supplies "0" as the
                        ' fallback. Worked example: two rows for tagid '3' in currentyear with
                        ' amounts 120.5 and 79.5 give 200.
                        Dim AA1 As Double = Nz(dtagdesc.Tables("tag").Compute("sum(amount)", "tagid='" & CleanValue(pitag).Trim & "' and year=" & currentyear), "0")
                        FindDataDesc = AA1
                        nextdatafound = True

                    End If

                Catch ex As Exception
                End Try
            End If
        End If


    End Function
End Class
