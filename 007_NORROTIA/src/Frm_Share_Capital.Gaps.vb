' Members that the pieces of Frm_Share_Capital use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it;
' PlaceShareCapital places the boxes the save reads beside their row and column labels.
Partial Class Frm_Share_Capital
    Private Sub AddRowinMappingControl(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object)
    End Sub
    Friend NotInheritable Class CNt
        Public Shared StrColID As Object
        Public Shared StrName As Object
        Public Shared StrDataInput As Object
        Public Shared StrTagID As Object
    End Class
    Private Sub CalculateTotals()
    End Sub
    Private Function CheckSpecialChar(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    ' The company worked on, for which the MGT-7 rows are saved.
    Private ReadOnly Property Company_Code As Integer
        Get
            ' Read from CLSCompny.c_CompId on every access and never cached, so a change to the
            ' current company shows on the next read.
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend NotInheritable Class CultureConfig
        Public Shared Function ApplyCulture(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private Sub Displaydata_tableI()
    End Sub
    Private Sub Displaydata_tableIIA()
    End Sub
    Private Sub Displaydata_tableIIB()
    End Sub
    Private Sub Displaydata_tableIIIA()
    End Sub
    Private Sub Displaydata_tableIIIB()
    End Sub
    Private Sub Displaydata_tableIVA()
    End Sub
    Private Sub FillEquityShares()
    End Sub
    Private Sub FillPreferenceShares()
    End Sub
    ' The year key the saved figures carry (lng_id): the reporting year.
    Private Sub Formload()
        ' The reporting date is always 1 April of FinYear, so its Year is FinYear itself and
        ' lng_id ends up equal to FinYear. For example, FinYear = 2023 gives lng_id = 2023. Any
        ' filter keyed on lng_id therefore follows FinYear directly.
        lng_id = Year(ngay_bao_cao)
    End Sub
    Private Fyear As Object
    Private FyearBack As Object
    ' The sheet's parent and detail table names and their row filters are names the code hides: plain stand-ins holding "".
    Private G7 As String = ""
    Private G7D As String = ""
    Private G7Filter As String = ""
    Private G7Filter2 As String = ""
    ''' <summary>
    ''' Each of these boxes is created with the form instance, has empty Text and no parent until
    ''' code adds it to a container. Reads and writes of .Text work before placing, and WithEvents
    ''' lets Handles clauses bind to them from construction.
    ''' </summary>
    Friend WithEvents GetTextBox_Azioni_Di_Rispar_55 As New TextBox
    Friend WithEvents GetTextBox_Azioni_Interamente_Liberate_Soci As New TextBox
    Friend WithEvents GetTextBox_Azioni_Li_Rispar_56 As New TextBox
    Friend WithEvents GetTextBox_Azioni_Li_Rispar_57 As New TextBox
    Friend WithEvents GetTextBox_Azioni_Ordinarie_05 As New TextBox
    Friend WithEvents GetTextBox_Nume_Azioni_Proprie_Possedut_62 As New TextBox
    Friend WithEvents GetTextBox_Nume_Azioni_Proprie_Possedut_64 As New TextBox
    Friend WithEvents GetTextBox_Nume_Azioni_Proprie_Possedut_66 As New TextBox
    Friend WithEvents GetTextBox_TOTALE_Azioni_Di_Risparmio_03_Numero_Azioni As New TextBox
    Friend WithEvents GetTextBox_TOTALE_Azioni_Ordinarie_05_Numero_Azioni As New TextBox
    Friend WithEvents GetTextBox_TOTALE_Azioni_Proprie_68_69 As New TextBox
    Private Function Is_AC_Complete_Base_on_Version() As Object
        Return Nothing
    End Function
    Private LINK As Object
    Private Sub LoadPreviousYear()
    End Sub
    ''' <summary>Shows the saved figures of the year in their boxes, under the keys savetoformcontxbrl saves them with.</summary>
    Private Sub LoadValues()
        ' The first key is a section label's Tag alone, and every other key is a margin label's
        ' Tag followed by a section label's Tag. PlaceShareCapital splits each key back into those
        ' labels, and the order of these calls sets the order of its rows and columns. Every label
        ' named here needs a non-Nothing Tag, or .ToString throws before any box is handled.
        LoadFigure(lblNoofAuthorised.Tag.ToString, txtNoofAuthorised_D1)
        LoadFigure(Lbl_MGT71_Share_Margin.Tag.ToString & lblAuthorisedCapital.Tag.ToString, txtNominalValue_of_Each_Share_D2)
        LoadFigure(Lbl_MGT72_Share_Margin.Tag.ToString & lblAuthorisedCapital.Tag.ToString, txtShare_Capital_Total_D3)
        LoadFigure(Lbl_MGT73_Share_Margin.Tag.ToString & lblAuthorisedCapital.Tag.ToString, txtNicCode_D4)
        LoadFigure(Lbl_MGT71_Share_Margin.Tag.ToString & lblIssuedCapital.Tag.ToString, txtNumberofItsued_D5)
        LoadFigure(Lbl_MGT72_Share_Margin.Tag.ToString & lblIssuedCapital.Tag.ToString, txtNumberOfEachShare_D6)
        LoadFigure(Lbl_MGT73_Share_Margin.Tag.ToString & lblIssuedCapital.Tag.ToString, txtShareCaptialTota_D7)
        LoadFigure(Lbl_MGT71_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtNICCode_D8)
        LoadFigure(Lbl_MGT72_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtNumberofIssuedandpaidup_D9)
        LoadFigure(Lbl_MGT73_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtNumberOfEachShare_D10)
        LoadFigure(Lbl_MGT74_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtShareCaptialTota_D11)
        LoadFigure(Lbl_MGT75_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtNICCode_D12)
        LoadFigure(Lbl_MGT76_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtNumberofIssuedandSubcribed_D13)
        LoadFigure(Lbl_MGT77_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtNumberOfEachShare_D14)
        LoadFigure(Lbl_MGT7_Pref1_Margin.Tag.ToString & lblCallsInArrears.Tag.ToString, txtShareCaptialTota_D15)
        LoadFigure(Lbl_MGT7_Pref2_Margin.Tag.ToString & lblCallsInArrears.Tag.ToString, txtNICCode_D16)
        LoadFigure(Lbl_MGT7_Pref3_Margin.Tag.ToString & lblCallsInArrears.Tag.ToString, txtNumberofSubcribedCallsPaid_D17)
        LoadFigure(Lbl_MGT7_Pref1_Margin.Tag.ToString & lblCallsPaid.Tag.ToString, txtNumberOfEachShare_D18)
        LoadFigure(Lbl_MGT7_Pref2_Margin.Tag.ToString & lblCallsPaid.Tag.ToString, txtShareCaptialTota_D19)
        LoadFigure(Lbl_MGT7_Pref3_Margin.Tag.ToString & lblCallsPaid.Tag.ToString, txtNICCode_D20)
        LoadFigure(Lbl_MGT7_Pref1_Margin.Tag.ToString & lblTotalConsisting.Tag.ToString, txtNumberofRQ_D21)
        LoadFigure(Lbl_MGT7_Pref2_Margin.Tag.ToString & lblTotalConsisting.Tag.ToString, txtNumberOfEachShare_D22)
        LoadFigure(Lbl_MGT7_Pref3_Margin.Tag.ToString & lblTotalConsisting.Tag.ToString, txtShareCaptialTota_D23)
        LoadFigure(Lbl_MGT7_Pref1_Margin.Tag.ToString & lblSharesToBeIssued.Tag.ToString, txtNICCode_D24)
        LoadFigure(Lbl_MGT7_Pref2_Margin.Tag.ToString & lblSharesToBeIssued.Tag.ToString, txtSharestobeReorisedent_D25)
        LoadFigure(Lbl_MGT7_Pref3_Margin.Tag.ToString & lblSharesToBeIssued.Tag.ToString, txtNumberOfEachShare_D26)
    End Sub
    ''' <summary>One box from the year's FormMGT7 rows: the value, and the row id in its Tag (so a later save updates it).</summary>
    Private Sub LoadFigure(ByVal strTagid As String, ByVal txt As TextBox)
        ' While m_Cells is set, LoadFigure only records the key and box and reads no data. This
        ' lets LoadValues double as the list of cells that PlaceShareCapital lays out.
        If m_Cells IsNot Nothing Then m_Cells.Add(New KeyValuePair(Of String, TextBox)(strTagid, txt)) : Exit Sub
        ' With no DataSet, or no FormMGT7 table in it, the box keeps its current Text and Tag.
        If DataSet Is Nothing OrElse Not DataSet.Tables.Contains("FormMGT7") Then Exit Sub
        ' Single quotes in the key are doubled so the DataTable.Select filter stays one string
        ' literal. For example, a key A'B becomes the filter TagId = 'A''B'.
        Dim rows() As DataRow = DataSet.Tables("FormMGT7").Select("TagId = '" & strTagid.Replace("'", "''") & "'")
        ' If no row has this key, the box keeps whatever Text and Tag it already had. It is not
        ' cleared.
        If rows.Length = 0 Then Exit Sub
        ' A DBNull or missing value shows as an empty box, through subchknull's "" default. When
        ' several rows share the key, only the first one Select returns is used.
        txt.Text = CStr(subchknull(rows(0)("DataInput"), ""))
        ' The row's Id rides in the box's Tag. A box that never matched keeps its earlier Tag,
        ' which may be Nothing.
        txt.Tag = rows(0)("Id")
    End Sub
    ''' <summary>
    ''' Nothing at all times except while PlaceShareCapital runs LoadValues. PlaceShareCapital sets
    ''' it before that call and clears it after.
    ''' </summary>
    Private m_Cells As List(Of KeyValuePair(Of String, TextBox))
    ''' <summary>
    ''' Places the figures on a scrollable page: each box the save reads in the row of its section label and
    ''' the column of its margin label (the labels show their Tags, the keys the figures are saved under),
    ''' with Save and Close in a bar above.
    ''' </summary>
    Private Sub PlaceShareCapital()
        ' Controls are docked from the back of the z-order to the front. Bringing page to the
        ' front last makes it dock last, so its Fill takes the area left under the 40-pixel bar.
        Dim page As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}, bar As New Panel With {.Dock = DockStyle.Top, .Height = 40}
        Controls.Add(bar) : Controls.Add(page) : bar.BringToFront() : page.BringToFront()
        ' Adding the buttons to bar takes them out of their former container, so they appear only
        ' in the bar.
        btnSave.Text = "Save" : btnClose.Text = "Close"
        btnSave.SetBounds(10, 8, 90, 26) : btnClose.SetBounds(110, 8, 90, 26)
        bar.Controls.Add(btnSave) : bar.Controls.Add(btnClose)
        Dim labels As New List(Of Label), rows As New List(Of Label), cols As New List(Of Label)
        ' Only labels that sit directly on the form and carry a String Tag are candidates for row
        ' and column headers. Labels inside other containers, or with non-string Tags, are
        ' ignored.
        For Each c As Control In Controls
            If TypeOf c Is Label AndAlso TypeOf c.Tag Is String Then labels.Add(DirectCast(c, Label))
        Next
        ' A fresh list makes the LoadValues call below only collect key and box pairs. No values
        ' are loaded here, so the boxes keep whatever they held before.
        m_Cells = New List(Of KeyValuePair(Of String, TextBox))
        LoadValues()
        For Each cell As KeyValuePair(Of String, TextBox) In m_Cells
            ' A key that equals one label's whole Tag names a row with no column, as with the
            ' lblNoofAuthorised box. Find returns Nothing when no label matches.
            Dim row As Label = labels.Find(Function(l) CStr(l.Tag) = cell.Key), col As Label = Nothing
            ' Every ordered pair of labels is tried, including a label paired with itself. When
            ' several pairs concatenate to the key, the last pair in loop order sets both column
            ' and row.
            For Each k As Label In labels
                For Each r As Label In labels
                    ' The first label of the pair is the column, the margin label, and the second
                    ' is the row, the section label. For example, Tags M1 and AC produce the key
                    ' M1AC, which puts the box in column M1, row AC.
                    If cell.Key = CStr(k.Tag) & CStr(r.Tag) Then col = k : row = r
                Next
            Next
            ' Rows and columns take indexes in the order their first box appears, which follows
            ' the LoadFigure call order in LoadValues.
            If Not rows.Contains(row) Then rows.Add(row)
            If col IsNot Nothing AndAlso Not cols.Contains(col) Then cols.Add(col)
            ' Cells sit on a grid 105 pixels wide and 28 pixels tall, starting at x 170 and y 40.
            ' A box with no column takes the first column's x. For example, column index 1 and row
            ' index 2 give x = 170 + 105 = 275 and y = 40 + 56 = 96.
            cell.Value.SetBounds(170 + If(col Is Nothing, 0, cols.IndexOf(col)) * 105, 40 + rows.IndexOf(row) * 28, 100, 22)
            ' Adding the box to page takes it out of any earlier parent, including the form
            ' itself.
            page.Controls.Add(cell.Value)
        Next
        ' Clearing the list makes later LoadValues calls, such as the one in ReloadData, read
        ' values from DataSet again instead of collecting cells.
        m_Cells = Nothing
        For Each l As Label In rows.Concat(cols)
            ' Each header shows its Tag, the key part its boxes are saved under. AutoSize is
            ' turned off so the widths set next hold.
            l.Text = CStr(l.Tag) : l.AutoSize = False
            ' Row labels sit 3 pixels below their boxes' top, with width 160 so they end where the
            ' first column starts at 170. Column headers sit at y 12, each 105 wide to match the
            ' column pitch.
            If rows.Contains(l) Then l.SetBounds(10, 43 + rows.IndexOf(l) * 28, 160, 22) Else l.SetBounds(170 + cols.IndexOf(l) * 105, 12, 105, 22)
            page.Controls.Add(l)
        Next
    End Sub
    ' After a save the year's figures are read again, with their row ids.
    Private Sub ReloadData()
        ' init runs first so that LoadFigure reads the freshly loaded FormMGT7 rows. New rows then
        ' put their Ids into the box Tags.
        init()
        LoadValues()
    End Sub
    Private Sub SaveEquityShares()
    End Sub
    Private Sub SavePreferenceShares()
    End Sub
    ' The keyed cell fills of this form are the fso lookup.
    Private Sub SeTXTVToTextbox(ByVal Datafield As String, ByVal txt As TextBox)
        ' The key and box are passed on unchanged and in the same order. Each of these Set methods
        ' therefore fills a box exactly as fso does, and a change to fso changes all of them.
        fso(Datafield, txt)
    End Sub
    ' The keyed cell fills of this form are the fso lookup.
    Private Sub SetCellValue(ByVal Datafield As String, ByVal txt As TextBox)
        fso(Datafield, txt)
    End Sub
    ' The keyed cell fills of this form are the fso lookup.
    Private Sub SetSavedValue(ByVal Datafield As String, ByVal txt As TextBox)
        fso(Datafield, txt)
    End Sub
    ' The keyed cell fills of this form are the fso lookup.
    Private Sub SetSourceValue(ByVal Datafield As String, ByVal txt As TextBox)
        fso(Datafield, txt)
    End Sub
    ' The keyed cell fills of this form are the fso lookup.
    Private Sub SetTextValueToTextBox(ByVal Datafield As String, ByVal txt As TextBox)
        fso(Datafield, txt)
    End Sub
    ''' <summary>
    ''' The same kind of box as the ones above: created with the form, with empty Text, and shown
    ''' only if some code adds it to a container.
    ''' </summary>
    Friend WithEvents Txt_R10 As New TextBox
    Friend WithEvents Txt_R10C4 As New TextBox
    Friend WithEvents Txt_R2C1 As New TextBox
    Friend WithEvents Txt_R2C2 As New TextBox
    Friend WithEvents Txt_R2C3 As New TextBox
    Friend WithEvents Txt_R2C4 As New TextBox
    Friend WithEvents Txt_R3C4 As New TextBox
    Friend WithEvents Txt_R4C4 As New TextBox
    Friend WithEvents Txt_R5 As New TextBox
    Friend WithEvents Txt_R5C4 As New TextBox
    Friend WithEvents Txt_R6C1 As New TextBox
    Friend WithEvents Txt_R6C2 As New TextBox
    Friend WithEvents Txt_R6C3 As New TextBox
    Friend WithEvents Txt_R6C4 As New TextBox
    Friend WithEvents Txt_R7C4 As New TextBox
    Friend WithEvents Txt_R8C4 As New TextBox
    Friend WithEvents Txt_R9C4 As New TextBox
    ' The entries are checked by the form's own validate_Total.
    Private Function ValidateEntries() As Boolean
        Return validate_Total()
    End Function
    Friend NotInheritable Class VarsV
        Public Shared MsgTitle As Object
    End Class
    Private Function aaqk() As Object
        Return Nothing
    End Function
    Private g7CDecreaseFlagc1 As Object
    Private g7CIncreaseFlagc1 As Object
    Private g7DChildSingleIncreaseFilter As Object
    Private g_objFormManager As Object
    Private g_sCaption As Object
    Private g_sUserCode As Object
    ' A table name the code hides: a plain stand-in holding "".
    Private gpt As String = ""
    ' A table name the code hides: a plain stand-in holding "".
    Private gsd As String = ""
    Private idxClassCol As Object
    Private idxClassCol1 As Object
    Private idxClassName As Object
    Private idxClassName1 As Object
    Private idxContentMGT7 As Object
    Private idxContentMGT71 As Object
    Private keyCollumn As Object
    Private m_rm As Object
    ' The reporting date: the start of the financial year worked on.
    Private ReadOnly Property ngay_bao_cao As Date
        Get
            ' New Date throws ArgumentOutOfRangeException when FinYear is outside 1 to 9999.
            ' Formload, which reads this property, throws with it.
            Return New Date(FinYear, 4, 1)
        End Get
    End Property
    ''' <summary>The value, or the default when it is Nothing or DBNull.</summary>
    Private Function subchknull(ByVal p1 As Object, Optional ByVal p2 As Object = Nothing) As Object
        ' Nothing is tested before DBNull, so both kinds of missing value give the default. For
        ' example, LoadFigure passes "" as the default, so a DBNull cell becomes an empty string
        ' while a stored 0 is kept as 0.
        If p1 Is Nothing OrElse IsDBNull(p1) Then Return p2
        Return p1
    End Function
    Private tagColumnpkh As Object
    Friend WithEvents tbinc As New TabPage
    Friend WithEvents tbxAfter_CurrencyDifference As New TextBox
    Friend WithEvents tbxAfter_ExtendOfParticipation As New TextBox
    Friend WithEvents tbxAfter_OtherInternalBudget As New TextBox
    Friend WithEvents tbxAfter_Premium As New TextBox
    Friend WithEvents tbxAfter_PreviousProfit As New TextBox
    Friend WithEvents tbxAfter_SecretProfit As New TextBox
    Friend WithEvents tbxAfter_Total As New TextBox
    Friend WithEvents tbxAfter_value As New TextBox
    Friend WithEvents tbxEndQuarter_Value As New TextBox
    Friend WithEvents tbxExtendOfParticipation_Value As New TextBox
    Friend WithEvents tbxTreasuryShare_Value As New TextBox
    Friend WithEvents tbx_After_RevaluationSurplusGains_value As New TextBox
    Friend WithEvents tbx_RevaluationSurplusGains_value As New TextBox
    Friend WithEvents tbx_eQuarterEnd_RevaluationSurplusGains_value As New TextBox
    Friend WithEvents tbx_pre_RevaluationSurplusGains_value As New TextBox
    Friend WithEvents tbxeQuarterEnd_value As New TextBox
    Friend WithEvents tbxpreviousquarterend_value As New TextBox
    Private Function trimfun(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
    Friend WithEvents txt149HHF As New TextBox
    Friend WithEvents txt149HHK As New TextBox
    Friend WithEvents txt149HHT As New TextBox
    Friend WithEvents txtE1_20_year As New TextBox
    Friend WithEvents txtE1_22_year As New TextBox
    Friend WithEvents txtE1_23_year As New TextBox
    Friend WithEvents txtE1_24_year As New TextBox
    Friend WithEvents txtE1_25_year As New TextBox
    Friend WithEvents txtE1_27 As New TextBox
    Friend WithEvents txtE1_27_year As New TextBox
    Friend WithEvents txtE1_28 As New TextBox
    Friend WithEvents txtE1_28_year As New TextBox
    Friend WithEvents txtE1_29 As New TextBox
    Friend WithEvents txtE1_29_year As New TextBox
    Friend WithEvents txtF1_11 As New TextBox
    Friend WithEvents txtF1_12 As New TextBox
    Friend WithEvents txtF1_13 As New TextBox
    Friend WithEvents txtF1_14 As New TextBox
    Friend WithEvents txtF1_15 As New TextBox
    Friend WithEvents txtF1_20_year As New TextBox
    Friend WithEvents txtF1_22_year As New TextBox
    Friend WithEvents txtF1_23_year As New TextBox
    Friend WithEvents txtF1_24_year As New TextBox
    Friend WithEvents txtF1_25_year As New TextBox
    Friend WithEvents txtF1_26 As New TextBox
    Friend WithEvents txtF1_26_year As New TextBox
    Friend WithEvents txtF1_27 As New TextBox
    Friend WithEvents txtF1_27_year As New TextBox
    Friend WithEvents txtF1_28 As New TextBox
    Friend WithEvents txtF1_28_year As New TextBox
    Friend WithEvents txtF1_29 As New TextBox
    Friend WithEvents txtF1_29_year As New TextBox
    Friend WithEvents txtF1_31 As New TextBox
    Friend WithEvents txtF1_32 As New TextBox
    Friend WithEvents txtF1_32_year As New TextBox
    Friend WithEvents txtF1_33 As New TextBox
    Friend WithEvents txtF1_33_year As New TextBox
    Friend WithEvents txtF1_40 As New TextBox
    Friend WithEvents txtF1_40_year As New TextBox
    Friend WithEvents txtF1_41 As New TextBox
    Friend WithEvents txtF1_41_year As New TextBox
    Friend WithEvents txtG1_11 As New TextBox
    Friend WithEvents txtG1_12 As New TextBox
    Friend WithEvents txtG1_13 As New TextBox
    Friend WithEvents txtG1_14 As New TextBox
    Friend WithEvents txtG1_15 As New TextBox
    Friend WithEvents txtG1_19 As New TextBox
    Friend WithEvents txtG1_20_year As New TextBox
    Friend WithEvents txtG1_22_year As New TextBox
    Friend WithEvents txtG1_23_year As New TextBox
    Friend WithEvents txtG1_24_year As New TextBox
    Friend WithEvents txtG1_25_year As New TextBox
    Friend WithEvents txtG1_26 As New TextBox
    Friend WithEvents txtG1_26_year As New TextBox
    Friend WithEvents txtG1_27 As New TextBox
    Friend WithEvents txtG1_27_year As New TextBox
    Friend WithEvents txtG1_28 As New TextBox
    Friend WithEvents txtG1_28_year As New TextBox
    Friend WithEvents txtG1_29 As New TextBox
    Friend WithEvents txtG1_29_year As New TextBox
    Friend WithEvents txtG1_32 As New TextBox
    Friend WithEvents txtG1_32_year As New TextBox
    Friend WithEvents txtG1_33 As New TextBox
    Friend WithEvents txtG1_33_year As New TextBox
    Friend WithEvents txtG1_40 As New TextBox
    Friend WithEvents txtG1_40_year As New TextBox
    Friend WithEvents txtG1_41 As New TextBox
    Friend WithEvents txtG1_41_year As New TextBox
    Friend WithEvents txtH1_11 As New TextBox
    Friend WithEvents txtH1_16 As New TextBox
    Friend WithEvents txtH1_20 As New TextBox
    Friend WithEvents txtH1_24_year As New TextBox
    Friend WithEvents txtH1_25_year As New TextBox
    Friend WithEvents txtH1_26 As New TextBox
    Friend WithEvents txtH1_26_year As New TextBox
    Friend WithEvents txtH1_27 As New TextBox
    Friend WithEvents txtH1_28 As New TextBox
    Friend WithEvents txtH1_3 As New TextBox
    Friend WithEvents txtH1_32 As New TextBox
    Friend WithEvents txtH1_32_year As New TextBox
    Friend WithEvents txtH1_33 As New TextBox
    Friend WithEvents txtH1_33_year As New TextBox
    Friend WithEvents txtH1_40 As New TextBox
    Friend WithEvents txtH1_40_year As New TextBox
    Friend WithEvents txtH1_41 As New TextBox
    Friend WithEvents txtH1_41_year As New TextBox
    Friend WithEvents txtH1_7 As New TextBox
    Friend WithEvents txtI1_11 As New TextBox
    Friend WithEvents txtI1_12 As New TextBox
    Friend WithEvents txtI1_13 As New TextBox
    Friend WithEvents txtI1_14 As New TextBox
    Friend WithEvents txtI1_15 As New TextBox
    Friend WithEvents txtI1_23 As New TextBox
    Friend WithEvents txtI1_27 As New TextBox
    Friend WithEvents txtI1_30 As New TextBox
    Friend WithEvents txtI1_31 As New TextBox
    Friend WithEvents txtI1_32 As New TextBox
    Friend WithEvents txtI1_32_year As New TextBox
    Friend WithEvents txtI1_33 As New TextBox
    Friend WithEvents txtI1_33_year As New TextBox
    Friend WithEvents txtI1_34 As New TextBox
    Friend WithEvents txtI1_38 As New TextBox
    Friend WithEvents txtI1_40 As New TextBox
    Friend WithEvents txtI1_40_year As New TextBox
    Friend WithEvents txtI1_41 As New TextBox
    Friend WithEvents txtI1_41_year As New TextBox
    Friend WithEvents txtI1_42 As New TextBox
    Friend WithEvents txtJ1_6 As New TextBox
    Friend WithEvents txtJ1_7 As New TextBox
    Friend WithEvents txtJ1_8 As New TextBox
    Friend WithEvents txtJ1_9 As New TextBox
    Friend WithEvents txtK1_6 As New TextBox
    Friend WithEvents txtK1_7 As New TextBox
    Friend WithEvents txtK1_8 As New TextBox
    Friend WithEvents txtK1_9 As New TextBox
    Friend WithEvents txtL1_6 As New TextBox
    Friend WithEvents txtL1_7 As New TextBox
    Friend WithEvents txtL1_8 As New TextBox
    Friend WithEvents txtL1_9 As New TextBox
    Private valueColumn As Object
End Class
Partial Class Frm_Share_Capital
    ' The cell-fill calls with a key and a box are the fso lookup.
    Private Sub fst(ByVal Datafield As String, ByVal txt As TextBox)
        ' Like the Set methods above, this one only forwards its key and box to fso, so it fills a
        ' box in exactly the same way.
        fso(Datafield, txt)
    End Sub
End Class
Partial Class Frm_Share_Capital
    ' The MGT-7 data that init loads and DisplayGrid reads.
    Private DataSet As System.Data.DataSet
End Class
