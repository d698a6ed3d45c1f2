Imports WebControlCS

Partial Public Class frm_SharePaymentDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Business-layer objects for each data source. Each is created just before its one GetDataList
    ''' call and set back to Nothing right after, so between fetches these fields hold Nothing.
    ''' </summary>
    Private ObjAuthCapital_Bll As W23ACBLL.AuthCapital_BLL
    Private ObjShareIncDecDetail_Bll As W23ACBLL.ShareIncDecDetail_BLL
    Private ObjApplicantMas_Bll As W23ACBLL.ApplicantMas_BLL
    Private ObjShareAllotment_Bll As W23ACBLL.ShareAllotment_MBP1_BLL
    Private ObjIssuedCapitalMaster_Bll As W23ACBLL.IssuedCapitalMaster_BLL
    Private ObjAltS_PaidStatus_Bll As W23ACBLL.AltS_PaidStatus_BLL
    Private ObjAltS_NextPayment_Bll As W23ACBLL.AltS_NextPayment_BLL
    Private ObjBoardMeeting As W23ACBLL.ShareBoardMeeting_MBP1_BLL
    ''' <summary>
    ''' Error holder passed to every fetch. It is made fresh with getNewObject before each call and
    ''' cleared once the call returns, except in _fillShareGrid, which leaves it set until the next
    ''' fetch replaces it.
    ''' </summary>
    Private sdrCapitalFormat As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Share count from the first matching authorised-capital row. _currAuthShare starts from this
    ''' value and is then moved up or down by the increase/decrease rows in __fillInAuthShare.
    ''' </summary>
    Private _actvAuthShare As Integer
    Private _currAuthShare As Integer

    ''' <summary>
    ''' Set by __fillInAuthShare as _currAuthShare * _sharePrice. For example, 1000 authorised
    ''' shares, an increase of 500 and a decrease of 200 give 1300 shares; at a price of 10 that is
    ''' a balance of 13000.
    ''' </summary>
    Private _sharePrice As Double
    Private _totBalancePrice As Double
    ''' <summary>
    ''' Sum of the allotted counts over the allotment rows that match one capital number. It is
    ''' written by __fillInTotalAllotted.
    ''' </summary>
    Private _totAllotted As Integer

    ''' <summary>
    ''' Status number passed to __fillAllotmentStatusGrid. Both __calValue and __initAllotmentStatus
    ''' set it to the Offer_Decline_No value before filling the grid.
    ''' </summary>
    Private _AllotmentStatus_ID As Integer '30.3.2011
    ''' <summary>
    ''' Maps each allotment-status key to its number. __calValue rebuilds it with one entry, and
    ''' __initAllotmentStatus rebuilds it with five entries in a fixed order.
    ''' </summary>
    Private _htAllotmentStatus As Dictionary(Of Integer, Integer) '30.3.2011

    ''' <summary>
    ''' Chooses between the new-issue and the existing-issue layout when __calValue runs.
    ''' </summary>
    Private _isNewShareCapital As Boolean

    ''' <summary>
    ''' Per share class, holds the plain amount column (not the premium column) of the last matching
    ''' issued-capital row. It is rebuilt by __fillInOrdPrefIncByShareCapital.
    ''' </summary>
    Private _htSharePremium As Dictionary(Of Integer, Double)
    ''' <summary>
    ''' Per share class, holds amount plus premium of the last matching issued-capital row.
    ''' __calValue reads it and then clears it, so each set of values is shown once. Until
    ''' __fillInOrdPrefIncByShareCapital has built it, the ContainsKey call in __calValue fails and
    ''' the empty Catch leaves the total box blank.
    ''' </summary>
    Private _htShareDividendAmt As Dictionary(Of Integer, Double)

#Region "Database Connections + others - 30.3.2011"
    ''' <summary>
    ''' Cached result sets, each replaced as a whole by its __generate method. The readers check for
    ''' Nothing and for the named table before use, so a source that was never loaded gives zero,
    ''' blank or False results instead of values.
    ''' </summary>
    Private _dsAuthCapital As DataSet
    Private _dsIncDec As DataSet
    Private _dsApplicant As DataSet
    Private _dsAllotment As DataSet
    Private _dsCapitalMaster As DataSet
    Private _dsPaidStatus As DataSet
    Private _dsNextPayment As DataSet
    Private _dsMeeting As DataSet
