Imports System.Windows.Forms
Imports W23ACBLL
Imports WebControl
''' <summary>
''' Records certificate signers: on load a BackgroundWorker marshals GetData onto the UI thread to
''' fill the list, and Save validates with Checkexit and then runs the parameterless
''' frm_AccountType_Load to store the fields and refresh. Double-clicking a row runs Get_Detail,
''' which loads that record into the fields and stores its ID in mint_ID so the next save carries
''' it. Dele removes the selected row and refreshes. Each operation creates its own
''' Certificate_Master_BLL in the shared field and sets it back to Nothing afterwards.
''' </summary>
Public Class frm_AccountType

    Dim mobje_Cert_Master As Certificate_Master_BLL
    Dim waitScreen As frm_wait
    Dim objWebEx As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Record ID for the next save: 0 after frm_AccountType_Clear, or the ID Get_Detail read from
    ''' the selected row.
    ''' </summary>
    Dim mint_ID As Integer

    ''' <summary>
    ''' Parameterless delegate used only to hand GetData to Invoke or BeginInvoke.
    ''' </summary>
    Private Delegate Sub member()

    Sub SendOption()
        DialogBoxRightToLeft(Me)
    End Sub

    Private Sub GetData()

        mobje_Cert_Master = New W23ACBLL.Certificate_Master_BLL
        Dim mds_New As DataSet
        Dim mlvw_item As New ListViewItem
        Dim mdr As DataRow
        ' Emptied first so that the reloads after a save or delete don't add rows twice.
        lst_details.Items.Clear()

        mds_New = mobje_Cert_Master.GetData()

        ' A missing dataset, a missing table or zero rows all leave the list empty without an
        ' error.
        If Not mds_New Is Nothing Then
            If Not mds_New.Tables(TABLE_DESIGNATION) Is Nothing Then
                If mds_New.Tables(TABLE_DESIGNATION).Rows.Count > 0 Then
                    For Each mdr In mds_New.Tables(TABLE_DESIGNATION).Rows

                        ' The ID becomes column 0, a column the designer gives zero width, and
                        ' Get_Detail and Dele read it back from SubItems(0) as the record key.
                        mlvw_item = lst_details.Items.Add(mdr(CERTIFICATE_ID))
                        mlvw_item.SubItems.Add(CStrEx(mdr(CERTIFICATE_DISPLAY_NAME)))
                        mlvw_item.SubItems.Add(CStrEx(mdr(CERTIFICATE_MEMBER_NO)))
                    Next
                End If
            End If
        End If
        mobje_Cert_Master = Nothing
        mds_New = Nothing
        ListViewRightToLeft(lst_details)
    End Sub

    ''' <summary>
    ''' This overload is the save routine. It copies every field into Data_Certificate, with ID
    ''' taken from mint_ID, and then calls AddCertificateList and Insert. On failure the user sees
    ''' objWebEx.DatabaseError.
    ''' </summary>
    Private Sub frm_AccountType_Load()
        waitScreen = New frm_wait
        waitScreen.Show()
        mobje_Cert_Master = New W23ACBLL.Certificate_Master_BLL
        objWebEx = BrasatiaException.BrasatiaException.getNewObject
        mobje_Cert_Master.Data_Certificate.ID = mint_ID
        mobje_Cert_Master.Data_Certificate.FormName = txt_formName.Text.Trim
        mobje_Cert_Master.Data_Certificate.DisplayName = txt_DisplayName.Text.Trim
        ' Clear and the designer both default to CS, so one branch matches unless the radio state
        ' was changed elsewhere.
        If rb_CA.Checked Then
            mobje_Cert_Master.Data_Certificate.AccountType = CERTIFICATE_CA
        ElseIf rb_COA.Checked Then
            mobje_Cert_Master.Data_Certificate.AccountType = CERTIFICATE_COA
        ElseIf rb_CS.Checked Then
            mobje_Cert_Master.Data_Certificate.AccountType = CERTIFICATE_CS
        ElseIf rbn_CSJ.Checked Then
            mobje_Cert_Master.Data_Certificate.AccountType = CERTIFICATE_CSJ
        End If

        ' Any grade other than Associate is stored as Fellow.
        If rb_ASS.Checked Then
            mobje_Cert_Master.Data_Certificate.Whthr_Ass_Fw = CERTIFICATE_ASS
        Else
            mobje_Cert_Master.Data_Certificate.Whthr_Ass_Fw = CERTIFICATE_FW
        End If

        mobje_Cert_Master.Data_Certificate.Membrshp_Num = txt_Membrship.Text.Trim
        ' The certificate of practice is kept in FlagC1, and Get_Detail reads it back from
        ' CERTIFICATE_FLAGC1.
        mobje_Cert_Master.Data_Certificate.FlagC1 = txt_COP.Text.Trim
        ' Runs after Data_Certificate is fully filled and before Insert.
        mobje_Cert_Master.AddCertificateList()

        If mobje_Cert_Master.Insert(objWebEx) Then
            ' Clearing before the reload resets mint_ID to 0, so the next save does not reuse the
            ' saved record's ID.
            frm_AccountType_Clear()
            GetData()
            waitScreen.Close()
            MessageBox.Show(MSG_SuccessUpdated, MsgBoxApplication, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            waitScreen.Close()
            ' Lets the closed wait screen repaint away before the modal error box blocks the
            ' message loop.
            Application.DoEvents()
            MessageBox.Show(objWebEx.DatabaseError, MsgBoxApplication, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        mobje_Cert_Master = Nothing
        waitScreen.Dispose()
        Application.DoEvents()
    End Sub

    Private Sub frm_AccountType_Clear()
        txt_formName.Text = ""
        txt_DisplayName.Text = ""
        txt_Membrship.Text = ""
        txt_COP.Text = ""
        rb_CS.Checked = True
        rb_ASS.Checked = True
        ' 0 means no record is loaded.
        mint_ID = 0
        btn_save.Text = ConstValue.Delete
    End Sub

    ''' <summary>
    ''' Returns False at the first missing field, after a message and a focus change. Membership is
    ''' required only for CS: CA with a blank membership passes, while CS with a blank membership
    ''' stops here.
    ''' </summary>
    Private Function Checkexit() As Boolean

        Checkexit = False

        If txt_formName.Text.Trim.Length = 0 Then
            MessageBox.Show(MSG_VNeedCertificateName, MsgBoxApplication, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_formName.Focus()
            Exit Function
        End If

        If txt_DisplayName.Text.Trim.Length = 0 Then
            MessageBox.Show(MSG_VNeedCertificateDisplayName, MsgBoxApplication, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_DisplayName.Focus()
            Exit Function
        End If

        ' And evaluates both sides, which is harmless here since both are plain property reads.
        If txt_Membrship.Text.Trim.Length = 0 And rb_CS.Checked Then
            MessageBox.Show(MSG_NeedCertificateMemberShip, MsgBoxApplication, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_Membrship.Focus()
            Exit Function
        End If
        Return True

    End Function

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If Checkexit() Then
            frm_AccountType_Load()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' RunWorkerAsync is called only here, once per form load.
    ''' </summary>
    Private Sub frm_AccountType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        WindowState = FormWindowState.Maximized
        bkw_loadData.RunWorkerAsync()
    End Sub

    Private Sub frm_AccountType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' 27 is the Escape key code. The designer sets KeyPreview, so the form sees the key even
        ' when a child control has focus.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click
        frm_AccountType_Clear()
    End Sub

    ''' <summary>
    ''' DoWork runs on a pool thread, so InvokeRequired is normally True. Invoke then blocks the
    ''' worker until GetData has filled the list on the UI thread.
    ''' </summary>
    Private Sub bkw_loadData_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loadData.DoWork
        If Me.InvokeRequired Then
            Me.Invoke(New member(AddressOf GetData))
        Else
            Me.BeginInvoke(New member(AddressOf GetData))
        End If

    End Sub

    ''' <summary>
    ''' Typing a certificate name overwrites the display name, which the user can then edit
    ''' separately.
    ''' </summary>
    Private Sub txt_formName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_formName.TextChanged
        txt_DisplayName.Text = txt_formName.Text
    End Sub

    Private Sub lst_details_DoubleClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_details.DoubleClick
        Get_Detail()
    End Sub

    ''' <summary>
    ''' Needs a selected row. Clearing first resets every field to its default, so values absent
    ''' from the fetched row stay blank or at CS/Associate.
    ''' </summary>
    Private Sub Get_Detail()

        If lst_details.SelectedItems.Count > 0 Then
            waitScreen = New frm_wait
            waitScreen.Show()
            Application.DoEvents()
            frm_AccountType_Clear()
            ' CInt throws InvalidCastException if the decoded text is not numeric.
            mint_ID = CInt(DecodeString(lst_details.SelectedItems(0).SubItems(0).Text))

            mobje_Cert_Master = New W23ACBLL.Certificate_Master_BLL
            Dim mds_New As DataSet
            mds_New = mobje_Cert_Master.Getdetail(mint_ID, DBM)
            If Not mds_New Is Nothing Then
                If Not mds_New.Tables(TABLE_DESIGNATION) Is Nothing Then
                    If mds_New.Tables(TABLE_DESIGNATION).Rows.Count > 0 Then
                        ' The form name must be set before the display name: its TextChanged
                        ' handler copies it into txt_DisplayName, and the next line then replaces
                        ' that copy with the stored value.
                        txt_formName.Text = DecodeString(mds_New.Tables(TABLE_DESIGNATION).Rows(0).Item(CERTIFICATE_FORM_NAME))
                        txt_DisplayName.Text = DecodeString(mds_New.Tables(TABLE_DESIGNATION).Rows(0).Item(CERTIFICATE_DISPLAY_NAME))
                        ' An accountant type matching none of the four constants leaves CS
                        ' checked, as set by the earlier clear.
                        If DecodeString(mds_New.Tables(TABLE_DESIGNATION).Rows(0).Item(CERTIFICATE_ACCOUNTANT_TYPE)) = CERTIFICATE_CA Then
                            rb_CA.Checked = True
                        ElseIf DecodeString(mds_New.Tables(TABLE_DESIGNATION).Rows(0).Item(CERTIFICATE_ACCOUNTANT_TYPE)) = CERTIFICATE_COA Then
                            rb_COA.Checked = True
                        ElseIf DecodeString(mds_New.Tables(TABLE_DESIGNATION).Rows(0).Item(CERTIFICATE_ACCOUNTANT_TYPE)) = CERTIFICATE_CS Then
                            rb_CS.Checked = True
                        ElseIf DecodeString(mds_New.Tables(TABLE_DESIGNATION).Rows(0).Item(CERTIFICATE_ACCOUNTANT_TYPE)) = CERTIFICATE_CSJ Then
                            rbn_CSJ.Checked = True
                        End If

                        ' Any grade value other than CERTIFICATE_ASS checks Fellow.
                        If DecodeString(mds_New.Tables(TABLE_DESIGNATION).Rows(0).Item(CERTIFICATE_ASS_FW)) = CERTIFICATE_ASS Then
                            rb_ASS.Checked = True
                        Else
                            rb_FW.Checked = True
                        End If
                        txt_Membrship.Text = DecodeString(mds_New.Tables(TABLE_DESIGNATION).Rows(0).Item(CERTIFICATE_MEMBER_NO))
                        txt_COP.Text = DecodeString(mds_New.Tables(TABLE_DESIGNATION).Rows(0).Item(CERTIFICATE_FLAGC1))


                    End If
                End If
            End If
            ' Set even when no row was returned for the ID.
            btn_save.Text = ConstValue.Undelete
            mobje_Cert_Master = Nothing
            mds_New = Nothing
            waitScreen.Close()
            Application.DoEvents()
            waitScreen.Dispose()
            Application.DoEvents()
        End If
    End Sub

    Private Sub txt_search_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_search.TextChanged

    End Sub

    Private Sub btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete.Click
        Dele()
    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click

    End Sub

    ''' <summary>
    ''' Shared by the Delete button and the context-menu item. It deletes the row selected in the
    ''' list, not the record held in mint_ID. If DeleteRec returns False, no message is shown.
    ''' </summary>
    Private Sub Dele()


        If lst_details.SelectedItems.Count > 0 Then
            mobje_Cert_Master = New W23ACBLL.Certificate_Master_BLL
            ' This local shadows the field, so the field's value is not changed by reading the
            ' selected row.
            Dim mint_ID As Integer
            Dim mdr As System.Windows.Forms.DialogResult

            mint_ID = CInt(DecodeString(lst_details.SelectedItems(0).SubItems(0).Text))
            mdr = MessageBox.Show(MSG_DeleteCertificateName, MsgBoxApplication, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If mdr = Windows.Forms.DialogResult.Yes Then
                If mobje_Cert_Master.DeleteRec(mint_ID) Then
                    frm_AccountType_Clear()
                    GetData()
                    mobje_Cert_Master = Nothing
                    MessageBox.Show(MSG_SuccessDeleteRecord, MsgBoxApplication, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Else
            MessageBox.Show(MSG_VNeedSelectRecord, MsgBoxApplication, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub DeleteDesignationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteDesignationToolStripMenuItem.Click
        Dele()
    End Sub

    ''' <summary>
    ''' The designer hides this button. When it is shown, it opens the video form as an MDI child of
    ''' frm_Main.
    ''' </summary>
    Private Sub btn_video_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_video.Click

        Dim frm_video As New frm_Vedio
        frm_video.MdiParent = frm_Main
        frm_video.SendOption(WatchCertificateVideoName)
        frm_video.Show()

    End Sub
End Class
