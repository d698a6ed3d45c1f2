Imports Brasatia.Web.WebUtil23AC
Imports W23ACEntity
Imports WebControlCS
Imports WebUtilCs

Partial Public Class frm_ShareAllotment
  Inherits System.Windows.Forms.Form
#Region "Vaiable"
  Private m_oShareAppMas_BLL As W23ACBLL.ShareAppMas_BLL
  Private m_oBrasatiaException As BrasatiaException.BrasatiaException
  Private m_oAuthCapital_BLL As W23ACBLL.AuthCapital_BLL
  Private m_oApplicantMas_BLL As W23ACBLL.ApplicantMas_BLL
  Private m_oShareBoardMeeting_MBP1_BLL As W23ACBLL.ShareBoardMeeting_MBP1_BLL
  Private m_oShareAllotment_MBP1_BLL As W23ACBLL.ShareAllotment_MBP1_BLL
  Private m_oShareIncDecDetail_BLL As W23ACBLL.ShareIncDecDetail_BLL
  Private m_oIssuedCapitalMaster_BLL As W23ACBLL.IssuedCapitalMaster_BLL

  Private m_nShareAllotMeetingID As Integer
  Private m_nCompanyID As Integer
  Private m_nApplicantID As Integer
  Private m_fOriPrice As Double
  Private m_nOriNoOfShare As Integer
  Private m_fRemainPrice As Double
  Private m_nRemainNoOfShare As Integer

  Private m_oApplicantMasDs As DataSet
  Private m_oAuthCapitalDs As DataSet
  Private m_oShareIncDecDetail_DS As DataSet
  Private m_oShareAllotment_MBP1_DS As DataSet
  Private m_oShareAppMasDs As DataSet
  Private m_oShareBoardMeeting_MBP1_DS As DataSet
  Private m_oIssuedCapitalMasterDs As DataSet
  Private m_bCapitalDetailVisible As Boolean
  Private m_bCapitalAllotVisible As Boolean

  Private Sub log(ByVal e As Integer)
    Select Case e
      Case 82
        ' init_cmbCapitalType has to run before clear_cmbCapitalType, because clear_cmbCapitalType
        ' fills the combo from m_oAuthCapitalDs, which init_cmbCapitalType has just reloaded.
        init_cmbCapitalType()
        ' The rebuilt combo is left on its blank first entry. If the index changes,
        ' SelectedIndexChanged fires, and that event is wired to init_cmbCapitalType.
        clear_cmbCapitalType()
        ' init_dtgrdFounder handles CheckedChanged. So if the box was checked, unchecking it here
        ' also reloads the ShareAppMas dataset.
        Me.chkCapitalDataFromAkta.Checked = False
        ' A positive company ID chooses the first button label and also triggers the meeting
        ' lookup. Zero or a negative value only sets the second label.
        If (m_nCompanyID > 0) Then
          init_dtgrdWasa2Mn()
          ' The meeting dataset is reloaded on the line above, so getMeetingID searches fresh
          ' rows. It returns 0 when nothing matches, and in that case the combo selection is left
          ' alone.
          Me.m_nShareAllotMeetingID = getMeetingID(m_nCompanyID)
          If (m_nShareAllotMeetingID > 0) Then
            Dim nIndex As Integer = 0
            ' Items and ItemData are filled in step by clear_cmbCapitalType. The position of the
            ' ID in ItemData is therefore also the combo index of its entry.
            nIndex = Me.cmbCapitalType.ItemData.IndexOf(m_nShareAllotMeetingID)
            Me.cmbCapitalType.SelectedIndex = nIndex
          End If
          Me.btnNew.Text = "終止(&X)"
        Else
          Me.btnNew.Text = "開始(&S)"
        End If
      ' Code 90 rebuilds the screen for the combo's current entry. It clears both grids first, so
      ' a non-positive ID leaves them empty.
      Case 90
        clear_dtgrdCapitalDetails()
        clear_dtgrdCapitalAllot()
        Me.m_nShareAllotMeetingID = CInt(Val(CStr(Me.cmbCapitalType.ItemData(Me.cmbCapitalType.SelectedIndex))))
        If (Me.m_nShareAllotMeetingID > 0) Then
          ' The datasets are loaded before any lookup or grid fill, because every find and show
          ' method below filters these cached datasets rather than querying directly.
          init_dtgrdWasa2Mn()
          initPage()
          Me.m_nCompanyID = getMeetingCompanyID(Me.m_nShareAllotMeetingID)
          call_dtgrdCapitalDetails(m_nShareAllotMeetingID)
          call_dtgrdFounder(m_nShareAllotMeetingID)
          ' getCapitalAllot is called for the totals it writes into txtCapitalAllot,
          ' txtCapitalAllotPrice and txtCapitalRemain. It runs before show_dtgrdCapitalAllot adds
          ' to m_fOriPrice.
          Dim xxx As Object = getCapitalAllot(m_nShareAllotMeetingID)
          show_dtgrdCapitalDetails(m_nShareAllotMeetingID)
          show_dtgrdCapitalAllot(m_nShareAllotMeetingID)
        End If
        Me.chkCapitalDataFromAkta.Checked = False
      ' Code 91 is accepted but takes no action.
      Case 91
      ' Code 92 empties both grids and resets the button and checkbox. The cached datasets and the
      ' stored meeting and company IDs are kept.
      Case 92
        clear_dtgrdCapitalDetails()
        clear_dtgrdCapitalAllot()
        Me.btnNew.Text = "開始(&S)"
        Me.chkCapitalDataFromAkta.Checked = False
      ' Code 96 returns the combo to its blank entry. A change of index runs init_cmbCapitalType
      ' through SelectedIndexChanged.
      Case 96
        Me.cmbCapitalType.SelectedIndex = 0
        clear_dtgrdCapitalDetails()
        clear_dtgrdCapitalAllot()
      Case 3
        Me.Close()
    End Select
  End Sub
  ''' <summary>
  ''' Any of these grid or key events maximizes the form. When the form is already maximized, the
  ''' assignment leaves the window as it is.
  ''' </summary>
  Private Sub set_FormMaximized(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodeBook.KeyDown, dtgrdCapitalAllot.CellMouseClick, dtgrdCapitalAllot.CellEnter, dtgrdCapitalAllot.DataError, dtgrdCapitalAllot.EditingControlShowing
    Me.WindowState = FormWindowState.Maximized
  End Sub
  ''' <summary>
  ''' Reloads five of the cached datasets: ShareIncDecDetail, ApplicantMas, ShareAllotment,
  ''' ShareAppMas and IssuedCapitalMaster. The board meeting dataset is not among them, which is why
  ''' log calls init_dtgrdWasa2Mn separately. Because CellValueChanged is wired here, every
  ''' committed edit in dtgrdCapitalAllot reloads all five.
  ''' </summary>
  Private Sub initPage() Handles btnNew.Click, dtgrdCapitalAllot.CellValueChanged, dtgrdCapitalAllot.DataError
    init_dtgrdCapitalDetails()
    init_cmbCompany()
    init_dtgrdCapitalAllot()
    init_dtgrdFounder()
    init_txtAmountBook()
  End Sub
  ''' <summary>
  ''' Loads the applicant master list into m_oApplicantMasDs. All the loaders share one pattern:
  ''' create a fresh exception holder, replace the dataset with the result of the business-layer
  ''' call, then release the business object and the holder.
  ''' </summary>
  Private Sub init_cmbCompany() Handles dtgrdCapitalDetails.DataError, dtgrdCapitalDetails.CellEnter
    m_oBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()

    If (m_oApplicantMasDs IsNot Nothing) Then
      m_oApplicantMasDs = Nothing
    End If
    ' The empty DataSet is immediately replaced by the call's result. The field therefore holds
    ' whatever GetDatalist returns, which is why readers test it for Nothing.
    m_oApplicantMasDs = New DataSet
    m_oApplicantMas_BLL = New W23ACBLL.ApplicantMas_BLL()
    m_oApplicantMasDs = m_oApplicantMas_BLL.GetDatalist(g_sConnstring, m_oBrasatiaException)

    If (m_oApplicantMas_BLL IsNot Nothing) Then
      m_oApplicantMas_BLL = Nothing
    End If
    If (m_oBrasatiaException IsNot Nothing) Then
      m_oBrasatiaException = Nothing
    End If
  End Sub
  ''' <summary>
  ''' Runs on every selection change of cmbCapitalType. It refreshes m_oAuthCapitalDs only; the
  ''' combo's own items change only through clear_cmbCapitalType.
  ''' </summary>
  Private Sub init_cmbCapitalType() Handles cmbCapitalType.SelectedIndexChanged
    m_oBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
    If (m_oAuthCapitalDs IsNot Nothing) Then
      m_oAuthCapitalDs = Nothing
    End If
    m_oAuthCapitalDs = New DataSet
    m_oAuthCapital_BLL = New W23ACBLL.AuthCapital_BLL
    m_oAuthCapitalDs = m_oAuthCapital_BLL.GetDataList(g_sConnstring, m_oBrasatiaException)

    If (m_oAuthCapital_BLL IsNot Nothing) Then
      m_oAuthCapital_BLL = Nothing
    End If
    If (m_oBrasatiaException IsNot Nothing) Then
      m_oBrasatiaException = Nothing
    End If
  End Sub
  ''' <summary>
  ''' Loads the ShareIncDecDetail dataset when btnDelete is clicked, using the same load pattern as
  ''' init_cmbCompany.
  ''' </summary>
  Private Sub init_dtgrdCapitalDetails()
    m_oBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
    If (m_oShareIncDecDetail_DS IsNot Nothing) Then
      m_oShareIncDecDetail_DS = Nothing
    End If
    m_oShareIncDecDetail_DS = New DataSet
    m_oShareIncDecDetail_BLL = New W23ACBLL.ShareIncDecDetail_BLL
    m_oShareIncDecDetail_DS = m_oShareIncDecDetail_BLL.GetDataList(g_sConnstring, m_oBrasatiaException)

    If (m_oShareIncDecDetail_BLL IsNot Nothing) Then
      m_oShareIncDecDetail_BLL = Nothing
    End If
    If (m_oBrasatiaException IsNot Nothing) Then
      m_oBrasatiaException = Nothing
    End If
  End Sub
  ''' <summary>
  ''' Loads the ShareAllotment dataset. getCapitalAllot, getIsIssue and both show methods read this
  ''' dataset, so it must be reloaded before they run.
  ''' </summary>
  Private Sub init_dtgrdCapitalAllot() Handles btnClear.Click
    m_oBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
    If (m_oShareAllotment_MBP1_DS IsNot Nothing) Then
      m_oShareAllotment_MBP1_DS = Nothing
    End If
    m_oShareAllotment_MBP1_DS = New DataSet
    m_oShareAllotment_MBP1_BLL = New W23ACBLL.ShareAllotment_MBP1_BLL
    m_oShareAllotment_MBP1_DS = m_oShareAllotment_MBP1_BLL.GetDataList(g_sConnstring, m_oBrasatiaException)

    If (m_oShareAllotment_MBP1_BLL IsNot Nothing) Then
      m_oShareAllotment_MBP1_BLL = Nothing
    End If
    If (m_oBrasatiaException IsNot Nothing) Then
      m_oBrasatiaException = Nothing
    End If
  End Sub
  ''' <summary>
  ''' Loads the ShareAppMas dataset. It runs again each time chkCapitalDataFromAkta changes state,
  ''' including when log unchecks it.
  ''' </summary>
  Private Sub init_dtgrdFounder() Handles chkCapitalDataFromAkta.CheckedChanged
    m_oBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
    If (m_oShareAppMasDs IsNot Nothing) Then
      m_oShareAppMasDs = Nothing
    End If
    m_oShareAppMasDs = New DataSet
    m_oShareAppMas_BLL = New W23ACBLL.ShareAppMas_BLL
    m_oShareAppMasDs = m_oShareAppMas_BLL.GetDatalist(g_sConnstring, m_oBrasatiaException)

    If (m_oShareAppMas_BLL IsNot Nothing) Then
      m_oShareAppMas_BLL = Nothing
    End If
    If (m_oBrasatiaException IsNot Nothing) Then
      m_oBrasatiaException = Nothing
    End If
  End Sub
  ''' <summary>
  ''' Loads the board meeting dataset that getCompanyID searches.
  ''' </summary>
  Private Sub init_dtgrdWasa2Mn() Handles btnClose.Click
    m_oBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
    If (m_oShareBoardMeeting_MBP1_DS IsNot Nothing) Then
      m_oShareBoardMeeting_MBP1_DS = Nothing
    End If
    m_oShareBoardMeeting_MBP1_DS = New DataSet
    m_oShareBoardMeeting_MBP1_BLL = New W23ACBLL.ShareBoardMeeting_MBP1_BLL()
    m_oShareBoardMeeting_MBP1_DS = m_oShareBoardMeeting_MBP1_BLL.GetDataList(g_sConnstring, m_oBrasatiaException)

    If (m_oShareBoardMeeting_MBP1_BLL IsNot Nothing) Then
      m_oShareBoardMeeting_MBP1_BLL = Nothing
    End If
    If (m_oBrasatiaException IsNot Nothing) Then
      m_oBrasatiaException = Nothing
    End If
  End Sub
  ''' <summary>
  ''' Loads the IssuedCapitalMaster dataset each time focus leaves txtCodeBook.
  ''' </summary>
  Private Sub init_txtAmountBook() Handles txtCodeBook.Leave
    m_oBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
    If (m_oIssuedCapitalMasterDs IsNot Nothing) Then
      m_oIssuedCapitalMasterDs = Nothing
    End If
    m_oIssuedCapitalMasterDs = New DataSet()
    m_oIssuedCapitalMaster_BLL = New W23ACBLL.IssuedCapitalMaster_BLL
    m_oIssuedCapitalMasterDs = m_oIssuedCapitalMaster_BLL.GetDatalist(g_sConnstring, m_oBrasatiaException)

    If (m_oIssuedCapitalMaster_BLL IsNot Nothing) Then
      m_oIssuedCapitalMaster_BLL = Nothing
    End If
    If (m_oBrasatiaException IsNot Nothing) Then
      m_oBrasatiaException = Nothing
    End If
  End Sub
#End Region
#Region "Find Function"
  ''' <summary>
  ''' Returns the CompanyID of the first ShareBoardMeeting row whose ShareBoardMeetingID equals the
  ''' argument. It returns 0 when the dataset or table is missing, when the table is empty, or when
  ''' no row matches.
  ''' </summary>
  Private Function getCompanyID(ByVal nShareAllotMeetingID As Integer) As Integer
    getCompanyID = 0
    If (m_oShareBoardMeeting_MBP1_DS IsNot Nothing) Then
      If (m_oShareBoardMeeting_MBP1_DS.Tables("ShareBoardMeeting") IsNot Nothing) Then
        If (m_oShareBoardMeeting_MBP1_DS.Tables("ShareBoardMeeting").Rows.Count > 0) Then
          ' The filter is built from the integer, so it is a numeric comparison, for example
          ' "ShareBoardMeetingID =7". When several rows match, only the first is used.
          Dim arrRow() As DataRow = m_oShareBoardMeeting_MBP1_DS.Tables("ShareBoardMeeting").Select("ShareBoardMeetingID =" & CStr(nShareAllotMeetingID))
          If (arrRow.Length > 0) Then
            getCompanyID = CInt(AntiXss(arrRow(0)("CompanyID"), "INT"))
          End If
        End If
      End If
    End If
  End Function
  ''' <summary>
  ''' Returns the ShareBoardMeetingID of the first ShareBoardMeeting row whose CompanyID equals the
  ''' argument, or 0 when no row matches.
  ''' </summary>
  Private Function getMeetingID(ByVal nCompanyID As Integer) As Integer
    getMeetingID = 0
    If (m_oShareBoardMeeting_MBP1_DS IsNot Nothing) Then
      If (m_oShareBoardMeeting_MBP1_DS.Tables("ShareBoardMeeting") IsNot Nothing) Then
        Dim arrRow() As DataRow = m_oShareBoardMeeting_MBP1_DS.Tables("ShareBoardMeeting").Select("CompanyID =" & CStr(nCompanyID))
        If (arrRow.Length > 0) Then
          getMeetingID = CInt(AntiXss(arrRow(0)("ShareBoardMeetingID"), "INT"))
        End If
      End If
    End If
  End Function
  ''' <summary>
  ''' Sums NoOfShareAllotment over the ShareAllotment rows with a matching ShareIncDecMeetingID,
  ''' then writes three totals. Example: two matching rows of 100 and 250 give 350 shares. With
  ''' m_fRemainPrice at 2.5 the value is 875, and with m_nOriNoOfShare at 1000 the remainder is 650.
  ''' </summary>
  Private Function getCapitalAllot(ByVal nShareAllotMeetingID As Integer) As Object
    Dim intCapitalAllot As Integer = 0

    If (m_oShareAllotment_MBP1_DS IsNot Nothing) Then
      If (m_oShareAllotment_MBP1_DS.Tables("ShareAllotment") IsNot Nothing) Then
        If (m_oShareAllotment_MBP1_DS.Tables("ShareAllotment").Rows.Count > 0) Then
          Dim arrRow() As DataRow = m_oShareAllotment_MBP1_DS.Tables("ShareAllotment").Select("ShareIncDecMeetingID =" & CStr(nShareAllotMeetingID))
          For Each rowItem As DataRow In arrRow
            ' CInt is applied to each running sum, so a total beyond the Integer range raises an
            ' OverflowException here.
            intCapitalAllot = CInt(intCapitalAllot + AntiXss(rowItem("NoOfShareAllotment"), "INT"))
          Next
        End If
      End If
    End If

    ' The allotted total is kept in m_nRemainNoOfShare. With no matching rows it is 0, and the
    ' remainder text then shows m_nOriNoOfShare unchanged.
    m_nRemainNoOfShare = intCapitalAllot
    Me.txtCapitalAllot.Text = CStr(m_nRemainNoOfShare)
    ' Integer times Double gives a Double, so the value text can carry decimals.
    Me.txtCapitalAllotPrice.Text = CStr(m_nRemainNoOfShare * m_fRemainPrice)
    Me.txtCapitalRemain.Text = CStr(m_nOriNoOfShare - m_nRemainNoOfShare)

  End Function
  ''' <summary>
  ''' Returns True only when the first ShareAllotment row with a matching ShareBoardMeetingID has
  ''' positive NoOfShareAllotment and positive NoOfShareIssued. It returns False for a missing
  ''' table, an empty table, no match, or either count at zero.
  ''' </summary>
  Private Function getIsIssue(ByVal nSharAllotRefID As Integer) As Boolean
    getIsIssue = False
    If (m_oShareAllotment_MBP1_DS IsNot Nothing) Then
      If (m_oShareAllotment_MBP1_DS.Tables("ShareAllotment") IsNot Nothing) Then
        If (m_oShareAllotment_MBP1_DS.Tables("ShareAllotment").Rows.Count > 0) Then
          Dim arrRow() As DataRow = m_oShareAllotment_MBP1_DS.Tables("ShareAllotment").Select("ShareBoardMeetingID =" & CStr(nSharAllotRefID))
          If (arrRow.Length > 0) Then
            If (AntiXss(arrRow(0)("NoOfShareAllotment"), "INT") > 0) Then
              If (AntiXss(arrRow(0)("NoOfShareIssued"), "INT") > 0) Then
                getIsIssue = True
              End If
            End If
          End If
        End If
      End If
    End If

  End Function
#End Region
#Region "Load Function"
  ''' <summary>
  ''' Rebuilds cmbCapitalType as a blank entry at index 0 followed by one entry per AuthCapital row.
  ''' It also runs whenever the dirty state of the current dtgrdCapitalAllot cell changes.
  ''' </summary>
  Private Sub clear_cmbCapitalType() Handles dtgrdCapitalAllot.CurrentCellDirtyStateChanged
    Me.cmbCapitalType.Items.Clear()
    Me.cmbCapitalType.ItemData.Clear()
    Dim add As Integer = Me.cmbCapitalType.Items.Add("")
    Dim add2 As Integer = Me.cmbCapitalType.ItemData.Add("")

    If (m_oAuthCapitalDs IsNot Nothing) Then
      If (m_oAuthCapitalDs.Tables("AuthCapital") IsNot Nothing) Then
        ' Each name and its AuthCapitalID are added together, so combo index i and ItemData(i)
        ' always describe the same row. log's code 90 depends on this pairing.
        For Each row As DataRow In m_oAuthCapitalDs.Tables("AuthCapital").Rows
          Me.cmbCapitalType.Items.Add(AntiXssText(row("AuthCapitalName")))
          Me.cmbCapitalType.ItemData.Add(row("AuthCapitalID"))
        Next
      End If
    End If
    Me.cmbCapitalType.SelectedIndex = 0
  End Sub
#End Region
#Region "Show Data Function"
  ''' <summary>
  ''' Fills dtgrdCapitalDetails with the ShareAllotment rows of the meeting, sorted by SerialNo
  ''' ascending. The grid is cleared only when the table has rows; otherwise it keeps its current
  ''' rows, which log has already cleared.
  ''' </summary>
  Private Sub show_dtgrdCapitalDetails(ByVal nShareAllotMeetingID As Integer)
    Dim nRowIndex As Integer = 0
    If (m_oShareAllotment_MBP1_DS IsNot Nothing) Then
      If (m_oShareAllotment_MBP1_DS.Tables("ShareAllotment") IsNot Nothing) Then
        If (m_oShareAllotment_MBP1_DS.Tables("ShareAllotment").Rows.Count > 0) Then
          Me.dtgrdCapitalDetails.Rows.Clear()
          Dim strSort As String
          strSort = "SerialNo ASC"
          Dim arrRow() As DataRow = m_oShareAllotment_MBP1_DS.Tables("ShareAllotment").Select("ShareIncDecMeetingID =" & CStr(nShareAllotMeetingID), strSort)
          If (arrRow.Length > 0) Then
            For n As Integer = 0 To arrRow.Length - 1
              ' Cells are addressed as Rows(n). Because the grid was just cleared, Rows(n) is the
              ' row that this Add appended.
              Dim nRow As Integer = Me.dtgrdCapitalDetails.Rows.Add
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareIncDecDetail_SerialNo).Value = AntiXss(arrRow(n)("SerialNo"), "INT")
              ' The applicant's name, looked up from the row's ApplicantID, is written into the
              ' column at nColIndex_ShareAllotment_Date.
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareAllotment_Date).Value = getApplicantName(CInt(AntiXss(arrRow(n)("ApplicantID"), "INT")))
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareIncDecDetail_OriAmount).Value = AntiXss(arrRow(n)("OriAmount"), "NUMBER")
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareIncDecDetail_OriUnit).Value = AntiXss(arrRow(n)("NoOfShareAllotment"), "NUMBER")
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareIncDecDetail_OriPrice).Value = AntiXss(arrRow(n)("OriPrice"), "NUMBER")
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareIncDecDetail_OriAmountUnresent).Value = AntiXss(arrRow(n)("OriAmountUnpresent"), "NUMBER")
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareIncDecDetail_OriAmountPresent).Value = AntiXss(arrRow(n)("OriAmountPresent"), "NUMBER")
              ' Only the two "left" amount cells stay editable. The sum, misc and edit-ID cells
              ' are locked.
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareIncDecDetail_AmountUnresentLeft).ReadOnly = False
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareIncDecDetail_AmountUnresentSum).ReadOnly = True
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareIncDecDetail_AmountPresentLeft).ReadOnly = False
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareIncDecDetail_AmountPresentSum).ReadOnly = True
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareIncDecDetail_Misc).ReadOnly = True
              Me.dtgrdCapitalDetails.Rows(n).Cells(nColIndex_ShareIncDecDetail_EditID).ReadOnly = True
            Next
            ' Both branches clear the flag and relayout, so after a fill the capital detail area
            ' is always shown at its collapsed height.
            m_bCapitalDetailVisible = False
            set_dtgrdTimeSheetLayout()
          Else
            m_bCapitalDetailVisible = False
            set_dtgrdTimeSheetLayout()
          End If

        End If
      End If
    End If
  End Sub
  ''' <summary>
  ''' Builds dtgrdCapitalAllot from the ShareAllotment rows selected by ShareAllotMeetingID. This is
  ''' a different key column from the one the detail grid and getCapitalAllot use. A grid row is
  ''' added only for source rows whose SerialNo is zero or negative.
  ''' </summary>
  Private Sub show_dtgrdCapitalAllot(ByVal nShareAllotMeetingID As Integer)
    If (m_oShareAllotment_MBP1_DS IsNot Nothing) Then
      If (m_oShareAllotment_MBP1_DS.Tables("ShareAllotment") IsNot Nothing) Then
        If (m_oShareAllotment_MBP1_DS.Tables("ShareAllotment").Rows.Count > 0) Then
          Me.dtgrdCapitalAllot.Rows.Clear()
          Dim dtShareAllotment As DataTable = m_oShareAllotment_MBP1_DS.Tables("ShareAllotment")
          Dim arrRow() As DataRow = m_oShareAllotment_MBP1_DS.Tables("ShareAllotment").Select("ShareAllotMeetingID =" & CStr(nShareAllotMeetingID))
          If (arrRow.Length > 0) Then
            For n As Integer = 0 To arrRow.Length - 1
              Dim nSerialNo As Integer = 0
              nSerialNo = CInt(AntiXss(arrRow(n)("SerialNo"), "INT"))
              If (nSerialNo <= 0) Then
                Dim nRow As Integer = Me.dtgrdCapitalAllot.Rows.Add
                ' The issued flag defaults to True, and getIsIssue is consulted only for a
                ' positive ID. A row with AuthCapitalID 0 therefore shows as issued.
                Dim bSharAllotDataViewAsIssued As Boolean = True
                ' m_nApplicantID is set from the row's AuthCapitalID. That value then drives the
                ' issue check, the price lookup, the share total cell and the minimum serial
                ' lookup for this row.
                m_nApplicantID = CInt(AntiXss(arrRow(n)("AuthCapitalID"), "INT"))
                If (m_nApplicantID > 0) Then
                  bSharAllotDataViewAsIssued = getIsIssue(m_nApplicantID)
                End If

                If (bSharAllotDataViewAsIssued) Then
                  Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareIncDecDetail_ShareIssuedOnPaid).Value = True
                Else
                  Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareIncDecDetail_ShareIssuedOnPaid).Value = False
                End If
                Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_PartnerName).Value = getApplicantName(CInt(AntiXss(arrRow(n)("ApplicantID"), "INT")))
                Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_PartnerName).ReadOnly = False
                Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_CapitalAllotment).Value = AntiXss(arrRow(n)("OriAmount"), "NUMBER")
                Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_CapitalAllotment).ReadOnly = False
                ' m_fOriPrice is only ever added to here. The sum therefore carries over from
                ' earlier calls.
                m_fOriPrice = CDbl(m_fOriPrice + AntiXss(arrRow(n)("OriAmount"), "NUMBER"))
                Dim nSharAllot As Double = FLOAT_TYPE_0
                ' The price cell is written only for a non-zero ID, so negative IDs are also
                ' priced. A non-positive price is shown as 0.
                If (m_nApplicantID <> 0) Then
                  nSharAllot = getSharAllotPrice(m_nApplicantID)
                  If (nSharAllot > FLOAT_TYPE_0) Then
                    Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_CapitalAllotmentPrice).Value = nSharAllot
                  Else
                    Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_CapitalAllotmentPrice).Value = INT_TYPE_0
                  End If
                End If

                ' The paid amount and paid type start at 0 and are left editable for entry.
                Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_AmountPaid).Value = INT_TYPE_0
                Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_AmountPaid).ReadOnly = False

                Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_PaidType).Value = INT_TYPE_0
                Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_PaidType).ReadOnly = False

                ' The share total cell shows the ID when it is positive, and 0 otherwise.
                If (m_nApplicantID > 0) Then
                  Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_ShareTotal).Value = m_nApplicantID
                Else
                  Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_ShareTotal).Value = INT_TYPE_0
                End If
                Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_ShareTotal).ReadOnly = False

                Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_ShareIncDecID).Value = m_nShareAllotMeetingID
                Dim nMinSerialNo As Integer = 0
                nMinSerialNo = getMinSerialNo(m_nApplicantID)
                ' A minimum serial of zero or below is shown as 0.
                If (nMinSerialNo > 0) Then
                  Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_ShareIncDecSerial).Value = nMinSerialNo
                Else
                  Me.dtgrdCapitalAllot.Rows(nRow).Cells(nColIndex_ShareAllotment_ShareIncDecSerial).Value = INT_TYPE_0
                End If
              End If
            Next
            ' Both branches collapse the allotment area and relayout, matching
            ' show_dtgrdCapitalDetails.
            m_bCapitalAllotVisible = False
            set_dtgrdTimeSheetLayout()
          Else
            m_bCapitalAllotVisible = False
            set_dtgrdTimeSheetLayout()
          End If
        End If
      End If
    End If
  End Sub