#End Region

    '12.5.2011
    Private Sub __calValue() Handles btnCalculate.Click
        ' Sets up the issue-type controls and then builds the total text from the cached
        ' amount-plus-premium values. Everything runs inside a Try with an empty Catch, so any
        ' failure stops the work silently at that point.
        Try
            ' Cleared first because each later step appends to this text rather than replacing it.
            Me.txtTotalCalPrice.Text = ""

            ' A new issue fixes the radio choice, locks the issue-detail panel and enables the
            ' allotment-status button. An existing issue does the reverse.
            If Me._isNewShareCapital Then
                Me.rdoNewIssue.Checked = clsConst.trueValue
                Me.rdoExistingIssue.Checked = clsConst.falseValue
                Me.pnlIssueDetail.Enabled = clsConst.falseValue
                Me.lblIssueType.Text = ClientStringScript.gc_sc_NewShareCapital
                Me.btnAllotmentStatus.Enabled = clsConst.trueValue

                ' The dictionary is created if missing and cleared before the Add. Without the
                ' Clear, a second click would add a duplicate key and throw.
                If Me._htAllotmentStatus Is Nothing Then
                    Me._htAllotmentStatus = New Dictionary(Of Integer, Integer)
                End If
                Me._htAllotmentStatus.Clear()
                Me._htAllotmentStatus.Add(clsConst.dbtf_Applicant_AllotmentStatus_Offer_Decline, clsConst.dbtf_Applicant_AllotmentStatus_Offer_Decline_No)

                ' After the single Add the count is 1, so this branch always runs here. It fills
                ' the grid for the Offer_Decline_No status.
                If Not Me._htAllotmentStatus Is Nothing Then
                    If Me._htAllotmentStatus.Count > clsConst.blankNumber Then
                        Me._AllotmentStatus_ID = clsConst.dbtf_Applicant_AllotmentStatus_Offer_Decline_No
                        __fillAllotmentStatusGrid(Me._AllotmentStatus_ID)
                    End If
                End If
            Else
                Me.rdoNewIssue.Checked = clsConst.falseValue
                Me.rdoExistingIssue.Checked = clsConst.trueValue
                Me.pnlIssueDetail.Enabled = clsConst.trueValue
                Me.lblIssueType.Text = ClientStringScript.gc_sc_ExistingShareCapital
                Me.btnAllotmentStatus.Enabled = clsConst.falseValue
            End If

            ' Each class is appended only when its value is above blankNumber, in the fixed order
            ' common, ordinary preference, cumulative, non-cumulative, redeemable. Every piece
            ' starts with "+ ", so an ordinary-preference total of 1500 alone yields "+ Ordinary
            ' Share: 1500".
            If Me._htShareDividendAmt.ContainsKey(ucrShareCapitalFormat.ShareClass.Common_Stock) Then
                If Val(Me._htShareDividendAmt.Item(ucrShareCapitalFormat.ShareClass.Common_Stock)) > clsConst.blankNumber Then
                    Me.txtTotalCalPrice.Text = Me.txtTotalCalPrice.Text & "+ Common Share: " & Me._htShareDividendAmt.Item(ucrShareCapitalFormat.ShareClass.Common_Stock).ToString
                End If
            End If

            If Me._htShareDividendAmt.ContainsKey(ucrShareCapitalFormat.ShareClass.Ord_Pref_Stock) Then
                If Val(Me._htShareDividendAmt.Item(ucrShareCapitalFormat.ShareClass.Ord_Pref_Stock)) > clsConst.blankNumber Then
                    Me.txtTotalCalPrice.Text = Me.txtTotalCalPrice.Text & "+ Ordinary Share: " & Me._htShareDividendAmt.Item(ucrShareCapitalFormat.ShareClass.Ord_Pref_Stock).ToString
                End If
            End If

            If Me._htShareDividendAmt.ContainsKey(ucrShareCapitalFormat.ShareClass.Cum_Pref_Stock) Then
                If Val(Me._htShareDividendAmt.Item(ucrShareCapitalFormat.ShareClass.Cum_Pref_Stock)) > clsConst.blankNumber Then
                    Me.txtTotalCalPrice.Text = Me.txtTotalCalPrice.Text & "+ Preference Share: " & Me._htShareDividendAmt.Item(ucrShareCapitalFormat.ShareClass.Cum_Pref_Stock).ToString
                End If
            End If

            If Me._htShareDividendAmt.ContainsKey(ucrShareCapitalFormat.ShareClass.Non_Cum_Pref_Stock) Then
                If Val(Me._htShareDividendAmt.Item(ucrShareCapitalFormat.ShareClass.Non_Cum_Pref_Stock)) > clsConst.blankNumber Then
                    Me.txtTotalCalPrice.Text = Me.txtTotalCalPrice.Text & "+ Preference Share: " & Me._htShareDividendAmt.Item(ucrShareCapitalFormat.ShareClass.Non_Cum_Pref_Stock).ToString
                End If
            End If

            If Me._htShareDividendAmt.ContainsKey(ucrShareCapitalFormat.ShareClass.Redeem_Pref_Stock) Then
                If Val(Me._htShareDividendAmt.Item(ucrShareCapitalFormat.ShareClass.Redeem_Pref_Stock)) > clsConst.blankNumber Then
                    Me.txtTotalCalPrice.Text = Me.txtTotalCalPrice.Text & "+ Preference Share: " & Me._htShareDividendAmt.Item(ucrShareCapitalFormat.ShareClass.Redeem_Pref_Stock).ToString
                End If
            End If

            ' Emptied after display, so a second click shows no amounts until
            ' __fillInOrdPrefIncByShareCapital runs again.
            Me._htShareDividendAmt.Clear()
        Catch ex As Exception
        End Try
    End Sub

