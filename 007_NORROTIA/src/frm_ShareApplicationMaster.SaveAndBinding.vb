Imports WebControl
Imports WebControlCS
Imports W23ACBLL
Imports BrasatiaException

Partial Public Class frm_ShareApplicationMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Three separate error holders: mBrasatiaException serves the folio lookup,
    ''' mBrasatiaException1 the applicant save and mBrasatiaException2 the share application save,
    ''' and each is replaced through getNewObject just before its call, so a message from one step
    ''' never carries into the next.
    ''' </summary>
    Dim mBrasatiaException As BrasatiaException.BrasatiaException
    Dim mBrasatiaException1 As BrasatiaException.BrasatiaException
    Dim mBrasatiaException2 As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' The wait form is created and shown again for each of the two saves in
    ''' ButtonCustom1_ButtonClicked_1; the field holds only the latest one, which is the one
    ''' disposed at the end.
    ''' </summary>
    Private mFrmWait As frm_wait
    ''' <summary>
    ''' Applicant record the screen is working on: taken from column 7 of the selected List1 row,
    ''' from the ApplicantMasterId of a loaded share application, or from InsertedId after a
    ''' successful applicant save; it is sent as the applicant Id and becomes the share
    ''' application's ApplicantMasterId.
    ''' </summary>
    Private m_ApplicantMasID As Integer
    ''' <summary>
    ''' Set only when a loaded applicant row carries a director id above zero, and sent with the
    ''' applicant record only while optDirector is checked.
    ''' </summary>
    Private m_DirectorMasId As Integer
    ''' <summary>
    ''' Sent as FlagMiscRowSerial of the address row on every save.
    ''' </summary>
    Private m_NewFolio As Integer
    ''' <summary>
    ''' Zero means the save creates a share application and must work out a new row serial; after a
    ''' successful insert it holds InsertedId, and bindShareAppMaster_New sets it when a stored
    ''' application is opened.
    ''' </summary>
    Private m_ShareApplicationId As Integer
    ''' <summary>
    ''' Passed as the category index to GetApplicantFolio_FrmDb when a share application is opened.
    ''' </summary>
    Private m_ApplCatIndex As Integer
    ''' <summary>
    ''' Reset to 0 before every BindShareApplication call.
    ''' </summary>
    Private m_ApplicantMasType As Integer


    'BLL Objects
    Private mApplicantMasterBLL As ApplicantMas_BLL
    ''' <summary>
    ''' Rebuilt for each save and filled from the share application half of the screen.
    ''' </summary>
    Private mShareAppMaster As ShareAppMas_BLL
    Private mApplciantFolio_Mbp1BLL As ApplcantFolio_MBP1_BLL


    ''' <summary>
    ''' Gates optapplicant_CheckedChanged: the director list and grid are refreshed only once this
    ''' is True.
    ''' </summary>
    Private m_List1DataLoaded As Boolean
    ''' <summary>
    ''' Mode value read by BindGridforGrid: 1 after choosing an applicant or checking optapplicant,
    ''' 2 on Up arrow, 3 on Down arrow, 4 for optApplicantno.
    ''' </summary>
    Private m_ApplCatIndex_new As Integer
    ''' <summary>
    ''' Holds the serial last computed for a new application; when m_ShareApplicationId is not zero
    ''' the save reuses whatever value this already holds.
    ''' </summary>
    Private m_ShareAppRowserial As Integer
    ''' <summary>
    ''' Filled by LoadApplicantMasterData; its ApplicantMas1 table is searched by Id to fill the
    ''' applicant fields.
    ''' </summary>
    Private m_GridDataApplicantMaster As DataSet
    ''' <summary>
    ''' Filled by LoadShareApplicationData; its ShareApplicantMas1 table is searched by Id when a
    ''' stored application is opened.
    ''' </summary>
    Private dsShareApplicationDetails As DataSet
    ''' <summary>
    ''' Its ShareApplicantMas1 table is the source that ShareAppRowserial scans for the current
    ''' serial of a share category.
    ''' </summary>
    Private m_GridShareApplicant As DataSet
    ''' <summary>
    ''' Replaced with an empty DataSet each time BindApplicantFolio runs.
    ''' </summary>
    Private m_GridDataDefaultSetup As DataSet

    ''' <summary>
    ''' Save runs in two stages, each with its own wait form, error holder and Insert call: first
    ''' the applicant and address, then the share application linked to m_ApplicantMasID; the second
    ''' stage runs whatever the first Insert returned, using m_ApplicantMasID as it stands at that
    ''' point.
    ''' </summary>
    Private Sub ButtonCustom1_ButtonClicked_1() Handles ButtonCustom1.Click
        mBrasatiaException1 = BrasatiaException.BrasatiaException.getNewObject()


        mFrmWait = New frm_wait()
        mFrmWait.Show()


        mApplicantMasterBLL = New ApplicantMas_BLL()

        mApplicantMasterBLL.DataApplicantMaster.Id = m_ApplicantMasID

        ' The SelectedIndex >= 0 guards mean an empty combo leaves the property at whatever the
        ' new BLL object starts with instead of reading ItemData at -1.
        If Me.cml_DefaultSet.SelectedIndex >= 0 Then mApplicantMasterBLL.DataApplicantMaster.CategoryOfApplicant = Me.cml_DefaultSet.ItemData(Me.cml_DefaultSet.SelectedIndex)
        ' With neither optDirector nor Optothers checked, IncaseofDirectorOrOthr is not set; the
        ' director id goes out only with the director choice.
        If Me.optDirector.Checked = True Then
            mApplicantMasterBLL.DataApplicantMaster.IncaseofDirectorOrOthr = 0
            mApplicantMasterBLL.DataApplicantMaster.DirectorMasId = m_DirectorMasId
        End If
        If Me.Optothers.Checked = True Then
            mApplicantMasterBLL.DataApplicantMaster.IncaseofDirectorOrOthr = 1

        End If
        ' Text fields are trimmed, so a field of only spaces is saved as an empty string.
        mApplicantMasterBLL.DataApplicantMaster.CIN = Me.txtCIN.Text.ToString.Trim
        mApplicantMasterBLL.DataApplicantMaster.UniqueIdentNo = Me.txtUniqueid.Text.ToString.Trim
        mApplicantMasterBLL.DataApplicantMaster.IncaseofApplCatOther = Me.txtOtherApplcatname.Text.Trim
        mApplicantMasterBLL.DataApplicantMaster.PANNo = Me.txtPanNo.Text.Trim
        mApplicantMasterBLL.DataApplicantMaster.FirstApplicantName = Me.txtApplicantName.Text.Trim
        mApplicantMasterBLL.DataApplicantMaster.ApplicantGurdName = Me.txtFatherGurdName.Text.Trim
        If Me.cml_occupation.SelectedIndex >= 0 Then mApplicantMasterBLL.DataApplicantMaster.Occupation = Me.cml_occupation.ItemData(Me.cml_occupation.SelectedIndex)
        If Me.cml_Qualification.SelectedIndex >= 0 Then mApplicantMasterBLL.DataApplicantMaster.Qualification = Me.cml_Qualification.ItemData(Me.cml_Qualification.SelectedIndex)
        If Me.cml_Nationality.SelectedIndex >= 0 Then mApplicantMasterBLL.DataApplicantMaster.Nationality = Me.cml_Nationality.ItemData(Me.cml_Nationality.SelectedIndex)

        ' If neither minor option is checked MemberisMinor is left unset, while the guardian name
        ' below is stored either way.
        If Me.optMinouryes.Checked = True Then
            mApplicantMasterBLL.DataApplicantMaster.MemberisMinor = 1


        End If
        If Me.optnominoN.Checked = True Then
            mApplicantMasterBLL.DataApplicantMaster.MemberisMinor = 0


        End If
        mApplicantMasterBLL.DataApplicantMaster.NameofMinorGuard = Me.txtGurdname.Text.Trim


        ' Each Add call comes after the fields it covers are filled; only Insert reports success,
        ' through mBrasatiaException1.
        mApplicantMasterBLL.AddApplicantMaster()

        mApplicantMasterBLL.DataAddressNew.FlagN1 = m_NewFolio
        mApplicantMasterBLL.DataAddressNew.ID = m_ApplicantMasID
        mApplicantMasterBLL.DataAddressNew.Line1 = Me.txtAppadd1.Text.Trim
        mApplicantMasterBLL.DataAddressNew.Line2 = Me.txtAppadd2.Text.Trim
        ' The test is > 0, not >= 0, so choosing the first country entry, like choosing none,
        ' leaves country, state and district unset.
        If Me.cmlcountry.SelectedIndex > 0 Then
            ' Country item data 1 sends the state combo's item data as StateCode; any other
            ' country sends StateCode 0 and the typed state text as ForeignStateName. Example:
            ' country data 1 with a state whose data is 27 sends StateCode 27; country data 5 with
            ' "Ontario" typed sends StateCode 0 and ForeignStateName "Ontario".
            If NullToValue(Me.cmlcountry.ItemData(Me.cmlcountry.SelectedIndex), "") = 1 Then
                ' Reads cmlstate at its SelectedIndex without a guard, so a state must be chosen
                ' whenever country data is 1.
                mApplicantMasterBLL.DataAddressNew.StateId = NullToValue(Me.cmlstate.ItemData(Me.cmlstate.SelectedIndex), "")
                mApplicantMasterBLL.DataAddressNew.CountryID = NullToValue(Me.cmlcountry.ItemData(Me.cmlcountry.SelectedIndex), "")
                mApplicantMasterBLL.DataAddressNew.District = Me.cml_District.Text.Trim
            Else
                mApplicantMasterBLL.DataAddressNew.StateId = 0
                mApplicantMasterBLL.DataAddressNew.StateDetail = Me.cmlstate.Text.Trim
                mApplicantMasterBLL.DataAddressNew.District = Me.cml_District.Text.Trim
                mApplicantMasterBLL.DataAddressNew.CountryID = NullToValue(Me.cmlcountry.ItemData(Me.cmlcountry.SelectedIndex), "")
            End If


        End If

        mApplicantMasterBLL.DataAddressNew.City = Me.txtArea.Text.Trim
        mApplicantMasterBLL.DataAddressNew.Pin = Me.txtpin.Text.Trim
        mApplicantMasterBLL.DataAddressNew.Phone = Me.txtTeletxt.Text.Trim

        mApplicantMasterBLL.AddAddressNew()
        mApplicantMasterBLL.AddApplicantMas()
        ' On success the new key is kept so the share application saved next points at this
        ' applicant.
        If (mApplicantMasterBLL.Insert(mBrasatiaException1, A1222)) Then
            m_ApplicantMasID = mBrasatiaException1.InsertedId
            mFrmWait.Close()
            ' DoEvents lets the closed wait form disappear before the next dialog or stage starts.
            System.Windows.Forms.Application.DoEvents()


        Else

            mFrmWait.Close()
            System.Windows.Forms.Application.DoEvents()
            Dim DialogResult As DialogResult = MessageBox.Show(mBrasatiaException1.DatabaseError, MsgCaption, MessageBoxButtons.RetryCancel, MessageBoxIcon.Information)
        End If

        mBrasatiaException2 = BrasatiaException.BrasatiaException.getNewObject()

        mFrmWait = New frm_wait()
        mFrmWait.Show()

        mShareAppMaster = New ShareAppMas_BLL()
        ' Id 0 marks a new share application; a value carried over from an earlier save or a
        ' loaded application goes out with the record.
        mShareAppMaster.DataShareAppMaster.Id = m_ShareApplicationId
        mShareAppMaster.DataShareAppMaster.ApplicantMasterId = m_ApplicantMasID

        mShareAppMaster.DataShareAppMaster.ApplicationNo = Me.txtApplicationNo.Text.ToString.Trim

        ' A date is stored only when its picker's check box is ticked, as the Int64 that
        ' UtilHelper.DateToNumber returns; otherwise the field is left unset.
        If Me.dateapplication.Checked Then mShareAppMaster.DataShareAppMaster.ApplcationDate = Convert.ToInt64(UtilHelper.DateToNumber(Me.dateapplication.Value))
        ' The guardian name is copied to the share application only when minor is Yes, unlike the
        ' applicant record, which always stores it.
        If Me.optMinouryes.Checked = True Then
            mShareAppMaster.DataShareAppMaster.MemberisMinor = 1
            mShareAppMaster.DataShareAppMaster.NameofMinorGuardian = Me.txtGurdname.Text.Trim
        End If
        If Me.optnominoN.Checked = True Then
            mShareAppMaster.DataShareAppMaster.MemberisMinor = 0
        End If
        ' The joint holder name is stored only when joint application is Yes; with neither option
        ' checked IsJointApplicant is left unset.
        If Me.optJointApply.Checked = True Then
            mShareAppMaster.DataShareAppMaster.IsJointApplicant = 1
            mShareAppMaster.DataShareAppMaster.JointApplicantName = Me.txtJointName.Text.ToString.Trim
        End If

        If Me.optJointNo.Checked = True Then mShareAppMaster.DataShareAppMaster.IsJointApplicant = 0

        mShareAppMaster.DataShareAppMaster.NameofNominee = Me.txtNominee.Text.ToString.Trim
        If dateofNomination.Checked Then mShareAppMaster.DataShareAppMaster.DateofNomination = Convert.ToInt64(UtilHelper.DateToNumber(Me.dateofNomination.Value))
        mShareAppMaster.DataShareAppMaster.AddressofNominee = Me.txtNomineeAdd.Text.ToString.Trim
        mShareAppMaster.DataShareAppMaster.DPNo = Me.txtDPNo.Text.ToString.Trim
        mShareAppMaster.DataShareAppMaster.CustomerId = Me.txtCustomeId.Text.ToString.Trim
        If Me.cmlcategoryofshare.SelectedIndex >= 0 Then mShareAppMaster.DataShareAppMaster.Categoryofshares = Me.cmlcategoryofshare.ItemData(Me.cmlcategoryofshare.SelectedIndex)
        ' As with country, the first entry of the mode combo is treated like no selection because
        ' of the > 0 test.
        If Me.cmlmodeofshareheld.SelectedIndex > 0 Then mShareAppMaster.DataShareAppMaster.Modeofshareheld = Me.cmlmodeofshareheld.ItemData(Me.cmlmodeofshareheld.SelectedIndex)
        ' Val reads only the leading number in the text, so "1,000" becomes 1, "250abc" becomes
        ' 250 and an empty box becomes 0.
        mShareAppMaster.DataShareAppMaster.ShareApplied = Val(Me.txtSharesApplied.Text.Trim)
        mShareAppMaster.DataShareAppMaster.SAppl_Amt_Premi = Val(Me.txtPremium.Text.Trim)
        mShareAppMaster.DataShareAppMaster.SAppl_Amt_Pable = Val(Me.txtAmtPayable.Text.Trim)
        mShareAppMaster.DataShareAppMaster.SAppl_Amt_Paid = Val(Me.txtAmtPaid.Text.Trim)
        mShareAppMaster.DataShareAppMaster.SAppl_Amt_Due = Val(Me.txtAmtDue.Text.Trim)
        If Me.cml_CandidateType.SelectedIndex >= 0 Then mShareAppMaster.DataShareAppMaster.FlagN4 = Me.cml_CandidateType.ItemData(Me.cml_CandidateType.SelectedIndex)
        ' A serial is computed only for new applications: the stored serial for the chosen share
        ' category plus one. Example: a matching row with serial 7 gives 8; no matching row gives
        ' 0 + 1 = 1.
        If m_ShareApplicationId = 0 Then
            ' Reads the category combo at its SelectedIndex without the guard used above, so a new
            ' application needs a share category chosen.
            m_ShareAppRowserial = ShareAppRowserial(Me.cmlcategoryofshare.ItemData(Me.cmlcategoryofshare.SelectedIndex))
            m_ShareAppRowserial = m_ShareAppRowserial + 1
            ' Reached only when the stored serial was -1, so the serial never goes out as 0 for a
            ' new application.
            If m_ShareAppRowserial = 0 Then m_ShareAppRowserial = 1
        End If
        mShareAppMaster.DataShareAppMaster.SApl_RowSerial = m_ShareAppRowserial


        mShareAppMaster.AddShareAppMaster()
        mShareAppMaster.AddShareAppMas()
        If (mShareAppMaster.Insert(mBrasatiaException2, A1222)) Then

            ' Keeping the inserted key makes the next save of this screen send that Id, and it
            ' enables the list reload below.
            m_ShareApplicationId = mBrasatiaException2.InsertedId
            mFrmWait.Close()
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show("RECORD SAVED SUCCESSFULLY...", MsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            mFrmWait.Close()
            System.Windows.Forms.Application.DoEvents()
            Dim DialogResult As DialogResult = MessageBox.Show(mBrasatiaException2.DatabaseError, MsgCaption, MessageBoxButtons.RetryCancel, MessageBoxIcon.Information)
        End If

        ' Only the second wait form is disposed here; the first was closed in the applicant stage.
        mFrmWait.Dispose()
        System.Windows.Forms.Application.DoEvents()

        ' The list is reloaded only when the share application has a key, which after this method
        ' means a successful insert or one already loaded.
        If m_ShareApplicationId > 0 Then
            m_ApplicantMasType = 0
            BindShareApplication(m_ApplicantMasType)
        End If

    End Sub
    ''' <summary>
    ''' Returns SApl_RowSerial of the first row whose Categoryofshares equals the argument, or 0
    ''' when the dataset, the table, its rows or a match are missing; the caller adds one to get the
    ''' next serial.
    ''' </summary>
    Private Function ShareAppRowserial(ByVal Categoryofshares As Integer) As Integer
        Dim rowserial As Integer = 0
        If m_GridShareApplicant IsNot Nothing Then

            If m_GridShareApplicant.Tables("ShareApplicantMas1") IsNot Nothing Then
                If m_GridShareApplicant.Tables("ShareApplicantMas1").Rows.Count > 0 Then
                    Dim rows() As DataRow
                    ' The filter is built as a number comparison, for example
                    ' "Categoryofshares=3".
                    rows = m_GridShareApplicant.Tables("ShareApplicantMas1").Select("Categoryofshares=" + CStr(Categoryofshares))
                    If rows.Length > 0 Then
                        ' Only rows(0) is read; if several rows share the category, the first
                        ' returned by Select decides the serial.
                        rowserial = NullToValue(rows(0).Item("SApl_RowSerial"), "")
                    End If
                End If
            End If
        End If
        Return rowserial

    End Function
    ''' <summary>
    ''' Refresh button: reloads the share application list with type 0, the same call a successful
    ''' save makes.
    ''' </summary>
    Private Sub AxAxxessActionButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxAxxessActionButton7.Click
        m_ApplicantMasType = 0
        BindShareApplication(m_ApplicantMasType)
    End Sub

    Private Sub optapplicant_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optapplicant.CheckedChanged
        ' CheckedChanged also fires when the option is cleared, so the Checked test keeps the grid
        ' from refreshing on uncheck; the Enabled and m_List1DataLoaded tests skip it while the
        ' form is still being filled.
        If Me.optapplicant.Enabled = True Then
            If Me.optapplicant.Checked = True Then
                If m_List1DataLoaded = True Then
                    Me.cml_Director.Enabled = True
                    m_ApplCatIndex_new = 1
                    BindGridforGrid()
                End If
            End If
        End If

    End Sub

    Private Sub optApplicantno_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optApplicantno.CheckedChanged
        If Me.optApplicantno.Enabled = True Then
            ' The director combo is always disabled when this option is checked, but the grid is
            ' rebound in mode 4 only while m_List1DataLoaded is False.
            If Me.optApplicantno.Checked = True Then

                If m_List1DataLoaded = True Then

                Else
                    Me.cml_Director.Enabled = False
                    m_ApplCatIndex_new = 4
                    BindGridforGrid()
                End If
                Me.cml_Director.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-click loads the chosen applicant: column 7 of the row holds its id (Val gives 0 for
    ''' blank text), the applicant binders run first, then bindShareAppMaster sets category,
    ''' director/other and ids, then the share list and grid refresh.
    ''' </summary>
    Private Sub List1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.DoubleClick
        If Me.List1.SelectedItems.Count > 0 Then

            ' With an id of 0, bindShareAppMaster does nothing, leaving only what the two earlier
            ' binders put on the screen.
            m_ApplicantMasID = Val(Me.List1.SelectedItems(0).SubItems(7).Text)


            bindApplicantMas()

            bindApplicantMas_SelectedapplMasId()
            bindShareAppMaster(m_ApplicantMasID)
            ShowShareApplicationList()
            m_ApplCatIndex_new = 1
            BindGridforGrid()

        End If
    End Sub


    Private Sub ugridCorContact(ByVal e As System.Object, ByVal i As System.Windows.Forms.KeyEventArgs) Handles List1.KeyDown

        ' Key code 13 is Enter; it loads the selected applicant like a double-click but does not
        ' call ShowShareApplicationList.
        If i.KeyCode = 13 Then
            If Me.List1.SelectedItems.Count > 0 Then

                m_ApplicantMasID = Val(Me.List1.SelectedItems(0).SubItems(7).Text)
                bindApplicantMas()
                bindApplicantMas_SelectedapplMasId()
                bindShareAppMaster(m_ApplicantMasID)
                m_ApplCatIndex_new = 1
                BindGridforGrid()

            End If


        End If

    End Sub

    Private Sub ugridCorContact_notnew(ByVal e As System.Object, ByVal i As System.Windows.Forms.KeyEventArgs) Handles ugrid3.KeyDown


        ' Acts only while optApplicantno is checked, and always reads the selection from List1,
        ' whichever control raised the event.
        If Me.optApplicantno.Checked = True Then
            ' Enter (13) reloads the selected applicant in grid mode 4; Up arrow (38) and Down
            ' arrow (40) only rebind the grid in modes 2 and 3.
            If i.KeyCode = 13 Then
                If Me.List1.SelectedItems.Count > 0 Then

                    m_ApplicantMasID = Val(Me.List1.SelectedItems(0).SubItems(7).Text)
                    bindApplicantMas()
                    bindApplicantMas_SelectedapplMasId()
                    bindShareAppMaster(m_ApplicantMasID)
                    m_ApplCatIndex_new = 4
                    BindGridforGrid()

                End If
            ElseIf i.KeyCode = 38 Then
                m_ApplCatIndex_new = 2
                BindGridforGrid()
            ElseIf i.KeyCode = 40 Then
                m_ApplCatIndex_new = 3
                BindGridforGrid()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the applicant section from the ApplicantMas1 row matching the id; an id of zero or
    ''' less, or no matching row, changes nothing.
    ''' </summary>
    Private Sub bindShareAppMaster(ByVal ApplicantId As Integer)
        Dim DirectorId As Integer = 0
        If ApplicantId > 0 Then
            LoadApplicantMasterData(ApplicantId)
            If m_GridDataApplicantMaster IsNot Nothing Then
                If m_GridDataApplicantMaster.Tables.Count > 0 Then
                    If m_GridDataApplicantMaster.Tables("ApplicantMas1") IsNot Nothing Then
                        If m_GridDataApplicantMaster.Tables("ApplicantMas1").Rows.Count > 0 Then

                            Dim rows() As DataRow
                            rows = m_GridDataApplicantMaster.Tables("ApplicantMas1").Select("Id=" + CStr(ApplicantId))
                            If rows.Length > 0 Then
                                Me.cml_DefaultSet.Text = GetApplicantCategoryName(CStr(NullToValue(rows(0).Item("CategoryOfApplicant"), "")))
                                Dim DirectorOrOther As Integer = 0
                                ' Values other than 0 and 1 leave both director/other options as
                                ' they were.
                                DirectorOrOther = NullToValue(rows(0).Item("IncaseofDirectorOrOthr"), "")

                                If DirectorOrOther = 0 Then
                                    Me.optDirector.Checked = True
                                End If

                                If DirectorOrOther = 1 Then
                                    Me.Optothers.Checked = True
                                End If

                                Me.txtUniqueid.Text = NullToValue(rows(0).Item("UniqueIdentNo"), "")

                                Me.txtOtherApplcatname.Text = NullToValue(rows(0).Item("IncaseofApplCatOther"), "")

                                Me.txtCIN.Text = NullToValue(rows(0).Item("CIN"), "")

                                DirectorId = NullToValue(rows(0).Item("DirectorMasId"), "")
                                ' A director id above zero also sets m_DirectorMasId, which a
                                ' later save sends while optDirector is checked; otherwise the
                                ' personal details come from the applicant record itself.
                                If DirectorId > 0 Then
                                    m_DirectorMasId = DirectorId
                                    BindDirector(m_DirectorMasId)
                                Else
                                    BindApplicantDetails(ApplicantId)
                                End If

                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens a stored share application: clears both applicant-list options, keeps the id so a
    ''' later save sends it, finds the application's ApplicantMasterId, fills the applicant section,
    ''' then the share details and the folio number.
    ''' </summary>
    Private Sub bindShareAppMaster_New(ByVal ShareApplicationId As Integer)
        ' Clearing the options raises their CheckedChanged handlers, which act only when an option
        ' is checked, so no grid refresh happens here.
        Me.optapplicant.Checked = False
        Me.optApplicantno.Checked = False


        Dim DirectorId As Integer = 0
        ' Set before the id check, so an id of 0 also resets the screen to creating a new
        ' application on save.
        m_ShareApplicationId = ShareApplicationId

        If m_ShareApplicationId > 0 Then
            LoadShareApplicationData(m_ShareApplicationId)

            If dsShareApplicationDetails IsNot Nothing Then
                If dsShareApplicationDetails.Tables.Count > 0 AndAlso dsShareApplicationDetails.Tables("ShareApplicantMas1") IsNot Nothing Then
                    If dsShareApplicationDetails.Tables("ShareApplicantMas1").Rows.Count > 0 Then

                        Dim rows() As DataRow
                        rows = dsShareApplicationDetails.Tables("ShareApplicantMas1").Select("Id=" + CStr(m_ShareApplicationId))
                        If rows.Length > 0 Then
                            m_ApplicantMasID = NullToValue(rows(0).Item("ApplicantMasterId"), "")
                            If m_ApplicantMasID > 0 Then

                                LoadApplicantMasterData(m_ApplicantMasID)
                                ' The director id comes from GetDirectorMasId here, not from the
                                ' DirectorMasId column as in bindShareAppMaster, and CIN is not
                                ' refilled on this path.
                                DirectorId = GetDirectorMasId(m_ApplicantMasID)
                                If m_GridDataApplicantMaster IsNot Nothing Then
                                    If m_GridDataApplicantMaster.Tables.Count > 0 Then
                                        If m_GridDataApplicantMaster.Tables("ApplicantMas1") IsNot Nothing Then
                                            If m_GridDataApplicantMaster.Tables("ApplicantMas1").Rows.Count > 0 Then
                                                Dim applicantRows() As DataRow
                                                applicantRows = m_GridDataApplicantMaster.Tables("ApplicantMas1").Select("Id=" + CStr(m_ApplicantMasID))
                                                If applicantRows.Length > 0 Then
                                                    Me.cml_DefaultSet.Text = GetApplicantCategoryName(CStr(NullToValue(applicantRows(0).Item("CategoryOfApplicant"), "")))
                                                    Dim DirectorOrOther As Integer = 0
                                                    DirectorOrOther = NullToValue(applicantRows(0).Item("IncaseofDirectorOrOthr"), "")
                                                    If DirectorOrOther = 0 Then
                                                        Me.optDirector.Checked = True
                                                    End If
                                                    If DirectorOrOther = 1 Then
                                                        Me.Optothers.Checked = True
                                                    End If
                                                    Me.txtUniqueid.Text = NullToValue(applicantRows(0).Item("UniqueIdentNo"), "")
                                                    Me.txtOtherApplcatname.Text = NullToValue(applicantRows(0).Item("IncaseofApplCatOther"), "")
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                                If DirectorId > 0 Then
                                    m_DirectorMasId = DirectorId
                                    BindDirector(m_DirectorMasId)
                                Else
                                    BindApplicantDetails(m_ApplicantMasID)
                                End If
                                ' Runs only when the application row names an applicant above
                                ' zero; otherwise the share fields keep their previous values.
                                BindShareApplicationDetails(m_ShareApplicationId)
                                BindApplicantFolio(m_ApplicantMasID, m_ApplCatIndex)
                            End If
                        End If
                    End If
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Looks up the folio number for the applicant and category index and writes it to
    ''' txtApplicantFolioNo only when the returned string has characters, so an empty result leaves
    ''' the previous folio on screen.
    ''' </summary>
    Private Sub BindApplicantFolio(ByVal ApplicantId As Integer, ByVal CatIndex As Integer)
        Dim FolioNo As String = String.Empty
        mBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        m_GridDataDefaultSetup = New DataSet()
        mApplciantFolio_Mbp1BLL = New ApplcantFolio_MBP1_BLL()

        FolioNo = mApplciantFolio_Mbp1BLL.GetApplicantFolio_FrmDb(CStr(ApplicantId), CatIndex, A1222, mBrasatiaException)

        If FolioNo.Length > 0 Then
            Me.txtApplicantFolioNo.Text = FolioNo
        End If

        If FolioNo IsNot Nothing Then
            FolioNo = Nothing
        End If
        If mBrasatiaException IsNot Nothing Then
            mBrasatiaException = Nothing
        End If

    End Sub
End Class
