Imports System
Imports System.Xml.XPath
Imports System.Windows.Forms

Imports System.Data.SqlClient
Imports WebControlCS

Partial Public Class frm_Form2_SecuritiesAllottedForCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When False, the next event this handler receives appends a new row to the parent list. When
    ''' True, it overwrites the row at position indx instead. After appending, the handler sets
    ''' the flag to True and indx to the new row, so later events update that row.
    ''' </summary>
    Dim blnAddListViewItem As Boolean
    ''' <summary>
    ''' The add branch writes intSearchSrn as the last sub-item of a new row, and the update
    ''' branch never touches it. indx is the zero-based position of the row that the update
    ''' branch overwrites. It must fall within the parent list's Items range, or the indexer
    ''' throws ArgumentOutOfRangeException.
    ''' </summary>
    Dim intSearchSrn, indx As Integer

    ''' <summary>
    ''' Runs on TextChanged of seven text boxes and on KeyUp of the allotment amount box. VB's
    ''' relaxed delegate binding lets a parameterless Sub handle both event signatures. Because
    ''' txt_allotmentAmount uses KeyUp, setting its Text from code does not rerun this, while
    ''' the seven TextChanged sources rerun on any change, including programmatic ones. Edits to
    ''' fields outside the Handles list reach the parent list only when one of these events next
    ''' fires.
    ''' </summary>
    Private Sub AddOrUpdateListViewItem() Handles txt_issueCostOthers_Form2_SecAllottedForCash.TextChanged, txt_custodianID2_Form2_SecAllottedForCash.TextChanged, txt_allotmentAmount.KeyUp, txt_feesPayableOnEach_Form2_SecAllottedForCash.TextChanged, txt_noOfSubscribers_Form2_SecAllottedForCash.TextChanged, txt_paidUpOnEach3_Form2_SecAllottedForCash.TextChanged, txt_amountattheTime_Form2_SecAllottedForCash.TextChanged, txt_amountToBeReceived_Form2_SecAllottedForCash.TextChanged
        ' Items.Add returns the item it inserted, and that item replaces the ListViewItem
        ' created here. The SubItems.Add calls below therefore act on the row actually shown
        ' in the parent list.
        Dim dpListVi As New ListViewItem
        If blnAddListViewItem = False Then
            ' Passing a Date where Items.Add expects text relies on VB's implicit conversion
            ' to String. The displayed text follows the current culture's date format, and
            ' because .Date has a midnight time, the conversion shows no time part. This
            ' becomes sub-item 0, the row's own text.
            dpListVi = frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items.Add(dtp_dosAllotment.Value.Date)

            ' The Tag keeps the number returned by WebControlCS.UtilHelper.DateToNumber for
            ' the full picker value, so column 0 carries the same date in two forms:
            ' culture-formatted text and this number.
            dpListVi.SubItems(0).Tag = WebControlCS.UtilHelper.DateToNumber(dtp_dosAllotment.Value)
            ' Column 1 is filled from the second picker only while its Checked property is
            ' True. Otherwise it gets an empty string and no Tag, so an unset second date is
            ' stored as "" rather than the picker's current value.
            If dtp_dosAllotmentSec.Checked = True Then
                dpListVi.SubItems.Add(dtp_dosAllotmentSec.Value.Date)
                dpListVi.SubItems(1).Tag = WebControlCS.UtilHelper.DateToNumber(dtp_dosAllotmentSec.Value)
            Else
                ' Adding "" still creates the sub-item. That keeps every later value at the
                ' index the update branch expects, for example the allotment amount at 2.
                dpListVi.SubItems.Add("")
            End If
            ' The order of these Add calls fixes each value's column index. The Else branch
            ' writes the same indices directly, so inserting, removing or reordering an Add
            ' here requires the matching index changes there.
            dpListVi.SubItems.Add(txt_allotmentAmount.Text)
            ' Columns 3 to 6 each hold the localized yes or no string from
            ' GetLocalResourceObject, keyed by ConstantDeclaration. Each of the four radio
            ' buttons is tested on its own, in order. For example, with only the partly-called
            ' button checked, columns 3 to 6 read no, yes, no, no.
            If rdo_pdWholly_Form2_SecAllottedforCash.Checked = True Then
                dpListVi.SubItems.Add(GetLocalResourceObject(ConstantDeclaration.yes))
            Else
                dpListVi.SubItems.Add(GetLocalResourceObject(ConstantDeclaration.no))
            End If
            If rdo_partlyCalled_Form2_SecAllottedForCash.Checked = True Then
                dpListVi.SubItems.Add(GetLocalResourceObject(ConstantDeclaration.yes))
            Else
                dpListVi.SubItems.Add(GetLocalResourceObject(ConstantDeclaration.no))
            End If
            If rdo_calledAndPartPaid_Form2_SecAllottedForCash.Checked = True Then
                dpListVi.SubItems.Add(GetLocalResourceObject(ConstantDeclaration.yes))
            Else
                dpListVi.SubItems.Add(GetLocalResourceObject(ConstantDeclaration.no))
            End If
            If rdo_CallsPaidInAdvance_Form2_SecAllottedForCash.Checked = True Then
                dpListVi.SubItems.Add(GetLocalResourceObject(ConstantDeclaration.yes))
            Else
                dpListVi.SubItems.Add(GetLocalResourceObject(ConstantDeclaration.no))
            End If

            ' Columns 7 to 26 are the first block of holder and cost fields. They run from the
            ' total number, through the issue costs, first custodian and name fields, to
            ' citizenship at 26.
            dpListVi.SubItems.Add(txt_totalno_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_holdersSerialno_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_holdersUID_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_paidUpOnEach_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_feesPayableOnEach_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_amountFromSRNs_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_netAmountDue_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostBrokerage_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostAdvtPublicity_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostUnderwriters_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostStampDuty_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostMntrgAgencyFees_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostOthers_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostTotal_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_estmdIssueCost_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_netProcsForStmtOfChngInEquity_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_custodianID_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_lastNamePIN1_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_firstMiddleNameInt1_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_citizenshipInt1_Form2_SecAllottedForCash.Text)

            ' Columns 27 to 46 repeat that layout for the second block. They draw from the
            ' text boxes with a 2 suffix, or with no digit where the first block used 1. For
            ' example, txt_lastNamePIN lands at 44, while txt_lastNamePIN1 went to 24.
            dpListVi.SubItems.Add(txt_noOfSubscribers_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_holdersSrno_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_holdersUID2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_paidUpOnEach2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_feesPayableOnEach2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_from_SRNs_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_netAmountDue2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostBrokerage2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostAdvtPublicity2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostUnderwriters2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostStampDuty2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostMntrgAgencyFees2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostOthers2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_issueCostTotal2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_estmdIssueCost2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_netProcsForStmtOfChngInEquity2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_custodianID2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_lastNamePIN_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_firstMiddleNameInt_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_citizenshipInt_Form2_SecAllottedForCash.Text)

            ' Columns 47 to 70 hold issue rate, premiums, security counts, allotment and
            ' premium totals, class multiples, per-share values and amounts due or to be
            ' received. All are copied as raw text with no parsing, so an empty or non-numeric
            ' box is stored as it is.
            dpListVi.SubItems.Add(txt_rateOfIssue_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_securitypremiumPerSecurity_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_noOfSecurities_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_nominalValueOfShares_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_amountattheTime_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_premiumOnEachSecurity_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_totalAllotmntAmt1_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_totalAllotmntAmt2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_securityPremiumAmt1_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_securityPremiumAmt2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_classMultiple_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_totalValuePerShare_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_paidUpOnEach3_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_noOfSecurities3_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_calledUpPerShare_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_OthersValuePerShare_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_amountDueCallToday_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_securityPremiumPerShare_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_paidUpOnEach4_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_noOfSecurities4_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_amountToBeReceived_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_classMultiple2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_totalValuePerShare2_Form2_SecAllottedForCash.Text)
            dpListVi.SubItems.Add(txt_paidUpOnEach5_Form2_SecAllottedForCash.Text)

            ' Column 71 is the row's last sub-item, and the Integer is converted to its string
            ' form. The update branch writes only columns 0 to 70, so this value stays as it
            ' was when the row was created.
            dpListVi.SubItems.Add(intSearchSrn)
            indx = dpListVi.Index
            blnAddListViewItem = True

        Else
            ' Update mode rewrites the existing row in place. The row at indx must already
            ' have at least 71 sub-items, as rows built by the add branch do. A shorter row
            ' throws ArgumentOutOfRangeException at the first missing index.
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(0).Text = dtp_dosAllotment.Value.Date
            ' Recomputed on every event from the current picker value, which keeps this Tag in
            ' step with the text of column 0.
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(0).Tag = WebControlCS.UtilHelper.DateToNumber(dtp_dosAllotment.Value)
            If dtp_dosAllotmentSec.Checked = True Then
                ' The same conversion as in the add branch, so an edited row shows the second
                ' date in the same culture format as a new one.
                frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(1).Text = dtp_dosAllotmentSec.Value.Date
                frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(1).Tag = WebControlCS.UtilHelper.DateToNumber(dtp_dosAllotmentSec.Value)
            Else
                ' Only the text is cleared, and the Tag of column 1 is not reassigned. A
                ' number stored while the date was checked stays on the sub-item after the
                ' date is unchecked.
                frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(1).Text = ""
            End If
            ' Each assignment from here on targets the index that the matching Add call used
            ' in the add branch. For example, txt_allotmentAmount is the third value added,
            ' after the two dates, so it lands at SubItems(2) in both branches.
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(2).Text = txt_allotmentAmount.Text
            ' The yes/no rule matches the one for columns 3 to 6 above. Here the existing
            ' sub-item's text is replaced, so repeated events change the row without adding
            ' columns.
            If rdo_pdWholly_Form2_SecAllottedforCash.Checked = True Then
                frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(3).Text = GetLocalResourceObject(ConstantDeclaration.yes)
            Else
                frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(3).Text = GetLocalResourceObject(ConstantDeclaration.no)
            End If
            If rdo_partlyCalled_Form2_SecAllottedForCash.Checked = True Then
                frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(4).Text = GetLocalResourceObject(ConstantDeclaration.yes)
            Else
                frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(4).Text = GetLocalResourceObject(ConstantDeclaration.no)
            End If
            If rdo_calledAndPartPaid_Form2_SecAllottedForCash.Checked = True Then
                frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(5).Text = GetLocalResourceObject(ConstantDeclaration.yes)
            Else
                frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(5).Text = GetLocalResourceObject(ConstantDeclaration.no)
            End If
            If rdo_CallsPaidInAdvance_Form2_SecAllottedForCash.Checked = True Then
                frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(6).Text = GetLocalResourceObject(ConstantDeclaration.yes)
            Else
                frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(6).Text = GetLocalResourceObject(ConstantDeclaration.no)
            End If
            ' The first holder and cost block is written back to columns 7 to 26, in the same
            ' order the add branch appended it.
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(7).Text = txt_totalno_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(8).Text = txt_holdersSerialno_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(9).Text = txt_holdersUID_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(10).Text = txt_paidUpOnEach_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(11).Text = txt_feesPayableOnEach_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(12).Text = txt_amountFromSRNs_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(13).Text = txt_netAmountDue_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(14).Text = txt_issueCostBrokerage_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(15).Text = txt_issueCostAdvtPublicity_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(16).Text = txt_issueCostUnderwriters_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(17).Text = txt_issueCostStampDuty_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(18).Text = txt_issueCostMntrgAgencyFees_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(19).Text = txt_issueCostOthers_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(20).Text = txt_issueCostTotal_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(21).Text = txt_estmdIssueCost_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(22).Text = txt_netProcsForStmtOfChngInEquity_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(23).Text = txt_custodianID_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(24).Text = txt_lastNamePIN1_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(25).Text = txt_firstMiddleNameInt1_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(26).Text = txt_citizenshipInt1_Form2_SecAllottedForCash.Text

            ' The second block, 27 to 46, mirrors the first block's field order, so column n
            ' here and column n minus 20 above hold the matching field from each block.
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(27).Text = txt_noOfSubscribers_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(28).Text = txt_holdersSrno_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(29).Text = txt_holdersUID2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(30).Text = txt_paidUpOnEach2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(31).Text = txt_feesPayableOnEach2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(32).Text = txt_from_SRNs_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(33).Text = txt_netAmountDue2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(34).Text = txt_issueCostBrokerage2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(35).Text = txt_issueCostAdvtPublicity2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(36).Text = txt_issueCostUnderwriters2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(37).Text = txt_issueCostStampDuty2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(38).Text = txt_issueCostMntrgAgencyFees2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(39).Text = txt_issueCostOthers2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(40).Text = txt_issueCostTotal2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(41).Text = txt_estmdIssueCost2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(42).Text = txt_netProcsForStmtOfChngInEquity2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(43).Text = txt_custodianID2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(44).Text = txt_lastNamePIN_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(45).Text = txt_firstMiddleNameInt_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(46).Text = txt_citizenshipInt_Form2_SecAllottedForCash.Text

            ' The amounts block, 47 to 70, is overwritten with the current text of each box,
            ' so a field cleared on this form also becomes empty in the parent list.
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(47).Text = txt_rateOfIssue_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(48).Text = txt_securitypremiumPerSecurity_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(49).Text = txt_noOfSecurities_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(50).Text = txt_nominalValueOfShares_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(51).Text = txt_amountattheTime_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(52).Text = txt_premiumOnEachSecurity_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(53).Text = txt_totalAllotmntAmt1_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(54).Text = txt_totalAllotmntAmt2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(55).Text = txt_securityPremiumAmt1_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(56).Text = txt_securityPremiumAmt2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(57).Text = txt_classMultiple_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(58).Text = txt_totalValuePerShare_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(59).Text = txt_paidUpOnEach3_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(60).Text = txt_noOfSecurities3_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(61).Text = txt_calledUpPerShare_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(62).Text = txt_OthersValuePerShare_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(63).Text = txt_amountDueCallToday_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(64).Text = txt_securityPremiumPerShare_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(65).Text = txt_paidUpOnEach4_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(66).Text = txt_noOfSecurities4_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(67).Text = txt_amountToBeReceived_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(68).Text = txt_classMultiple2_Form2_SecAllottedForCash.Text
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(69).Text = txt_totalValuePerShare2_Form2_SecAllottedForCash.Text
            ' Column 70 is the last one the update writes. A column added to the row's layout
            ' needs both a SubItems.Add in the add branch, placed before intSearchSrn, and a
            ' matching indexed assignment here. Otherwise edited rows keep stale values in the
            ' new position.
            frm_Form2.dp_listview_Form2_SecuritiesAllottedCash.Items(indx).SubItems(70).Text = txt_paidUpOnEach5_Form2_SecAllottedForCash.Text
        End If
    End Sub

End Class
