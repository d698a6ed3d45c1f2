''' <summary>
''' Maintains authorised share capital classes. It loads the class master and the share
''' increase/decrease records into two cached datasets, rebuilds the list from them, and fills the
''' edit panel when a row is double-clicked. Sendoption must run first, because it fills the three
''' combo boxes, whose positions equal the stored type codes, and loads both datasets. The fields
''' Authid, mSelectIndex and mShareType carry the chosen class and type between the list, the edit
''' panel, save and the child screens. Most actions end with the same reload order: get_datalist,
''' then get_datalist_ShareRepository, then fillListView_mst_AuthCapital, so listed share totals
''' include recorded changes. Saving and deleting both go through AuthCapital_BLL.Insert, with
''' deletion flagged by DeleteRow.
''' </summary>
Public Class frm_AuthorisedCapital

    ''' <summary>
    ''' Error holder passed to each business-layer call. A fresh one is taken before each call and
    ''' read afterwards for InsertedId or DatabaseError.
    ''' </summary>
    Private ObjBrasatiaException As BrasatiaException.BrasatiaException
    Private clsAuthCapital As W23ACBLL.AuthCapital_BLL
    Private clsShareFolioSetting As W23ACBLL.ShareFolioSetting_MBP1_BLL
    Private clsIssuedCapitalMaster As W23ACBLL.IssuedCapitalMaster_BLL
    Private F_Wait As frm_wait
    ''' <summary>
    ''' Id of the share class being edited, or 0 for none. With 0, a save sends Id 0 and the
    ''' allocation button refuses to open.
    ''' </summary>
    Private Authid As Integer
    ''' <summary>
    ''' Id of the last class loaded or saved. The folio-setting button needs it above 0.
    ''' </summary>
    Private mSelectIndex As Integer
    ''' <summary>
    ''' Cached class master rows from table WEBTB_Issued_Capital_Master. pClear_Fields sets it to
    ''' Nothing, so it must be reloaded before the list or the edit panel can be filled again.
    ''' </summary>
    Private ds_ShareClass As DataSet
    ''' <summary>
    ''' The class name is checked for duplicates only while this is True.
    ''' </summary>
    Private Addnew As Boolean = False
    Private Editnew As Boolean = False
    Private mLastSelectedItem As Integer
    ''' <summary>
    ''' Mirrors the type combo (0 none, 1 equity, 2 preference) as set by EnableShareTypeControls.
    ''' save_Update does nothing while it is 0.
    ''' </summary>
    Private mShareType As Integer
    ''' <summary>
    ''' Scratch value holding a row's stored NoofShare while the list is built.
    ''' </summary>
    Private Opening As Integer = 0
    Private clsShareIncDecDetail As W23ACBLL.ShareIncDecDetail_BLL
    ''' <summary>
    ''' Cached increase/decrease rows from table WEBTB_MST_Share_Inc_Dec, keyed by ShareId. They
    ''' feed the listed totals and show whether a class has allocations.
    ''' </summary>
    Private DS_ShareIncrease As DataSet
    ''' <summary>
    ''' Column compared with a clicked column to decide the sort direction.
    ''' </summary>
    Private mSortColumn As Integer

    ''' <summary>
    ''' Entry point the caller runs before showing the form. The combos are filled first so list and
    ''' detail code can index them. Both datasets then load before the list is built, and the
    ''' selection state is zeroed so no class counts as chosen.
    ''' </summary>
    Public Sub Sendoption()

        AssignFormProperty(Me)

        csh_mst_AuthCapital()
        get_datalist()
        get_datalist_ShareRepository()
        fillListView_mst_AuthCapital()
        Authid = 0
        mSelectIndex = 0
        mShareType = 0
        Addnew = True
        lst_AuthCap.Focus()
    End Sub

    ''' <summary>
    ''' KeyPreview is on in the designer, so Escape closes the form even when a child control has
    ''' focus.
    ''' </summary>
    Private Sub frm_AuthorisedCapital_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Validation must pass before anything is written; save_Update then sends the fields with the
    ''' current Authid.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If save_authorise_capital() Then
            save_Update()
        End If
    End Sub

    ''' <summary>
    ''' Validate Authorised Capital
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function save_authorise_capital() As Boolean
        ' The function name doubles as its result. It starts False, so any early exit, or any
        ' exception caught below, reports failure.
        save_authorise_capital = False
        Try

            If Len(Trim(txt_CategoryofShare.Text)) = 0 Then
                MessageBox.Show("Please enter Share Class Name.", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txt_CategoryofShare.Focus()
                Exit Function
            End If
            ' The duplicate check sends the trimmed name and Authid to the business layer.
            ' On a match the save stops with focus on the name.
            If Addnew Then
                Dim objShareClass As New W23ACBLL.AuthCapital_BLL()
                If objShareClass.IsExistShareCategory(txt_CategoryofShare.Text.Trim(), Authid, FromSource.SourceReg, BrasatiaException.BrasatiaException.getNewObject()) Then
                    MessageBox.Show("Share Class Name already exists.", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txt_CategoryofShare.Focus()
                    Exit Function
                End If
            End If
            ' Combo positions equal type codes: 0 is the placeholder, 1 is equity and 2 is
            ' preference. Each sub-type check below depends on that order from FillTypeofshares.
            If cmb_Typeofshares.SelectedIndex = 0 Then
                MessageBox.Show("Please select Type of Issued/Allotted Share.", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmb_Typeofshares.Focus()
                Exit Function
            End If
            If cmb_Typeofshares.SelectedIndex = 1 Then
                If cmb_SubTypeEquityShare.SelectedIndex = 0 Then
                    MessageBox.Show("Please select Sub Type of Equity Share.", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmb_SubTypeEquityShare.Focus()
                    Exit Function
                End If
            End If
            If cmb_Typeofshares.SelectedIndex = 2 Then
                If cmb_SubTypePreferenceShare.SelectedIndex = 0 Then
                    MessageBox.Show("Please select Sub Type of Preference Share.", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmb_SubTypePreferenceShare.Focus()
                    Exit Function
                End If
                ' Position 3 of the preference sub-type list is Others, the only case that needs
                ' the free-text detail.
                If cmb_SubTypePreferenceShare.SelectedIndex = 3 Then
                    If Len(Trim(txt_OtherSpecify.Text)) = 0 Then
                        MessageBox.Show("Please enter other specify", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txt_OtherSpecify.Focus()
                        Exit Function
                    End If
                End If
            End If
            ' The picker shows a check box. An unchecked box means no date has been chosen, even
            ' though Value still holds one.
            If Not dtp_MeetingDate.Checked Then
                MessageBox.Show("Please select Meeting Date.", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtp_MeetingDate.Focus()
                Exit Function
            End If
            ' Only emptiness is checked here. Non-numeric text is later converted through Val, so
            ' "abc" saves as 0 and "1,000" as 1.
            If Len(Trim(txt_Noofshares.Text)) = 0 Then
                MessageBox.Show("Please enter No. of Shares (Issued / Allotted / Paid-Up Share)", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txt_Noofshares.Focus()
                Exit Function
            End If
            If Len(Trim(txt_NominalValue.Text)) = 0 Then
                MessageBox.Show("Please enter Nominal Value Per Share.", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txt_NominalValue.Focus()
                Exit Function
            End If
            save_authorise_capital = True
        Catch ex As Exception
        End Try
    End Function

    Private Sub save_Update()
        ' mShareType is 1 or 2 only after a type was picked. With 0 the call returns quietly
        ' without a message.
        If (mShareType > 0) Then

            ObjBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
            ' The wait form stays up for the database call and is closed on both outcomes before
            ' any message box appears.
            F_Wait = New frm_wait
            F_Wait.Show()
            clsAuthCapital = New W23ACBLL.AuthCapital_BLL()

            ' Authid is 0 for a fresh entry and the loaded row's Id after a double-click or a save;
            ' both go through the same Insert call below.
            clsAuthCapital.DataAuthcapialMaster.Id = Authid
            clsAuthCapital.DataAuthcapialMaster.shrclassname = txt_CategoryofShare.Text.Trim
            If Me.cmb_Typeofshares.SelectedIndex >= 0 Then
                ' Values come from ItemData rather than the combo position, although the fill
                ' routines keep the two equal.
                clsAuthCapital.DataAuthcapialMaster.shrtype = CInt(Me.cmb_Typeofshares.ItemData(Me.cmb_Typeofshares.SelectedIndex))
            End If
            If Me.cmb_SubTypeEquityShare.SelectedIndex >= 0 Then
                clsAuthCapital.DataAuthcapialMaster.equshrsubtype = CInt(cmb_SubTypeEquityShare.ItemData(cmb_SubTypeEquityShare.SelectedIndex))
            End If
            If Me.cmb_SubTypePreferenceShare.SelectedIndex >= 0 Then
                clsAuthCapital.DataAuthcapialMaster.prefshrsubtype = CInt(cmb_SubTypePreferenceShare.ItemData(Me.cmb_SubTypePreferenceShare.SelectedIndex))
            End If

            clsAuthCapital.DataAuthcapialMaster.prefshrotherspecify = txt_OtherSpecify.Text.Trim

            If Me.dtp_MeetingDate.Checked Then
                ' The date is stored as a number made by UtilHelper.DateToNumber, and NumberToDate
                ' reverses it when rows are read back. Elsewhere a stored 0 is treated as no date.
                clsAuthCapital.DataAuthcapialMaster.Meetingdate = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(Me.dtp_MeetingDate.Value))
            End If

            ' Val gives 0 for empty or non-numeric text, so a blank total stores 0 rather than
            ' failing.
            clsAuthCapital.DataAuthcapialMaster.NoofShare = Val(txt_Noofshares.Text.Trim())
            clsAuthCapital.DataAuthcapialMaster.Nomvaluepershr = Val(txt_NominalValue.Text.Trim())
            clsAuthCapital.DataAuthcapialMaster.totalamount = Val(txt_TotalAmount.Text.Trim())

            ' Both Add calls stage the filled data on the business object before Insert sends it.
            clsAuthCapital.AddAuthcapialMaster()
            clsAuthCapital.AddAuthCapital()
            If clsAuthCapital.Insert(ObjBrasatiaException, FromSource.SourceReg) Then
                ' The saved row's id comes back through the error holder. Only a positive id leads
                ' to the folio-setting check.
                Authid = CInt(ObjBrasatiaException.InsertedId)
                If (Authid > 0) Then
                    Me.mSelectIndex = Authid
                    pClear_Fields()
                    Authid = Me.mSelectIndex
                    fill_dtl_AuthCapital(Me.mSelectIndex)
                    Dim AddTrue As Boolean = False
                    ObjBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
                    clsShareFolioSetting = New W23ACBLL.ShareFolioSetting_MBP1_BLL()
                    ' If the class has no folio setting, the Share Folio Setting button is made
                    ' visible and the user is told to create one.
                    AddTrue = clsShareFolioSetting.IsExist_ShareFolioSetting(Authid, FromSource.SourceReg, ObjBrasatiaException)
                    If AddTrue Then
                        Me.btn_ShareSetting.Visible = False
                    Else
                        Me.btn_ShareSetting.Visible = True
                        MessageBox.Show("Please set Share Foliong setting.", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
                ' Both datasets are reloaded in the usual order so the list shows the saved row
                ' with its allocation total. That row is then tinted by its Id.
                get_datalist()
                get_datalist_ShareRepository()
                fillListView_mst_AuthCapital()
                highlightselectedrow()
                ' Authid keeps the saved class's id, so a later save updates the class shown in
                ' the panel.
                btn_IncreaseORDecrease.Enabled = True
                btn_save.Text = "Save"
                Addnew = False
                F_Wait.Close()
                Application.DoEvents()
                MessageBox.Show("Record saved successfully.", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                F_Wait.Close()
                Application.DoEvents()
                ' On failure the business layer's DatabaseError text is shown, and the form keeps
                ' its entries.
                MessageBox.Show(ObjBrasatiaException.DatabaseError, msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
            F_Wait.Dispose()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list from ds_ShareClass, one row per class. The columns are Id, meeting date,
    ''' type name, class name, total shares, nominal value and amount. With no dataset or table it
    ''' only clears the list.
    ''' </summary>
    Private Sub fillListView_mst_AuthCapital()

        lst_AuthCap.Items.Clear()
        Dim lst_item As ListViewItem
        Dim Findment As Integer
        Dim TotalNominalValueShare, TotalAmountPaidPerShare, TotalShareIssued As Double
        Dim MeetingDate As Decimal
        If (Not ds_ShareClass Is Nothing) Then
            If (ds_ShareClass.Tables("WEBTB_Issued_Capital_Master") IsNot Nothing) Then
                For Each ObjRows As DataRow In ds_ShareClass.Tables("WEBTB_Issued_Capital_Master").Rows
                    Findment = 0
                    TotalAmountPaidPerShare = 0
                    TotalNominalValueShare = 0
                    TotalShareIssued = 0
                    lst_item = lst_AuthCap.Items.Add(NullToValue(ObjRows("Id"), "0"))
                    Findment = CInt(NullToValue(ObjRows("Id"), "0"))
                    ' A stored date of 0 or less leaves the date column blank.
                    MeetingDate = CDec(NullToValue(ObjRows("Meetingdate"), "0.00"))
                    If (MeetingDate > 0) Then
                        lst_item.SubItems.Add(WebControlCS.UtilHelper.NumberToDate(MeetingDate).ToString("dd/MM/yyyy"))
                    Else
                        lst_item.SubItems.Add("")
                    End If
                    Dim lvi_ShareType As ListViewItem.ListViewSubItem = lst_item.SubItems.Add(getTypeofShares(CInt(ObjRows("shrtype"))))
                    lst_item.SubItems.Add(ToSafeString(ObjRows("shrclassname")))

                    ' Total shares start from the stored count and add recorded changes. For
                    ' example, 1000 shares with a +500 increase and a -200 decrease list as 1300,
                    ' and a nominal value of 10 then lists an amount of 13000.
                    Opening = CInt(NullToValue(ObjRows("NoofShare"), "0.00"))
                    TotalShareIssued = fetch_ShareIssued(Findment, Opening)
                    Dim lvi_TotalShareIssued As ListViewItem.ListViewSubItem = lst_item.SubItems.Add(CStr(TotalShareIssued))
                    TotalNominalValueShare = CDbl(NullToValue(ObjRows("Nomvaluepershr"), "0.00"))
                    Dim lvi_NominalValue As ListViewItem.ListViewSubItem = lst_item.SubItems.Add(CStr(TotalNominalValueShare))
                    lst_item.SubItems.Add(CStr(TotalNominalValueShare * TotalShareIssued))

                Next
            End If
        End If
        ' Column widths are fitted after all rows are in.
        ResizeListViewColumns(lst_AuthCap)
    End Sub

    ''' <summary>
    ''' Adds every increase row (IncDecType 1) and subtracts every decrease row (IncDecType 2)
    ''' recorded for the class in DS_ShareIncrease; any other type is ignored. With no dataset,
    ''' table or matching rows, the opening count comes back unchanged.
    ''' </summary>
    Private Function fetch_ShareIssued(ByVal AuthCapitalId As Integer, ByVal OpeningShares As Double) As Double
        Dim TotalShares As Double = 0
        TotalShares = OpeningShares
        If (DS_ShareIncrease IsNot Nothing) Then
            If (DS_ShareIncrease.Tables("WEBTB_MST_Share_Inc_Dec") IsNot Nothing) Then
                ' The filter is built from the integer id, so ShareId=7 picks only that class's
                ' rows.
                Dim DvIncDec As DataRow() = DS_ShareIncrease.Tables("WEBTB_MST_Share_Inc_Dec").Select("ShareId=" & CStr(AuthCapitalId))
                If (DvIncDec Is Nothing) = False And DvIncDec.Count > 0 Then
                    For Each row As DataRow In DvIncDec
                        Dim IncDecType As Integer = 0
                        Dim Shares As Integer = 0
                        IncDecType = CInt(NullToValue(row("IncDecType"), "0"))
                        Shares = CInt(NullToValue(row("Shares"), "0"))
                        If IncDecType = 1 Then
                            TotalShares += Shares
                        End If
                        If IncDecType = 2 Then
                            TotalShares -= Shares
                        End If
                    Next
                End If
            End If
        End If
        Return TotalShares
    End Function

    ''' <summary>
    ''' Turns a stored type code into the name shown in the list. Any code other than 0, 1 or 2
    ''' gives an empty string.
    ''' </summary>
    Private Function getTypeofShares(ByVal ShareType As Integer) As String
        getTypeofShares = ""
        Select Case ShareType
            Case 0
                getTypeofShares = "--Select--"
            Case 1
                getTypeofShares = "Equity Share"
            Case 2
                getTypeofShares = "Preference Share"
        End Select
    End Function

    Private Function getTypeofEquityShare(ByVal ShareType As Integer) As String
        getTypeofEquityShare = ""
        Select Case ShareType
            Case 0
                getTypeofEquityShare = "--Select--"
            Case 1
                getTypeofEquityShare = "Ordinary"
            Case 2
                getTypeofEquityShare = "Indirect"
        End Select
    End Function

    ''' <summary>
    ''' Fills the equity sub-type combo so each item's position equals its ItemData code. Clearing
    ''' first keeps a repeated call from duplicating items.
    ''' </summary>
    Public Sub FillSubTypeEquityShare()
        cmb_SubTypeEquityShare.Items.Clear()
        cmb_SubTypeEquityShare.ItemData.Clear()

        Dim array As Integer = cmb_SubTypeEquityShare.Items.Add("--Select--")
        Dim key As Integer = Me.cmb_SubTypeEquityShare.ItemData.Add("0")

        cmb_SubTypeEquityShare.Items.Add("Ordinary")
        Me.cmb_SubTypeEquityShare.ItemData.Add("1")

        cmb_SubTypeEquityShare.Items.Add("Indirect")
        key = Me.cmb_SubTypeEquityShare.ItemData.Add("2")

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maximises on load, as the designer also does.
    ''' </summary>
    Private Sub Setting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Replaces ds_ShareClass with the current class master rows. The business and error objects
    ''' are dropped once the call returns.
    ''' </summary>
    Private Sub get_datalist()
        ObjBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        'Active Record List
        If ds_ShareClass IsNot Nothing Then
            ds_ShareClass = Nothing
        End If
        clsAuthCapital = New W23ACBLL.AuthCapital_BLL()
        ds_ShareClass = clsAuthCapital.GetDataList(FromSource.SourceReg, ObjBrasatiaException)
        If ((clsAuthCapital Is Nothing) = False) Then
            clsAuthCapital = Nothing
        End If
        If ((ObjBrasatiaException Is Nothing) = False) Then
            ObjBrasatiaException = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Replaces DS_ShareIncrease with the current increase/decrease rows. fetch_ShareIssued and
    ''' Isallocation read only this cached copy, so it must be reloaded after any screen that
    ''' changes allocations.
    ''' </summary>
    Private Sub get_datalist_ShareRepository()
        ObjBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        'Active Record List
        If DS_ShareIncrease IsNot Nothing Then
            DS_ShareIncrease = Nothing
        End If
        clsShareIncDecDetail = New W23ACBLL.ShareIncDecDetail_BLL()
        DS_ShareIncrease = clsShareIncDecDetail.GetDataList(FromSource.SourceReg, ObjBrasatiaException)
        If (clsShareIncDecDetail Is Nothing) = False Then
            clsShareIncDecDetail = Nothing
        End If
        If ((ObjBrasatiaException Is Nothing) = False) Then
            ObjBrasatiaException = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Fills the three combos, then leaves each with no selection so the form opens without a
    ''' chosen type.
    ''' </summary>
    Private Sub csh_mst_AuthCapital()
        FillTypeofshares()
        FillSubTypeEquityShare()
        FillSubTypePreferenceShare()

        cmb_Typeofshares.SelectedIndex = -1

        cmb_SubTypeEquityShare.SelectedIndex = -1

        cmb_SubTypePreferenceShare.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Positions 0 to 2 carry codes 0 to 2. Validation, fill_dtl_AuthCapital and
    ''' EnableShareTypeControls all rely on position equalling code.
    ''' </summary>
    Public Sub FillTypeofshares()
        cmb_Typeofshares.Items.Clear()
        cmb_Typeofshares.ItemData.Clear()

        Dim array As Integer = cmb_Typeofshares.Items.Add("--Select Type--")
        Me.cmb_Typeofshares.ItemData.Add("0")

        cmb_Typeofshares.Items.Add("Equity Share")
        Dim key As Integer = Me.cmb_Typeofshares.ItemData.Add("1")

        array = cmb_Typeofshares.Items.Add("Preference Share")
        key = Me.cmb_Typeofshares.ItemData.Add("2")

    End Sub

    ''' <summary>
    ''' Names a preference sub-type code. Code 3, Others, is the one that needs extra text.
    ''' </summary>
    Private Function getPreferenceShare(ByVal ShareType As Integer) As String
        getPreferenceShare = ""
        Select Case ShareType
            Case 0
                getPreferenceShare = "--Select--"
            Case 1
                getPreferenceShare = "Cumulative Convertible"
            Case 2
                getPreferenceShare = "Non-Cumulative Convertible"
            Case 3
                getPreferenceShare = "Others"
        End Select
    End Function

    ''' <summary>
    ''' Uses the same position-equals-code layout as the type combo, with Others at position 3.
    ''' </summary>
    Public Sub FillSubTypePreferenceShare()
        cmb_SubTypePreferenceShare.Items.Clear()
        cmb_SubTypePreferenceShare.ItemData.Clear()

        Dim array As Integer = cmb_SubTypePreferenceShare.Items.Add("--Select--")
        Dim key As Integer = Me.cmb_SubTypePreferenceShare.ItemData.Add("0")

        array = cmb_SubTypePreferenceShare.Items.Add("Cumulative Convertible")
        key = Me.cmb_SubTypePreferenceShare.ItemData.Add("1")
        cmb_SubTypePreferenceShare.Items.Add("Non-Cumulative Convertible")
        key = Me.cmb_SubTypePreferenceShare.ItemData.Add("2")
        cmb_SubTypePreferenceShare.Items.Add("Others")
        key = Me.cmb_SubTypePreferenceShare.ItemData.Add("3")
    End Sub

    ''' <summary>
    ''' Loads the chosen row into the edit panel. The datasets are reloaded first because an earlier
    ''' pClear_Fields may have set ds_ShareClass to Nothing, and fill_dtl_AuthCapital reads only
    ''' that dataset.
    ''' </summary>
    Private Sub lst_AuthCap_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_AuthCap.DoubleClick
        If cmb_Typeofshares.SelectedIndex = 1 Then
            cmb_Typeofshares.SelectedIndex = 1
        End If

        If lst_AuthCap.SelectedItems.Count > 0 Then
            ' Column 0 holds the class Id. Val reads it, and a non-numeric value gives 0.
            Authid = CInt(Val(lst_AuthCap.SelectedItems.Item(0).SubItems.Item(0).Text))
            mSelectIndex = Authid
        End If
        EnableShareTypeControls()

        get_datalist()
        get_datalist_ShareRepository()
        fillListView_mst_AuthCapital()

        If mSelectIndex > 0 Then
            ' The clicked class is the one edited, even if clearing the panel above reset Authid.
            Authid = mSelectIndex
            fill_dtl_AuthCapital(mSelectIndex)
        End If
        Addnew = False

        highlightselectedrow()
        ' Allocation is offered once a saved class is loaded.
        btn_IncreaseORDecrease.Enabled = True
    End Sub

    ''' <summary>
    ''' Tints every row whose Id column equals Authid. It changes colour only, not the selection.
    ''' </summary>
    Private Sub highlightselectedrow()
        For Each row As ListViewItem In Me.lst_AuthCap.Items
            If Val(row.SubItems(0).Text) = Authid Then
                row.BackColor = Color.LightSlateGray
            End If
        Next
    End Sub

    ''' <summary>
    ''' True when at least one increase/decrease row exists for the class in the cached
    ''' DS_ShareIncrease. Ids of 0 or less always give False.
    ''' </summary>
    Private Function Isallocation(ByVal ShareClassId As Integer) As Boolean
        Isallocation = False
        If (ShareClassId > 0) Then

            If (DS_ShareIncrease IsNot Nothing) Then
                If (DS_ShareIncrease.Tables("WEBTB_MST_Share_Inc_Dec") IsNot Nothing) Then
                    Dim DvIncDec As DataRow() = DS_ShareIncrease.Tables("WEBTB_MST_Share_Inc_Dec").Select("ShareId=" & CStr(ShareClassId))
                    If DvIncDec.Length > 0 Then
                        Isallocation = True
                    End If

                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Copies one class row into the edit fields. Combo positions are set straight from the stored
    ''' codes, which relies on each list's position equalling its code.
    ''' </summary>
    Private Sub fill_dtl_AuthCapital(ByVal AuthCapitalId As Integer)
        If (ds_ShareClass IsNot Nothing) Then
            If (ds_ShareClass.Tables("WEBTB_Issued_Capital_Master") IsNot Nothing) Then
                Dim dv_ShareBroker As DataRow() = ds_ShareClass.Tables("WEBTB_Issued_Capital_Master").Select("Id=" & CStr(AuthCapitalId))
                If dv_ShareBroker.Length > 0 Then
                    Dim ShareholdingAmount1 As Double
                    Dim ItemsPerPage As Double = 0
                    ShareholdingAmount1 = 0
                    Dim Noofshares As Double = 0
                    txt_CategoryofShare.Text = CStr(NullToValue(dv_ShareBroker(0)("shrclassname"), ""))
                    ' Setting the type can fire EnableShareTypeControls, which resets both
                    ' sub-type combos to 0. The sub-type lines must therefore follow this one for
                    ' the stored values to stay.
                    cmb_Typeofshares.SelectedIndex = CInt(Val(NullToValue(dv_ShareBroker(0)("shrtype"), "0")))
                    cmb_SubTypeEquityShare.SelectedIndex = CInt(NullToValue(dv_ShareBroker(0)("equshrsubtype"), "0"))
                    cmb_SubTypePreferenceShare.SelectedIndex = CInt(NullToValue(dv_ShareBroker(0)("prefshrsubtype"), "0"))
                    ' This is set after the preference sub-type, so the enable step that change
                    ' triggers cannot blank it.
                    txt_OtherSpecify.Text = CStr(NullToValue(dv_ShareBroker(0)("prefshrotherspecify"), ""))
                    Dim MeetingDate As Decimal = CDec(NullToValue(dv_ShareBroker(0)("Meetingdate"), "0.00"))
                    Dim Listvieww As ListViewItem
                    If (MeetingDate > 0) Then

                        dtp_MeetingDate.Value = WebControlCS.UtilHelper.NumberToDate(MeetingDate).Date

                    Else
                        ' With no stored date the picker's box is unchecked, which validation
                        ' reads as no date chosen.
                        dtp_MeetingDate.Checked = False
                    End If
                    ShareholdingAmount1 = CDbl(NullToValue(dv_ShareBroker(0)("Nomvaluepershr"), "0.00"))
                    txt_NominalValue.Text = CStr(ShareholdingAmount1)

                    ' This check uses Authid rather than the AuthCapitalId argument, so callers
                    ' set Authid to the same class first. With allocations present, the count
                    ' shown is opening plus changes (1000 + 500 - 200 = 1300). The box is then
                    ' locked, because changes go through the allocation screen.
                    If (Isallocation(Authid)) Then
                        ItemsPerPage = CDbl(NullToValue(dv_ShareBroker(0)("NoofShare"), "0.00"))
                        Noofshares = fetch_ShareIssued(Authid, ItemsPerPage)
                        Me.txt_Noofshares.Text = Noofshares.ToString()
                        Me.txt_TotalAmount.Text = Format(Noofshares * ShareholdingAmount1, "")
                        txt_Noofshares.ReadOnly = True
                        txt_Noofshares.BackColor = Color.LightGray

                    Else
                        ' Setting the count reruns CalculateTotalAmount through TextChanged. The
                        ' next line then replaces that total with the stored totalnominalvalue.
                        Me.txt_Noofshares.Text = CStr(NullToValue(dv_ShareBroker(0)("NoofShare"), "0.00"))
                        Me.txt_TotalAmount.Text = Format(NullToValue(dv_ShareBroker(0)("totalnominalvalue"), "0.00"), "")

                    End If
                    ' The button text only signals an edit; save_Update itself goes by Authid.
                    btn_save.Text = "Update"
                    btn_ShareSetting.Visible = True

                End If
            End If
        End If
    End Sub

    Private Sub cmb_Typeofshares_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Typeofshares.SelectedIndexChanged
        EnableShareTypeControls()
    End Sub

    ''' <summary>
    ''' Keeps the sub-type controls in step with the type combo and sets mShareType. The placeholder
    ''' (0) disables both sub-types, clears the panel and reloads the class list. Equity (1) enables
    ''' only the equity sub-type. Preference (2) enables the preference sub-type, plus the Others
    ''' text box when position 3 is chosen. It also runs when the preference sub-type changes, so
    ''' choosing Others unlocks the text box at once.
    ''' </summary>
    Private Sub EnableShareTypeControls()
        If cmb_Typeofshares.SelectedIndex = 0 Then
            cmb_SubTypePreferenceShare.SelectedIndex = 0
            cmb_SubTypePreferenceShare.Enabled = False
            cmb_SubTypeEquityShare.SelectedIndex = 0
            cmb_SubTypeEquityShare.Enabled = False
            btn_IncreaseORDecrease.Enabled = False
            btn_ShareSetting.Visible = False
            pClear_Fields()
            ' pClear_Fields has just emptied the list and the cached class rows, so they are
            ' fetched and listed again. The increase/decrease cache is reused as it stands.
            get_datalist()
            fillListView_mst_AuthCapital()
            mShareType = 0
        End If
        If cmb_Typeofshares.SelectedIndex = 1 Then
            cmb_SubTypeEquityShare.Enabled = True
            cmb_SubTypeEquityShare.SelectedIndex = 0
            cmb_SubTypePreferenceShare.SelectedIndex = 0
            cmb_SubTypePreferenceShare.Enabled = False
            txt_OtherSpecify.Text = ""
            txt_OtherSpecify.Enabled = False
            txt_OtherSpecify.BackColor = Color.LightGray
            mShareType = 1
        End If
        If cmb_Typeofshares.SelectedIndex = 2 Then
            cmb_SubTypePreferenceShare.Enabled = True
            cmb_SubTypeEquityShare.SelectedIndex = 0
            cmb_SubTypeEquityShare.Enabled = False
            If cmb_SubTypePreferenceShare.SelectedIndex = 3 Then
                txt_OtherSpecify.Enabled = True
                txt_OtherSpecify.BackColor = Color.White
            Else
                txt_OtherSpecify.Text = ""
                txt_OtherSpecify.Enabled = False
                txt_OtherSpecify.BackColor = Color.LightGray
            End If
            mShareType = 2
        End If
    End Sub

    Private Sub cmb_SubTypePreferenceShare_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_SubTypePreferenceShare.SelectedIndexChanged
        EnableShareTypeControls()
    End Sub

    ''' <summary>
    ''' The first click on a column other than mSortColumn sorts ascending: the direction is forced
    ''' to descending and then flipped. Further clicks toggle the direction. A sorter already
    ''' attached to the list is reused.
    ''' </summary>
    Private Sub lst_AuthCap_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lst_AuthCap.ColumnClick
        Dim Sorter As ListViewColumnSorter
        If lst_AuthCap.ListViewItemSorter Is Nothing Then
            Sorter = New ListViewColumnSorter()
        Else
            Sorter = CType(lst_AuthCap.ListViewItemSorter, ListViewColumnSorter)
        End If
        If e.Column <> mSortColumn Then
            lst_AuthCap.Sorting = SortOrder.Descending
        End If
        If lst_AuthCap.Sorting = SortOrder.Ascending Then
            lst_AuthCap.Sorting = SortOrder.Descending
        Else
            lst_AuthCap.Sorting = SortOrder.Ascending
        End If
        WebLVUtil.SetIcons(lst_AuthCap, mSortColumn, e.Column)
        Sorter.SortByColumn(e.Column)
        lst_AuthCap.ListViewItemSorter = Sorter
    End Sub

    Private Sub txt_Noofshares_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Noofshares.TextChanged
        CalculateTotalAmount()
    End Sub

    Private Sub txt_NominalValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_NominalValue.TextChanged
        CalculateTotalAmount()
    End Sub

    ''' <summary>
    ''' Recomputes the read-only total on every edit of either box. For example, 1000 and 10 give
    ''' 10000, and an empty or non-numeric box counts as 0.
    ''' </summary>
    Private Sub CalculateTotalAmount()
        txt_TotalAmount.Text = CStr(Val(ToSafeString(txt_Noofshares.Text)) * Val(ToSafeString(txt_NominalValue.Text)))
    End Sub

    Private Sub btn_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_delete.Click
        DeleteShareClass()
    End Sub

    ''' <summary>
    ''' Deletes the selected class unless Issued Capital already uses it. The request is staged with
    ''' DeleteRow set to 1 and sent through Insert only after the user answers Yes; the default
    ''' button is No.
    ''' </summary>
    Private Sub DeleteShareClass()
        If lst_AuthCap.SelectedItems.Count > 0 Then
            Dim IsExist As Boolean
            ' Column 0 holds the class Id.
            Dim ShareClassId As Integer = CInt(NullToValue(lst_AuthCap.SelectedItems(0).SubItems(0).Text, "0"))
            IsExist = False
            ObjBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
            clsIssuedCapitalMaster = New W23ACBLL.IssuedCapitalMaster_BLL()
            IsExist = clsIssuedCapitalMaster.IsExist_InIssuedCapitalMaster(ShareClassId, FromSource.SourceReg, ObjBrasatiaException)
            If IsExist Then
                MessageBox.Show("This share class is used in Issued Capital and cannot be deleted.", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ObjBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
                clsAuthCapital = New W23ACBLL.AuthCapital_BLL()
                clsAuthCapital.DataAuthcapialMaster.Id = ShareClassId
                clsAuthCapital.DataAuthcapialMaster.DeleteRow = 1
                clsAuthCapital.AddAuthcapialMaster()
                clsAuthCapital.AddAuthCapital()
                Dim Result As DialogResult = MessageBox.Show("Are you sure you want to delete this record?", msg_title, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If Result = DialogResult.Yes Then
                    If clsAuthCapital.Insert(ObjBrasatiaException, FromSource.SourceReg) Then
                        pClear_Fields()
                        get_datalist()
                        get_datalist_ShareRepository()
                        fillListView_mst_AuthCapital()
                        clsAuthCapital = Nothing
                        MessageBox.Show("Record deleted successfully.", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show(ObjBrasatiaException.DatabaseError, msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        Else
            MessageBox.Show("Please select a record to delete.", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Empties the panel, then reloads both datasets and the list, because clearing leaves the list
    ''' empty.
    ''' </summary>
    Private Sub btn_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_New.Click
        pClear_Fields()
        get_datalist()
        get_datalist_ShareRepository()
        fillListView_mst_AuthCapital()
    End Sub

    ''' <summary>
    ''' Resets the panel for a fresh entry. It also sets ds_ShareClass to Nothing and empties the
    ''' list, so callers must reload before rows can show again.
    ''' </summary>
    Private Sub pClear_Fields()
        txt_CategoryofShare.Text = ""
        txt_OtherSpecify.Text = ""
        dtp_MeetingDate.Value = DateTime.Now
        dtp_MeetingDate.Checked = False
        txt_Noofshares.Text = ""
        txt_NominalValue.Text = ""
        txt_TotalAmount.Text = ""
        ds_ShareClass = Nothing
        lst_AuthCap.Items.Clear()
        btn_save.Text = "Save"
        Me.cmb_Typeofshares.SelectedIndex = 0
        lst_AuthCap.Items.Clear()
        mShareType = 0
        Addnew = True
        ' A fresh entry has no class id yet, so its save inserts a new class.
        Authid = 0
        btn_IncreaseORDecrease.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens the folio setting for the last loaded or saved class. Afterwards the selection is
    ''' dropped and everything is reloaded.
    ''' </summary>
    Private Sub btn_ShareSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ShareSetting.Click
        Dim frm_ShareFolio As frm_ShareFolioSetting
        If mSelectIndex > 0 Then
            frm_ShareFolio = New frm_ShareFolioSetting()
            frm_ShareFolio.Sendoption("Share Folio Setting", mSelectIndex, 1)

            frm_ShareFolio.ShowDialog()
            mSelectIndex = 0
            btn_ShareSetting.Visible = False
            pClear_Fields()
            get_datalist()
            get_datalist_ShareRepository()
            fillListView_mst_AuthCapital()
        End If
    End Sub

    ''' <summary>
    ''' Needs a class loaded by double-click so that Authid is set. The allocation screen opens
    ''' modally; afterwards both datasets are reloaded before the panel is refilled, so the locked
    ''' share count reflects new allocations.
    ''' </summary>
    Private Sub btn_IncreaseORDecrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_IncreaseORDecrease.Click
        Dim frm_Master_Share_IncDec As frm_ShareIncreaseDecrease
        If (Authid <> 0) Then
            frm_Master_Share_IncDec = New frm_ShareIncreaseDecrease
            frm_Master_Share_IncDec.Sendoption("Share Allocation", Authid, 1)
            frm_Master_Share_IncDec.ShowDialog()
            get_datalist()
            get_datalist_ShareRepository()
            fillListView_mst_AuthCapital()
            fill_dtl_AuthCapital(Authid)
            lst_AuthCap.Focus()
            mSelectIndex = 0
            btn_ShareSetting.Visible = False
            btn_IncreaseORDecrease.Enabled = True

        Else
            MessageBox.Show("Please save the Authorise Capital !!", msg_title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    ''' <summary>
    ''' The context menu appears only on a right click inside the list, at the pointer position.
    ''' </summary>
    Private Sub lst_AuthCap_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lst_AuthCap.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip.Show(Me.lst_AuthCap, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' View Share Increase 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        Dim frm_Master_Share_IncDec As frm_ShareIncreaseDecrease

        ' The selected row's Id replaces Authid. With no selection, the previous Authid is used.
        If lst_AuthCap.SelectedItems.Count > 0 Then
            Authid = CInt(Val(lst_AuthCap.SelectedItems.Item(0).SubItems.Item(0).Text))
        End If
        If Authid > 0 Then
            highlightselectedrow()
            frm_Master_Share_IncDec = New frm_ShareIncreaseDecrease
            ' Opens the same increase/decrease screen as the allocation button, but passes 2 as
            ' the last argument instead of 1.
            frm_Master_Share_IncDec.Sendoption("Share Increase/Decrease Details", Authid, 2)
            frm_Master_Share_IncDec.ShowDialog()
            get_datalist()
            get_datalist_ShareRepository()
            fillListView_mst_AuthCapital()
            fill_dtl_AuthCapital(Authid)
            lst_AuthCap.Focus()
            btn_ShareSetting.Visible = False
            ' Selection state is cleared afterwards, so a following save sends Id 0.
            Authid = 0
            Addnew = False
            btn_save.Text = "Save"
        End If
    End Sub

    ''' <summary>
    ''' Opens the change screen for the selected class, or with Authid 0 when nothing has been
    ''' chosen. The panel is refilled only when an id is known.
    ''' </summary>
    Private Sub ViewChangeOfAuthriseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewChangeOfAuthriseToolStripMenuItem.Click
        Dim frm_ChangeinAuthCap As frm_ChangeinAuthorisedCapital
        If lst_AuthCap.SelectedItems.Count > 0 Then
            Authid = CInt(Val(lst_AuthCap.SelectedItems.Item(0).SubItems.Item(0).Text))
        End If
        highlightselectedrow()
        frm_ChangeinAuthCap = New frm_ChangeinAuthorisedCapital
        frm_ChangeinAuthCap.Sendoption("Change of Authorised Capital", Authid)

        frm_ChangeinAuthCap.ShowDialog()
        get_datalist()
        get_datalist_ShareRepository()
        fillListView_mst_AuthCapital()
        If Authid > 0 Then
            fill_dtl_AuthCapital(Authid)
        End If
        lst_AuthCap.Focus()
        Authid = 0
        btn_ShareSetting.Visible = False
        Addnew = False
        btn_save.Text = "Save"
    End Sub

    ''' <summary>
    ''' After the folio dialog only ds_ShareClass is reloaded, so listed totals use the
    ''' increase/decrease rows cached before it opened.
    ''' </summary>
    Private Sub ShareFolioSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShareFolioSetting.Click
        Dim frm_ShareFolio As frm_ShareFolioSetting
        If lst_AuthCap.SelectedItems.Count > 0 Then
            Authid = CInt(Val(lst_AuthCap.SelectedItems.Item(0).SubItems.Item(0).Text))
        End If
        highlightselectedrow()
        frm_ShareFolio = New frm_ShareFolioSetting()

        frm_ShareFolio.Sendoption("Share Folio Setting", Authid, 1)

        frm_ShareFolio.ShowDialog()
        get_datalist()
        fillListView_mst_AuthCapital()
        If Authid > 0 Then
            fill_dtl_AuthCapital(Authid)
        End If
        lst_AuthCap.Focus()
        Authid = 0
        btn_ShareSetting.Visible = False
        Addnew = False
        btn_save.Text = "Save"
    End Sub

    ''' <summary>
    ''' Restripes every row, then highlights rows whose column 3, the class name, contains the
    ''' search text, ignoring case. An empty search highlights every row. Errors, such as a row with
    ''' too few columns, are swallowed.
    ''' </summary>
    Private Sub txt_Search_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_search.TextChanged
        Dim Listview_item As ListViewItem
        Try
            For Each Listview_item In lst_AuthCap.Items
                If Listview_item.Index Mod 2 = 0 Then
                    Listview_item.BackColor = Color.FromArgb(255, 200, 255, 255)
                Else
                    Listview_item.BackColor = Color.FromArgb(255, 255, 255, 255)
                End If
                If Listview_item.SubItems(3).Text.ToLower().Contains(txt_search.Text.ToLower()) Then
                    Listview_item.BackColor = Color.Bisque
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Starts the iexplore process on the help address. Any failure to launch is ignored.
    ''' </summary>
    Private Sub btn_video_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_video.Click
        Try
            Dim link As String
            link = "http://support.example/"
            Dim sInfo As System.Diagnostics.Process
            sInfo = System.Diagnostics.Process.Start("iexplore", link)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

End Class
