Partial Public Class frm_Form2
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Key passed to the business layer as the second argument of GetData_Form2, between gstrCIN
    ''' and the row ID, so every load of saved return data is scoped by whatever value it holds at
    ''' that moment.
    ''' </summary>
    Dim strMGT_7_KMPID As String
    ''' <summary>
    ''' Holds the row ID last requested through GetData_Form2 and keeps it after the load finishes,
    ''' unlike the business-layer object, which is dropped straight after the call.
    ''' </summary>
    Dim intMGT_14_SrNoID As Integer
    ''' <summary>
    ''' Business-layer object shared by the grid readers and the loader. The grid readers write into
    ''' its Data_Form2_Cash and Data_Form2_NonCash buffers and call its list-adding methods without
    ''' checking for Nothing, so it must hold a live instance when they run. GetData_Form2 creates a
    ''' fresh instance for each load and then sets it back to Nothing.
    ''' </summary>
    Dim Form2_BLLObj As W23ACBLL.Form2_BLL
    ''' <summary>
    ''' DataSet returned for the chosen row. It is kept at form level, so it stays available after
    ''' GetData_Form2 has released the business-layer object that produced it.
    ''' </summary>
    Dim DS_Form2 As DataSet
    ''' <summary>
    ''' Copies every row of the cash grid into the business layer, one row at a time. The single
    ''' Data_Form2_Cash buffer is overwritten for each row, and AddForm2_Cash_List is called only
    ''' after all 72 fields are set. A row must therefore have at least 72 sub-items (indexes 0 to
    ''' 71), or reading it raises an index error. The columns are the ID, the allotment date, the
    ''' resolution date and the SRN, followed by 17 groups of four amounts.
    ''' </summary>
    Private Sub GetDataFromGridcntrl_Shares() Handles txt_Form2_Cash_Debentures3.TextChanged, txt_Form2_Cash_EqShrWithDiffRights2.TextChanged, txt_Form2_EqShrWithDiffRights2.TextChanged
        'Cash
        For intTotRow As Integer = 0 To grid_Form2_Cash.Items.Count - 1
            Form2_BLLObj.Data_Form2_Cash.ID = grid_Form2_Cash.Items(intTotRow).SubItems(0).Text
            ' Dates are read from the sub-item Tag, not its displayed Text, so whatever fills the
            ' grid must store the underlying value in Tag. This column is passed on without the
            ' Nothing check that the resolution date gets.
            Form2_BLLObj.Data_Form2_Cash.DateOfAllotment = grid_Form2_Cash.Items(intTotRow).SubItems(1).Tag
            ' The shareholder resolution date is optional. A row whose Tag is Nothing sends an
            ' empty string to the business layer instead of Nothing.
            If Not grid_Form2_Cash.Items(intTotRow).SubItems(2).Tag Is Nothing Then
                Form2_BLLObj.Data_Form2_Cash.DateOfPassingShrHldrReso = grid_Form2_Cash.Items(intTotRow).SubItems(2).Tag
            Else
                Form2_BLLObj.Data_Form2_Cash.DateOfPassingShrHldrReso = ""
            End If
            ' Column 3 is plain text and needs no Tag; it is copied as shown in the grid.
            Form2_BLLObj.Data_Form2_Cash.SRNOfFormMGT_14 = grid_Form2_Cash.Items(intTotRow).SubItems(3).Text
            ' The amount columns start here and repeat in groups of four: PrefShr,
            ' EqShrWithoutDiffRights, EqShrWithDiffRights, Debentures. Group n (the unsuffixed
            ' group is n = 0) starts at index 4 + 4n.
            Form2_BLLObj.Data_Form2_Cash.PrefShr = grid_Form2_Cash.Items(intTotRow).SubItems(4).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights = grid_Form2_Cash.Items(intTotRow).SubItems(5).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights = grid_Form2_Cash.Items(intTotRow).SubItems(6).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures = grid_Form2_Cash.Items(intTotRow).SubItems(7).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr1 = grid_Form2_Cash.Items(intTotRow).SubItems(8).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights1 = grid_Form2_Cash.Items(intTotRow).SubItems(9).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights1 = grid_Form2_Cash.Items(intTotRow).SubItems(10).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures1 = grid_Form2_Cash.Items(intTotRow).SubItems(11).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr2 = grid_Form2_Cash.Items(intTotRow).SubItems(12).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights2 = grid_Form2_Cash.Items(intTotRow).SubItems(13).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights2 = grid_Form2_Cash.Items(intTotRow).SubItems(14).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures2 = grid_Form2_Cash.Items(intTotRow).SubItems(15).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr3 = grid_Form2_Cash.Items(intTotRow).SubItems(16).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights3 = grid_Form2_Cash.Items(intTotRow).SubItems(17).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights3 = grid_Form2_Cash.Items(intTotRow).SubItems(18).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures3 = grid_Form2_Cash.Items(intTotRow).SubItems(19).Text
            ' Worked check of the group layout: suffix 4 gives 4 + 4 × 4 = 20 for PrefShr4, and
            ' its Debentures4 follows at 23.
            Form2_BLLObj.Data_Form2_Cash.PrefShr4 = grid_Form2_Cash.Items(intTotRow).SubItems(20).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights4 = grid_Form2_Cash.Items(intTotRow).SubItems(21).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights4 = grid_Form2_Cash.Items(intTotRow).SubItems(22).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures4 = grid_Form2_Cash.Items(intTotRow).SubItems(23).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr5 = grid_Form2_Cash.Items(intTotRow).SubItems(24).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights5 = grid_Form2_Cash.Items(intTotRow).SubItems(25).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights5 = grid_Form2_Cash.Items(intTotRow).SubItems(26).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures5 = grid_Form2_Cash.Items(intTotRow).SubItems(27).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr6 = grid_Form2_Cash.Items(intTotRow).SubItems(28).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights6 = grid_Form2_Cash.Items(intTotRow).SubItems(29).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights6 = grid_Form2_Cash.Items(intTotRow).SubItems(30).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures6 = grid_Form2_Cash.Items(intTotRow).SubItems(31).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr7 = grid_Form2_Cash.Items(intTotRow).SubItems(32).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights7 = grid_Form2_Cash.Items(intTotRow).SubItems(33).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights7 = grid_Form2_Cash.Items(intTotRow).SubItems(34).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures7 = grid_Form2_Cash.Items(intTotRow).SubItems(35).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr8 = grid_Form2_Cash.Items(intTotRow).SubItems(36).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights8 = grid_Form2_Cash.Items(intTotRow).SubItems(37).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights8 = grid_Form2_Cash.Items(intTotRow).SubItems(38).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures8 = grid_Form2_Cash.Items(intTotRow).SubItems(39).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr9 = grid_Form2_Cash.Items(intTotRow).SubItems(40).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights9 = grid_Form2_Cash.Items(intTotRow).SubItems(41).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights9 = grid_Form2_Cash.Items(intTotRow).SubItems(42).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures9 = grid_Form2_Cash.Items(intTotRow).SubItems(43).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr10 = grid_Form2_Cash.Items(intTotRow).SubItems(44).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights10 = grid_Form2_Cash.Items(intTotRow).SubItems(45).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights10 = grid_Form2_Cash.Items(intTotRow).SubItems(46).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures10 = grid_Form2_Cash.Items(intTotRow).SubItems(47).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr11 = grid_Form2_Cash.Items(intTotRow).SubItems(48).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights11 = grid_Form2_Cash.Items(intTotRow).SubItems(49).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights11 = grid_Form2_Cash.Items(intTotRow).SubItems(50).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures11 = grid_Form2_Cash.Items(intTotRow).SubItems(51).Text
            ' Suffix 12 starts at 4 + 48 = 52; the last group, suffix 16, starts at 68, so
            ' Debentures16 lands on 71, the final cash column.
            Form2_BLLObj.Data_Form2_Cash.PrefShr12 = grid_Form2_Cash.Items(intTotRow).SubItems(52).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights12 = grid_Form2_Cash.Items(intTotRow).SubItems(53).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights12 = grid_Form2_Cash.Items(intTotRow).SubItems(54).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures12 = grid_Form2_Cash.Items(intTotRow).SubItems(55).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr13 = grid_Form2_Cash.Items(intTotRow).SubItems(56).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights13 = grid_Form2_Cash.Items(intTotRow).SubItems(57).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights13 = grid_Form2_Cash.Items(intTotRow).SubItems(58).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures13 = grid_Form2_Cash.Items(intTotRow).SubItems(59).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr14 = grid_Form2_Cash.Items(intTotRow).SubItems(60).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights14 = grid_Form2_Cash.Items(intTotRow).SubItems(61).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights14 = grid_Form2_Cash.Items(intTotRow).SubItems(62).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures14 = grid_Form2_Cash.Items(intTotRow).SubItems(63).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr15 = grid_Form2_Cash.Items(intTotRow).SubItems(64).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights15 = grid_Form2_Cash.Items(intTotRow).SubItems(65).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights15 = grid_Form2_Cash.Items(intTotRow).SubItems(66).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures15 = grid_Form2_Cash.Items(intTotRow).SubItems(67).Text
            Form2_BLLObj.Data_Form2_Cash.PrefShr16 = grid_Form2_Cash.Items(intTotRow).SubItems(68).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithoutDiffRights16 = grid_Form2_Cash.Items(intTotRow).SubItems(69).Text
            Form2_BLLObj.Data_Form2_Cash.EqShrWithDiffRights16 = grid_Form2_Cash.Items(intTotRow).SubItems(70).Text
            Form2_BLLObj.Data_Form2_Cash.Debentures16 = grid_Form2_Cash.Items(intTotRow).SubItems(71).Text
            ' Called once per row after every field of the buffer is set. Moving this call above
            ' any assignment would store that field's value from the previous row.
            Form2_BLLObj.AddForm2_Cash_List()
        Next
    End Sub

    ''' <summary>
    ''' Copies every row of the non-cash grid into the business layer, using the same
    ''' buffer-then-add pattern as the cash reader. Each row needs at least 54 sub-items. The first
    ''' four columns match the cash grid; the next nine groups of four amounts cover 4 to 39. Six
    ''' description and value pairs fill 40 to 51, and two single text fields take 52 and 53.
    ''' </summary>
    Private Sub GetDataFromGridcntrl_NonCashShares() Handles txtMnnWholeTimedir_Smlr.TextChanged, txt_Form2_Debentures1.TextChanged
        'NonCash
        For intTotRow As Integer = 0 To grid_Form2_NonCash.Items.Count - 1
            Form2_BLLObj.Data_Form2_NonCash.ID = grid_Form2_NonCash.Items(intTotRow).SubItems(0).Text
            ' As in the cash grid, both dates come from Tag. Only the resolution date is replaced
            ' with an empty string when the Tag is missing.
            Form2_BLLObj.Data_Form2_NonCash.DateOfAllotment = grid_Form2_NonCash.Items(intTotRow).SubItems(1).Tag
            If Not grid_Form2_NonCash.Items(intTotRow).SubItems(2).Tag Is Nothing Then
                Form2_BLLObj.Data_Form2_NonCash.DateOfPassingShrHldrReso = grid_Form2_NonCash.Items(intTotRow).SubItems(2).Tag
            Else
                Form2_BLLObj.Data_Form2_NonCash.DateOfPassingShrHldrReso = ""
            End If
            Form2_BLLObj.Data_Form2_NonCash.SRNOfFormMGT_14 = grid_Form2_NonCash.Items(intTotRow).SubItems(3).Text
            ' Same four-amount grouping as the cash grid, starting at 4 + 4n. Only suffixes up to
            ' 8 exist here, so Debentures8 ends at 4 + 32 + 3 = 39.
            Form2_BLLObj.Data_Form2_NonCash.PrefShr = grid_Form2_NonCash.Items(intTotRow).SubItems(4).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithoutDiffRights = grid_Form2_NonCash.Items(intTotRow).SubItems(5).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithDiffRights = grid_Form2_NonCash.Items(intTotRow).SubItems(6).Text
            Form2_BLLObj.Data_Form2_NonCash.Debentures = grid_Form2_NonCash.Items(intTotRow).SubItems(7).Text
            Form2_BLLObj.Data_Form2_NonCash.PrefShr1 = grid_Form2_NonCash.Items(intTotRow).SubItems(8).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithoutDiffRights1 = grid_Form2_NonCash.Items(intTotRow).SubItems(9).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithDiffRights1 = grid_Form2_NonCash.Items(intTotRow).SubItems(10).Text
            Form2_BLLObj.Data_Form2_NonCash.Debentures1 = grid_Form2_NonCash.Items(intTotRow).SubItems(11).Text
            Form2_BLLObj.Data_Form2_NonCash.PrefShr2 = grid_Form2_NonCash.Items(intTotRow).SubItems(12).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithoutDiffRights2 = grid_Form2_NonCash.Items(intTotRow).SubItems(13).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithDiffRights2 = grid_Form2_NonCash.Items(intTotRow).SubItems(14).Text
            Form2_BLLObj.Data_Form2_NonCash.Debentures2 = grid_Form2_NonCash.Items(intTotRow).SubItems(15).Text
            Form2_BLLObj.Data_Form2_NonCash.PrefShr3 = grid_Form2_NonCash.Items(intTotRow).SubItems(16).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithoutDiffRights3 = grid_Form2_NonCash.Items(intTotRow).SubItems(17).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithDiffRights3 = grid_Form2_NonCash.Items(intTotRow).SubItems(18).Text
            Form2_BLLObj.Data_Form2_NonCash.Debentures3 = grid_Form2_NonCash.Items(intTotRow).SubItems(19).Text
            Form2_BLLObj.Data_Form2_NonCash.PrefShr4 = grid_Form2_NonCash.Items(intTotRow).SubItems(20).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithoutDiffRights4 = grid_Form2_NonCash.Items(intTotRow).SubItems(21).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithDiffRights4 = grid_Form2_NonCash.Items(intTotRow).SubItems(22).Text
            Form2_BLLObj.Data_Form2_NonCash.Debentures4 = grid_Form2_NonCash.Items(intTotRow).SubItems(23).Text
            Form2_BLLObj.Data_Form2_NonCash.PrefShr5 = grid_Form2_NonCash.Items(intTotRow).SubItems(24).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithoutDiffRights5 = grid_Form2_NonCash.Items(intTotRow).SubItems(25).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithDiffRights5 = grid_Form2_NonCash.Items(intTotRow).SubItems(26).Text
            Form2_BLLObj.Data_Form2_NonCash.Debentures5 = grid_Form2_NonCash.Items(intTotRow).SubItems(27).Text
            Form2_BLLObj.Data_Form2_NonCash.PrefShr6 = grid_Form2_NonCash.Items(intTotRow).SubItems(28).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithoutDiffRights6 = grid_Form2_NonCash.Items(intTotRow).SubItems(29).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithDiffRights6 = grid_Form2_NonCash.Items(intTotRow).SubItems(30).Text
            Form2_BLLObj.Data_Form2_NonCash.Debentures6 = grid_Form2_NonCash.Items(intTotRow).SubItems(31).Text
            Form2_BLLObj.Data_Form2_NonCash.PrefShr7 = grid_Form2_NonCash.Items(intTotRow).SubItems(32).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithoutDiffRights7 = grid_Form2_NonCash.Items(intTotRow).SubItems(33).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithDiffRights7 = grid_Form2_NonCash.Items(intTotRow).SubItems(34).Text
            Form2_BLLObj.Data_Form2_NonCash.Debentures7 = grid_Form2_NonCash.Items(intTotRow).SubItems(35).Text
            Form2_BLLObj.Data_Form2_NonCash.PrefShr8 = grid_Form2_NonCash.Items(intTotRow).SubItems(36).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithoutDiffRights8 = grid_Form2_NonCash.Items(intTotRow).SubItems(37).Text
            Form2_BLLObj.Data_Form2_NonCash.EqShrWithDiffRights8 = grid_Form2_NonCash.Items(intTotRow).SubItems(38).Text
            Form2_BLLObj.Data_Form2_NonCash.Debentures8 = grid_Form2_NonCash.Items(intTotRow).SubItems(39).Text
            ' Non-cash consideration is stored as description and value pairs. Each description is
            ' at an even index and its value at the next odd one: PropAcquird 40/41, Goodwill
            ' 42/43, Services 44/45, Debentures 46/47, Loans 48/49, OtherItems 50/51. Values are
            ' passed as grid text, without conversion here.
            Form2_BLLObj.Data_Form2_NonCash.PropAcquird_Desc = grid_Form2_NonCash.Items(intTotRow).SubItems(40).Text
            Form2_BLLObj.Data_Form2_NonCash.PropAcquird_Value = grid_Form2_NonCash.Items(intTotRow).SubItems(41).Text
            Form2_BLLObj.Data_Form2_NonCash.Goodwill_Desc = grid_Form2_NonCash.Items(intTotRow).SubItems(42).Text
            Form2_BLLObj.Data_Form2_NonCash.Goodwill_Value = grid_Form2_NonCash.Items(intTotRow).SubItems(43).Text
            Form2_BLLObj.Data_Form2_NonCash.Services_Desc = grid_Form2_NonCash.Items(intTotRow).SubItems(44).Text
            Form2_BLLObj.Data_Form2_NonCash.Services_Value = grid_Form2_NonCash.Items(intTotRow).SubItems(45).Text
            Form2_BLLObj.Data_Form2_NonCash.Debentures_Desc = grid_Form2_NonCash.Items(intTotRow).SubItems(46).Text
            Form2_BLLObj.Data_Form2_NonCash.Debentures_Value = grid_Form2_NonCash.Items(intTotRow).SubItems(47).Text
            Form2_BLLObj.Data_Form2_NonCash.Loans_Desc = grid_Form2_NonCash.Items(intTotRow).SubItems(48).Text
            Form2_BLLObj.Data_Form2_NonCash.Loans_Value = grid_Form2_NonCash.Items(intTotRow).SubItems(49).Text
            Form2_BLLObj.Data_Form2_NonCash.OtherItems_Desc = grid_Form2_NonCash.Items(intTotRow).SubItems(50).Text
            Form2_BLLObj.Data_Form2_NonCash.OtherItems_Value = grid_Form2_NonCash.Items(intTotRow).SubItems(51).Text
            ' The last two columns are copied as text, so the form of the value depends entirely
            ' on what the grid shows in columns 52 and 53.
            Form2_BLLObj.Data_Form2_NonCash.AgreementExecuted = grid_Form2_NonCash.Items(intTotRow).SubItems(52).Text
            Form2_BLLObj.Data_Form2_NonCash.ValuationReport = grid_Form2_NonCash.Items(intTotRow).SubItems(53).Text
            ' Adds the completed non-cash buffer once per row, after all 54 fields have been
            ' assigned.
            Form2_BLLObj.AddForm2_NonCash_List()
        Next

    End Sub

    ''' <summary>
    ''' Returns the entry screen to an empty state. It clears both grids, resets and unchecks the
    ''' three date pickers, unchecks the option controls, puts the three combo boxes back on their
    ''' first item and empties the text boxes. Once the grids are cleared, a later call to either
    ''' grid reader adds no rows.
    ''' </summary>
    Private Sub SetFormControlToBlank() Handles txt_Form2_Cash_Debentures1.TextChanged, txt_Form2_Debentures3.TextChanged
        ' Clearing the grid items also removes the Tag values the grid readers depend on for the
        ' dates.
        grid_Form2_Cash.Items.Clear()
        grid_Form2_NonCash.Items.Clear()

        ' The value is reset to today's date with the time part removed through .Date. The picker
        ' is then unchecked, so it shows today's date but is not marked as chosen.
        dtp_Form2_Cash_PassingShrHldrResodt.Value = System.DateTime.Now.Date
        ' Assigning 0 to a Boolean property relies on Visual Basic's implicit conversion, in which
        ' 0 becomes False.
        dtp_Form2_Cash_PassingShrHldrResodt.Checked = 0

        dtp_Form2_NonCash_PassingShrHldrResodt.Value = System.DateTime.Now.Date
        dtp_Form2_NonCash_PassingShrHldrResodt.Checked = 0

        dtp_Form2_Booking_PassingShrHldrResodt.Value = System.DateTime.Now.Date
        dtp_Form2_Booking_PassingShrHldrResodt.Checked = 0


        ' The radio button is cleared along with the three sets of four checkboxes that follow:
        ' one general set, one for cash and one for non-cash.
        rdBtn_form2DtlsHavingDiffRights.Checked = 0
        CB_Form2_PrefShr.Checked = 0
        CB_Form2_EqShrWithoutDiffRights.Checked = 0
        CB_Form2_EqShrWithDiffRights.Checked = 0
        CB_Form2_Debentures.Checked = 0

        ' The cash set of four checkboxes mirrors the four amount types in each cash grid group.
        CB_Form2_Cash_PrefShr.Checked = 0
        CB_Form2_Cash_EqShrWithoutDiffRights.Checked = 0
        CB_Form2_Cash_EqShrWithDiffRights.Checked = 0
        CB_Form2_Cash_Debentures.Checked = 0

        ' The non-cash set of four checkboxes mirrors the four amount types in each non-cash grid
        ' group.
        CB_Form2_NonCash_PrefShr.Checked = 0
        CB_Form2_NonCash_EqShrWithoutDiffRights.Checked = 0
        CB_Form2_NonCash_EqShrWithDiffRights.Checked = 0
        CB_Form2_NonCash_Debentures.Checked = 0

        ' SelectedIndex = 0 requires each combo box to hold at least one item; on an empty list,
        ' Windows Forms raises ArgumentOutOfRangeException.
        cboIssueCapital_Base_Form2.SelectedIndex = 0
        cboListing_of_ShrSecr_Form2.SelectedIndex = 0
        cbo_Form2_Cash_ModeOfPayment_Other_cust.SelectedIndex = 0


        ' Text boxes are set to an empty string, not Nothing, so any code reading them afterwards
        ' gets "".
        txtBID_att.Text = ""
        txtDIN_att.Text = ""
        txtNames_att.Text = ""
        txtWhole_Time_Director.Text = ""
        txtManag_or_Wholtimedir.Text = ""
        txtMnnWholeTimedir_Smlr.Text = ""


        ' Three rows of four general amount boxes, in the same order as the grid groups: PrefShr,
        ' EqShrWithoutDiffRights, EqShrWithDiffRights, Debentures.
        txt_Form2_Prefshr1.Text = ""
        txt_Form2_EqShrWithoutDiffRights1.Text = ""
        txt_Form2_EqShrWithDiffRights1.Text = ""
        txt_Form2_Debentures1.Text = ""

        txt_Form2_Prefshr2.Text = ""
        txt_Form2_EqShrWithoutDiffRights2.Text = ""
        txt_Form2_EqShrWithDiffRights2.Text = ""
        txt_Form2_Debentures2.Text = ""

        txt_Form2_Prefshr3.Text = ""
        txt_Form2_EqShrWithoutDiffRights3.Text = ""
        txt_Form2_EqShrWithDiffRights3.Text = ""
        txt_Form2_Debentures3.Text = ""

        ' Six rows of four cash amount boxes, cleared in the same four-field order as the general
        ' rows above.
        txt_Form2_Cash_Prefshr1.Text = ""
        txt_Form2_Cash_EqShrWithoutDiffRights1.Text = ""
        txt_Form2_Cash_EqShrWithDiffRights1.Text = ""
        txt_Form2_Cash_Debentures1.Text = ""

        txt_Form2_Cash_Prefshr2.Text = ""
        txt_Form2_Cash_EqShrWithoutDiffRights2.Text = ""
        txt_Form2_Cash_EqShrWithDiffRights2.Text = ""
        txt_Form2_Cash_Debentures2.Text = ""

        txt_Form2_Cash_Prefshr3.Text = ""
        txt_Form2_Cash_EqShrWithoutDiffRights3.Text = ""
        txt_Form2_Cash_EqShrWithDiffRights3.Text = ""
        txt_Form2_Cash_Debentures3.Text = ""

        txt_Form2_Cash_Prefshr4.Text = ""
        txt_Form2_Cash_EqShrWithoutDiffRights4.Text = ""
        txt_Form2_Cash_EqShrWithDiffRights4.Text = ""
        txt_Form2_Cash_Debentures4.Text = ""

        txt_Form2_Cash_Prefshr5.Text = ""
        txt_Form2_Cash_EqShrWithoutDiffRights5.Text = ""
        txt_Form2_Cash_EqShrWithDiffRights5.Text = ""
        txt_Form2_Cash_Debentures5.Text = ""

        txt_Form2_Cash_Prefshr6.Text = ""
        txt_Form2_Cash_EqShrWithoutDiffRights6.Text = ""
        txt_Form2_Cash_EqShrWithDiffRights6.Text = ""
        txt_Form2_Cash_Debentures6.Text = ""

    End Sub
    ''' <summary>
    ''' Loads saved return data for one row. It creates a fresh business-layer object and records
    ''' the requested row ID. It fetches a DataSet keyed by gstrCIN, strMGT_7_KMPID and that ID,
    ''' releases the object, and only then calls BindDataToControl. After this runs, Form2_BLLObj is
    ''' Nothing, so the grid readers cannot run until a new instance is assigned.
    ''' </summary>
    Private Sub GetData_Form2(ByVal iRowID As Integer)
        '--set obj
        Form2_BLLObj = New W23ACBLL.Form2_BLL
        '--get data of that object
        intMGT_14_SrNoID = iRowID
        ' The result is kept in DS_Form2 before Form2_BLLObj is cleared on the next step, so
        ' releasing the business-layer object does not lose the loaded data that BindDataToControl
        ' runs after.
        DS_Form2 = Form2_BLLObj.GetData_Form2(gstrCIN, strMGT_7_KMPID, intMGT_14_SrNoID)
        '--delete existing object 
        Form2_BLLObj = Nothing
        '--bind data to control
        BindDataToControl()

    End Sub


End Class
