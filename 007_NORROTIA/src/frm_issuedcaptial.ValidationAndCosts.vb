Imports System.Data.SqlClient
Imports BrasatiaException.BrasatiaException
Imports WebControlCS.UtilHelper
Imports W23ACBLL
Imports W23ACEntity.ShareFolio_MBP_Entity
Imports W23ACEntity.ShareFolio_MEM_Entity
Imports W23ACEntity.ShareFolio_MBS_Entity
Imports Brasatia.Web.WebUtil23AC.ControlHandler
Imports Brasatia.Web.WebUtil23AC.CaptureException
Partial Public Class frm_issuedcaptial
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbEventsList As WebControl.WebComboBox
    Friend WithEvents cmbTransactionType As WebControl.WebComboBox
    Friend WithEvents TextBoxSubscriptiondate As WebControl.WebTextBox
    Friend WithEvents DateTimePickerissuedate As DateTimePicker
    Friend WithEvents TextBoxamount As WebControl.WebTextBox
    Friend WithEvents TextBoxtotamount As WebControl.WebTextBox
    Friend WithEvents TextBoxtransferamount As WebControl.WebTextBox
    Friend WithEvents TextBoxsubscription_monery As WebControl.WebTextBox
    Friend WithEvents TextBoxadmin_fees As WebControl.WebTextBox
    Friend WithEvents TextBoxlegal_fees As WebControl.WebTextBox
    Friend WithEvents TextBoxother_pre_op As WebControl.WebTextBox
    Friend WithEvents TextBoxboardfees As WebControl.WebTextBox
    Friend WithEvents TextBoxotherconsultancy As WebControl.WebTextBox
    Friend WithEvents TextBoxpre_op_expanse As WebControl.WebTextBox
    Friend WithEvents TextBoxotherbrockangefees As WebControl.WebTextBox
    Friend WithEvents TextBoxotherlegal_fees As WebControl.WebTextBox
    Friend WithEvents TextBoxbrockange As WebControl.WebTextBox
    Friend WithEvents TextBoxtotal As WebControl.WebTextBox
    Friend WithEvents TextBoxtotal_other_expenses As WebControl.WebTextBox
    Friend WithEvents TextBoxPre_MPshareprice As WebControl.WebTextBox
    Friend WithEvents TextBoxCumulativeholding As WebControl.WebTextBox
    Friend WithEvents TextBoxPre_Totsharevalue As WebControl.WebTextBox
    Friend WithEvents Listviewissued_captial As ListView

    ''' <summary>
    ''' Created fresh in ValidateWithMasterData for each check and set back to Nothing after the
    ''' call, so it holds nothing between validations.
    ''' </summary>
    Private iShareFolioSetting_MBP1_BLL As ShareFolioSetting_MBP1_BLL
    Private oBrasatiaException As BrasatiaException.BrasatiaException



    ''' <summary>
    ''' Holds the last mode chosen by the list, the buy button or the events combo. It is passed to
    ''' Folio_ApplyMode, and Folio_FundRaising uses the value it receives as the key for selecting
    ''' folio rows.
    ''' </summary>
    Private row_Mode As Integer

    ''' <summary>
    ''' Base quantity from the matched MBP row; Folio_Cumulativeholding starts from it and MBS rows
    ''' then adjust it.
    ''' </summary>
    Private Folio_qty As Integer
    Private Folio_Cumulativeholding As Integer

    ''' <summary>
    ''' Price taken from the matched MBP row. DistributeCost compares the total amount with it, and
    ''' it is multiplied by the holding to give ProFolio_Preamount.
    ''' </summary>
    Private Folio_Preamount As Double
    Private ProFolio_Preamount As Double
    ''' <summary>
    ''' Set from the GROUP_ID column of the MEM row loaded by FillFormCtrlBt_masterid.
    ''' </summary>
    Private Folio_MasterID As Integer
    Private Folio_Currency As String
    ''' <summary>
    ''' Datasets read by the fill and fund-raising routines. Each is checked for Nothing before use,
    ''' and a Nothing dataset leaves the form as it was.
    ''' </summary>
    Private Folio_dsShareFolio_MEM As DataSet
    Private Folio_dsShareFolio_MBP As DataSet
    Private Folio_dsShareFolio_MBS As DataSet
    ''' <summary>
    ''' Loaded from the BUS_CONSID column in FillFormCtrlBt_masterid, the same value written into
    ''' TextBoxtransferamount.
    ''' </summary>
    Private Folio_PrePershare As Decimal

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure. That failure shows a warning,
    ''' focuses the control concerned where there is one, and leaves the result False. Any exception
    ''' is caught and also yields False, so callers only ever get True or False.
    ''' </summary>
    Public Function Isvalid() As Boolean
        Isvalid = False
        Try
            With Me

                If .cmbEventsList.SelectedIndex < 0 Then
                    Dim d1 = MessageBox.Show("Please select events", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    .cmbEventsList.Focus()
                    Exit Function
                Else
                    ' Val reads only the leading number of the text, so the subscription date must
                    ' begin with a nonzero number; text such as "abc" gives 0 and is rejected.
                    If Val(.TextBoxSubscriptiondate.Text.Trim) = 0 Then
                        MessageBox.Show("Please input subscription date", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim d = .TextBoxSubscriptiondate.Focus()
                        Exit Function
                    Else
                        If .DateTimePickerissuedate.Checked = False Then
                            Dim d1 = MessageBox.Show("Please select issue date", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Dim d = .DateTimePickerissuedate.Focus()
                            Exit Function
                        Else
                            If Val(.TextBoxsubscription_monery.Text.Trim) = 0 Then
                                Dim d1 = MessageBox.Show("Please input amount", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim d = .TextBoxsubscription_monery.Focus()
                                Exit Function
                            Else

                                ' The computed share-cost total in TextBoxtotal must not exceed
                                ' the per-share price in TextBoxPre_MPshareprice; for example, a
                                ' total of 110 against a price of 100 fails here.
                                If Val(.TextBoxtotal.Text.Trim) > Val(.TextBoxPre_MPshareprice.Text.Trim) Then
                                    Dim d1 = MessageBox.Show("Subscription_monery can not be greather than Price per share", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Dim d = .TextBoxsubscription_monery.Focus()
                                    Exit Function
                                Else
                                    ' Only when a positive transfer amount is entered must the
                                    ' admin-fees box hold a nonzero value.
                                    If Val(.TextBoxtransferamount.Text.Trim) > 0 Then
                                        If Val(.TextBoxadmin_fees.Text.Trim) = 0 Then
                                            Dim d1 = MessageBox.Show("Please input transfer date", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Dim d = .TextBoxadmin_fees.Focus()

                                            Exit Function
                                        End If
                                    End If

                                    ' Index 0, like no selection, skips the master-data lookup.
                                    ' Only items after the first are checked, and an index below 0
                                    ' was already rejected by the first check.
                                    If .cmbEventsList.SelectedIndex <= 0 Then
                                    Else
                                        ' The selected item's ItemData value, read through Val,
                                        ' becomes the action id looked up in the share settings.
                                        If .ValidateWithMasterData(Val(.cmbEventsList.ItemData(.cmbEventsList.SelectedIndex))) = False Then
                                            Dim d1 = MessageBox.Show("No share setting found for the selected event", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Exit Function
                                        End If

                                    End If


                                End If
                            End If
                        End If
                    End If

                End If
                ' Reached only after every check above has passed.
                Return True
            End With
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns what IsExist_ShareFolioSetting reports for the given action id paired with
    ''' gActionId. The helper and exception objects exist only for the length of this call.
    ''' </summary>
    Private Function ValidateWithMasterData(ByVal sActionId As Integer) As Boolean
        ValidateWithMasterData = True

        oBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        iShareFolioSetting_MBP1_BLL = New ShareFolioSetting_MBP1_BLL()

        ValidateWithMasterData = iShareFolioSetting_MBP1_BLL.IsExist_ShareFolioSetting(sActionId, gActionId, oBrasatiaException)

        If Not iShareFolioSetting_MBP1_BLL Is Nothing Then iShareFolioSetting_MBP1_BLL = Nothing
        If Not oBrasatiaException Is Nothing Then oBrasatiaException = Nothing
    End Function

    ''' <summary>
    ''' Double-clicking any list row selects fund-raising mode, whichever row was clicked.
    ''' </summary>
    Private Sub Listviewissued_captial_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listviewissued_captial.DoubleClick
        row_Mode = DefaultConst.FundRaisingMode
        Folio_ApplyMode(row_Mode)
    End Sub
    ''' <summary>
    ''' Walks every list row and paints the background of those whose tenth sub-item (index 9)
    ''' equals Isscap_masterid. Other rows keep their colour, and every row must have at least ten
    ''' sub-items for the lookup to succeed.
    ''' </summary>
    Private Sub MarkRow()
        Dim item As ListViewItem
        For Each item In Me.Listviewissued_captial.Items
            If Val(item.SubItems.Item(9).Text) = Isscap_masterid Then

                item.BackColor = Color.LightSlateGray

            End If
        Next


    End Sub
    ''' <summary>
    ''' Loads the MEM row whose ID equals prmmasterid into the form; when no row matches, or the
    ''' dataset or table is Nothing, nothing changes. Each write to a text box fires its TextChanged
    ''' handler, so order matters: writing TextBoxtotamount runs DistributeCost and
    ''' TextBoxtransferamount runs DistributeExpenses. The stored values written afterwards then
    ''' overwrite whatever those handlers put into the subscription and fee boxes.
    ''' </summary>
    Public Sub FillFormCtrlBt_masterid(ByVal prmmasterid As Integer)

        Dim Folio_drr As DataRow()
        If Not Me.Folio_dsShareFolio_MEM Is Nothing Then
            If Not Me.Folio_dsShareFolio_MEM.Tables(TableNames.T_SHAREFOLIO_MEM) Is Nothing Then

                Folio_drr = Me.Folio_dsShareFolio_MEM.Tables(TableNames.T_SHAREFOLIO_MEM).Select(ShareFolio_MEM.FLD_NAME_ID & "=" & CStr(prmmasterid))
                If Folio_drr.Length > 0 Then
                    With Me
                        Folio_Currency = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_CUR_ID), FieldType.CStrType))
                        Folio_MasterID = CInt(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_GROUP_ID), FieldType.CDblType))
                        ' The issue date is set and ticked only when the stored value is above
                        ' zero. Otherwise the picker keeps its previous value and checked state,
                        ' which Isvalid later tests.
                        If GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_ISS_DATE), FieldType.CDblType) > DefaultConst.ZeroConst Then
                            .DateTimePickerissuedate.Value = ReadIntoDateTimePicker_UsingDateValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_ISS_DATE))
                            .DateTimePickerissuedate.Checked = True
                        End If

                        .TextBoxSubscriptiondate.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_SUB_DATE), FieldType.CDblType))
                        .TextBoxamount.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_CASH), FieldType.CDblType))
                        ' This assignment triggers DistributeCost, which may copy the amount into
                        ' subscription money and zero the cost fields before their stored values
                        ' arrive below.
                        .TextBoxtotamount.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_5B), FieldType.CDblType))
                        .TextBoxtransferamount.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_BUS_CONSID), FieldType.CDblType))
                        Folio_PrePershare = CDec(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_BUS_CONSID), FieldType.CDblType))
                        .TextBoxsubscription_monery.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_TOTAL_NET_PROF), FieldType.CDblType))
                        .TextBoxadmin_fees.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_LEGAL_FEES), FieldType.CDblType))
                        .TextBoxlegal_fees.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_BDFEES), FieldType.CDblType))
                        .TextBoxother_pre_op.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_PREOFPRE), FieldType.CDblType))
                        .TextBoxboardfees.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_COMMI), FieldType.CDblType))
                        .TextBoxotherconsultancy.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_CONSUL), FieldType.CDblType))
                        .TextBoxpre_op_expanse.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_OTHER), FieldType.CDblType))
                        .TextBoxotherbrockangefees.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_6F), FieldType.CDblType))
                        .TextBoxotherlegal_fees.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_6A), FieldType.CDblType))
                        .TextBoxbrockange.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_OTHER_EXP), FieldType.CDblType))
                        ' Written after all the parts, so the stored total cost replaces the sum
                        ' Caltotsharecost just built from them; the same holds for the
                        ' other-expenses total on the next line.
                        .TextBoxtotal.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_TOTAL_COST), FieldType.CDblType))
                        .TextBoxtotal_other_expenses.Text = CStr(GetDbValue(Folio_drr(0)(ShareFolio_MEM.FLD_NAME_TOTAL_NET_OPE), FieldType.CDblType))

                    End With
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The buy button always forces buy mode before applying it.
    ''' </summary>
    Private Sub cmdBuy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBuy.Click
        row_Mode = DefaultConst.BuyMode
        Folio_ApplyMode(row_Mode)

    End Sub
    ''' <summary>
    ''' Chooses the mode from both combos. A transaction-type index equal to NotAvailable means fund
    ''' raising. A transaction type past FirstItem gives buy when the events index equals
    ''' NotAvailable, sell when it is greater, and enquiry otherwise. Any other transaction type
    ''' gives enquiry. The result is always handed to Folio_ApplyMode.
    ''' </summary>
    Private Sub cmbEventsList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEventsList.SelectedIndexChanged
        If Me.cmbTransactionType.SelectedIndex = DefaultConst.NotAvailable Then
            row_Mode = DefaultConst.FundRaisingMode
        Else

            If Me.cmbTransactionType.SelectedIndex > DefaultConst.FirstItem Then


                If Me.cmbEventsList.SelectedIndex = DefaultConst.NotAvailable Then

                    row_Mode = DefaultConst.BuyMode
                Else


                    If Me.cmbEventsList.SelectedIndex > DefaultConst.NotAvailable Then


                        row_Mode = DefaultConst.SellMode


                    Else

                        row_Mode = DefaultConst.EnquiryMode

                    End If
                End If
            Else

                row_Mode = DefaultConst.EnquiryMode

            End If

        End If

        Folio_ApplyMode(row_Mode)

    End Sub
    ''' <summary>
    ''' Computes the holding and its value for the given mode value, which is used as the row key in
    ''' both tables. The MBP row whose Guid_ID matches supplies the base quantity and the price.
    ''' Every MBS row whose GROUP_ID matches then adds its shares if its Guid_ID equals BuyMode,
    ''' subtracts them if it equals SellMode, and is ignored otherwise. Example: base 100, a buy of
    ''' 50 and a sell of 30 give 120; at a price of 2.5 the value is 300.
    ''' </summary>
    Private Sub Folio_FundRaising(ByVal argIntrow_Mode As Integer)
        'Enquiry
        'buy mode
        'add mode
        'sell mode
        If Not Me.Folio_dsShareFolio_MBP Is Nothing Then
            If Not Me.Folio_dsShareFolio_MBP.Tables(TableNames.T_SHAREFOLIO_MBP) Is Nothing Then

                Dim Folio_drr As DataRow()

                Folio_drr = Me.Folio_dsShareFolio_MBP.Tables(TableNames.T_SHAREFOLIO_MBP).Select(ShareFolio_MBP.FLD_NAME_Guid_ID & "=" & CStr(argIntrow_Mode))
                If Folio_drr.Length > 0 Then
                    With Me


                        Folio_qty = CInt(GetDbValue(Folio_drr(0)(ShareFolio_MBP.FLD_NAME_ORD_QTY), FieldType.CIntType))
                        Folio_Cumulativeholding = Folio_qty
                        Folio_Preamount = CDbl(GetDbValue(Folio_drr(0)(ShareFolio_MBP.FLD_NAME_PRICE), FieldType.CDblType))

                        If Not Me.Folio_dsShareFolio_MBS Is Nothing Then
                            If Not Me.Folio_dsShareFolio_MBS.Tables(TableNames.T_SHAREFOLIO_MBS) Is Nothing Then

                                Dim Folio_drrss As DataRow()

                                Folio_drrss = Me.Folio_dsShareFolio_MBS.Tables(TableNames.T_SHAREFOLIO_MBS).Select(ShareFolio_MBS.FLD_NAME_GROUP_ID & "=" & CStr(argIntrow_Mode))

                                Dim Folio_Counter As Integer
                                Dim Folio_Holder As Integer

                                Dim Folio_drrt As DataRow

                                For Each Folio_drrt In Folio_drrss

                                    ' Reset per row so that a failed read cannot carry the
                                    ' previous row's values forward.
                                    Folio_Counter = DefaultConst.ZeroConst
                                    Folio_Holder = DefaultConst.ZeroConst

                                    Folio_Counter = CInt(GetDbValue(Folio_drrt(ShareFolio_MBS.FLD_NAME_Guid_ID), FieldType.CIntType))

                                    Folio_Holder = CInt(GetDbValue(Folio_drrt(ShareFolio_MBS.FLD_NAME_SHARES), FieldType.CIntType))
                                    If Folio_Counter = DefaultConst.BuyMode Then Folio_Cumulativeholding = Folio_Cumulativeholding + Folio_Holder

                                    If Folio_Counter = DefaultConst.SellMode Then Folio_Cumulativeholding = Folio_Cumulativeholding - Folio_Holder
                                Next
                            End If

                        End If

                    End With
                End If

                ' Runs even when no MBP row matched; in that case the holding and price kept from
                ' the previous call are shown again.
                ProFolio_Preamount = Folio_Cumulativeholding * Folio_Preamount
                Me.TextBoxPre_MPshareprice.Text = CStr(Folio_Preamount)
                Me.TextBoxCumulativeholding.Text = CStr(Folio_Cumulativeholding)
                Me.TextBoxPre_Totsharevalue.Text = CStr(ProFolio_Preamount)

            Else
                ' When the MBP table is Nothing, the three displays are set to zero. When the
                ' dataset itself is Nothing, both branches are skipped and the displays keep their
                ' old values.
                With Me


                    .TextBoxPre_MPshareprice.Text = CStr(DefaultConst.ZeroConst)
                    .TextBoxCumulativeholding.Text = CStr(DefaultConst.ZeroConst)
                    Me.TextBoxPre_Totsharevalue.Text = CStr(DefaultConst.ZeroConst)


                End With
            End If

        End If


    End Sub

    Private Sub TextBoxtotamount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxtotamount.TextChanged
        Me.DistributeCost()
    End Sub

    ''' <summary>
    ''' Runs on every edit of the total amount. Only an exact match with Folio_Preamount moves the
    ''' whole amount into subscription money and zeroes the four cost fields. Each of those writes
    ''' re-runs Caltotsharecost, so TextBoxtotal ends equal to the amount. For example, price 10 and
    ''' amount 10 give subscription 10, costs 0 and total 10. Any other amount leaves the fields
    ''' untouched.
    ''' </summary>
    Private Sub DistributeCost()
        If Val(Me.TextBoxtotamount.Text.Trim) = Folio_Preamount Then
            Me.TextBoxsubscription_monery.Text = (Me.TextBoxtotamount.Text).Trim
            Me.TextBoxlegal_fees.Text = CStr(DefaultConst.ZeroConst)
            Me.TextBoxboardfees.Text = CStr(DefaultConst.ZeroConst)
            Me.TextBoxpre_op_expanse.Text = CStr(DefaultConst.ZeroConst)
            Me.TextBoxbrockange.Text = CStr(DefaultConst.ZeroConst)
        End If
    End Sub
    Private Sub TextBoxtransferamount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxtransferamount.TextChanged
        Me.DistributeExpenses()
    End Sub

    ''' <summary>
    ''' When the total amount equals subscription money, the transfer amount goes into admin fees
    ''' and the four other expense fields are zeroed; otherwise nothing changes. Both amounts are
    ''' read through ReadTextBoxText and Val, so they are compared as numbers, not as text.
    ''' </summary>
    Private Sub DistributeExpenses()

        Dim Transaction_Money As Double = DefaultConst.ZeroConst

        Transaction_Money = Val(ReadTextBoxText(Me.TextBoxtotamount.Text))
        Dim Investor_Money As Double = DefaultConst.ZeroConst

        Investor_Money = Val(ReadTextBoxText(Me.TextBoxsubscription_monery.Text))
        If Transaction_Money = Investor_Money Then


            Me.TextBoxadmin_fees.Text = Me.TextBoxtransferamount.Text
            Me.TextBoxother_pre_op.Text = CStr(DefaultConst.ZeroConst)
            Me.TextBoxotherbrockangefees.Text = CStr(DefaultConst.ZeroConst)
            Me.TextBoxotherconsultancy.Text = CStr(DefaultConst.ZeroConst)
            Me.TextBoxotherlegal_fees.Text = CStr(DefaultConst.ZeroConst)
        End If
    End Sub

    ''' <summary>
    ''' Subscription money and the four cost fields each re-run Caltotsharecost, so TextBoxtotal
    ''' follows every keystroke.
    ''' </summary>
    Private Sub TextBoxsubscription_monery_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxsubscription_monery.TextChanged
        Me.Caltotsharecost()
    End Sub

    Private Sub TextBoxlegal_fees_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxlegal_fees.TextChanged
        Me.Caltotsharecost()
    End Sub

    Private Sub TextBoxboardfees_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxboardfees.TextChanged
        Me.Caltotsharecost()
    End Sub

    Private Sub TextBoxpre_op_expanse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxpre_op_expanse.TextChanged
        Me.Caltotsharecost()
    End Sub

    Private Sub TextBoxbrockange_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxbrockange.TextChanged
        Me.Caltotsharecost()
    End Sub

    ''' <summary>
    ''' Val takes only the leading number in each box, so "12abc" counts as 12 and "1,000" as 1. The
    ''' Double sum is converted to text by the assignment. For example, 100 + 5 + 2 + 0 + 3 shows
    ''' 110.
    ''' </summary>
    Private Sub Caltotsharecost()

        Me.TextBoxtotal.Text = Val(Me.TextBoxsubscription_monery.Text) + Val(Me.TextBoxlegal_fees.Text) + Val(Me.TextBoxboardfees.Text) + Val(Me.TextBoxpre_op_expanse.Text) + Val(Me.TextBoxbrockange.Text)
    End Sub

    ''' <summary>
    ''' Admin fees recompute the other-expenses total directly; the four handlers that follow call
    ''' the same sum.
    ''' </summary>
    Private Sub TextBoxadmin_fees_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxadmin_fees.TextChanged
        Me.Caltotalotherexpenses()
    End Sub

    Private Sub TextBoxother_pre_op_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Caltotalotherexpenses()
    End Sub

    Private Sub TextBoxotherbrockangefees_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Caltotalotherexpenses()
    End Sub

    Private Sub TextBoxotherconsultancy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Caltotalotherexpenses()
    End Sub

    Private Sub TextBoxotherlegal_fees_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Caltotalotherexpenses()
    End Sub

    ''' <summary>
    ''' Uses the same reading rules as Caltotsharecost, summed over admin, pre-op, brokerage,
    ''' consultancy and other legal fees.
    ''' </summary>
    Private Sub Caltotalotherexpenses()
        Me.TextBoxtotal_other_expenses.Text = Val(Me.TextBoxadmin_fees.Text) + Val(Me.TextBoxother_pre_op.Text) + Val(Me.TextBoxotherbrockangefees.Text) + Val(Me.TextBoxotherconsultancy.Text) + Val(Me.TextBoxotherlegal_fees.Text)

    End Sub

    ''' <summary>
    ''' An amount above the per-share price pulls focus back into the box without any message, so
    ''' the user cannot leave it until the amount is lowered.
    ''' </summary>
    Private Sub TextBoxtotamount_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxtotamount.Leave
        If Val(Me.TextBoxtotamount.Text.Trim) > Val(Me.TextBoxPre_MPshareprice.Text.Trim) Then
            Dim d = Me.TextBoxtotamount.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same ceiling check for subscription money. If it exactly equals the price, the four cost
    ''' fields are zeroed because nothing is left to spread across them.
    ''' </summary>
    Private Sub TextBoxsubscription_monery_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxsubscription_monery.Leave
        If Val(Me.TextBoxsubscription_monery.Text.Trim) > Val(Me.TextBoxPre_MPshareprice.Text.Trim) Then
            Dim d = Me.TextBoxsubscription_monery.Focus()
            Exit Sub
        End If
        If Val(Me.TextBoxsubscription_monery.Text.Trim) = Val(Me.TextBoxPre_MPshareprice.Text.Trim) Then
            Me.TextBoxlegal_fees.Text = CStr(DefaultConst.ZeroConst)
            Me.TextBoxboardfees.Text = CStr(DefaultConst.ZeroConst)
            Me.TextBoxpre_op_expanse.Text = CStr(DefaultConst.ZeroConst)
            Me.TextBoxbrockange.Text = CStr(DefaultConst.ZeroConst)
        End If
    End Sub

    ''' <summary>
    ''' The checks grow cumulatively along the fields: subscription alone, then plus legal fees,
    ''' then plus board fees. With price 100, subscription 60 and legal 40 reach the price exactly,
    ''' so board, pre-op and brokerage are zeroed. Legal 45 would exceed the price and hold focus in
    ''' this box.
    ''' </summary>
    Private Sub TextBoxlegal_fees_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxlegal_fees.Leave
        If Val(Me.TextBoxsubscription_monery.Text.Trim) + Val(Me.TextBoxlegal_fees.Text.Trim) > Val(Me.TextBoxPre_MPshareprice.Text.Trim) Then
            Dim d = Me.TextBoxlegal_fees.Focus()
            Exit Sub
        End If
        If Val(Me.TextBoxsubscription_monery.Text.Trim) + Val(Me.TextBoxlegal_fees.Text.Trim) = Val(Me.TextBoxPre_MPshareprice.Text.Trim) Then
            Me.TextBoxboardfees.Text = CStr(DefaultConst.ZeroConst)
            Me.TextBoxpre_op_expanse.Text = CStr(DefaultConst.ZeroConst)
            Me.TextBoxbrockange.Text = CStr(DefaultConst.ZeroConst)
        End If
    End Sub

    ''' <summary>
    ''' Third step of the same chain; an exact match zeroes only pre-op and brokerage, the fields
    ''' that come after it.
    ''' </summary>
    Private Sub TextBoxboardfees_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxboardfees.Leave
        If Val(Me.TextBoxboardfees.Text.Trim) + Val(Me.TextBoxsubscription_monery.Text.Trim) + Val(Me.TextBoxlegal_fees.Text.Trim) > Val(Me.TextBoxPre_MPshareprice.Text.Trim) Then
            Dim d = Me.TextBoxboardfees.Focus()
            Exit Sub
        End If
        If Val(Me.TextBoxboardfees.Text.Trim) + Val(Me.TextBoxsubscription_monery.Text.Trim) + Val(Me.TextBoxlegal_fees.Text.Trim) = Val(Me.TextBoxPre_MPshareprice.Text.Trim) Then
            Me.TextBoxpre_op_expanse.Text = CStr(DefaultConst.ZeroConst)
            Me.TextBoxbrockange.Text = CStr(DefaultConst.ZeroConst)
        End If
    End Sub


End Class
