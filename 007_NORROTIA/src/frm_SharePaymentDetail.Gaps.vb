' Members that the pieces of frm_SharePaymentDetail use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_SharePaymentDetail
    Friend Sub __fillAllotmentStatusGrid(ByVal arg1 As Object)
    End Sub
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property ABdefaultcaption As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Ahh_ResolutionDate As Object
    ''' <summary>
    ''' Holds the same column name as PAY_AllotmentId, S_ApproveCapital.ShareAllotmentId and the
    ''' filters in SavedPayments and AllotmentRow. Changing one of these texts without the others
    ''' makes the lookups by allotment disagree about the column.
    ''' </summary>
    Friend Const ALTERNATIVE_LIST_CateTypeId As String = "ShareAllotmentId"
    Friend bln_Update_Mode As Boolean
    Friend Sub CalculateTotalAmount()
    End Sub
    ''' <summary>
    ''' Gives False whatever argument it gets, so a caller that branches on it always takes the path
    ''' for a record not in update mode.
    ''' </summary>
    Friend Function CheckUpdateMode(ByVal arg1 As Object) As Boolean
        Return False
    End Function
    Friend Sub ChkdgvPaymentDetail_CellClick()
    End Sub
    Friend Sub ClearAllControls()
    End Sub
    Friend NotInheritable Class ClientStringScript
        Public Const gc_sc126 As String = ""
        Public Const gc_sc201 As String = ""
        Public Const gc_sc210 As String = ""
        Public Const gc_sc214 As String = ""
        Public Const gc_sc298 As String = ""
        Public Const gc_sc608 As String = ""
        Public Const gc_sc_AllotmentFilter As String = ""
        Public Const gc_sc_AuthCapitalFilter As String = ""
        Public Const gc_sc_ExistingShareCapital As String = ""
        Public Const gc_sc_IssuedCapitalFilter As String = ""
        Public Const gc_sc_NewShareCapital As String = ""
    End Class
    Friend NotInheritable Class clsConst
        ''' <summary>
        ''' Its text is its own name, so it cannot match any of the constants here that hold "".
        ''' </summary>
        Public Const blankNumber As String = "blankNumber"
        Public Const dbtf_Applicant_AllotmentStatus_Acquire_Asset_Trade_Debt As String = ""
        Public Const dbtf_Applicant_AllotmentStatus_Acquire_Asset_Trade_Debt_No As String = ""
        Public Const dbtf_Applicant_AllotmentStatus_AllotmentStatus As String = ""
        Public Const dbtf_Applicant_AllotmentStatus_AllotmentStatus_No As String = ""
        Public Const dbtf_Applicant_AllotmentStatus_Offer_Decline As String = ""
        Public Const dbtf_Applicant_AllotmentStatus_Offer_Decline_No As String = ""
        Public Const dbtf_Applicant_AllotmentStatus_Pay_Brokerage As String = ""
        Public Const dbtf_Applicant_AllotmentStatus_Pay_Brokerage_No As String = ""
        Public Const dbtf_Applicant_AllotmentStatus_Pay_Commission As String = ""
        Public Const dbtf_Applicant_AllotmentStatus_Pay_Commission_No As String = ""
        ''' <summary>
        ''' From here through dbts_ShareIncDecDetail_DecIncInd_Table, each constant's text equals
        ''' its own name. No two of these keys collide when they are used as table or column names.
        ''' </summary>
        Public Const dbtf_AuthCapital_NoOfShare As String = "dbtf_AuthCapital_NoOfShare"
        Public Const dbtf_AuthCapital_Price As String = "dbtf_AuthCapital_Price"
        Public Const dbtf_AuthCapital_ShareDesc_Sentence As String = "dbtf_AuthCapital_ShareDesc_Sentence"
        Public Const dbtf_DecIncInd_IncDecOrdPrefStockNo As String = "dbtf_DecIncInd_IncDecOrdPrefStockNo"
        Public Const dbtf_DecIncInd_NoOfShare As String = "dbtf_DecIncInd_NoOfShare"
        Public Const dbtf_IssuedCapitalMaster_CommonAmt As String = "dbtf_IssuedCapitalMaster_CommonAmt"
        Public Const dbtf_IssuedCapitalMaster_CommonPremium As String = "dbtf_IssuedCapitalMaster_CommonPremium"
        Public Const dbtf_IssuedCapitalMaster_CumPrefAmt As String = "dbtf_IssuedCapitalMaster_CumPrefAmt"
        Public Const dbtf_IssuedCapitalMaster_CumPrefPremium As String = "dbtf_IssuedCapitalMaster_CumPrefPremium"
        Public Const dbtf_IssuedCapitalMaster_NonCumPrefAmt As String = "dbtf_IssuedCapitalMaster_NonCumPrefAmt"
        Public Const dbtf_IssuedCapitalMaster_NonCumPrefPremium As String = "dbtf_IssuedCapitalMaster_NonCumPrefPremium"
        Public Const dbtf_IssuedCapitalMaster_OrdPrefAmt As String = "dbtf_IssuedCapitalMaster_OrdPrefAmt"
        Public Const dbtf_IssuedCapitalMaster_OrdPrefPremium As String = "dbtf_IssuedCapitalMaster_OrdPrefPremium"
        Public Const dbtf_IssuedCapitalMaster_RedeemPrefAmt As String = "dbtf_IssuedCapitalMaster_RedeemPrefAmt"
        Public Const dbtf_IssuedCapitalMaster_RedeemPrefPremium As String = "dbtf_IssuedCapitalMaster_RedeemPrefPremium"
        Public Const dbtf_IssuedCapitalMaster_TotalPrice As String = "dbtf_IssuedCapitalMaster_TotalPrice"
        Public Const dbtf_ShareAllotment_NoAllotted As String = "dbtf_ShareAllotment_NoAllotted"
        Public Const dbtf_ShareBorMeet_MBP1_FirstMeetingDate As String = "dbtf_ShareBorMeet_MBP1_FirstMeetingDate"
        Public Const dbtf_ShareBorMeet_MBP1_FirstMeetingDateNo As String = "dbtf_ShareBorMeet_MBP1_FirstMeetingDateNo"
        Public Const dbtf_ShareDesc As String = "dbtf_ShareDesc"
        Public Const dbts_AltS_PaidStatus_Table As String = "dbts_AltS_PaidStatus_Table"
        Public Const dbts_AuthCapital_Table As String = "dbts_AuthCapital_Table"
        Public Const dbts_IssuedCapitalMaster_Table As String = "dbts_IssuedCapitalMaster_Table"
        Public Const dbts_ShareAllotment_Table As String = "dbts_ShareAllotment_Table"
        Public Const dbts_ShareBorMeet_MBP1_Table As String = "dbts_ShareBorMeet_MBP1_Table"
        Public Const dbts_ShareIncDecDetail_DecIncInd_Table As String = "dbts_ShareIncDecDetail_DecIncInd_Table"
        Public Const dbvs_Date_yyyyMMdd As String = ""
        Public Const falseValue As String = ""
        Public Const goBlank As String = ""
        Public Const goDecrement As String = ""
        Public Const goDoubleZero As String = ""
        Public Const goIncrement As String = ""
        Public Const goSelection As String = ""
        Public Const goZero As String = ""
        Public Const trueValue As String = ""
    End Class
    Friend NotInheritable Class clsMbp1Shareholder
        ''' <summary>
        ''' No values are given, so the members number from 0 in declaration order (Add = 0 through
        ''' ReturnRecord = 6). Inserting or reordering a member shifts every later number that a
        ''' caller may compare or store.
        ''' </summary>
        Public Enum enmAction
            Add
            Update
            Delete
            Save
            Cancel
            Close
            ReturnRecord
        End Enum
    End Class
    Friend Sub Cmb_Load()
    End Sub
    ''' <summary>
    ''' Gives defaultValue for Nothing or DBNull, and otherwise the value itself with no conversion.
    ''' The default is "" unless the caller passes one; the amount readers pass 0 so that Val sees a
    ''' number. Example: DBNull with default 0 gives 0, while 12.5 comes back as 12.5.
    ''' </summary>
    Friend Function ConvertNull(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    ' The next-payment grid sits at the foot of the screen under a bar with the pay date and the
    ' payment's Save (btnOk); run once the designer's controls are made.
    Private Sub PlacePayment()
        ' The strip is docked to the form's bottom edge with a fixed height of 240. The bar takes
        ' the top 32 pixels of the strip, and the grid gets the rest.
        Dim strip As New Panel With {.Dock = DockStyle.Bottom, .Height = 240}
        Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        ' Adding rdoAltNP_PayDate and btnOk here moves them out of the container they were in,
        ' since a control has only one parent. The label's top margin of 8 lowers its text toward
        ' the line of the other two.
        bar.Controls.AddRange({New Label With {.Text = "Pay date", .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}, rdoAltNP_PayDate, btnOk})
        dgvNextPayment.Dock = DockStyle.Fill
        ' The grid is added before the bar because WinForms docks the child added last first. That
        ' way the bar claims its top band and the Fill grid takes only what is left; in the other
        ' order the grid would cover the whole strip under the bar.
        strip.Controls.Add(dgvNextPayment)
        strip.Controls.Add(bar)
        Controls.Add(strip)
        ' SendToBack moves the strip to the end of the form's z-order. It is then docked before
        ' the form's other docked controls, so it keeps the whole bottom edge instead of being
        ' squeezed by them.
        strip.SendToBack()
    End Sub
    ' The next-payment grid's columns and headings, set once: a row per allotment, ticked to pay.
    Friend Sub dgv_SetHeadding()
        ' Returning when the grid already has columns lets callers run this more than once without
        ' adding the same column objects again. It also means that a grid which already has any
        ' columns gets none of the headings below.
        If dgvNextPayment.Columns.Count > 0 Then Return
        ' No blank new-row line is shown, so the grid's Rows hold only the rows the code adds.
        dgvNextPayment.AllowUserToAddRows = False
        NextPayment_dgvcbCheck.HeaderText = "Pay"
        NextPayment_dgvtxtAllotmentLot.HeaderText = "Allottee"
        NextPayment_dgvtxtNum_Approved.HeaderText = "Amount paid"
        NextPayment_dgvtxtNum_Schedule.HeaderText = "Schedule"
        NextPayment_dgvtxtNum_Payable.HeaderText = "Amount payable"
        NextPayment_dgvtxtAmountShare1.HeaderText = "Share 1"
        NextPayment_dgvtxtAmountShare2.HeaderText = "Share 2"
        NextPayment_dgvtxtAmountShare3.HeaderText = "Share 3"
        NextPayment_dgvtxtSumAmountPayable.HeaderText = "Total payable"
        NextPayment_dgvtxtAmountPaid.HeaderText = "Paid"
        NextPayment_dgvtxtAmountReadyPay.HeaderText = "Due"
        NextPayment_dgvtxtAmountPay.HeaderText = "Amount to pay"
        ' AddRange fixes the display order: the check column first, then the allottee caption,
        ' then the amount columns in this sequence.
        dgvNextPayment.Columns.AddRange(NextPayment_dgvcbCheck, NextPayment_dgvtxtAllotmentLot, NextPayment_dgvtxtNum_Approved, NextPayment_dgvtxtNum_Schedule, NextPayment_dgvtxtNum_Payable, NextPayment_dgvtxtAmountShare1, NextPayment_dgvtxtAmountShare2, NextPayment_dgvtxtAmountShare3, NextPayment_dgvtxtSumAmountPayable, NextPayment_dgvtxtAmountPaid, NextPayment_dgvtxtAmountReadyPay, NextPayment_dgvtxtAmountPay)
    End Sub
    Friend dicTrustAmount As New Dictionary(Of Integer, Object)
    Friend Sub DisableLabel()
    End Sub
    Friend Sub DisableTextBox()
    End Sub
    Friend DrUpperBound As Object
    Friend gCheckFalse As Object = False
    Friend gCheckTrue As Object = True
    Friend Sub Get_Trust_Data(ByVal arg1 As Object)
    End Sub
    ' The payments saved against the allotment (AltS_NextPayment), summed.
    Friend Function GetAmountPaidByShareId(ByVal arg1 As Object) As Object
        ' Sums NextPayment_PayAmt over every saved row of the allotment. A null amount counts as
        ' 0, and no rows give 0. Example: saved amounts of 300, null and 200 give 500.
        Dim paid As Double = 0
        For Each r As DataRow In SavedPayments(arg1)
            paid += Val(ConvertNull(r("NextPayment_PayAmt"), 0))
        Next
        Return paid
    End Function
    ' The payments saved against an allotment (the saved next-payment rows read on load).
    Private Function SavedPayments(ByVal allotmentId As Object) As DataRow()
        ' When no payment data is loaded, an empty array comes back, so sums become 0 and
        ' GetNextPaymentId gives 0 instead of failing.
        If _dsNextPayment Is Nothing OrElse _dsNextPayment.Tables("AltS_NextPayment") Is Nothing Then Return New DataRow() {}
        ' The id is turned into a whole number before it joins the filter text, so the expression
        ' carries no quotes. Example: an id of "7" filters on ShareAllotmentId=7.
        Return _dsNextPayment.Tables("AltS_NextPayment").Select("ShareAllotmentId=" & CLng(Val(allotmentId)))
    End Function
    ' The allotment's saved payment, which saving the row again updates (0: none yet).
    Friend Function GetNextPaymentId(ByVal allotmentId As Object) As Long
        Dim rows As DataRow() = SavedPayments(allotmentId)
        ' Takes the Id of the last row that Select returned for the allotment, or 0 when no row
        ' matched.
        Return If(rows.Length > 0, CLng(rows(rows.Length - 1)("Id")), 0)
    End Function
    ' The allotment row of the allotment list (AuthCapLst) with the given allotment id, or Nothing.
    Private Function AllotmentRow(ByVal allotmentId As Object) As DataRow
        ' Uses the same guard and numeric filter as SavedPayments, but searches the allotment
        ' list. When several rows share the id, only the first is used.
        If oDataAlternative Is Nothing OrElse oDataAlternative.Tables(TABLE_LIST_OF_ALTERNATIVE) Is Nothing Then Return Nothing
        Dim rows As DataRow() = oDataAlternative.Tables(TABLE_LIST_OF_ALTERNATIVE).Select("ShareAllotmentId=" & CLng(Val(allotmentId)))
        Return If(rows.Length > 0, rows(0), Nothing)
    End Function
    Friend Function GetAmountPaybyEdocumentType(ByVal arg1 As Object, ByVal arg2 As Object) As Object
        Return Nothing
    End Function
    Friend Function GetAmountPaybyEdocumentTypeIntrest(ByVal arg1 As Object, ByVal arg2 As Object) As Object
        Return Nothing
    End Function
    Friend Function GetAmountPaybyShareId(ByVal arg1 As Object, ByVal arg2 As Object) As Object
        Return Nothing
    End Function
    Friend Function GetAmountPaybyShareId_Edocument(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function GetAmountPaybyShareId_Intrest(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    ' What is still payable on the allotment (arg2): its amount payable less the payments saved.
    Friend Function GetAmountRemainPayAmt(ByVal arg1 As Object, ByVal arg2 As Object) As Object
        ' Subtracts the two results late-bound. Example: a payable of 1000 with saved payments of
        ' 300 and 200 gives 500; with nothing saved it is the whole 1000. arg1 is only passed on,
        ' and GetSumTotalDueAmountByNextPaymentNoAndShareId does not read it.
        Return GetSumTotalDueAmountByNextPaymentNoAndShareId(arg1, arg2) - GetAmountPaidByShareId(arg2)
    End Function
    Friend Sub GetDelRecord()
    End Sub
    ' A grid row per allotment: its key is the allotment id.
    Friend Function GetKeyTextByCate(ByVal arg1 As Object) As Object
        ' The key is the id's text, so allotment 15 keys its row as "15".
        Return CStr(arg1)
    End Function
    ' The allotment's row caption: its holder's name (the applicants read on load).
    Friend Function GetLotsNameForAllotment_Item(ByVal arg1 As Object) As Object
        Dim allot As DataRow = AllotmentRow(arg1)
        ' Falls back to the id's text when the allotment, the applicant data or its
        ' ApplicantMaster table is missing, so each found row still gets a caption.
        If allot Is Nothing OrElse _dsApplicant Is Nothing OrElse _dsApplicant.Tables("ApplicantMaster") Is Nothing Then Return CStr(arg1)
        ' The holder is found through the allotment's ApplicantMasterId; a null id becomes 0.
        Dim holder As DataRow() = _dsApplicant.Tables("ApplicantMaster").Select("Id=" & CLng(Val(ConvertNull(allot("ApplicantMasterId"), 0))))
        ' A holder with a null FirstApplicantName gives an empty caption, while no matching holder
        ' gives the id text. Example: allotment 15 held by applicant 4 shows that applicant's
        ' name; if applicant 4 is absent, it shows "15".
        Return If(holder.Length > 0, CStr(ConvertNull(holder(0)("FirstApplicantName"), "")), CStr(arg1))
    End Function
    ' The allotment's (arg2) amount payable.
    Friend Function GetSumTotalDueAmountByNextPaymentNoAndShareId(ByVal arg1 As Object, ByVal arg2 As Object) As Object
        Dim allot As DataRow = AllotmentRow(arg2)
        ' An unknown allotment gives 0.0 and a null SAltd_Amt_Pable gives 0, so
        ' GetAmountRemainPayAmt always subtracts from a number. The column read is the one
        ' New_Fixed_TotalDueAmount names.
        Return If(allot Is Nothing, 0.0, Val(ConvertNull(allot("SAltd_Amt_Pable"), 0)))
    End Function
    ' Every BLL call passes GlobalSchemaName where the company id goes: the company worked on.
    Friend ReadOnly Property GlobalSchemaName As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    Friend WithEvents grdPayment_AdvanceTotal As New DataGridViewTextBoxColumn
    Friend WithEvents grdPayment_Amount As New DataGridViewTextBoxColumn
    Friend WithEvents grdPayment_DateDiff As New DataGridViewTextBoxColumn
    Friend WithEvents grdPayment_DayDif As New DataGridViewTextBoxColumn
    Friend WithEvents grdPayment_Pay As New DataGridViewTextBoxColumn
    Friend WithEvents grdPayment_Rate As New DataGridViewTextBoxColumn
    Friend WithEvents grdPayment_Receive As New DataGridViewTextBoxColumn
    Friend Sub Load_AllotmentDetail(ByVal arg1 As Object)
    End Sub
    Friend Sub Load_PaymentDetail(ByVal arg1 As Object)
    End Sub
    ' The company's allotments (the data layer's allotment list), their holders and the payments
    ' saved against them, listed in the next-payment grid.
    Friend Sub Load_TrustHolderData()
        ' _fillShareGrid runs first, and only then is oDataAlternative set to whatever
        ' _dsAllotment holds. AllotmentRow therefore searches the allotment data of this load
        ' rather than an earlier one.
        _fillShareGrid(0)
        oDataAlternative = _dsAllotment
        ' The applicant and next-payment data are generated before the grid is refilled, because
        ' the caption and paid-amount lookups read _dsApplicant and _dsNextPayment.
        __generateApplicantMas_Bll()
        __generateAltS_NextPayment_Bll()
        ' Clearing first keeps rows from an earlier load from staying beside the ones
        ' UpdateLoadNextPayment_Category lists.
        dgvNextPayment.Rows.Clear()
        UpdateLoadNextPayment_Category()
    End Sub
    Friend Sub Load_TrustHolderPaidRecieptData()
    End Sub
    Friend Sub Load_VoucherWholeData(ByVal arg1 As Object)
    End Sub
    Friend Function MsgText(ByVal id As Object) As String
        ' Hidden-value text lookup: plain stand-in, gives "" for every id.
        Return ""
    End Function
    ''' <summary>
    ''' Names the same column that GetSumTotalDueAmountByNextPaymentNoAndShareId reads for the
    ''' amount payable.
    ''' </summary>
    Friend Const New_Fixed_TotalDueAmount As String = "SAltd_Amt_Pable"
    ''' <summary>
    ''' A field rather than a constant, so code can replace this column name at run time.
    ''' </summary>
    Friend New_Pay_Total As Object = "SAltd_Amt_Paid"
    Friend WithEvents NextPayment_dgvcbCheck As New DataGridViewCheckBoxColumn
    Friend WithEvents NextPayment_dgvtxtAllotmentLot As New DataGridViewTextBoxColumn
    Friend WithEvents NextPayment_dgvtxtAmountPaid As New DataGridViewTextBoxColumn
    Friend WithEvents NextPayment_dgvtxtAmountPay As New DataGridViewTextBoxColumn
    Friend WithEvents NextPayment_dgvtxtAmountReadyPay As New DataGridViewTextBoxColumn
    Friend WithEvents NextPayment_dgvtxtAmountShare1 As New DataGridViewTextBoxColumn
    Friend WithEvents NextPayment_dgvtxtAmountShare2 As New DataGridViewTextBoxColumn
    Friend WithEvents NextPayment_dgvtxtAmountShare3 As New DataGridViewTextBoxColumn
    Friend WithEvents NextPayment_dgvtxtNum_Approved As New DataGridViewTextBoxColumn
    Friend WithEvents NextPayment_dgvtxtNum_Payable As New DataGridViewTextBoxColumn
    Friend WithEvents NextPayment_dgvtxtNum_Schedule As New DataGridViewTextBoxColumn
    Friend WithEvents NextPayment_dgvtxtSumAmountPayable As New DataGridViewTextBoxColumn
    Friend Sub OptTransactionMode()
    End Sub
    ''' <summary>
    ''' Holds the same column name the allotment filters use. Being a field, it can be reassigned,
    ''' unlike the constant PAY_AuthcapialMasterId below.
    ''' </summary>
    Friend PAY_AllotmentId As Object = "ShareAllotmentId"
    Friend Const PAY_AuthcapialMasterId As String = "AuthcapialMasterId"
    Friend Function PayModeVSaccVoucherId(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Const PCategoryPaid As String = ""
    Friend Const PCategoryPayable As String = ""
    Friend Sub ResetAmountLabels()
    End Sub
    Friend NotInheritable Class S_ApproveCapital
        Public Const ShareAllotmentId As String = "ShareAllotmentId"
    End Class
    ' Fills the payment BLL InsertPayment saves from the ticked rows of the next-payment grid
    ' (UpdateEventSaveAS_NextPayment copies them into oAltS_NextPayment_BLL).
    Friend Sub setAdvanceData()
        ' The assignment must come before UpdateEventSaveAS_NextPayment, which copies the ticked
        ' rows into oAltS_NextPayment_BLL. The copy then lands in the object sm_BLD_Advance holds
        ' rather than in the one held before.
        oAltS_NextPayment_BLL = sm_BLD_Advance
        UpdateEventSaveAS_NextPayment()
    End Sub
    Friend Sub SetDatasetAdvance()
    End Sub
    Friend Sub SetFormattedControl(ByVal arg1 As Object)
    End Sub
    Friend Sub SetFormEnableDisable()
    End Sub
    Friend Sub SetGridColumnState()
    End Sub
    Friend Sub SetPayGridView()
    End Sub
    Friend Sub SetVariableTabMas()
    End Sub
    Friend sharealotobject As Dictionary(Of Integer, Integer)
    Friend Sub ShowTabPage(ByVal arg1 As Object)
    End Sub
    ' The payment is saved for the company worked on.
    Friend ReadOnly Property sm_CoopId As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    ''' <summary>
    ''' The table of oDataAlternative that AllotmentRow searches by ShareAllotmentId.
    ''' </summary>
    Friend Const TABLE_LIST_OF_ALTERNATIVE As String = "SharecaptlList_ShareAllotment"
    Friend Const TBLRCPT3 As String = ""
    Friend TBLRCPT3_amount As Object
    Friend Const TBLRCPT3_category As String = ""
    Friend Const TBLRCPT3_prtflo As String = ""
    Friend NotInheritable Class ucrShareCapitalFormat
        ''' <summary>
        ''' Shared, so one value serves every instance of every form that reads it.
        ''' </summary>
        Public Shared ShareClass As Object
    End Class
End Class