#Region "Generate Source"
    ''' <summary>
    ''' Reloads every authorised-capital row for GlobalSchemaName. __FillAuthCapitalNo,
    ''' __fillInOrdPrefIncByShareCapital, __fillInAuthShare and __fillInSharePrice all read the
    ''' result, so it must run before them to give real values. There is no Try here: if GetDataList
    ''' throws, the field keeps the empty DataSet and the business object stays assigned.
    ''' </summary>
    Private Sub __generateAuthCapital() Handles _btnSave.Click
        Me.sdrCapitalFormat = BrasatiaException.BrasatiaException.getNewObject
        If Not Me._dsAuthCapital Is Nothing Then
            Me._dsAuthCapital = Nothing
        End If
        ' This empty DataSet is overwritten straight away by whatever GetDataList returns.
        Me._dsAuthCapital = New DataSet
        Me.ObjAuthCapital_Bll = New W23ACBLL.AuthCapital_BLL
        Me._dsAuthCapital = Me.ObjAuthCapital_Bll.GetDataList(GlobalSchemaName, Me.sdrCapitalFormat)

        ' close and clean object
        If Not Me.ObjAuthCapital_Bll Is Nothing Then
            ' The business object and error holder are dropped after each fetch, so the next fetch
            ' always builds new ones.
            Me.ObjAuthCapital_Bll = Nothing
        End If
        If Not Me.sdrCapitalFormat Is Nothing Then
            Me.sdrCapitalFormat = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads the share increase/decrease rows that __fillInAuthShare applies to the authorised
    ''' share count. It follows the same create, fetch, release pattern as __generateAuthCapital.
    ''' </summary>
    Private Sub __generateIncDecDetail() Handles chkFullyPaid.CheckedChanged
        Me.sdrCapitalFormat = BrasatiaException.BrasatiaException.getNewObject
        If Not Me._dsIncDec Is Nothing Then
            Me._dsIncDec = Nothing
        End If
        Me._dsIncDec = New DataSet
        Me.ObjShareIncDecDetail_Bll = New W23ACBLL.ShareIncDecDetail_BLL
        Me._dsIncDec = Me.ObjShareIncDecDetail_Bll.GetDataList(GlobalSchemaName, Me.sdrCapitalFormat)

        If Not Me.ObjShareIncDecDetail_Bll Is Nothing Then
            Me.ObjShareIncDecDetail_Bll = Nothing
        End If
        If Not Me.sdrCapitalFormat Is Nothing Then
            Me.sdrCapitalFormat = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads the applicant master list into _dsApplicant, using the same create, fetch, release
    ''' pattern.
    ''' </summary>
    Private Sub __generateApplicantMas_Bll() Handles chkPartlyPaid.CheckedChanged
        Me.sdrCapitalFormat = BrasatiaException.BrasatiaException.getNewObject
        If Not Me._dsApplicant Is Nothing Then
            Me._dsApplicant = Nothing
        End If
        Me._dsApplicant = New DataSet
        Me.ObjApplicantMas_Bll = New W23ACBLL.ApplicantMas_BLL
        Me._dsApplicant = Me.ObjApplicantMas_Bll.GetDatalist(GlobalSchemaName, Me.sdrCapitalFormat)

        If Not Me.ObjApplicantMas_Bll Is Nothing Then
            Me.ObjApplicantMas_Bll = Nothing
        End If
        If Not Me.sdrCapitalFormat Is Nothing Then
            Me.sdrCapitalFormat = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads the full allotment list that __fillInTotalAllotted sums. _fillShareGrid also writes
    ''' _dsAllotment, so whichever of the two ran last decides which rows get summed.
    ''' </summary>
    Private Sub __generateShareAllotment_Bll() Handles chkNotPaid.CheckedChanged
        Me.sdrCapitalFormat = BrasatiaException.BrasatiaException.getNewObject
        If Not Me._dsAllotment Is Nothing Then
            Me._dsAllotment = Nothing
        End If
        Me._dsAllotment = New DataSet
        Me.ObjShareAllotment_Bll = New W23ACBLL.ShareAllotment_MBP1_BLL
        Me._dsAllotment = Me.ObjShareAllotment_Bll.GetDataList(GlobalSchemaName, Me.sdrCapitalFormat)

        If Not Me.ObjShareAllotment_Bll Is Nothing Then
            Me.ObjShareAllotment_Bll = Nothing
        End If
        If Not Me.sdrCapitalFormat Is Nothing Then
            Me.sdrCapitalFormat = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads the issued-capital master rows. __fillInOrdPrefIncByShareCapital and
    ''' __fillInSharePremium read them.
    ''' </summary>
    Private Sub __generateIssuedCapitalMaster_Bll() Handles chkCashPayment.CheckedChanged
        Me.sdrCapitalFormat = BrasatiaException.BrasatiaException.getNewObject
        If Not Me._dsCapitalMaster Is Nothing Then
            Me._dsCapitalMaster = Nothing
        End If
        Me._dsCapitalMaster = New DataSet
        Me.ObjIssuedCapitalMaster_Bll = New W23ACBLL.IssuedCapitalMaster_BLL
        Me._dsCapitalMaster = Me.ObjIssuedCapitalMaster_Bll.GetDatalist(GlobalSchemaName, Me.sdrCapitalFormat)

        If Not Me.ObjIssuedCapitalMaster_Bll Is Nothing Then
            Me.ObjIssuedCapitalMaster_Bll = Nothing
        End If
        If Not Me.sdrCapitalFormat Is Nothing Then
            Me.sdrCapitalFormat = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads the paid-status rows that __isPaidStatusExist searches.
    ''' </summary>
    Private Sub __generateAltS_PaidStatus_Bll() Handles chkChequePayment.CheckedChanged
        Me.sdrCapitalFormat = BrasatiaException.BrasatiaException.getNewObject
        If Not Me._dsPaidStatus Is Nothing Then
            Me._dsPaidStatus = Nothing
        End If
        Me._dsPaidStatus = New DataSet
        Me.ObjAltS_PaidStatus_Bll = New W23ACBLL.AltS_PaidStatus_BLL
        Me._dsPaidStatus = Me.ObjAltS_PaidStatus_Bll.GetDataList(GlobalSchemaName, Me.sdrCapitalFormat)

        If Not Me.ObjAltS_PaidStatus_Bll Is Nothing Then
            Me.ObjAltS_PaidStatus_Bll = Nothing
        End If
        If Not Me.sdrCapitalFormat Is Nothing Then
            Me.sdrCapitalFormat = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads the next-payment rows into _dsNextPayment.
    ''' </summary>
    Private Sub __generateAltS_NextPayment_Bll() Handles dtpPaymentDueDate.ValueChanged
        Me.sdrCapitalFormat = BrasatiaException.BrasatiaException.getNewObject
        If Not Me._dsNextPayment Is Nothing Then
            Me._dsNextPayment = Nothing
        End If
        Me._dsNextPayment = New DataSet
        Me.ObjAltS_NextPayment_Bll = New W23ACBLL.AltS_NextPayment_BLL
        Me._dsNextPayment = Me.ObjAltS_NextPayment_Bll.GetDataList(GlobalSchemaName, Me.sdrCapitalFormat)

        If Not Me.ObjAltS_NextPayment_Bll Is Nothing Then
            Me.ObjAltS_NextPayment_Bll = Nothing
        End If
        If Not Me.sdrCapitalFormat Is Nothing Then
            Me.sdrCapitalFormat = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads the board-meeting rows that __fillInMeetingDate reads.
    ''' </summary>
    Private Sub __generateShareBoardMeeting_MBP1_BLL() Handles dtpPaymentDate.ValueChanged
        Me.sdrCapitalFormat = BrasatiaException.BrasatiaException.getNewObject
        If Not Me._dsMeeting Is Nothing Then
            Me._dsMeeting = Nothing
        End If
        Me._dsMeeting = New DataSet
        Me.ObjBoardMeeting = New W23ACBLL.ShareBoardMeeting_MBP1_BLL
        Me._dsMeeting = Me.ObjBoardMeeting.GetDataList(GlobalSchemaName, Me.sdrCapitalFormat)

        If Not Me.ObjBoardMeeting Is Nothing Then
            Me.ObjBoardMeeting = Nothing
        End If

        If Not Me.sdrCapitalFormat Is Nothing Then
            Me.sdrCapitalFormat = Nothing
        End If
    End Sub
#End Region

#Region "Common Stock"
    ''' <summary>
    ''' Rebuilds the capital selector. Items holds the display text and ItemData holds the value at
    ''' the same index, so the two lists must always be added to together.
    ''' </summary>
    Private Sub __FillAuthCapitalNo() Handles dtpReceiptDate.ValueChanged
        Dim drData As DataRow
        Try
            Me.cmbAuthCapitalNo.Items.Clear()
            Me.cmbAuthCapitalNo.ItemData.Clear()

            ' Index 0 is the prompt entry, paired with goSelection. Setting SelectedIndex to
            ' blankNumber at the end selects it, and with no dataset loaded it is the only entry.
            Me.cmbAuthCapitalNo.Items.Add(ClientStringScript.gc_sc201)
            Me.cmbAuthCapitalNo.ItemData.Add(clsConst.goSelection)

            If Not Me._dsAuthCapital Is Nothing Then
                If Not Me._dsAuthCapital.Tables(clsConst.dbts_AuthCapital_Table) Is Nothing Then
                    For Each drData In Me._dsAuthCapital.Tables(clsConst.dbts_AuthCapital_Table).Rows
                        ' The display text passes through NullToString, while ItemData receives
                        ' the raw ShareDesc value as stored.
                        Me.cmbAuthCapitalNo.Items.Add(NullToString(drData.Item(clsConst.dbtf_AuthCapital_ShareDesc_Sentence)))
                        Me.cmbAuthCapitalNo.ItemData.Add(drData.Item(clsConst.dbtf_ShareDesc))
                    Next
                End If
            End If
            Me.cmbAuthCapitalNo.SelectedIndex = clsConst.blankNumber
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Ordinary Preference Share"
    ''' <summary>
    ''' Totals the allotted share count for one capital number. A null count adds goZero, so rows
    ''' holding 100, null and 250 give 350. A missing or empty table sets _totAllotted to
    ''' blankNumber.
    ''' </summary>
    Private Sub __fillInTotalAllotted(ByVal intNo As Integer)
        Dim intAllotted As Integer
        Dim drRows() As DataRow
        Dim drAllotted As DataRow
        Try
            intAllotted = clsConst.blankNumber
            If Not Me._dsAllotment Is Nothing Then
                If Not Me._dsAllotment.Tables(clsConst.dbts_ShareAllotment_Table) Is Nothing Then
                    If Me._dsAllotment.Tables(clsConst.dbts_ShareAllotment_Table).Rows.Count > clsConst.blankNumber Then
                        ' The filter prefix joined with the number forms a DataTable.Select
                        ' expression, so intNo becomes part of the filter text.
                        drRows = Me._dsAllotment.Tables(clsConst.dbts_ShareAllotment_Table).Select(ClientStringScript.gc_sc_AllotmentFilter & CStr(intNo))
                        For Each drAllotted In drRows
                            intAllotted = CInt(intAllotted + IsNullValue(drAllotted.Item(clsConst.dbtf_ShareAllotment_NoAllotted), clsConst.goZero))
                        Next
                    End If
                End If
            End If

            ' Assigned only after the loop completes, so a failure partway through leaves the
            ' previous total in place.
            Me._totAllotted = intAllotted
        Catch ex As Exception
        End Try
    End Sub
    '20.6.2011
    Private Function __fillInOrdPrefIncByShareCapital(ByVal intNo As Integer) As Boolean
        ' Compares the price of the last matching authorised row with the TotalPrice of the last
        ' matching issued row, returning True when they are equal. Both default to blankNumber, so
        ' a number with no match in either source returns True. An exception returns the Boolean
        ' default of False.
        Try
            Dim dblIssuedPrice As Double
            Dim dblAuthPrice As Double = clsConst.blankNumber
            dblIssuedPrice = clsConst.blankNumber
            Dim blnSame As Boolean = clsConst.falseValue

            If Not Me._dsAuthCapital Is Nothing Then
                If Not Me._dsAuthCapital.Tables(clsConst.dbts_AuthCapital_Table) Is Nothing Then
                    If Me._dsAuthCapital.Tables(clsConst.dbts_AuthCapital_Table).Rows.Count > clsConst.blankNumber Then
                        Dim drAuth() As DataRow = Me._dsAuthCapital.Tables(clsConst.dbts_AuthCapital_Table).Select(ClientStringScript.gc_sc214 & CStr(intNo))
                        If drAuth.Length > clsConst.blankNumber Then
                            ' When several rows match, the last one wins.
                            dblAuthPrice = CDbl(IsNullValue(drAuth(drAuth.Length - 1).Item(clsConst.dbtf_AuthCapital_Price), clsConst.goDoubleZero))
                        End If
                    End If
                End If
            End If

            If Not Me._dsCapitalMaster Is Nothing Then
                If Not Me._dsCapitalMaster.Tables(clsConst.dbts_IssuedCapitalMaster_Table) Is Nothing Then
                    If Me._dsCapitalMaster.Tables(clsConst.dbts_IssuedCapitalMaster_Table).Rows.Count > clsConst.blankNumber Then
                        Dim xrows() As DataRow = Me._dsCapitalMaster.Tables(clsConst.dbts_IssuedCapitalMaster_Table).Select(ClientStringScript.gc_sc210 & CStr(intNo))
                        If xrows.Length > clsConst.blankNumber Then
                            ' The dictionaries are replaced only when an issued row matches. With
                            ' no match they keep the previous call's contents. New instances on
                            ' each match keep the Add calls below from hitting duplicate keys.
                            Me._htSharePremium = New Dictionary(Of Integer, Double)
                            Me._htShareDividendAmt = New Dictionary(Of Integer, Double)

                            dblIssuedPrice = CDbl(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_TotalPrice), clsConst.goDoubleZero))

                            ' Holds the plain amount columns only. The premiums are added in the
                            ' dictionary below.
                            Me._htSharePremium.Add(ucrShareCapitalFormat.ShareClass.Common_Stock, Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_CommonAmt), clsConst.goDoubleZero)))
                            Me._htSharePremium.Add(ucrShareCapitalFormat.ShareClass.Ord_Pref_Stock, Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_OrdPrefAmt), clsConst.goDoubleZero)))
                            Me._htSharePremium.Add(ucrShareCapitalFormat.ShareClass.Cum_Pref_Stock, Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_CumPrefAmt), clsConst.goDoubleZero)))
                            Me._htSharePremium.Add(ucrShareCapitalFormat.ShareClass.Non_Cum_Pref_Stock, Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_NonCumPrefAmt), clsConst.goDoubleZero)))
                            Me._htSharePremium.Add(ucrShareCapitalFormat.ShareClass.Redeem_Pref_Stock, Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_RedeemPrefAmt), clsConst.goDoubleZero)))

                            ' Val turns each value into a Double before adding. For example,
                            ' CommonAmt 1000 plus CommonPremium 250 stores 1250 under
                            ' Common_Stock.
                            Me._htShareDividendAmt.Add(ucrShareCapitalFormat.ShareClass.Common_Stock, Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_CommonAmt), clsConst.goDoubleZero)) + Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_CommonPremium), clsConst.goDoubleZero)))
                            Me._htShareDividendAmt.Add(ucrShareCapitalFormat.ShareClass.Ord_Pref_Stock, Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_OrdPrefAmt), clsConst.goDoubleZero)) + Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_OrdPrefPremium), clsConst.goDoubleZero)))
                            Me._htShareDividendAmt.Add(ucrShareCapitalFormat.ShareClass.Cum_Pref_Stock, Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_CumPrefAmt), clsConst.goDoubleZero)) + Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_CumPrefPremium), clsConst.goDoubleZero)))
                            Me._htShareDividendAmt.Add(ucrShareCapitalFormat.ShareClass.Non_Cum_Pref_Stock, Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_NonCumPrefAmt), clsConst.goDoubleZero)) + Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_NonCumPrefPremium), clsConst.goDoubleZero)))
                            Me._htShareDividendAmt.Add(ucrShareCapitalFormat.ShareClass.Redeem_Pref_Stock, Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_RedeemPrefAmt), clsConst.goDoubleZero)) + Val(IsNullValue(xrows(xrows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_RedeemPrefPremium), clsConst.goDoubleZero)))
                        End If
                    End If
                End If
            End If

            ' An exact Double comparison: 10 and 10.0 are the same, but 10 and 10.5 are not.
            If dblAuthPrice = dblIssuedPrice Then
                blnSame = clsConst.trueValue
            Else
                blnSame = clsConst.falseValue
            End If

            __fillInOrdPrefIncByShareCapital = blnSame
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Shows the first-meeting date from the last matching board-meeting row. The text box gets the
    ''' stored text, and the picker is set from the separate numeric date field. With no matching
    ''' row, both controls keep their current values.
    ''' </summary>
    Private Sub __fillInMeetingDate(ByVal intNo As Integer)
        Dim drRows() As DataRow
        Dim decDate As Decimal
        Try
            If Not Me._dsMeeting Is Nothing Then
                If Not Me._dsMeeting.Tables(clsConst.dbts_ShareBorMeet_MBP1_Table) Is Nothing Then
                    If Me._dsMeeting.Tables(clsConst.dbts_ShareBorMeet_MBP1_Table).Rows.Count > clsConst.blankNumber Then
                        drRows = Me._dsMeeting.Tables(clsConst.dbts_ShareBorMeet_MBP1_Table).Select(ClientStringScript.gc_sc608 & CStr(intNo))
                        If drRows.Length > clsConst.blankNumber Then
                            Me.txtOtherAllotedDate.Text = CStr(IsNullValue(drRows(drRows.Length - 1).Item(clsConst.dbtf_ShareBorMeet_MBP1_FirstMeetingDate), clsConst.goBlank))
                            decDate = CDec(IsNullValue(drRows(drRows.Length - 1).Item(clsConst.dbtf_ShareBorMeet_MBP1_FirstMeetingDateNo), clsConst.goDoubleZero))
                            ' A numeric date of zero or below resets the picker to today and
                            ' unchecks it, rather than showing a converted date.
                            If decDate > clsConst.blankNumber Then
                                ' The number goes to a date through UtilHelper.NumberToDate, is
                                ' formatted with dbvs_Date_yyyyMMdd, and is parsed back by CDate,
                                ' which uses the current culture.
                                Me.dtpOtherAllotedDate.Value = CDate(UtilHelper.NumberToDate(decDate).ToString(clsConst.dbvs_Date_yyyyMMdd))
                                Me.dtpOtherAllotedDate.Checked = clsConst.trueValue
                            Else
                                Me.dtpOtherAllotedDate.Value = Date.Now
                                Me.dtpOtherAllotedDate.Checked = clsConst.falseValue
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    '20.6.2011
    Private Sub __fillInAuthShare(ByVal intNo As Integer)
        ' Derives the current authorised share count. It starts from the first matching authorised
        ' row (other readers use the last), then applies each increase/decrease row for the same
        ' number. Indicators other than goIncrement or goDecrement change nothing.
        Dim drAuth() As DataRow
        Dim drIncDec() As DataRow
        Dim intIndicator As Integer
        Dim intShare As Integer
        Dim dr As DataRow
        Try
            If Not Me._dsAuthCapital Is Nothing Then
                If Not Me._dsAuthCapital.Tables(clsConst.dbts_AuthCapital_Table) Is Nothing Then
                    drAuth = Me._dsAuthCapital.Tables(clsConst.dbts_AuthCapital_Table).Select(ClientStringScript.gc_sc_AuthCapitalFilter & CStr(intNo))
                    If drAuth.Length > clsConst.blankNumber Then
                        ' Uses the first matching row (index blankNumber). __fillInSharePrice
                        ' reads the last, so the two can differ when several rows match.
                        Me._actvAuthShare = CInt(IsNullValue(drAuth(clsConst.blankNumber).Item(clsConst.dbtf_AuthCapital_NoOfShare), clsConst.goZero))
                        Me._currAuthShare = Me._actvAuthShare
                        Me._sharePrice = CDbl(IsNullValue(drAuth(clsConst.blankNumber).Item(clsConst.dbtf_AuthCapital_Price), clsConst.goDoubleZero))

                        If Not Me._dsIncDec Is Nothing Then
                            If Not Me._dsIncDec.Tables(clsConst.dbts_ShareIncDecDetail_DecIncInd_Table) Is Nothing Then
                                drIncDec = Me._dsIncDec.Tables(clsConst.dbts_ShareIncDecDetail_DecIncInd_Table).Select(ClientStringScript.gc_sc608 & CStr(intNo))
                                For Each dr In drIncDec
                                    ' Both values are reset before each row, so a null column
                                    ' counts as goZero instead of repeating the previous row's
                                    ' value.
                                    intIndicator = clsConst.blankNumber
                                    intShare = clsConst.blankNumber
                                    intIndicator = CInt(IsNullValue(dr.Item(clsConst.dbtf_DecIncInd_IncDecOrdPrefStockNo), clsConst.goZero))
                                    intShare = CInt(IsNullValue(dr.Item(clsConst.dbtf_DecIncInd_NoOfShare), clsConst.goZero))

                                    If intIndicator = clsConst.goIncrement Then
                                        Me._currAuthShare = Me._currAuthShare + intShare
                                    End If
                                    If intIndicator = clsConst.goDecrement Then
                                        Me._currAuthShare = Me._currAuthShare - intShare
                                    End If
                                Next
                            End If
                        End If
                    Else
                        Me._actvAuthShare = clsConst.blankNumber
                        Me._currAuthShare = clsConst.blankNumber
                        Me._sharePrice = clsConst.blankNumber
                    End If

                    ' Sits outside the row-count check, so when no authorised row matches it
                    ' multiplies the reset count and price and gives zero.
                    Me._totBalancePrice = Me._currAuthShare * Me._sharePrice
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the price from the last matching authorised row, or blankNumber when none matches,
    ''' and writes it to txtPrice. There is no Try, so a failure here reaches the caller.
    ''' </summary>
    Private Function __fillInSharePrice(ByVal intNo As Integer) As Double
        Dim dblPrice As Double = clsConst.blankNumber
        If Not Me._dsAuthCapital Is Nothing Then
            If Not Me._dsAuthCapital.Tables(clsConst.dbts_AuthCapital_Table) Is Nothing Then
                Dim drRows() As DataRow = Me._dsAuthCapital.Tables(clsConst.dbts_AuthCapital_Table).Select(ClientStringScript.gc_sc_AuthCapitalFilter & CStr(intNo))
                If drRows.Length > clsConst.blankNumber Then
                    dblPrice = CDbl(IsNullValue(drRows(drRows.Length - 1).Item(clsConst.dbtf_AuthCapital_Price), clsConst.goDoubleZero))
                End If
            End If
        End If
        Me.txtPrice.Text = dblPrice.ToString
        Return dblPrice
    End Function

    ''' <summary>
    ''' Adds the five premium columns of the last matching issued row and writes the sum to
    ''' txtPremium. For example, 100 + 0 + 50 + 0 + 0 shows 150. It uses a different filter prefix
    ''' from __fillInOrdPrefIncByShareCapital.
    ''' </summary>
    Private Sub __fillInSharePremium(ByVal intNo As Integer)
        Dim dblPremium As Double = clsConst.blankNumber
        If Not Me._dsCapitalMaster Is Nothing Then
            If Not Me._dsCapitalMaster.Tables(clsConst.dbts_IssuedCapitalMaster_Table) Is Nothing Then
                Dim drRows() As DataRow = Me._dsCapitalMaster.Tables(clsConst.dbts_IssuedCapitalMaster_Table).Select(ClientStringScript.gc_sc_IssuedCapitalFilter & CStr(intNo))
                If drRows.Length > clsConst.blankNumber Then
                    dblPremium = Val(IsNullValue(drRows(drRows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_CommonPremium), clsConst.goDoubleZero)) + Val(IsNullValue(drRows(drRows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_OrdPrefPremium), clsConst.goDoubleZero)) + Val(IsNullValue(drRows(drRows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_CumPrefPremium), clsConst.goDoubleZero)) + Val(IsNullValue(drRows(drRows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_NonCumPrefPremium), clsConst.goDoubleZero)) + Val(IsNullValue(drRows(drRows.Length - 1).Item(clsConst.dbtf_IssuedCapitalMaster_RedeemPrefPremium), clsConst.goDoubleZero))
                End If
            End If
        End If
        Me.txtPremium.Text = dblPremium.ToString
    End Sub

    ''' <summary>
    ''' Returns True when at least one paid-status row matches the number. A missing table, no match
    ''' or an exception all give False.
    ''' </summary>
    Private Function __isPaidStatusExist(ByVal intNo As Integer) As Boolean
        Try
            Dim aController As Boolean = clsConst.falseValue
            If Not Me._dsPaidStatus Is Nothing Then
                If Not Me._dsPaidStatus.Tables(clsConst.dbts_AltS_PaidStatus_Table) Is Nothing Then
                    If Me._dsPaidStatus.Tables(clsConst.dbts_AltS_PaidStatus_Table).Rows.Count > clsConst.blankNumber Then
                        Dim drRows() As DataRow = Me._dsPaidStatus.Tables(clsConst.dbts_AltS_PaidStatus_Table).Select(ClientStringScript.gc_sc126 & CStr(intNo))
                        If drRows.Length > clsConst.blankNumber Then
                            aController = clsConst.trueValue
                        End If
                    End If
                End If
            End If

            __isPaidStatusExist = aController
        Catch ex As Exception
        End Try
    End Function
