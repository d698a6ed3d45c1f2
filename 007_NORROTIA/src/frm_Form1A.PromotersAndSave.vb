Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

#Region "VAriables Declaration"

    ''' <summary>
    ''' Transaction ID handed to each promoter dialog through Sendoption and to Insert when the
    ''' filing is saved.
    ''' </summary>
    Private gvar_TransactionID As Integer
    ''' <summary>
    ''' Wait window is created at the start of each save, closed in both the success and failure
    ''' branches, and disposed at the end.
    ''' </summary>
    Dim w23_wait As frm_wait
    ''' <summary>
    ''' Shared data-layer field: each method that uses it creates a new instance, uses it, then sets
    ''' the field back to Nothing.
    ''' </summary>
    Dim aobjDataLayer As W23ACBLL.Form1A_BLL
    ''' <summary>
    ''' Passed into Insert; when the save branch fails, its DatabaseError text is what the user
    ''' sees.
    ''' </summary>
    Dim aobjInsertException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Holds the value returned by Insert; the success branch passes it to fn_Update_Saved_ID.
    ''' </summary>
    Private ri_Inserted_ID As Integer
    ''' <summary>
    ''' IDs of promoter rows taken out of the list with the delete key, handed to Insert together
    ''' with gAl_PromoterNames.
    ''' </summary>
    Private gAl_PromoterIDs As ArrayList
    Private gAl_PromoterNames As ArrayList
    ''' <summary>
    ''' Set just before each Sendoption call and passed to it; the add path and the double-click
    ''' edit path set it from different values.
    ''' </summary>
    Dim Blnupdate As Boolean
    ''' <summary>
    ''' Filled by by_Opening_Form1A and read by fn_Designation to turn a designation code into text.
    ''' </summary>
    Dim dst_Designation As DataSet
    Dim dst_XMLdata As DataSet
    Dim objform18_ROC As W23ACBLL.XmlStructureMas_BLL
    Private gvar_Master_TransactionID As Integer
    ''' <summary>
    ''' Master dataset that the radio-button handlers read; each of them checks it for Nothing
    ''' first, so before it is loaded they change nothing.
    ''' </summary>
    Dim dst_AddressForm1A As DataSet