#End Region
#Region "set Function"
  ''' <summary>
  ''' Makes the serial, date, inc/dec and price cells of the given row editable. This is done once
  ''' for each row of dtgrdCapitalAllot, so the given row is left unchanged when that grid has no
  ''' rows.
  ''' </summary>
  Private Sub set_dtgrdCapitalDetailsLink(ByVal row As DataGridViewRow)
    For Each rowItem As DataGridViewRow In Me.dtgrdCapitalAllot.Rows
      row.Cells(nColIndex_ShareIncDecDetail_SerialNo).ReadOnly = False
      row.Cells(nColIndex_ShareIncDecDetail_Date).ReadOnly = False
      row.Cells(nColIndex_ShareIncDecDetail_IncDec).ReadOnly = False
      row.Cells(nColIndex_ShareIncDecDetail_Price).ReadOnly = False
    Next
  End Sub
  ''' <summary>
  ''' Sets panel heights, grid heights, link texts and button visibility from the two visibility
  ''' flags. It also runs when chkSelectAll changes, using whatever the flags currently hold.
  ''' </summary>
  Private Sub set_dtgrdTimeSheetLayout() Handles chkSelectAll.CheckedChanged
    If (m_bCapitalDetailVisible) Then
      ' The first pass branches on the detail flag first and the allotment flag second.
      Me.pnlCapitalDetails.Height = nDtgrdCapitalDetailHeight
      Me.lnkCapitalPanel.Text = "- แสดงรายละเอียดทุนจดทะเบียน"
      Me.dtgrdCapitalDetails.Height = nDtgrdCapitalDetailHeight

      If (m_bCapitalAllotVisible) Then
        Me.dtgrdCapitalAllot.Height = nDtgrdCapitalAllotmentHeight
        Me.btnEditItem.Visible = True
        Me.btnDeleteItem.Visible = True
        Me.pnlFounder.Height = nPnlFounderHeight
        Me.pnlWasa2Mn.Height = nDtgrdWasa2mnHeight
        Me.chkSelectAll.Visible = True
        Me.btnDeleteCapitalDetails.Visible = True
      Else
        Me.dtgrdCapitalDetails.Height = nDtgrdCapitalDetailHeight
        Me.dtgrdCapitalAllot.Height = nDtgrdCapitalAllotmentHeight
        Me.btnEditItem.Visible = False
        Me.btnDeleteItem.Visible = False
        Me.pnlWasa2Mn.Height = nDtgrdWasa2mnVeryLowHeight
        Me.pnlFounder.Height = nPnlFounderVeryLowHeight
        Me.chkSelectAll.Visible = False
        Me.btnDeleteCapitalDetails.Visible = False
        Me.dtgrdCapitalAllot.Height = nDtgrdCapitalAllotmentHeight
      End If
    Else
      If (m_bCapitalAllotVisible) Then
        Me.dtgrdCapitalAllot.Height = nDtgrdCapitalAllotmentHeight
        Me.btnEditItem.Visible = True
        Me.btnDeleteItem.Visible = True
        Me.dtgrdCapitalDetails.Height = nDtgrdCapitalDetailVeryLowHeight
        Me.pnlWasa2Mn.Height = nDtgrdWasa2mnHeight
        Me.pnlFounder.Height = nPnlFounderHeight
        Me.lnkFounderPanel.Text = "- แสดงข้อมูลการตรวจนับหุ้น"
        Me.chkSelectAll.Visible = True
        Me.btnDeleteCapitalDetails.Visible = True
      Else
        Me.dtgrdCapitalDetails.Height = nDtgrdCapitalDetailVeryLowHeight
        Me.dtgrdCapitalAllot.Height = nDtgrdCapitalAllotmentHeight
        Me.btnEditItem.Visible = False
        Me.btnDeleteItem.Visible = False
        Me.lnkCapitalPanel.Text = "+ แสดงรายละเอียดทุนจดทะเบียน"
        Me.pnlWasa2Mn.Height = nDtgrdWasa2mnVeryLowHeight
        Me.pnlFounder.Height = nPnlFounderVeryLowHeight
        Me.pnlCapitalDetails.Height = nDtgrdCapitalDetailVeryLowHeight
        Me.chkSelectAll.Visible = False
        Me.btnDeleteCapitalDetails.Visible = False
      End If
    End If
    ' The second pass repeats the layout, branching on the allotment flag first. Any property it
    ' assigns ends with the second-pass value; a property set only in the first pass keeps that
    ' value. Example: with both flags False, as the show methods leave them, the detail panel,
    ' Wasa2Mn panel and founder panel are very low, and the edit, delete and select-all controls
    ' are hidden.
    If (m_bCapitalAllotVisible) Then
      Me.chkSelectAll.Visible = True
      Me.btnDeleteCapitalDetails.Visible = True
      ' This text is overwritten by both inner branches below, so it never remains on screen.
      Me.lnkCapitalPanel.Text = "ลบข้อมูล"
      If (m_bCapitalDetailVisible) Then
        Me.dtgrdCapitalAllot.Height = nDtgrdCapitalAllotmentHeight
        Me.btnEditItem.Visible = True
        Me.btnDeleteItem.Visible = True
        Me.dtgrdCapitalDetails.Height = nDtgrdCapitalDetailHeight
        Me.pnlWasa2Mn.Height = nDtgrdWasa2mnHeight
        Me.pnlCapitalDetails.Height = nDtgrdCapitalDetailHeight
        Me.pnlFounder.Height = nPnlFounderHeight
        Me.lnkCapitalPanel.Text = "- แสดงรายละเอียดทุนจดทะเบียน"
      Else
        Me.dtgrdCapitalAllot.Height = nDtgrdCapitalAllotmentHeight
        Me.dtgrdCapitalDetails.Height = nDtgrdCapitalDetailVeryLowHeight
        Me.pnlWasa2Mn.Height = nDtgrdWasa2mnHeight
        Me.pnlCapitalDetails.Height = nDtgrdCapitalDetailVeryLowHeight
        Me.lnkCapitalPanel.Text = "+ แสดงรายละเอียดทุนจดทะเบียน"
      End If
    Else
      If (m_bCapitalDetailVisible) Then
        Me.dtgrdCapitalDetails.Height = nDtgrdCapitalDetailHeight
        Me.dtgrdCapitalAllot.Height = nDtgrdCapitalAllotmentHeight
        Me.btnEditItem.Visible = False
        Me.btnDeleteItem.Visible = False
        Me.lnkCapitalPanel.Text = "- แสดงรายละเอียดทุนจดทะเบียน"
        Me.pnlFounder.Height = nPnlFounderVeryLowHeight
        Me.pnlWasa2Mn.Height = nDtgrdWasa2mnVeryLowHeight
        Me.pnlFounder.Height = nPnlFounderVeryLowHeight
        Me.pnlCapitalDetails.Height = nDtgrdCapitalDetailHeight
      Else
        Me.dtgrdCapitalDetails.Height = nDtgrdCapitalDetailVeryLowHeight
        Me.btnEditItem.Visible = False
        Me.btnDeleteItem.Visible = False
        Me.dtgrdCapitalAllot.Height = nDtgrdCapitalAllotmentHeight
        Me.lnkCapitalPanel.Text = "+ แสดงรายละเอียดทุนจดทะเบียน"
        Me.pnlCapitalDetails.Height = nDtgrdCapitalDetailVeryLowHeight
        Me.pnlWasa2Mn.Height = nDtgrdWasa2mnVeryLowHeight
        Me.pnlFounder.Height = nPnlFounderVeryLowHeight
        ' lnkFounderPanel is set only here and in the first pass's branch for a hidden detail area
        ' with a visible allotment area. In every other combination it keeps its previous text.
        Me.lnkFounderPanel.Text = "+ แสดงข้อมูลการตรวจนับหุ้น"
        Me.chkSelectAll.Visible = False
        Me.btnDeleteCapitalDetails.Visible = False
      End If
    End If

  End Sub
#End Region
End Class
