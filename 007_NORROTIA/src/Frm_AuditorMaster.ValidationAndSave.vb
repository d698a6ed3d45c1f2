Imports BrasatiaException
Imports W23ACBLL
Imports W23ACEntity

Partial Public Class Frm_AuditorMaster
    Inherits System.Windows.Forms.Form

#Region "Local Variables"
    Dim oWaitObj As frm_wait
    Private objException As BrasatiaException.BrasatiaException
    Private objAuditor As W23ACBLL.AuditorMaster
    Dim mi_AuditorId As Integer
    Dim mi_AddressId As Integer
    Dim mb_IsRecordsave As Boolean

#End Region
    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, showing its message and
    ''' moving focus to that control. The result is True only when every check passes; otherwise it
    ''' keeps the function's default of False. Name, display name and address fields are trimmed
    ''' first, so whitespace alone fails them, but membership number and PAN are tested on raw
    ''' length.
    ''' </summary>
    Private Function validate() As Boolean

        Try
            If Len(Trim(wtb_auditor_name.Text)) = 0 Then
                MessageBox.Show("Enter Audititor Name", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                wtb_auditor_name.Focus()

            ElseIf Len(Trim(txtDisplayname.Text)) = 0 Then
                Dim result As DialogResult = MessageBox.Show("Enter Display Name", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtDisplayname.Focus()
            ElseIf wtb_Auditor_Int.Text.Length <= 0 Then
                Dim rst As DialogResult = MessageBox.Show("Enter Membership Number", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                wtb_Auditor_Int.Focus()
            ElseIf txtpan.Text.Length <= 0 Then
                Dim result1 As DialogResult = MessageBox.Show("Enter PAN", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtpan.Focus()
            ElseIf txtpan.IsValidated = False Then
                MessageBox.Show("Enter Valid PAN", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtpan.Focus()
            ElseIf rdobtncategory2.Checked And txtflagc1.Text.Length > 0 = False Then
                MessageBox.Show("Enter Flag C1 ", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtflagc1.Focus()

            ElseIf rdobtncategory2.Checked And txtflagc2.Text.Length > 0 = False Then
                MessageBox.Show("Enter Flag C2 ", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtflagc2.Focus()
            ElseIf Len(Trim(wtb_address.Text)) = 0 Then
                Dim result2 As DialogResult = MessageBox.Show("Enter Address Line 1", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                wtb_address.Focus()
            ElseIf Len(Trim(wtb_City.Text)) = 0 Then
                Dim result3 As DialogResult = MessageBox.Show("Enter City", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                wtb_City.Focus()
            ElseIf Len(Trim(cbostate.Text)) = 0 Then
                Dim result4 As DialogResult = MessageBox.Show("Select District", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cbostate.Focus()

            ElseIf cbostate.Text = "--Select--" Then
                Dim result9 As DialogResult = MessageBox.Show("Select Valid State", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cbostate.Focus()

            ElseIf Len(Trim(cbocountry.Text)) = 0 Then
                Dim result5 As DialogResult = MessageBox.Show("Select Country", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cbocountry.Focus()

            ElseIf Len(Trim(txtpin.Text)) = 0 Then
                Dim result6 As DialogResult = MessageBox.Show("Enter PIN", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtpin.Focus()

            ElseIf Len(Trim(txtpin.Text)) < 6 Then
                Dim result7 As DialogResult = MessageBox.Show("Enter Valid PIN", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtpin.Focus()


            ElseIf Len(Trim(wtb_Email.Text)) = 0 Then
                Dim result8 As DialogResult = MessageBox.Show("Enter E-Mail Address", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                wtb_Email.Focus()

            ElseIf wtb_Email.IsValidated = False Then
                MessageBox.Show("Enter Valid E-Mail Address", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                wtb_Email.Focus()

            Else
                ' This is the only branch that sets the result.
                validate = True

            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Fills the auditor part and then the address part of a new AuditorMaster, registering each
    ''' with AddAuditorList and AddAuditorAdress. It then calls Insert for GlobaldtInstDate. On
    ''' success it clears the form, reloads the list and marks a save for clscall; on failure it
    ''' shows the DatabaseError held by the exception object created here.
    ''' </summary>
    Private Sub Save()

        objException = BrasatiaException.BrasatiaException.getNewObject()
        objAuditor = New W23ACBLL.AuditorMaster
        With objAuditor.Data_AuditMaster
            ' An auditor opened from the list (fillauditorlist) keeps its id and its address's id.
            .ID = mi_AuditorId
            .AuditorName = wtb_auditor_name.Text
            .DisplayName = txtDisplayname.Text
            ' Category is "2" when the second radio button is checked and "1" otherwise; the two
            ' flags are copied only for category 2 and are left unset here for category 1.
            If rdobtncategory2.Checked = True Then .Auditorcategory = "2" Else .Auditorcategory = "1"
            If rdobtncategory2.Checked = True Then .FlagC1 = txtflagc1.Text
            If rdobtncategory2.Checked = True Then .FlagC2 = txtflagc2.Text
            .MembershipNum = wtb_Auditor_Int.Text
            .PAN = txtpan.Text

        End With
        objAuditor.AddAuditorList()
        With objAuditor.Data_AddressAuditor
            .Id = mi_AddressId
            .Line1 = wtb_address.Text
            .Line2 = txtAddr2.Text
            .Pin = txtpin.Text
            .City = wtb_City.Text
            .email = wtb_Email.Text
            .District = cbodistrict.Text
            .Phone = wtb_Tele_No.Text
            ' When the selected country's item data equals 180, the state is stored as the state
            ' combo's item data id. For any other country, StateId is "0" and the typed state text
            ' goes into StateDetail.
            If ReturnValue(cbocountry.ItemData(cbocountry.SelectedIndex), "0") = 180 Then
                .StateId = CInt(ReturnValue(cbostate.ItemData(cbostate.SelectedIndex), "0"))
                .CountryID = CInt(ReturnValue(cbocountry.ItemData(cbocountry.SelectedIndex), "0"))
            Else
                .StateId = "0"
                .StateDetail = cbostate.Text.Trim
                .CountryID = CInt(ReturnValue(cbocountry.ItemData(cbocountry.SelectedIndex), "0"))
            End If
        End With

        objAuditor.AddAuditorAdress()


        ' Cleanup runs before Loadgrid, so the list reloads while the input fields are empty and
        ' the ids are already back to 0.
        ' An auditor opened from the list is updated, a new one inserted.
        If If(mi_AuditorId > 0, objAuditor.Update(GlobaldtInstDate, objException), objAuditor.Insert(objException, GlobaldtInstDate)) Then
            Cleanup()
            oWaitObj.Close()
            Loadgrid()
            mb_IsRecordsave = True

            Dim result7 As DialogResult = MessageBox.Show("Auditor Master Data Saved Successfully", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            oWaitObj.Close()
            Dim result7 As DialogResult = MessageBox.Show(objException.DatabaseError, MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ' The visible Save runs the checks and, when they pass, the save (with its wait window).
    Private Sub btn_Apply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Apply.Click
        If validate() Then
            oWaitObj = New frm_wait()
            oWaitObj.Show()
            Save()
        End If
    End Sub

    ''' <summary>
    ''' Resets every input and both ids to 0, and returns the button caption from "&amp;Update" to
    ''' "&amp;Save".
    ''' </summary>
    Private Sub Cleanup()
        wtb_auditor_name.Clear()
        txtDisplayname.Clear()
        wtb_address.Clear()
        txtpan.Clear()
        txtAddr2.Clear()
        wtb_City.Clear()
        cbodistrict.SelectedIndex = -1
        wtb_Email.Clear()
        wtb_Auditor_Int.Clear()
        wtb_Tele_No.Clear()
        txtpin.Clear()
        txtflagc2.Clear()
        txtflagc1.Clear()
        cbocountry.SelectedIndex = -1
        cbostate.SelectedIndex = -1
        mi_AuditorId = 0
        mi_AddressId = 0
        btnsaveFrom.Text = "&Save"
    End Sub
    ''' <summary>
    ''' Handles the close button. If a record was saved during this session and objMaster is set,
    ''' objMaster's auditor data and grid are refreshed first.
    ''' </summary>
    Private Sub clscall(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnclosebrnch.Click
        If mb_IsRecordsave Then
            If Not objMaster Is Nothing Then
                objMaster.loadauditor()
                objMaster.FillGridAuditr()
            End If
        End If
        Me.Close()
    End Sub


    Private Sub Frm_AuditorMaster_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles btntickauditc.Paint

    End Sub


    ''' <summary>
    ''' Wired to key presses on cbocountry2 but reads cbocountry; it repeats the country switch for
    ''' the state combo only, leaving cbodistrict's style unchanged.
    ''' </summary>
    Private Sub Frm_AuditorMaster_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocountry2.KeyDown
        If cbocountry.SelectedIndex = CONST_INDIA Then

            FillStateCombo(cbostate)
            cbostate.DropDownStyle = ComboBoxStyle.DropDownList
        Else
            ' For other countries, both ItemData and Items are emptied and the combo becomes
            ' editable, so a free-text state can be typed; Save then stores that text in
            ' StateDetail.
            cbostate.ItemData.Clear()
            cbostate.Items.Clear()
            cbostate.Text = vbNullString
            cbostate.DropDownStyle = ComboBoxStyle.DropDown

        End If
    End Sub

    Private Sub Frm_AuditorMaster_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list from every auditor for GlobaldtInstDate. The first column holds AuditorId,
    ''' which fillauditorlist reads back as the key, followed by display name, membership number and
    ''' PAN.
    ''' </summary>
    Private Sub Loadgrid()
        objAuditor = New W23ACBLL.AuditorMaster
        Dim oDataset As DataSet
        Dim olvItem As New ListViewItem
        lstvauditorlist.Items.Clear()
        oDataset = objAuditor.GetAuditordata(GlobaldtInstDate)
        ' A missing dataset or table leaves the list empty, because it was already cleared.
        If oDataset Is Nothing = False Then
            If oDataset.Tables(TABLE_AuditorList) Is Nothing = False Then
                For Each odatarow As DataRow In oDataset.Tables(TABLE_AuditorList).Rows
                    olvItem = lstvauditorlist.Items.Add(odatarow("id"))


                    olvItem.SubItems.Add(ReturnString(odatarow(ColName_DisplayName)))
                    olvItem.SubItems.Add(ReturnString(odatarow(ColName_MembershipNum)))
                    olvItem.SubItems.Add(ReturnString(odatarow(ColName_PAN)))
                Next
            End If
        End If

        objAuditor = Nothing
        oDataset = Nothing
        SETAlternateRowColor(lstvauditorlist)

    End Sub

    Private Sub cbocountry_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocountry.SelectedIndexChanged
        ' CONST_INDIA is compared with the list position here, while Save compares the item data
        ' with 180.
        If cbocountry.SelectedIndex = CONST_INDIA Then

            FillStateCombo(cbostate)
            cbostate.DropDownStyle = ComboBoxStyle.DropDownList
            cbodistrict.DropDownStyle = ComboBoxStyle.DropDownList
        Else
            cbostate.ItemData.Clear()
            cbostate.Items.Clear()
            cbostate.Text = vbNullString
            cbostate.DropDownStyle = ComboBoxStyle.DropDown
            cbodistrict.DropDownStyle = ComboBoxStyle.DropDown
        End If
    End Sub

    ''' <summary>
    ''' A double-click does the same as the Edit button.
    ''' </summary>
    Private Sub lstvauditorlist_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstvauditorlist.DoubleClick
        fillauditorlist()
    End Sub

    Private Sub fillauditorlist() Handles btnEdit.Click
        ' NONE serves both as the minimum selection count and as the index of the first selected
        ' item.
        If lstvauditorlist.SelectedItems.Count > NONE Then
            oWaitObj = New frm_wait()
            oWaitObj.Show()
            ' DoEvents lets the wait window paint before the blocking fetch begins.
            System.Windows.Forms.Application.DoEvents()
            ' Val turns non-numeric text in the first column into 0.
            mi_AuditorId = Val(lstvauditorlist.SelectedItems(NONE).SubItems(0).Text)

            Dim oDataset As DataSet
            Dim oAuditor As Object = New W23ACBLL.AuditorMaster
            ' Late-bound call through Object to the BLL's detail read, which also takes the auditor id.
            oDataset = oAuditor.Getdetail(mi_AuditorId, GlobaldtInstDate)
            If oDataset IsNot Nothing Then
                Call Open_LstBranch_Click(oDataset)
            End If


            ' The caption switches to "&Update" even when no dataset was returned.
            btnsaveFrom.Text = "&Update"
            oAuditor = Nothing
            oWaitObj.Close()
            oDataset = Nothing
            System.Windows.Forms.Application.DoEvents()
            oWaitObj.Dispose()
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

End Class
