' Members that the pieces of Frm_ShareHolding use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New); PlaceSharePattern
' places the pattern's boxes (those gup fills and the save queues) with their row and column labels.
Partial Class Frm_ShareHolding
    ''' <summary>
    ''' Like every TextBox field here, this box is created when the form is constructed, with empty
    ''' Text and no parent. PlaceSharePattern puts it on the page only if gup passes it to guk while
    ''' m_Cells is collecting.
    ''' </summary>
    Friend WithEvents AbsDolDateCount1Txt As New TextBox
    Friend WithEvents AbsDolDateCount1uTxt As New TextBox
    Friend WithEvents AbsDolDateCount1vTxt As New TextBox
    Friend WithEvents AbsDolDateCount1wTxt As New TextBox
    Friend WithEvents AbsDolDateCount2Txt As New TextBox
    Friend WithEvents AbsDolDateCount2uTxt As New TextBox
    Friend WithEvents AbsDolDateCount2wTxt As New TextBox
    Friend WithEvents AbsDolDateCount3Txt As New TextBox
    Friend WithEvents AbsDolDateCount3uTxt As New TextBox
    Friend WithEvents AbsDolDateCount3vTxt As New TextBox
    Friend WithEvents AbsDolDateCount3wTxt As New TextBox
    Friend WithEvents AbsDolDateCount4wTxt As New TextBox
    Friend WithEvents AbsDolDateHeaderTxt As New TextBox
    ' Before the investor rows are queued: the year worked on is the rows' year, the pattern's boxes are
    ' queued under the keys gup reads them back by, and the rows run from 7 down to the last one holding
    ' an investor's name.
    Private Sub Add_Data_Default()
        ' Fyear is set before gup runs, so it already holds the rows' year while each box is
        ' queued.
        Fyear = year
        ' With m_QueueKeys True and m_Cells Nothing, every guk call made by gup takes the
        ' Add_FillData branch, so each box is queued under its key and nothing is filled. The flag
        ' goes back to False at once so that later gup calls, from SetWeb or the TextChanged
        ' handlers, fill boxes again.
        m_QueueKeys = True
        gup()
        m_QueueKeys = False
        ' Row 6 is the row above the first investor row. If no row from 7 on has a name, Lastrow
        ' stays 6 and the range 7 to Lastrow is empty.
        Lastrow = 6
        ' UsedRange covers the cells that hold anything, and its last row is its first row plus
        ' its row count minus one. A range starting at row 1 with 12 rows ends at row 12, so rows
        ' 7 to 12 are checked; if the range ends above row 7 the loop does not run.
        Dim used = WebSpreadsheet1.ActiveSheet.UsedRange
        For r As Integer = 7 To used.Row + used.Rows.Count - 1
            ' Each named row moves Lastrow up and blank rows do not, so Lastrow ends on the last
            ' named row with any blank rows between included. Names in rows 7, 8 and 10 give 10. A
            ' name of spaces only counts as blank because of Trim.
            If CStr(NullToValue(WebSpreadsheet1.ActiveSheet("A" & CStr(r)).Value, "")).Trim <> "" Then Lastrow = r
        Next
    End Sub
    Friend NotInheritable Class AxWebUtil1
        Public Shared Function SheetFormatForLockUnlock(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Friend WithEvents BackDolMarTxt As New TextBox
    Friend WithEvents BackDoulMarTxt As New TextBox
    Friend WithEvents BackDoulTxt As New TextBox
    Friend WithEvents BackDovlMarTxt As New TextBox
    Friend WithEvents BackDovlTxt As New TextBox
    Friend WithEvents BackDowlMarTxt As New TextBox
    Friend WithEvents BackDowlTxt As New TextBox
    Private Sub Cal_Tot_NoOfShareS()
    End Sub
    ' The total of the share-count boxes (Tot_NoOfShare_Sub), as their TextChanged handlers make it.
    Private Sub Cal_Tot_NoOfShare_Sub()
        ' The handler receives Nothing as sender and EventArgs.Empty. It runs as it does on a text
        ' change, except that sender names no box.
        NoOfShare_Sub1_TextChanged(Nothing, EventArgs.Empty)
    End Sub
    Private Sub Cal_Tot_Persent_Sub()
    End Sub
    ''' <summary>Places the stored value of a cell key in its box (the FillData lookup).</summary>
    Private Sub CalculateField(ByVal TagId As String, ByVal txt As TextBox)
        ' CalculateField and guj make the same FillData call, so callers can use either name for
        ' the same lookup.
        FillData(TagId, txt)
    End Sub
    ' The sheet is checked by chkDBSY6AAselcted, which answers True when a cell fails.
    Private Function CallSaveButton_VarlidateData() As Boolean
        ' The answer is inverted. When chkDBSY6AAselcted returns True (a cell fails) this gives
        ' False, and when it returns False (every cell passes) this gives True, so a caller goes
        ' on with the save only on True.
        Return Not chkDBSY6AAselcted()
    End Function
    Private ConnImage As Object
    Private ConstANT_OTHERSNAME As Object
    ' The layout of the holders' sheet (xlSheetCont) that its checks and option dialog read: a header
    ' row, the rows below it, the option column, the checked columns and the 16-character limit.
    Friend NotInheritable Class DBFigures
        ''' <summary>
        ''' These are Public Shared fields, neither Const nor ReadOnly, so a change made anywhere is
        ''' seen by every instance. They hold boxed Integers because they are typed As Object.
        ''' </summary>
        Public Shared FIGURE_HeaderRow As Object = 1
        Public Shared FIGURE_OptionCol As Object = 1
        ''' <summary>
        ''' The first data row is 2, directly under header row 1. The option column is column 1,
        ''' which is A when columns count from 1.
        ''' </summary>
        Public Shared FIGURE_FirstRow As Object = 2
        Public Shared FIGURE_16 As Object = 16
    End Class
    Friend NotInheritable Class DBTags
        ''' <summary>
        ''' These are column letters for cells of the holders' sheet. Like DBFigures, they are
        ''' Shared and writable, so a change applies to every instance.
        ''' </summary>
        Public Shared tSY6B5Y As Object = "C"
        Public Shared tSY6B5Z As Object = "D"
        Public Shared tSY6Option As Object = "SY6Option"
        ''' <summary>
        ''' tSY6AA names one cell, A2. That is column A, which tSY6AACol also names, at row 2, the
        ''' FIGURE_FirstRow of DBFigures, so it is the first data cell of the option column.
        ''' </summary>
        Public Shared tSY6AA As Object = "A2"
        Public Shared tSY6AACol As Object = "A"
        Public Shared tSA1459 As Object = "B"
    End Class
    ' The company worked on, for which the rows are saved.
    Private ReadOnly Property DatabaseDefault As Integer
        Get
            ' DatabaseDefault and User_BookID both read CLSCompny.c_CompId at each access. Rows
            ' are therefore saved for and read from the same company, whichever company is current
            ' at that moment.
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend WithEvents DivTxt As New TextBox
    Friend WithEvents DivuTxt As New TextBox
    Friend WithEvents DivvTxt As New TextBox
    Friend WithEvents DivwTxt As New TextBox
    Friend WithEvents DolTxt As New TextBox
    Friend WithEvents DouTxt As New TextBox
    Friend WithEvents DovTxt As New TextBox
    Friend WithEvents DowTxt As New TextBox
    Friend WithEvents FromTxt As New TextBox
    ''' <summary>
    ''' These GC_ShareHolding fields are As Object and hold Nothing until other code sets them.
    ''' </summary>
    Private GC_ShareHolding_2560 As Object
    Private GC_ShareHolding_BorgorNo_Col As Object
    Private GC_ShareHolding_BorgorNo_Row As Object
    Private GC_ShareHolding_CH_Col As Object
    Private GC_ShareHolding_CH_Row As Object
    Private GC_ShareHolding_ColumnNormal As Object
    Private GC_ShareHolding_InsertRow As Object
    Private GC_ShareHolding_KeyNo_Col As Object
    Private GC_ShareHolding_KeyNo_Row As Object
    Private GC_ShareHolding_LetLink_Col As Object
    Private GC_ShareHolding_LetLink_Row As Object
    Private GC_ShareHolding_NO_Col As Object
    Private GC_ShareHolding_NO_Row As Object
    Private GC_ShareHolding_NameCapitalIn_Col As Object
    Private GC_ShareHolding_NameCapitalIn_Row As Object
    Private GC_ShareHolding_NewButtonVisible As Object
    Private GC_ShareHolding_OneYear As Object
    Private GC_ShareHolding_WindowState As Object
    Friend NotInheritable Class GenUtil
        ''' <summary>The number a text starts with (Val).</summary>
        Public Shared Function StrNumValue(ParamArray args() As Object) As Object
            ' Only the first argument is read. Nothing or DBNull return 0 at once, because CStr
            ' would throw on DBNull.
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
            ' Val reads the leading number, skips spaces and stops at the first character it
            ' cannot use. "12.5 lakh" gives 12.5, "1 000" gives 1000, "1,000" gives 1 and "abc"
            ' gives 0. The result is a Double.
            Return Val(CStr(args(0)))
        End Function
    End Class
    ''' <summary>
    ''' Product constants are numeric-id lookups the code hides: a plain stand-in that returns 0.
    ''' </summary>
    Private Function GetProductConstant(ByVal id As Integer) As Integer
        Return 0
    End Function
    Private Sub Get_Share()
    End Sub
    Friend WithEvents Header1Txt As New TextBox
    Friend WithEvents Header2Txt As New TextBox
    Friend WithEvents Header3Txt As New TextBox
    Private INCREASNUMBERROW As Object
    Private INCREASNUMBERROW_OTHCHANGEINNUMBERSHARE As Object
    Friend WithEvents MarkedDolTxt As New TextBox
    Friend WithEvents MarkedDouTxt As New TextBox
    Friend WithEvents MarkedDovTxt As New TextBox
    Friend WithEvents MarkedDowTxt As New TextBox
    Friend WithEvents NoOfHoldingsDollTxt As New TextBox
    Friend WithEvents NoOfHoldingsDouTxt As New TextBox
    Friend WithEvents NoOfHoldingsDovTxt As New TextBox
    Friend WithEvents NoOfHoldingsDowTxt As New TextBox
    Friend WithEvents PercTxt As New TextBox
    Friend WithEvents PeruTxt As New TextBox
    Friend WithEvents PervTxt As New TextBox
    Friend WithEvents PerwTxt As New TextBox
    Private Sub PracExptnwithpublicsharehlidng()
    End Sub
    Private Sub PromoterShareHoldingDeatails()
    End Sub
    Private ROWSTARTINDEX_CHANGEINNUMBERSHARE As Object
    Private ROWSTARTINDEX_OTHCHANGEINNUMBERSHARE As Object
    Private Sub SHARESHOLDINGBYPROMOTERS()
    End Sub
    Private SSHNUMBERREPORTED As Object
    Private SSHPERCENTCODE As Object
    Private SSHPERCENTCODE_EFFECTIVE As Object
    ' A table name the code hides: a plain stand-in holding "".
    Private STBLCHANGEINNUMBERSHARECAP As String = ""
    Private STBLCHANGEINNUMBERSHARECAP_GRANTBALANCE As Object
    Private STBLCHANGEINNUMBERSHARECAP_SREMARK As Object
    Private STBLCHANGEINNUMBERSHARECAP_SSHDATEOFTRANSACTION As Object
    Private STBLCHANGEINNUMBERSHARECAP_SSHNUMBEREFFECTIVE As Object
    Private STRDDMMMYYYY As Object
    Private STREND_CHANGEINNUMBERSHARECAP_GRANTBALANCE As Object
    Private STREND_CHANGEINNUMBERSHARECAP_REMARK As Object
    Private STREND_CHANGEINNUMBERSHARECAP_SSHDATEOFTRANSACTION As Object
    Private STREND_CHANGEINNUMBERSHARECAP_SSHNUMBEREFFECTIVE As Object
    Private STREND_CHANGEINNUMBERSHARECAP_SSHNUMBERREPORTED As Object
    Private STREND_CHANGEINNUMBERSHARECAP_SSHPERCENTCODE As Object
    Private STREND_CHANGEINNUMBERSHARECAP_SSHPERCENTCODE_EFFECTIVE As Object
    ' The year's investor rows (FormMGT7_FIIdtl entities, table FIIdetailMGT7) go back into the grid from row 7, in the cells Add_FIIdtl reads.
    Private Sub SetSheetData()
        ' With no dataset, or no FIIdetailMGT7 table in it, the sheet and Lastrow are left as they
        ' were.
        If data_share Is Nothing OrElse data_share.Tables("FIIdetailMGT7") Is Nothing Then Return
        ' Investor rows start at sheet row 7, so no row above 7 is written here.
        Dim r As Integer = 7
        For Each row As DataRow In data_share.Tables("FIIdetailMGT7").Rows
            Dim sh = WebSpreadsheet1.ActiveSheet
            sh("A" & CStr(r)).Value = row("Inve_Name")
            sh("B" & CStr(r)).Value = row("Id")
            sh("E" & CStr(r)).Value = row("Address")
            ' The date cell is written only when DateOfIncrop reads as a number above 0. A null,
            ' zero or non-numeric value leaves G as it was rather than clearing it.
            If Val(NullToValue(row("DateOfIncrop"), 0)) > 0 Then sh("G" & CStr(r)).Value = WebControlCS.UtilHelper.NumberToDate(row("DateOfIncrop"))
            sh("H" & CStr(r)).Value = row("CountryofIncrop")
            sh("I" & CStr(r)).Value = row("Noofshare")
            sh("J" & CStr(r)).Value = row("Persentofshare")
            ' Each data row fills one sheet row, in the table's order.
            r += 1
        Next
        ' r is one past the last written row. Three data rows fill rows 7, 8 and 9 and give
        ' Lastrow 9, while an empty table gives 6, the same empty range Add_Data_Default starts
        ' from. Sheet rows below Lastrow are not cleared.
        Lastrow = r - 1
    End Sub
    ' The year's figures (the data layer returns them as FormMGT7, the lookup reads dataformmgt7) go back
    ' into the pattern's boxes by their keys (gup), each box keeping its row's id so a new save updates it.
    Private Sub SetWeb()
        ' dt takes data_share before the check, so the test and the rename act on the data just
        ' loaded.
        dt = data_share
        If dt Is Nothing OrElse dt.Tables("FormMGT7") Is Nothing Then Return
        ' The table is renamed in place, not copied, so after this line dt has no table named
        ' FormMGT7. Table names in a DataSet must be unique, so the rename throws if dt already
        ' holds a dataformmgt7 table.
        dt.Tables("FormMGT7").TableName = "dataformmgt7"
        ' Unless this runs inside Add_Data_Default or PlaceSharePattern, m_QueueKeys is False and
        ' m_Cells is Nothing, so each guk call fills its box through FillDataDefault.
        gup()
    End Sub
    ''' <summary>
    ''' Only the declared names exist: ShareB3 and ShareB4 have no Row10, and ShareB4 has no Row01.
    ''' Each box is created empty with the form like the rest.
    ''' </summary>
    Friend WithEvents ShareB1Row01Txt As New TextBox
    Friend WithEvents ShareB1Row02Txt As New TextBox
    Friend WithEvents ShareB1Row03Txt As New TextBox
    Friend WithEvents ShareB1Row04Txt As New TextBox
    Friend WithEvents ShareB1Row05Txt As New TextBox
    Friend WithEvents ShareB1Row06Txt As New TextBox
    Friend WithEvents ShareB1Row07Txt As New TextBox
    Friend WithEvents ShareB1Row08Txt As New TextBox
    Friend WithEvents ShareB1Row09Txt As New TextBox
    Friend WithEvents ShareB1Row10Txt As New TextBox
    Friend WithEvents ShareB1Row11Txt As New TextBox
    Friend WithEvents ShareB1Row12Txt As New TextBox
    Friend WithEvents ShareB1Row13Txt As New TextBox
    Friend WithEvents ShareB1Row14Txt As New TextBox
    Friend WithEvents ShareB1Row15Txt As New TextBox
    Friend WithEvents ShareB2Row01Txt As New TextBox
    Friend WithEvents ShareB2Row02Txt As New TextBox
    Friend WithEvents ShareB2Row03Txt As New TextBox
    Friend WithEvents ShareB2Row04Txt As New TextBox
    Friend WithEvents ShareB2Row05Txt As New TextBox
    Friend WithEvents ShareB2Row06Txt As New TextBox
    Friend WithEvents ShareB2Row07Txt As New TextBox
    Friend WithEvents ShareB2Row08Txt As New TextBox
    Friend WithEvents ShareB2Row09Txt As New TextBox
    Friend WithEvents ShareB2Row10Txt As New TextBox
    Friend WithEvents ShareB2Row11Txt As New TextBox
    Friend WithEvents ShareB2Row12Txt As New TextBox
    Friend WithEvents ShareB2Row13Txt As New TextBox
    Friend WithEvents ShareB2Row14Txt As New TextBox
    Friend WithEvents ShareB2Row15Txt As New TextBox
    Friend WithEvents ShareB3Row01Txt As New TextBox
    Friend WithEvents ShareB3Row02Txt As New TextBox
    Friend WithEvents ShareB3Row03Txt As New TextBox
    Friend WithEvents ShareB3Row04Txt As New TextBox
    Friend WithEvents ShareB3Row05Txt As New TextBox
    Friend WithEvents ShareB3Row06Txt As New TextBox
    Friend WithEvents ShareB3Row07Txt As New TextBox
    Friend WithEvents ShareB3Row08Txt As New TextBox
    Friend WithEvents ShareB3Row09Txt As New TextBox
    Friend WithEvents ShareB3Row11Txt As New TextBox
    Friend WithEvents ShareB3Row12Txt As New TextBox
    Friend WithEvents ShareB3Row13Txt As New TextBox
    Friend WithEvents ShareB3Row14Txt As New TextBox
    Friend WithEvents ShareB3Row15Txt As New TextBox
    Friend WithEvents ShareB3Row16Txt As New TextBox
    Friend WithEvents ShareB4Row02Txt As New TextBox
    Friend WithEvents ShareB4Row03Txt As New TextBox
    Friend WithEvents ShareB4Row04Txt As New TextBox
    Friend WithEvents ShareB4Row05Txt As New TextBox
    Friend WithEvents ShareB4Row06Txt As New TextBox
    Friend WithEvents ShareB4Row07Txt As New TextBox
    Friend WithEvents ShareB4Row08Txt As New TextBox
    Friend WithEvents ShareB4Row09Txt As New TextBox
    Friend WithEvents ShareB4Row11Txt As New TextBox
    Friend WithEvents ShareB4Row12Txt As New TextBox
    Friend WithEvents ShareB4Row13Txt As New TextBox
    Friend WithEvents ShareB4Row14Txt As New TextBox
    Friend WithEvents ShareB4Row15Txt As New TextBox
    Friend WithEvents ShareB4Row16Txt As New TextBox
    Friend WithEvents ShareBHeaderTxt As New TextBox
    Friend WithEvents ShareC1Row1Txt As New TextBox
    Friend WithEvents ShareC1Row2Txt As New TextBox
    Friend WithEvents ShareC1Row3Txt As New TextBox
    Friend WithEvents ShareC2Row1Txt As New TextBox
    Friend WithEvents ShareC2Row2Txt As New TextBox
    Friend WithEvents ShareC2Row3Txt As New TextBox
    Friend WithEvents ShareC3Row1Txt As New TextBox
    Friend WithEvents ShareC3Row2Txt As New TextBox
    Friend WithEvents ShareC3Row3Txt As New TextBox
    Friend WithEvents ShareD1C01Txt As New TextBox
    Friend WithEvents ShareD1C02Txt As New TextBox
    Friend WithEvents ShareD1C03Txt As New TextBox
    Friend WithEvents ShareD1C04Txt As New TextBox
    Friend WithEvents ShareD1C05Txt As New TextBox
    Friend WithEvents ShareD1C06Txt As New TextBox
    Friend WithEvents ShareD1C07Txt As New TextBox
    Friend WithEvents ShareD1C08Txt As New TextBox
    Friend WithEvents ShareD1C09Txt As New TextBox
    Friend WithEvents ShareD1C10Txt As New TextBox
    Friend WithEvents ShareD1C11Txt As New TextBox
    Friend WithEvents ShareD2C01Txt As New TextBox
    Friend WithEvents ShareD2C02Txt As New TextBox
    Friend WithEvents ShareD2C03Txt As New TextBox
    Friend WithEvents ShareD2C04Txt As New TextBox
    Friend WithEvents ShareD2C05Txt As New TextBox
    Friend WithEvents ShareD2C06Txt As New TextBox
    Friend WithEvents ShareD2C07Txt As New TextBox
    Friend WithEvents ShareD2C08Txt As New TextBox
    Friend WithEvents ShareD2C09Txt As New TextBox
    Friend WithEvents ShareD2C10Txt As New TextBox
    Friend WithEvents ShareD2C11Txt As New TextBox
    Friend WithEvents ShareD3C01Txt As New TextBox
    Friend WithEvents ShareD3C02Txt As New TextBox
    Friend WithEvents ShareD3C03Txt As New TextBox
    Friend WithEvents ShareD3C04Txt As New TextBox
    Friend WithEvents ShareD3C05Txt As New TextBox
    Friend WithEvents ShareD3C06Txt As New TextBox
    Friend WithEvents ShareD3C07Txt As New TextBox
    Friend WithEvents ShareD3C08Txt As New TextBox
    Friend WithEvents ShareD3C09Txt As New TextBox
    Friend WithEvents ShareD3C10Txt As New TextBox
    Friend WithEvents ShareD3C11Txt As New TextBox
    Friend WithEvents ShareD4C01Txt As New TextBox
    Friend WithEvents ShareD4C02Txt As New TextBox
    Friend WithEvents ShareD4C03Txt As New TextBox
    Friend WithEvents ShareD4C04Txt As New TextBox
    Friend WithEvents ShareD4C05Txt As New TextBox
    Friend WithEvents ShareD4C06Txt As New TextBox
    Friend WithEvents ShareD4C07Txt As New TextBox
    Friend WithEvents ShareD4C08Txt As New TextBox
    Friend WithEvents ShareD4C09Txt As New TextBox
    Friend WithEvents ShareD4C10Txt As New TextBox
    Friend WithEvents ShareD4C11Txt As New TextBox
    Friend WithEvents ShareD5C01Txt As New TextBox
    Friend WithEvents ShareD5C02Txt As New TextBox
    Friend WithEvents ShareD5C03Txt As New TextBox
    Friend WithEvents ShareD5C04Txt As New TextBox
    Friend WithEvents ShareD5C05Txt As New TextBox
    Friend WithEvents ShareD5C06Txt As New TextBox
    Friend WithEvents ShareD5C07Txt As New TextBox
    Friend WithEvents ShareD5C08Txt As New TextBox
    Friend WithEvents ShareD5C09Txt As New TextBox
    Friend WithEvents ShareD5C10Txt As New TextBox
    Friend WithEvents ShareD5C11Txt As New TextBox
    Friend WithEvents ShareD6C01Txt As New TextBox
    Friend WithEvents ShareD6C02Txt As New TextBox
    Friend WithEvents ShareD6C03Txt As New TextBox
    Friend WithEvents ShareD6C04Txt As New TextBox
    Friend WithEvents ShareD6C05Txt As New TextBox
    Friend WithEvents ShareD6C06Txt As New TextBox
    Friend WithEvents ShareD6C07Txt As New TextBox
    Friend WithEvents ShareD6C08Txt As New TextBox
    Friend WithEvents ShareD6C09Txt As New TextBox
    Friend WithEvents ShareD6C10Txt As New TextBox
    Friend WithEvents ShareD6C11Txt As New TextBox
    Friend WithEvents SharesListedHC1Txt As New TextBox
    Friend WithEvents SharesListedHC1uTxt As New TextBox
    Friend WithEvents SharesListedHC1vTxt As New TextBox
    Friend WithEvents SharesListedHC1wTxt As New TextBox
    Friend WithEvents Title1aTxt As New TextBox
    Friend WithEvents Title1bTxt As New TextBox
    Friend WithEvents Title1cTxt As New TextBox
    Friend WithEvents Title1dTxt As New TextBox
    Friend WithEvents TitleB01wTxt As New TextBox
    Friend WithEvents TitleTxt As New TextBox
    Friend WithEvents TitleuTxt As New TextBox
    Friend WithEvents TitlevTxt As New TextBox
    Friend WithEvents TitlewTxt As New TextBox
    Friend WithEvents ToTxt As New TextBox
    Friend WithEvents TotalClsDate1Txt As New TextBox
    Friend WithEvents TotalClsDate1uTxt As New TextBox
    Friend WithEvents TotalClsDate1vTxt As New TextBox
    Friend WithEvents TotalClsDate1wTxt As New TextBox
    Friend WithEvents TotalClsDate2Txt As New TextBox
    Friend WithEvents TotalClsDate2uTxt As New TextBox
    Friend WithEvents TotalClsDate2vTxt As New TextBox
    Friend WithEvents TotalClsDate2wTxt As New TextBox
    Friend WithEvents TotalClsDate3vTxt As New TextBox
    Private Sub Total_Sum()
    End Sub
    Private Sub Updatrow()
    End Sub
    ' The company worked on, whose rows are read.
    Private ReadOnly Property User_BookID As Integer
        Get
            ' This reads the same c_CompId as DatabaseDefault, which keeps reads and saves on one
            ' company.
            Return CLSCompny.c_CompId
        End Get
    End Property
    ''' <summary>A number; Nothing, DBNull or text that is not a number give 0.</summary>
    Private Function UtilConvertToDecimalObj(ByVal p1 As Object) As Object
        ' IsNumeric is checked before CDec, so text such as "abc" or "" gives 0D instead of
        ' throwing. "250" gives 250D and DBNull gives 0D. The result is a boxed Decimal.
        If p1 Is Nothing OrElse IsDBNull(p1) OrElse Not IsNumeric(p1) Then Return 0D
        Return CDec(p1)
    End Function
    ''' <summary>Null or DBNull as empty text.</summary>
    Private Function UtilConvertToStringObj(ByVal p1 As Object) As Object
        ' CStr turns numbers and dates into text in the current culture: 5 gives "5" and True
        ' gives "True".
        If p1 Is Nothing OrElse IsDBNull(p1) Then Return ""
        Return CStr(p1)
    End Function
    Friend NotInheritable Class ValidationUtil
        Public Shared Function Check_XbrlString(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        ''' <summary>Null or DBNull as empty text.</summary>
        Public Shared Function NullToString(ParamArray args() As Object) As Object
            ' Only the first argument is read; any further arguments are ignored.
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
            Return CStr(args(0))
        End Function
        Public Shared Function Check_XbrlTextbox(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private Sub fn_pre_save()
    End Sub
    Private Sub fn_reset_form()
    End Sub
    Private Sub fn_save_pre()
    End Sub
    ''' <summary>Places the stored value of a cell key in its box (the FillData lookup).</summary>
    Private Sub guj(ByVal TagId As String, ByVal txt As TextBox)
        ' This makes the same FillData call as CalculateField. Unlike guk, it never queues or
        ' collects, whatever m_QueueKeys or m_Cells hold.
        FillData(TagId, txt)
    End Sub
    ''' <summary>
    ''' Places the stored value and record id of a key in its box (the FillDataDefault lookup); while the
    ''' screen is saved (Add_Data_Default) it queues the box under its key instead. BackDolTxt, whose change
    ''' runs gup, is one of the boxes filled: a fill under way does not start another.
    ''' </summary>
    Private Sub guk(ByVal TagId As String, ByVal txt As TextBox)
        ' The checks run in this order. While PlaceSharePattern is collecting (m_Cells set), a box
        ' is only recorded, even if m_QueueKeys is True.
        If m_Cells IsNot Nothing Then
            m_Cells.Add(New KeyValuePair(Of String, TextBox)(TagId, txt))
        ElseIf m_QueueKeys Then
            ' On the save path the box goes to Add_FillData with its key and is not filled.
            Add_FillData(TagId, txt)
        ElseIf Not m_Filling Then
            m_Filling = True
            FillDataDefault(TagId, txt)
            ' The flag is reset only when FillDataDefault returns normally. If it throws,
            ' m_Filling stays True and later guk calls skip filling.
            m_Filling = False
        End If
    End Sub
    ''' <summary>
    ''' Both flags start False. m_QueueKeys is True only inside the gup call in Add_Data_Default,
    ''' and m_Filling only inside a single FillDataDefault call.
    ''' </summary>
    Private m_QueueKeys, m_Filling As Boolean
    ''' <summary>
    ''' This is Nothing except during the gup call in PlaceSharePattern. guk tests it first to tell
    ''' layout collection from filling.
    ''' </summary>
    Private m_Cells As List(Of KeyValuePair(Of String, TextBox))
    ' The pattern on a scrollable page, Save and Close in a bar above it: each box gup fills sits in the row of its
    ' key's row label and the column of its column label (a key that is one label's Tag alone: the first
    ' column); the labels show their Tags.
    Private Sub PlaceSharePattern()
        ' The page scrolls when the placed boxes and the sheet extend past its size.
        Dim page As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}, bar As New Panel With {.Dock = DockStyle.Top, .Height = 40}
        ' WinForms docks controls from the back of the z-order to the front. Bringing bar forward
        ' and then page puts page in front, so bar takes the top 40 pixels first and page fills
        ' what is left of the 1000 by 640 form.
        Controls.Add(bar) : Controls.Add(page) : bar.BringToFront() : page.BringToFront() : Size = New Size(1000, 640)
        Btn_Save.Text = "Save" : Btn_Cancel.Text = "Close"
        ' Adding the buttons to bar takes them out of whatever container held them, because a
        ' control has only one parent.
        Btn_Save.SetBounds(10, 8, 90, 26) : Btn_Cancel.SetBounds(110, 8, 90, 26)
        bar.Controls.Add(Btn_Save) : bar.Controls.Add(Btn_Cancel)
        Dim labels As New List(Of Control), rows As New List(Of Control), cols As New List(Of Control)
        ' Only direct children of the form are scanned, and only controls whose Tag is a String
        ' count as labels. bar and page have no Tag, so they are not taken as labels.
        For Each c As Control In Controls
            If TypeOf c.Tag Is String Then labels.Add(c)
        Next
        ' While m_Cells is not Nothing, guk only records each key with its box, in the order gup
        ' reaches them; nothing is filled during this gup call.
        m_Cells = New List(Of KeyValuePair(Of String, TextBox))
        gup()
        For Each cell As KeyValuePair(Of String, TextBox) In m_Cells
            Dim row As Control = Nothing, col As Control = Nothing
            ' Every ordered pair of labels, a label paired with itself included, is tried as a row
            ' Tag followed by a column Tag, and the last matching pair wins. For a key "AB" with
            ' labels tagged "A" and "B", row is the "A" label and column is the "B" label.
            For Each r As Control In labels
                For Each k As Control In labels
                    If cell.Key = CStr(r.Tag) & CStr(k.Tag) Then row = r : col = k
                Next
            Next
            ' A key that equals one label's Tag makes that label its row, with no column. If no
            ' label matches at all, row stays Nothing and Nothing takes a row index like a label,
            ' so all such boxes share that row and, having no column, the same bounds.
            If row Is Nothing Then row = labels.Find(Function(l) CStr(l.Tag) = cell.Key)
            ' Rows and columns are numbered in the order gup first reaches them, not by any
            ' earlier position of the labels.
            If Not rows.Contains(row) Then rows.Add(row)
            If col IsNot Nothing AndAlso Not cols.Contains(col) Then cols.Add(col)
            ' x is 265 when there is no column, otherwise 265 + (column index + 1) * 95, and y is
            ' 60 + row index * 26. The second column met (index 1) on the third row (index 2)
            ' gives x 455 and y 112. Each box is 90 by 22.
            cell.Value.SetBounds(265 + If(col Is Nothing, 0, cols.IndexOf(col) + 1) * 95, 60 + rows.IndexOf(row) * 26, 90, 22)
            page.Controls.Add(cell.Value)
        Next
        ' m_Cells is reset so that later gup calls fill boxes again instead of recording them.
        m_Cells = Nothing
        ' Below the pattern: the investors' sheet, whose rows from 7 the save reads too.
        WebSpreadsheet1.SetBounds(10, 70 + rows.Count * 26, 960, 300) : page.Controls.Add(WebSpreadsheet1)
        For Each l As Control In labels
            ' DirectCast to TextBox throws InvalidCastException for any string-Tagged child of the
            ' form that is not a TextBox, so every such control must be a TextBox.
            l.Text = CStr(l.Tag) : DirectCast(l, TextBox).ReadOnly = True
            ' Row labels line up with their boxes at x 10 and are 250 wide. Column labels sit
            ' above their column at y 10, 44 high and multiline so long Tags wrap. A label in both
            ' lists ends with the column bounds, which are set last; a label in neither list keeps
            ' its old bounds but still moves to page.
            If rows.Contains(l) Then l.SetBounds(10, 60 + rows.IndexOf(l) * 26, 250, 22)
            If cols.Contains(l) Then DirectCast(l, TextBox).Multiline = True : l.SetBounds(265 + (cols.IndexOf(l) + 1) * 95, 10, 90, 44)
            page.Controls.Add(l)
        Next
    End Sub
    ' The TextChanged handlers are also run directly, with no sender.
    Private Sub guw()
        ' Overload resolution sends the parameterless call to the two-argument handler of the same
        ' name, with Nothing as sender.
        guw(Nothing, EventArgs.Empty)
    End Sub
    Private Sub gux()
        gux(Nothing, EventArgs.Empty)
    End Sub
    Private Sub guy()
        guy(Nothing, EventArgs.Empty)
    End Sub
    ''' <summary>
    ''' Its parameters are those of an EventHandler. A handler of that shape can be wrapped in it
    ''' and handed to Invoke, with a sender and EventArgs, to run on the form's thread.
    ''' </summary>
    Private Delegate Sub FillData_FIIDTL_BG_Call(ByVal sender As Object, ByVal e As EventArgs)
    ' The year worked on.
    Private ReadOnly Property strYear As Integer
        Get
            ' FinYear is read at each access, so strYear follows any later change to it.
            Return FinYear
        End Get
    End Property
    Private tabAddInfo As Object
    ''' <summary>The sheet's toolbar; its first button is the New button that SendOption shows or hides by year.</summary>
    Private tlbar As ToolBar = NewToolbar()
    Private Shared Function NewToolbar() As ToolBar
        Dim t As New ToolBar
        ' Buttons.Add with a String creates a ToolBarButton with that text and returns its index,
        ' which is 0 here.
        t.Buttons.Add("New")
        Return t
    End Function
    ''' <summary>
    ''' The txtCell boxes are declared in the text order of their names (1, 10, 100 and so on). That
    ''' order has no effect: each box is its own field, created empty with the form.
    ''' </summary>
    Friend WithEvents txtCell1 As New TextBox
    Friend WithEvents txtCell10 As New TextBox
    Friend WithEvents txtCell100 As New TextBox
    Friend WithEvents txtCell101 As New TextBox
    Friend WithEvents txtCell102 As New TextBox
    Friend WithEvents txtCell103 As New TextBox
    Friend WithEvents txtCell104 As New TextBox
    Friend WithEvents txtCell105 As New TextBox
    Friend WithEvents txtCell106 As New TextBox
    Friend WithEvents txtCell107 As New TextBox
    Friend WithEvents txtCell108 As New TextBox
    Friend WithEvents txtCell109 As New TextBox
    Friend WithEvents txtCell11 As New TextBox
    Friend WithEvents txtCell110 As New TextBox
    Friend WithEvents txtCell111 As New TextBox
    Friend WithEvents txtCell112 As New TextBox
    Friend WithEvents txtCell113 As New TextBox
    Friend WithEvents txtCell114 As New TextBox
    Friend WithEvents txtCell115 As New TextBox
    Friend WithEvents txtCell116 As New TextBox
    Friend WithEvents txtCell117 As New TextBox
    Friend WithEvents txtCell118 As New TextBox
    Friend WithEvents txtCell119 As New TextBox
    Friend WithEvents txtCell12 As New TextBox
    Friend WithEvents txtCell120 As New TextBox
    Friend WithEvents txtCell121 As New TextBox
    Friend WithEvents txtCell122 As New TextBox
    Friend WithEvents txtCell123 As New TextBox
    Friend WithEvents txtCell124 As New TextBox
    Friend WithEvents txtCell125 As New TextBox
    Friend WithEvents txtCell126 As New TextBox
    Friend WithEvents txtCell127 As New TextBox
    Friend WithEvents txtCell128 As New TextBox
    Friend WithEvents txtCell129 As New TextBox
    Friend WithEvents txtCell13 As New TextBox
    Friend WithEvents txtCell130 As New TextBox
    Friend WithEvents txtCell131 As New TextBox
    Friend WithEvents txtCell132 As New TextBox
    Friend WithEvents txtCell133 As New TextBox
    Friend WithEvents txtCell134 As New TextBox
    Friend WithEvents txtCell135 As New TextBox
    Friend WithEvents txtCell136 As New TextBox
    Friend WithEvents txtCell137 As New TextBox
    Friend WithEvents txtCell138 As New TextBox
    Friend WithEvents txtCell139 As New TextBox
    Friend WithEvents txtCell14 As New TextBox
    Friend WithEvents txtCell140 As New TextBox
    Friend WithEvents txtCell141 As New TextBox
    Friend WithEvents txtCell142 As New TextBox
    Friend WithEvents txtCell143 As New TextBox
    Friend WithEvents txtCell144 As New TextBox
    Friend WithEvents txtCell145 As New TextBox
    Friend WithEvents txtCell146 As New TextBox
    Friend WithEvents txtCell147 As New TextBox
    Friend WithEvents txtCell148 As New TextBox
    Friend WithEvents txtCell149 As New TextBox
    Friend WithEvents txtCell15 As New TextBox
    Friend WithEvents txtCell150 As New TextBox
    Friend WithEvents txtCell151 As New TextBox
    Friend WithEvents txtCell152 As New TextBox
    Friend WithEvents txtCell153 As New TextBox
    Friend WithEvents txtCell154 As New TextBox
    Friend WithEvents txtCell155 As New TextBox
    Friend WithEvents txtCell156 As New TextBox
    Friend WithEvents txtCell157 As New TextBox
    Friend WithEvents txtCell158 As New TextBox
    Friend WithEvents txtCell159 As New TextBox
    Friend WithEvents txtCell16 As New TextBox
    Friend WithEvents txtCell160 As New TextBox
    Friend WithEvents txtCell161 As New TextBox
    Friend WithEvents txtCell162 As New TextBox
    Friend WithEvents txtCell163 As New TextBox
    Friend WithEvents txtCell164 As New TextBox
    Friend WithEvents txtCell165 As New TextBox
    Friend WithEvents txtCell166 As New TextBox
    Friend WithEvents txtCell167 As New TextBox
    Friend WithEvents txtCell168 As New TextBox
    Friend WithEvents txtCell169 As New TextBox
    Friend WithEvents txtCell17 As New TextBox
    Friend WithEvents txtCell170 As New TextBox
    Friend WithEvents txtCell171 As New TextBox
    Friend WithEvents txtCell172 As New TextBox
    Friend WithEvents txtCell173 As New TextBox
    Friend WithEvents txtCell174 As New TextBox
    Friend WithEvents txtCell175 As New TextBox
    Friend WithEvents txtCell176 As New TextBox
    Friend WithEvents txtCell177 As New TextBox
    Friend WithEvents txtCell178 As New TextBox
    Friend WithEvents txtCell179 As New TextBox
    Friend WithEvents txtCell18 As New TextBox
    Friend WithEvents txtCell180 As New TextBox
    Friend WithEvents txtCell181 As New TextBox
    Friend WithEvents txtCell182 As New TextBox
    Friend WithEvents txtCell183 As New TextBox
    Friend WithEvents txtCell184 As New TextBox
    Friend WithEvents txtCell185 As New TextBox
    Friend WithEvents txtCell186 As New TextBox
    Friend WithEvents txtCell187 As New TextBox
    Friend WithEvents txtCell188 As New TextBox
    Friend WithEvents txtCell189 As New TextBox
    Friend WithEvents txtCell19 As New TextBox
    Friend WithEvents txtCell190 As New TextBox
    Friend WithEvents txtCell191 As New TextBox
    Friend WithEvents txtCell192 As New TextBox
    Friend WithEvents txtCell193 As New TextBox
    Friend WithEvents txtCell194 As New TextBox
    Friend WithEvents txtCell195 As New TextBox
    Friend WithEvents txtCell196 As New TextBox
    Friend WithEvents txtCell197 As New TextBox
    Friend WithEvents txtCell198 As New TextBox
    Friend WithEvents txtCell199 As New TextBox
    Friend WithEvents txtCell2 As New TextBox
    Friend WithEvents txtCell20 As New TextBox
    Friend WithEvents txtCell200 As New TextBox
    Friend WithEvents txtCell201 As New TextBox
    Friend WithEvents txtCell202 As New TextBox
    Friend WithEvents txtCell203 As New TextBox
    Friend WithEvents txtCell204 As New TextBox
    Friend WithEvents txtCell205 As New TextBox
    Friend WithEvents txtCell21 As New TextBox
    Friend WithEvents txtCell22 As New TextBox
    Friend WithEvents txtCell23 As New TextBox
    Friend WithEvents txtCell24 As New TextBox
    Friend WithEvents txtCell25 As New TextBox
    Friend WithEvents txtCell26 As New TextBox
    Friend WithEvents txtCell27 As New TextBox
    Friend WithEvents txtCell28 As New TextBox
    Friend WithEvents txtCell29 As New TextBox
    Friend WithEvents txtCell3 As New TextBox
    Friend WithEvents txtCell30 As New TextBox
    Friend WithEvents txtCell31 As New TextBox
    Friend WithEvents txtCell32 As New TextBox
    Friend WithEvents txtCell33 As New TextBox
    Friend WithEvents txtCell34 As New TextBox
    Friend WithEvents txtCell35 As New TextBox
    Friend WithEvents txtCell36 As New TextBox
    Friend WithEvents txtCell37 As New TextBox
    Friend WithEvents txtCell38 As New TextBox
    Friend WithEvents txtCell39 As New TextBox
    Friend WithEvents txtCell4 As New TextBox
    Friend WithEvents txtCell40 As New TextBox
    Friend WithEvents txtCell41 As New TextBox
    Friend WithEvents txtCell42 As New TextBox
    Friend WithEvents txtCell43 As New TextBox
    Friend WithEvents txtCell44 As New TextBox
    Friend WithEvents txtCell45 As New TextBox
    Friend WithEvents txtCell46 As New TextBox
    Friend WithEvents txtCell47 As New TextBox
    Friend WithEvents txtCell48 As New TextBox
    Friend WithEvents txtCell49 As New TextBox
    Friend WithEvents txtCell5 As New TextBox
    Friend WithEvents txtCell50 As New TextBox
    Friend WithEvents txtCell51 As New TextBox
    Friend WithEvents txtCell52 As New TextBox
    Friend WithEvents txtCell53 As New TextBox
    Friend WithEvents txtCell54 As New TextBox
    Friend WithEvents txtCell55 As New TextBox
    Friend WithEvents txtCell56 As New TextBox
    Friend WithEvents txtCell57 As New TextBox
    Friend WithEvents txtCell58 As New TextBox
    Friend WithEvents txtCell59 As New TextBox
    Friend WithEvents txtCell6 As New TextBox
    Friend WithEvents txtCell60 As New TextBox
    Friend WithEvents txtCell61 As New TextBox
    Friend WithEvents txtCell62 As New TextBox
    Friend WithEvents txtCell63 As New TextBox
    Friend WithEvents txtCell64 As New TextBox
    Friend WithEvents txtCell65 As New TextBox
    Friend WithEvents txtCell66 As New TextBox
    Friend WithEvents txtCell67 As New TextBox
    Friend WithEvents txtCell68 As New TextBox
    Friend WithEvents txtCell69 As New TextBox
    Friend WithEvents txtCell7 As New TextBox
    Friend WithEvents txtCell70 As New TextBox
    Friend WithEvents txtCell71 As New TextBox
    Friend WithEvents txtCell72 As New TextBox
    Friend WithEvents txtCell73 As New TextBox
    Friend WithEvents txtCell74 As New TextBox
    Friend WithEvents txtCell75 As New TextBox
    Friend WithEvents txtCell76 As New TextBox
    Friend WithEvents txtCell77 As New TextBox
    Friend WithEvents txtCell78 As New TextBox
    Friend WithEvents txtCell79 As New TextBox
    Friend WithEvents txtCell8 As New TextBox
    Friend WithEvents txtCell80 As New TextBox
    Friend WithEvents txtCell81 As New TextBox
    Friend WithEvents txtCell82 As New TextBox
    Friend WithEvents txtCell83 As New TextBox
    Friend WithEvents txtCell84 As New TextBox
    Friend WithEvents txtCell85 As New TextBox
    Friend WithEvents txtCell86 As New TextBox
    Friend WithEvents txtCell87 As New TextBox
    Friend WithEvents txtCell88 As New TextBox
    Friend WithEvents txtCell89 As New TextBox
    Friend WithEvents txtCell90 As New TextBox
    Friend WithEvents txtCell91 As New TextBox
    Friend WithEvents txtCell92 As New TextBox
    Friend WithEvents txtCell93 As New TextBox
    Friend WithEvents txtCell94 As New TextBox
    Friend WithEvents txtCell95 As New TextBox
    Friend WithEvents txtCell96 As New TextBox
    Friend WithEvents txtCell97 As New TextBox
    Friend WithEvents txtCell98 As New TextBox
    Friend WithEvents txtCell99 As New TextBox
    ''' <summary>
    ''' None of these boxes is shown unless gup passes it to guk during PlaceSharePattern. Until
    ''' then, its Text lives only in memory for code to read and write.
    ''' </summary>
    Friend WithEvents txt_CY_Common_Stock_No As New TextBox
    Friend WithEvents txt_CY_Director_Male_No As New TextBox
    Friend WithEvents txt_Change_R1_C01 As New TextBox
    Friend WithEvents txt_Change_R1_C02 As New TextBox
    Friend WithEvents txt_Change_R1_C03 As New TextBox
    Friend WithEvents txt_Change_R1_C04 As New TextBox
    Friend WithEvents txt_Change_R1_C05 As New TextBox
    Friend WithEvents txt_Change_R1_C06 As New TextBox
    Friend WithEvents txt_Change_R1_C07 As New TextBox
    Friend WithEvents txt_Change_R1_C08 As New TextBox
    Friend WithEvents txt_Change_R1_C09 As New TextBox
    Friend WithEvents txt_Change_R1_C10 As New TextBox
    Friend WithEvents txt_Change_R1_C11 As New TextBox
    Friend WithEvents txt_Change_R2_C01 As New TextBox
    Friend WithEvents txt_Change_R2_C02 As New TextBox
    Friend WithEvents txt_Change_R2_C03 As New TextBox
    Friend WithEvents txt_Change_R2_C04 As New TextBox
    Friend WithEvents txt_Change_R2_C05 As New TextBox
    Friend WithEvents txt_Change_R2_C06 As New TextBox
    Friend WithEvents txt_Change_R2_C07 As New TextBox
    Friend WithEvents txt_Change_R2_C08 As New TextBox
    Friend WithEvents txt_Change_R2_C09 As New TextBox
    Friend WithEvents txt_Change_R2_C10 As New TextBox
    Friend WithEvents txt_Change_R2_C11 As New TextBox
    Friend WithEvents txt_Change_R3_C01 As New TextBox
    Friend WithEvents txt_Change_R3_C02 As New TextBox
    Friend WithEvents txt_Change_R3_C03 As New TextBox
    Friend WithEvents txt_Change_R3_C04 As New TextBox
    Friend WithEvents txt_Change_R3_C05 As New TextBox
    Friend WithEvents txt_Change_R3_C06 As New TextBox
    Friend WithEvents txt_Change_R3_C07 As New TextBox
    Friend WithEvents txt_Change_R3_C08 As New TextBox
    Friend WithEvents txt_Change_R3_C09 As New TextBox
    Friend WithEvents txt_Change_R3_C10 As New TextBox
    Friend WithEvents txt_Change_R3_C11 As New TextBox
    Friend WithEvents txt_Change_R4_C01 As New TextBox
    Friend WithEvents txt_Change_R4_C02 As New TextBox
    Friend WithEvents txt_Change_R4_C03 As New TextBox
    Friend WithEvents txt_Change_R4_C04 As New TextBox
    Friend WithEvents txt_Change_R4_C05 As New TextBox
    Friend WithEvents txt_Change_R4_C06 As New TextBox
    Friend WithEvents txt_Change_R4_C07 As New TextBox
    Friend WithEvents txt_Change_R4_C08 As New TextBox
    Friend WithEvents txt_Change_R4_C09 As New TextBox
    Friend WithEvents txt_Change_R4_C10 As New TextBox
    Friend WithEvents txt_Change_R4_C11 As New TextBox
    Friend WithEvents txt_Change_R5_C01 As New TextBox
    Friend WithEvents txt_Change_R5_C02 As New TextBox
    Friend WithEvents txt_Change_R5_C03 As New TextBox
    Friend WithEvents txt_Change_R5_C04 As New TextBox
    Friend WithEvents txt_Change_R5_C05 As New TextBox
    Friend WithEvents txt_Change_R5_C06 As New TextBox
    Friend WithEvents txt_Change_R5_C07 As New TextBox
    Friend WithEvents txt_Change_R5_C08 As New TextBox
    Friend WithEvents txt_Change_R5_C09 As New TextBox
    Friend WithEvents txt_Change_R5_C10 As New TextBox
    Friend WithEvents txt_Change_R5_C11 As New TextBox
    Friend WithEvents txt_Change_R6_C01 As New TextBox
    Friend WithEvents txt_Change_R6_C02 As New TextBox
    Friend WithEvents txt_Change_R6_C03 As New TextBox
    Friend WithEvents txt_Change_R6_C04 As New TextBox
    Friend WithEvents txt_Change_R6_C05 As New TextBox
    Friend WithEvents txt_Change_R6_C06 As New TextBox
    Friend WithEvents txt_Change_R6_C07 As New TextBox
    Friend WithEvents txt_Change_R6_C08 As New TextBox
    Friend WithEvents txt_Change_R6_C09 As New TextBox
    Friend WithEvents txt_Change_R6_C10 As New TextBox
    Friend WithEvents txt_Change_R6_C11 As New TextBox
    ''' <summary>
    ''' Although these names read as a grid of three rows by four columns, a box's place on the page
    ''' comes only from the key labels matched in PlaceSharePattern, not from its field name.
    ''' </summary>
    Friend WithEvents txt_Hold_R1_C1 As New TextBox
    Friend WithEvents txt_Hold_R1_C2 As New TextBox
    Friend WithEvents txt_Hold_R1_C3 As New TextBox
    Friend WithEvents txt_Hold_R1_C4 As New TextBox
    Friend WithEvents txt_Hold_R2_C1 As New TextBox
    Friend WithEvents txt_Hold_R2_C2 As New TextBox
    Friend WithEvents txt_Hold_R2_C3 As New TextBox
    Friend WithEvents txt_Hold_R2_C4 As New TextBox
    Friend WithEvents txt_Hold_R3_C1 As New TextBox
    Friend WithEvents txt_Hold_R3_C2 As New TextBox
    Friend WithEvents txt_Hold_R3_C3 As New TextBox
    Friend WithEvents txt_Hold_R3_C4 As New TextBox
    Friend WithEvents txt_Info1 As New TextBox
    Friend WithEvents txt_Info2 As New TextBox
    Friend WithEvents txt_Info3 As New TextBox
    Friend WithEvents txt_PY_Common_Stock_No As New TextBox
    Friend WithEvents txt_PY_Director_Female_No As New TextBox
    Friend WithEvents txt_PY_Preferred_Stock As New TextBox
    ''' <summary>
    ''' The row numbers in these names do not set the row on the page. PlaceSharePattern numbers
    ''' rows by the order in which gup reaches their keys.
    ''' </summary>
    Friend WithEvents txt_Share_R01_C2 As New TextBox
    Friend WithEvents txt_Share_R01_C3 As New TextBox
    Friend WithEvents txt_Share_R01_C4 As New TextBox
    Friend WithEvents txt_Share_R02_C2 As New TextBox
    Friend WithEvents txt_Share_R02_C3 As New TextBox
    Friend WithEvents txt_Share_R02_C4 As New TextBox
    Friend WithEvents txt_Share_R03_C2 As New TextBox
    Friend WithEvents txt_Share_R03_C3 As New TextBox
    Friend WithEvents txt_Share_R03_C4 As New TextBox
    Friend WithEvents txt_Share_R04_C1 As New TextBox
    Friend WithEvents txt_Share_R04_C2 As New TextBox
    Friend WithEvents txt_Share_R04_C3 As New TextBox
    Friend WithEvents txt_Share_R04_C4 As New TextBox
    Friend WithEvents txt_Share_R05_C1 As New TextBox
    Friend WithEvents txt_Share_R05_C2 As New TextBox
    Friend WithEvents txt_Share_R05_C3 As New TextBox
    Friend WithEvents txt_Share_R05_C4 As New TextBox
    Friend WithEvents txt_Share_R06_C1 As New TextBox
    Friend WithEvents txt_Share_R06_C2 As New TextBox
    Friend WithEvents txt_Share_R06_C3 As New TextBox
    Friend WithEvents txt_Share_R06_C4 As New TextBox
    Friend WithEvents txt_Share_R07_C1 As New TextBox
    Friend WithEvents txt_Share_R07_C2 As New TextBox
    Friend WithEvents txt_Share_R07_C3 As New TextBox
    Friend WithEvents txt_Share_R07_C4 As New TextBox
    Friend WithEvents txt_Share_R08_C1 As New TextBox
    Friend WithEvents txt_Share_R08_C2 As New TextBox
    Friend WithEvents txt_Share_R08_C3 As New TextBox
    Friend WithEvents txt_Share_R08_C4 As New TextBox
    Friend WithEvents txt_Share_R09_C1 As New TextBox
    Friend WithEvents txt_Share_R09_C2 As New TextBox
    Friend WithEvents txt_Share_R09_C3 As New TextBox
    Friend WithEvents txt_Share_R09_C4 As New TextBox
    Friend WithEvents txt_Share_R10_C1 As New TextBox
    Friend WithEvents txt_Share_R10_C2 As New TextBox
    Friend WithEvents txt_Share_R10_C3 As New TextBox
    Friend WithEvents txt_Share_R10_C4 As New TextBox
    Friend WithEvents txt_Share_R11_C2 As New TextBox
    Friend WithEvents txt_Share_R11_C3 As New TextBox
    Friend WithEvents txt_Share_R11_C4 As New TextBox
    Friend WithEvents txt_Share_R12_C1 As New TextBox
    Friend WithEvents txt_Share_R12_C2 As New TextBox
    Friend WithEvents txt_Share_R12_C3 As New TextBox
    Friend WithEvents txt_Share_R12_C4 As New TextBox
    Friend WithEvents txt_Share_R13_C1 As New TextBox
    Friend WithEvents txt_Share_R13_C2 As New TextBox
    Friend WithEvents txt_Share_R13_C3 As New TextBox
    Friend WithEvents txt_Share_R13_C4 As New TextBox
    Friend WithEvents txt_Share_R13_C4_2 As New TextBox
    Friend WithEvents txt_Share_R14_C0 As New TextBox
    Friend WithEvents txt_Share_R14_C1 As New TextBox
    Friend WithEvents txt_Share_R14_C2 As New TextBox
    Friend WithEvents txt_Share_R14_C4 As New TextBox
    Friend WithEvents txt_Share_R15_C1 As New TextBox
    Friend WithEvents txt_Share_R15_C2 As New TextBox
    Friend WithEvents txt_Share_R15_C3 As New TextBox
    Friend WithEvents txt_Share_R15_C4 As New TextBox
    Friend WithEvents txt_Share_R16_C3 As New TextBox
    Friend WithEvents txt_Share_R17_C4 As New TextBox
    Friend WithEvents txt_Share_R17_C5 As New TextBox
    Friend WithEvents txt_Share_R17_C6 As New TextBox
    Friend WithEvents txt_Share_R17_C7 As New TextBox
    Friend WithEvents txt_Share_R18_C5 As New TextBox
    Friend WithEvents txt_Share_R18_C6 As New TextBox
    Friend WithEvents txt_Share_R18_C7 As New TextBox
    Friend WithEvents txt_Share_R19_C5 As New TextBox
    Friend WithEvents txt_Share_R19_C6 As New TextBox
    Friend WithEvents txt_Share_R19_C7 As New TextBox
    ''' <summary>
    ''' These are declared out of row order; field order has no effect on placement or filling.
    ''' </summary>
    Friend WithEvents txt_Share_R18_C8 As New TextBox
    Friend WithEvents txt_Share_R19_C8 As New TextBox
    Friend WithEvents txt_Share_R20_C5 As New TextBox
    Friend WithEvents txt_Share_R20_C6 As New TextBox
    Friend WithEvents txt_Share_R20_C7 As New TextBox
    Friend WithEvents txt_Share_R20_C8 As New TextBox
    Friend WithEvents txt_Share_R21_C5 As New TextBox
    Friend WithEvents txt_Share_R21_C6 As New TextBox
    Friend WithEvents txt_Share_R21_C7 As New TextBox
    Friend WithEvents txt_Share_R21_C8 As New TextBox
    Friend WithEvents txt_Share_R22_C5 As New TextBox
    Friend WithEvents txt_Share_R22_C6 As New TextBox
    Friend WithEvents txt_Share_R22_C7 As New TextBox
    Friend WithEvents txt_Share_R22_C8 As New TextBox
    Friend WithEvents txt_Share_R23_C5 As New TextBox
    Friend WithEvents txt_Share_R23_C6 As New TextBox
    Friend WithEvents txt_Share_R23_C7 As New TextBox
    Friend WithEvents txt_Share_R23_C8 As New TextBox
    Friend WithEvents txt_Share_R24_C5 As New TextBox
    Friend WithEvents txt_Share_R24_C6 As New TextBox
    Friend WithEvents txt_Share_R24_C7 As New TextBox
    Friend WithEvents txt_Share_R24_C8 As New TextBox
    Friend WithEvents txt_Share_R25_C5 As New TextBox
    Friend WithEvents txt_Share_R25_C6 As New TextBox
    Friend WithEvents txt_Share_R25_C7 As New TextBox
    Friend WithEvents txt_Share_R25_C8 As New TextBox
    Friend WithEvents txt_Share_R26_C5 As New TextBox
    Friend WithEvents txt_Share_R26_C6 As New TextBox
    Friend WithEvents txt_Share_R27_C5 As New TextBox
    Friend WithEvents txt_Share_R27_C6 As New TextBox
    Friend WithEvents txt_Share_R27_C7 As New TextBox
    Friend WithEvents txt_Share_R27_C8 As New TextBox
    Friend WithEvents txt_Share_R28_C5 As New TextBox
    Friend WithEvents txt_Share_R28_C6 As New TextBox
    Friend WithEvents txt_Share_R28_C7 As New TextBox
    Friend WithEvents txt_Share_R28_C8 As New TextBox
    Friend WithEvents txt_Share_R29_C5 As New TextBox
    Friend WithEvents txt_Share_R29_C6 As New TextBox
    Friend WithEvents txt_Share_R29_C7 As New TextBox
    Friend WithEvents txt_Share_R29_C8 As New TextBox
    Friend WithEvents txt_Share_R30_C0 As New TextBox
    Friend WithEvents txt_Share_R30_C5 As New TextBox
    Friend WithEvents txt_Share_R30_C6 As New TextBox
    Friend WithEvents txt_Share_R30_C7 As New TextBox
    Friend WithEvents txt_Share_R30_C8 As New TextBox
    Friend WithEvents txt_Share_R31_C5 As New TextBox
    Friend WithEvents txt_Share_R31_C6 As New TextBox
    Friend WithEvents txt_Share_R31_C7 As New TextBox
    Friend WithEvents txt_Share_R31_C8 As New TextBox
    Friend WithEvents txt_Share_R32_C7 As New TextBox
    Friend WithEvents txt_Share_R32_C8 As New TextBox
    Private Sub txt_tht_tl_c()
    End Sub
    Private Sub winSheet_SetImage(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object, ByVal p5 As Object, ByVal p6 As Object)
    End Sub
    ''' <summary>
    ''' This As Object field holds Nothing until other code assigns it.
    ''' </summary>
    Private xlWorkSheetControl1 As Object
End Class