#End Region

#Region "Others"
    '24.6.2011
    Private Sub __clearOthers() Handles dgvPaymentDetail.CurrentCellDirtyStateChanged
        ' Resets the payment entry controls. Changing a picker's Value or unchecking a checked box
        ' raises ValueChanged or CheckedChanged, which runs the matching __generate or
        ' __FillAuthCapitalNo handler. So calling this method can reload several datasets.
        Try
            Me.txtPrice.Text = ""
            Me.txtPremium.Text = ""
            Me.txtOtherAllotedDate.Text = ""
            Me.dtpOtherAllotedDate.Value = Date.Now
            Me.dtpOtherAllotedDate.Checked = clsConst.falseValue

            Me.dtpPaymentDueDate.Value = Date.Now
            Me.dtpPaymentDueDate.Checked = clsConst.falseValue
            Me.dtpPaymentDate.Value = Date.Now
            Me.dtpPaymentDate.Checked = clsConst.falseValue
            Me.dtpReceiptDate.Value = Date.Now
            Me.dtpReceiptDate.Checked = clsConst.falseValue

            ' The three paid-status boxes are unchecked and disabled. The two payment-method boxes
            ' are unchecked but stay enabled.
            Me.chkFullyPaid.Checked = clsConst.falseValue
            Me.chkFullyPaid.Enabled = clsConst.falseValue
            Me.chkPartlyPaid.Checked = clsConst.falseValue
            Me.chkPartlyPaid.Enabled = clsConst.falseValue
            Me.chkNotPaid.Checked = clsConst.falseValue
            Me.chkNotPaid.Enabled = clsConst.falseValue
            Me.chkCashPayment.Checked = clsConst.falseValue
            Me.chkChequePayment.Checked = clsConst.falseValue

            ' Puts the save button's caption back to the gc_sc298 text.
            Me._btnSave.Text = ClientStringScript.gc_sc298
        Catch ex As Exception
        End Try
    End Sub
    '24.6.2011
    Private Sub __initAllotmentStatus()
        ' Empties the grid and rebuilds the status dictionary with all five entries in a fixed
        ' order, then fills the grid for Offer_Decline_No. If two keys were equal, the Add would
        ' throw and the Catch would stop the rest.
        Try
            Me.dgvPaymentDetail.Rows.Clear()

            If Not Me._htAllotmentStatus Is Nothing Then
                Me._htAllotmentStatus.Clear()
            Else
                Me._htAllotmentStatus = New Dictionary(Of Integer, Integer)
            End If

            Me._htAllotmentStatus.Add(clsConst.dbtf_Applicant_AllotmentStatus_Offer_Decline, clsConst.dbtf_Applicant_AllotmentStatus_Offer_Decline_No)
            Me._htAllotmentStatus.Add(clsConst.dbtf_Applicant_AllotmentStatus_AllotmentStatus, clsConst.dbtf_Applicant_AllotmentStatus_AllotmentStatus_No)
            Me._htAllotmentStatus.Add(clsConst.dbtf_Applicant_AllotmentStatus_Acquire_Asset_Trade_Debt, clsConst.dbtf_Applicant_AllotmentStatus_Acquire_Asset_Trade_Debt_No)
            Me._htAllotmentStatus.Add(clsConst.dbtf_Applicant_AllotmentStatus_Pay_Commission, clsConst.dbtf_Applicant_AllotmentStatus_Pay_Commission_No)
            Me._htAllotmentStatus.Add(clsConst.dbtf_Applicant_AllotmentStatus_Pay_Brokerage, clsConst.dbtf_Applicant_AllotmentStatus_Pay_Brokerage_No)

            If Not Me._htAllotmentStatus Is Nothing Then
                If Me._htAllotmentStatus.Count > clsConst.blankNumber Then
                    Me._AllotmentStatus_ID = clsConst.dbtf_Applicant_AllotmentStatus_Offer_Decline_No
                    __fillAllotmentStatusGrid(Me._AllotmentStatus_ID)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Replaces _dsAllotment with the payment-detail rows for one allotment ID. Until
    ''' __generateShareAllotment_Bll reloads the full list, __fillInTotalAllotted sums only these
    ''' rows.
    ''' </summary>
    Private Sub _fillShareGrid(ByVal IntAllotmentID As Integer)
        Me.sdrCapitalFormat = BrasatiaException.BrasatiaException.getNewObject
        Me.ObjShareAllotment_Bll = New W23ACBLL.ShareAllotment_MBP1_BLL
        Me._dsAllotment = Me.ObjShareAllotment_Bll.GetDataListPaymentDetail(GlobalSchemaName, IntAllotmentID, Me.sdrCapitalFormat)
        ' close and clean object
        Me.ObjShareAllotment_Bll = Nothing
    End Sub
#End Region
End Class