#End Region
#Region "User Define Function Areas"
    ''' <summary>
    ''' Rebuilds the designation combo from scratch: both Items and ItemData are cleared and then
    ''' filled in pairs, so index i in one matches index i in the other; repeated calls do not
    ''' duplicate entries.
    ''' </summary>
    Private Sub fn_Designation_job()

        CType(cmb_Purpose_Designation, ComboBox).Items.Clear()
        cmb_Purpose_Designation.ItemData.Clear()

        ' Each pair adds the value to both lists, so the stored data for an item equals its
        ' displayed text.
        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243223))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243223))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243238))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243238))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243253))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243253))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243268))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243268))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243283))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243283))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243298))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243298))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243313))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243313))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243328))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243328))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243343))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243343))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243358))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243358))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243375))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243375))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243392))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243392))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243409))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243409))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243426))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243426))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243443))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243443))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243460))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243460))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243477))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243477))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243494))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243494))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243511))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243511))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243528))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243528))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243545))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243545))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243562))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243562))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243579))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243579))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243596))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243596))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243613))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243613))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243630))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243630))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243647))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243647))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243664))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243664))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243681))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243681))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243698))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243698))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243715))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243715))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243732))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243732))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243749))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243749))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243766))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243766))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243783))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243783))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243800))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243800))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243817))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243834))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243851))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243851))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243868))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243868))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243885))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243885))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243902))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243902))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243919))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243919))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243936))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243936))

        CType(cmb_Purpose_Designation, ComboBox).Items.Add(A.k.sj(243953))
        cmb_Purpose_Designation.ItemData.Add(A.k.sj(243953))

    End Sub
    ''' <summary>
    ''' Runs on every selection change of cmb_State_existing_designation, so the master address data
    ''' and the designation list are fetched again each time, replacing the earlier datasets.
    ''' </summary>
    Private Sub by_Opening_Form1A() Handles cmb_State_existing_designation.SelectedIndexChanged

        aobjDataLayer = New W23ACBLL.Form1A_BLL
        dst_AddressForm1A = aobjDataLayer.GetMasterdata(ws_Company_Change_Code, gvar_Master_TransactionID)
        ' Only the returned dataset is kept; the data-layer object is dropped right after the
        ' call.
        aobjDataLayer = Nothing 'release object

        Dim aobj_Designation As New W23ACBLL.DesignationMaster
        dst_Designation = aobj_Designation.GetDesigList()

        aobj_Designation = Nothing
    End Sub
    ''' <summary>
    ''' Runs whenever the check box changes in either direction and replaces dst_XMLdata with the
    ''' data for the current ws_ROC_Code.
    ''' </summary>
    Private Sub fn_Form18_ROC() Handles chk_ROC_Form18.CheckedChanged

        objform18_ROC = New W23ACBLL.XmlStructureMas_BLL
        dst_XMLdata = objform18_ROC.GetData_Form18_Roc(ws_ROC_Code())
        objform18_ROC = Nothing 'release object

    End Sub

    ''' <summary>
    ''' Shared by four radio buttons. It reads one row of a table in the master dataset: if the
    ''' trimmed text in either of two columns is longer than the compared value, the first branch
    ''' sets the button and rd_AddressFromPICC; otherwise the second branch sets the button and
    ''' rd_Address_New.
    ''' </summary>
    Private Sub fn_Enable_btn_name() Handles rb_State_Existing.CheckedChanged, rb_State_NoChange.CheckedChanged, rd_Director_Appointed_Post.CheckedChanged, rd_Director_Appointed_Initial.CheckedChanged
        ' The nested checks stop at the first missing piece (no dataset, no table or too few
        ' rows), and in that case the controls keep their current state.
        If Not dst_AddressForm1A Is Nothing Then
            If Not dst_AddressForm1A.Tables(A.k.sj(243970)) Is Nothing Then
                If dst_AddressForm1A.Tables(A.k.sj(243970)).Rows.Count > A.j.re(29684) Then
                    If dst_AddressForm1A.Tables(A.k.sj(243970)).Rows(A.j.re(29688)).Item(A.k.sj(243997)).ToString.Trim.Length > A.j.re(29692) _
                        Or dst_AddressForm1A.Tables(A.k.sj(243970)).Rows(A.j.re(29696)).Item(A.k.sj(244018)).ToString.Trim.Length > A.j.re(29700) Then

                        ' Setting Checked on these radios raises fn_CheckedChanged_Director when
                        ' the value actually changes, so this choice also decides which address
                        ' groups are enabled.
                        CType(btn_Address_to_reg_office, Button).Enabled = A.j.re(29704) <> 0
                        CType(rd_AddressFromPICC, RadioButton).Checked = A.j.re(29708) <> 0
                    Else
                        CType(btn_Address_to_reg_office, Button).Enabled = A.j.re(29712) <> 0
                        CType(rd_Address_New, RadioButton).Checked = A.j.re(29716) <> 0

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refills two combos from the same table with identical text and data for each row, so an
    ''' index means the same address in both.
    ''' </summary>
    Private Sub fn_State_Reg_office_Combo() Handles rd_Reg_Office_Existing.CheckedChanged, rd_Reg_Office_New.CheckedChanged

        If Not dst_AddressForm1A Is Nothing Then
            ' Both combos are cleared whenever the dataset exists, even when the table is then
            ' missing or empty; in that case they stay empty.
            CType(cmb_state_reg_office_detail, ComboBox).Items.Clear()
            cmb_state_reg_office_detail.ItemData.Clear()
            CType(cmb_state_reg_office_detail_One, ComboBox).Items.Clear()
            cmb_state_reg_office_detail_One.ItemData.Clear()
            If Not dst_AddressForm1A.Tables(A.k.sj(244031)) Is Nothing Then
                If dst_AddressForm1A.Tables(A.k.sj(244031)).Rows.Count > A.j.re(29720) Then
                    For Each dtr As DataRow In dst_AddressForm1A.Tables(A.k.sj(244031)).Rows()

                        ' Display text is the joined address from three columns, each null mapped
                        ' to a default by fn_IsNull; ItemData gets the row's key column with its
                        ' own default.
                        CType(cmb_state_reg_office_detail, ComboBox).Items.Add(fn_Chk_Address(fn_IsNull(dtr(A.k.sj(244054)), A.k.sj(244065)), fn_IsNull(dtr(A.k.sj(244068)), A.k.sj(244065)), fn_IsNull(dtr(A.k.sj(244079)), A.k.sj(244065))))
                        cmb_state_reg_office_detail.ItemData.Add(fn_IsNull(dtr(A.k.sj(220813)), A.k.sj(220912)))
                        CType(cmb_state_reg_office_detail_One, ComboBox).Items.Add(fn_Chk_Address(fn_IsNull(dtr(A.k.sj(244054)), A.k.sj(244065)), fn_IsNull(dtr(A.k.sj(244068)), A.k.sj(244065)), fn_IsNull(dtr(A.k.sj(244079)), A.k.sj(244065))))
                        cmb_state_reg_office_detail_One.ItemData.Add(fn_IsNull(dtr(A.k.sj(220813)), A.k.sj(220912)))

                    Next
                    ' Only the first combo gets a selection; the second is left with none.
                    CType(cmb_state_reg_office_detail, ComboBox).SelectedIndex = A.j.re(29724)

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the director list view from the same table used for the office combos, adding one
    ''' row for each DataRow.
    ''' </summary>
    Private Sub fn_State_directors_Add_list() Handles rd_Add_Appoint_Director.CheckedChanged
        ' The list is cleared before the dataset checks, so it ends up empty when the data is not
        ' loaded.
        CType(lstv_Add_Appoint_Director_Post, ListView).Items.Clear()
        ' This first instance is replaced on every row by the item that Items.Add returns.
        Dim lvi As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        If Not dst_AddressForm1A Is Nothing Then
            If Not dst_AddressForm1A.Tables(A.k.sj(244031)) Is Nothing Then
                If dst_AddressForm1A.Tables(A.k.sj(244031)).Rows.Count > A.j.re(29728) Then
                    For Each dtr As DataRow In dst_AddressForm1A.Tables(A.k.sj(244031)).Rows()
                        ' Sub-items follow in order: the joined address, the designation text
                        ' looked up from its code, another column with a default, and a fixed
                        ' value.
                        lvi = CType(lstv_Add_Appoint_Director_Post, ListView).Items.Add(fn_IsNull(dtr(A.k.sj(2473)), A.k.sj(244065)))
                        lvi.SubItems.Add(fn_Chk_Address(fn_IsNull(dtr(A.k.sj(244054)), A.k.sj(244065)), fn_IsNull(dtr(A.k.sj(244068)), A.k.sj(244065)), fn_IsNull(dtr(A.k.sj(244079)), A.k.sj(244065))))
                        lvi.SubItems.Add(fn_Designation(fn_IsNull(dtr(A.k.sj(244097)), A.k.sj(220912))).Trim)
                        lvi.SubItems.Add(fn_IsNull(dtr(A.k.sj(214225)), A.k.sj(220912)))
                        lvi.SubItems.Add(A.j.re(29752))

                    Next
                    CType(cmb_state_reg_office_detail, ComboBox).SelectedIndex = A.j.re(29756)

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns "" unless a matching row is found. The filter is a fixed prefix with the integer
    ''' code appended, so code 7 gives prefix &amp; "7". Missing dataset, missing table or no match
    ''' all yield "".
    ''' </summary>
    Private Function fn_Designation(ByVal Designation_Code As Integer) As String
        fn_Designation = ""
        If Not dst_Designation Is Nothing Then
            If Not dst_Designation.Tables(A.k.sj(244124)) Is Nothing Then

                ' DataTable.Select returns an empty array when nothing matches, so the length test
                ' guards the row access.
                Dim dst() As DataRow = dst_Designation.Tables(A.k.sj(244124)).Select(A.k.sj(244153) & Designation_Code)
                If dst.Length > A.j.re(29760) Then
                    fn_Designation = fn_IsNull(dst(A.j.re(29764))(A.k.sj(228231)), A.k.sj(244065))
                End If

            End If
        End If
    End Function
    ''' <summary>
    ''' Joins the non-blank parts, each trimmed and followed by the same separator (the last one
    ''' included). For example "  12 Main ", "" and "Town" give "12 Main" &amp; sep &amp; "Town"
    ''' &amp; sep; blank parts add nothing, and three blanks return "".
    ''' </summary>
    Private Function fn_Chk_Address(ByVal Add1 As String, ByVal Adr2 As String, ByVal Adr3 As String) As String
        Dim tmp As String = ""
        If Add1.Trim <> "" Then
            tmp = Add1.Trim & A.k.sj(1620)
        End If
        If Adr2.Trim <> "" Then
            tmp = tmp & Adr2.Trim & A.k.sj(1620)
        End If
        If Adr3.Trim <> "" Then
            tmp = tmp & Adr3.Trim & A.k.sj(1620)
        End If
        Return tmp

    End Function

    ''' <summary>
    ''' The form's KeyDown fires for keys typed into child controls only when KeyPreview is on; a
    ''' matching key closes the form.
    ''' </summary>
    Private Sub fn_KeyDown_Handler(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = A.j.re(29792) Then Me.Close()
    End Sub
    ''' <summary>
    ''' One handler for the form Load, the list's ItemCheck and the worker's DoWork; the Load and
    ''' ItemCheck calls set the window state and the button state, then start bg_worker1 when it is
    ''' idle. The DoWork call returns at once.
    ''' </summary>
    Private Sub fn_Load_Handler(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load, lstv_Add_Appoint_Director_Post.ItemCheck, bg_worker1.DoWork
        If TypeOf e Is System.ComponentModel.DoWorkEventArgs Then Exit Sub
        Me.WindowState = A.j.re(29796)
        CType(btn_Address_to_reg_office, Button).Enabled = A.j.re(29800) <> 0
        If Not CType(bg_worker1, System.ComponentModel.BackgroundWorker).IsBusy Then
            CType(bg_worker1, System.ComponentModel.BackgroundWorker).RunWorkerAsync()
        End If

    End Sub
    ' Close
    Private Sub fn_Click_Handler(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()

    End Sub
    ' To add in List  -- Child Form
    Private Sub fn_Click_Add_people(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Add_People.Click
        ' Opens the promoter dialog only when the check passes; when it fails, that function has
        ' already shown its message and moved focus.
        If fn_check_No_Director_Add_State() Then

            Dim Oobj_Form1A_Promoter As New frm_AddPromoter
            Blnupdate = A.j.re(29804) <> 0
            ' Passes a fixed ID value, the current row count of the promoter list, the flag and
            ' the transaction ID; the edit path passes the selected item's Index in the same
            ' position as the count.
            Oobj_Form1A_Promoter.Sendoption(A.j.re(29808), CType(lstv_Statn_Promotr_registred, ListView).Items.Count, Blnupdate, gvar_TransactionID)

            Dim ldltmp As DialogResult = Oobj_Form1A_Promoter.ShowDialog()

        End If
    End Sub
    ' To Delete Directors from list
    Private Sub fn_KeyDown_Delete_Promotor(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstv_Statn_Promotr_registred.KeyDown
        ' On a matching key with a row selected and the deletion confirmed, the row's ID is
        ' recorded and the row is removed from the view.
        If e.KeyCode = A.j.re(29812) Then

            If CType(lstv_Statn_Promotr_registred, ListView).SelectedItems.Count > A.j.re(29816) Then
                If MessageBox.Show(A.k.sj(244162), WC_Confirmation, CType(A.j.re(29820), MessageBoxButtons), CType(A.j.re(29824), MessageBoxIcon), CType(A.j.re(29828), MessageBoxDefaultButton)) = A.j.re(29832) Then
                    ' Only rows whose ID column exceeds the compared value are recorded in
                    ' gAl_PromoterIDs; other rows are just removed from the view.
                    If fn_IsNull(CType(lstv_Statn_Promotr_registred, ListView).SelectedItems.Item(A.j.re(29836)).SubItems(A.j.re(29840)).Text, A.k.sj(220912)) > A.j.re(29844) Then
                        ' ArrayList.Add returns the position of the new entry, so delPromoterId
                        ' holds that index rather than the ID.
                        Dim delPromoterId = gAl_PromoterIDs.Add(fn_IsNull(CType(lstv_Statn_Promotr_registred, ListView).SelectedItems.Item(A.j.re(29852)).SubItems(A.j.re(29856)).Text, A.k.sj(220912)))

                    End If

                    ' Removal happens whether or not an ID was recorded.
                    CType(lstv_Statn_Promotr_registred, ListView).SelectedItems.Item(A.j.re(29860)).Remove()
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the promoter dialog for the selected row, passing its ID column, its Index, the flag
    ''' and the transaction ID.
    ''' </summary>
    Private Sub frm_Enable_Click_Handler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstv_Statn_Promotr_registred.MouseDoubleClick

        Dim oobj_Form1A_Promoter As New frm_AddPromoter
        Blnupdate = A.j.re(29864) <> 0

        If CType(lstv_Statn_Promotr_registred, ListView).SelectedItems.Count > A.j.re(29868) Then

            ' Val reads the leading number and CInt converts it, so "12abc" gives 12 and text with
            ' no leading number gives 0.
            oobj_Form1A_Promoter.Sendoption(CInt(Val(CType(lstv_Statn_Promotr_registred, ListView).SelectedItems.Item(A.j.re(29872)).SubItems(A.j.re(29876)).Text)), _
                                                CType(lstv_Statn_Promotr_registred, ListView).SelectedItems.Item(A.j.re(29880)).Index, Blnupdate, gvar_TransactionID)

            Dim ldltmp As DialogResult = oobj_Form1A_Promoter.ShowDialog()

        End If
    End Sub
    'To add in List now
    Private Sub Btn_Register_Click_Handler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Shows the proposed-director dialog modally; nothing in this method uses its result.
        Dim dlg_Add_People_in_List As New frm_Form1A_AddProposedDirector
        Dim ldltmp As DialogResult = dlg_Add_People_in_List.ShowDialog()
    End Sub

    ''' <summary>
    ''' Branches only on rd_Address_New.Checked and runs for both radios. The New branch also clears
    ''' txt_ISO_country and sets the check box state; the other branch changes only Enabled, leaving
    ''' that text and check state as they were.
    ''' </summary>
    Private Sub fn_CheckedChanged_Director(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd_Address_New.CheckedChanged, rd_AddressFromPICC.CheckedChanged

        If CType(rd_Address_New, RadioButton).Checked Then
            CType(gb_Address_New, GroupBox).Enabled = A.j.re(29884) <> 0
            CType(grp_reg_office_detail, GroupBox).Enabled = A.j.re(29888) <> 0
            CType(groupBox8, GroupBox).Enabled = A.j.re(29892) <> 0
            ' The country text is cleared only when switching to a new address.
            CType(txt_ISO_country, TextBox).Text = ""
            CType(txt_ISO_country, TextBox).Enabled = A.j.re(29896) <> 0
            CType(ch_dont_state_Address, CheckBox).Checked = A.j.re(29900) <> 0
            CType(ch_dont_state_Address, CheckBox).Enabled = A.j.re(29904) <> 0
            CType(cmb_state_reg_office_detail, ComboBox).Enabled = A.j.re(29908) <> 0
        Else
            CType(gb_Address_New, GroupBox).Enabled = A.j.re(29912) <> 0
            CType(grp_reg_office_detail, GroupBox).Enabled = A.j.re(29916) <> 0
            CType(groupBox8, GroupBox).Enabled = A.j.re(29920) <> 0
            CType(gb_Address_New, GroupBox).Enabled = A.j.re(29924) <> 0
            CType(grp_reg_office_detail, GroupBox).Enabled = A.j.re(29928) <> 0
            CType(txt_ISO_country, TextBox).Enabled = A.j.re(29932) <> 0
            CType(ch_dont_state_Address, CheckBox).Enabled = A.j.re(29936) <> 0
            CType(cmb_state_reg_office_detail, ComboBox).Enabled = A.j.re(29940) <> 0

        End If

    End Sub
    ''' <summary>
    ''' Returns its default value unless rb_State_Proposed is checked and the promoter list is
    ''' empty; in that case it switches tab, shows the message, focuses the list and returns the
    ''' other value.
    ''' </summary>
    Private Function fn_check_No_Director_Add_State() As Boolean
        fn_check_No_Director_Add_State = A.j.re(29944) <> 0
        If CType(rb_State_Proposed, RadioButton).Checked Then
            If CType(lstv_Statn_Promotr_registred, ListView).Items.Count = A.j.re(29948) Then
                CType(tabctrl_Appointment, TabControl).SelectTab(A.j.re(29952))
                MessageBox.Show(A.k.sj(244247), WC_Confirmation, CType(A.j.re(29956), MessageBoxButtons), CType(A.j.re(29960), MessageBoxIcon))
                Dim f As Boolean = CType(lstv_Statn_Promotr_registred, ListView).Focus()
                fn_check_No_Director_Add_State = A.j.re(29964) <> 0
                Exit Function
            End If
        End If
    End Function
    ''' <summary>
    ''' Saving starts only after fn_Validate returns True.
    ''' </summary>
    Private Sub Btn_Submit_XBRL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Submit_XBRL.Click
        If fn_Validate() Then
            fn_Save_Form1A()
        End If

    End Sub

    ''' <summary>
    ''' Also runs directly when chk_Save_Form1A changes, and that path does not call fn_Validate.
    ''' </summary>
    Private Sub fn_Save_Form1A() Handles chk_Save_Form1A.CheckedChanged
        w23_wait = New frm_wait
        w23_wait.Show()
        ' DoEvents lets the wait window paint before the database work that follows runs on the UI
        ' thread.
        Windows.Forms.Application.DoEvents()

        aobjDataLayer = New W23ACBLL.Form1A_BLL
        aobjInsertException = BrasatiaException.BrasatiaException.getNewObject()

        ' These setters run after the data layer object is created and before Insert, so anything
        ' they set on the shared aobjDataLayer field reaches the insert.
        fn_Set_Form1A_Details()
        fn_Set_Address_Details()
        fn_Set_Promoter_Details()

        ' Insert gets the company code, the error holder, the transaction ID and both promoter
        ' lists; the ID it returns decides the branch below.
        ri_Inserted_ID = aobjDataLayer.Insert(ws_Company_Change_Code, aobjInsertException, gvar_TransactionID, gAl_PromoterIDs, gAl_PromoterNames)
        ' In both branches the wait window is closed and DoEvents called before the message box,
        ' so the box is not covered by the wait window.
        If ri_Inserted_ID > A.j.re(29968) Then
            fn_After_Save()
            fn_Update_Saved_ID(ri_Inserted_ID)
            w23_wait.Close()
            Windows.Forms.Application.DoEvents()
            MessageBox.Show(A.k.sj(244417), WC_Confirmation, CType(A.j.re(29972), MessageBoxButtons), CType(A.j.re(29976), MessageBoxIcon))
        Else
            w23_wait.Close()
            Windows.Forms.Application.DoEvents()
            MessageBox.Show(aobjInsertException.DatabaseError, WC_Confirmation, CType(A.j.re(29980), MessageBoxButtons), CType(A.j.re(29984), MessageBoxIcon))
        End If

        aobjDataLayer = Nothing 'release object
        ' Disposing after Close releases the wait window whichever branch ran.
        w23_wait.Dispose()
        Windows.Forms.Application.DoEvents()
    End Sub

#End Region

End Class
