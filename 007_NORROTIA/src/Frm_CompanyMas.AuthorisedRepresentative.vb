Partial Class Frm_CompanyMas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to False, it makes the first company-name box copy itself into the second. Set to True,
    ''' LoadData also calls osj after osd, and a change to chk_honorific's text updates orm.
    ''' </summary>
    Private orf As Boolean
    ''' <summary>
    ''' Changed only by chk_honorific_TextChanged, and only while orf is True.
    ''' </summary>
    Private orm As Boolean
    ''' <summary>
    ''' The wait form that LoadData creates, shows and disposes on each run. It is replaced every
    ''' time, so a reference from an earlier run is never reused.
    ''' </summary>
    Private orn As frm_wait
    ''' <summary>
    ''' Reference data that FillDesignation2 and GetDesignationName read. When it is Nothing, both
    ''' skip the lookup: the first leaves only its leading entry and the second returns Nothing.
    ''' </summary>
    Private orr As System.Data.DataSet
    ''' <summary>
    ''' The code read from cmb_statusofrep1's ItemData1 on the last qualifying selection. It is kept
    ''' in a field rather than a local, so it outlives the handler.
    ''' </summary>
    Private oru As String
    ''' <summary>
    ''' Reference data that FillDesignation1 and FillAuthStatus filter by a code. Both use the same
    ''' table, filter and columns but fill different combo boxes.
    ''' </summary>
    Private orv As System.Data.DataSet

    Friend WithEvents txt_compname1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_compname2 As System.Windows.Forms.TextBox
    Friend WithEvents chk_honorific As System.Windows.Forms.CheckBox
    Friend WithEvents chkauth As System.Windows.Forms.CheckBox
    Friend WithEvents txt_Authrep_initial1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Authrep_initial2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Authrep_firstname1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Authrep_firstname2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Authrep_lastname1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Authrep_lastname2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Authrep_other1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Authrep_other2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Authrep_contact1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Authrep_contact2 As System.Windows.Forms.TextBox
    Friend WithEvents co_desig1 As WebControl.WebComboBox
    Friend WithEvents co_desig2 As WebControl.WebComboBox
    Friend WithEvents cmb_Auth_statusofrep1 As WebControl.WebComboBox
    Friend WithEvents cmb_statusofrep1 As WebControl.WebComboBox
    Friend WithEvents cmb_statusofrep2 As WebControl.WebComboBox
    Friend WithEvents cmb_Auth_type As WebControl.WebComboBox
    Friend WithEvents chk_Auth_nameoftheorg As System.Windows.Forms.CheckBox
    Friend WithEvents txt_Auth_nameoftheorg As System.Windows.Forms.TextBox
    Friend WithEvents txt_auth_firstname1 As System.Windows.Forms.TextBox
    Friend WithEvents chk_Authrep1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Authrep2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnimport As System.Windows.Forms.Button
    Friend WithEvents Btnhelp As System.Windows.Forms.Button
    Friend WithEvents txt_Companyemail As System.Windows.Forms.TextBox
    Friend WithEvents tx_ownbAccounID As System.Windows.Forms.TextBox
    Friend WithEvents co_OgaCode1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox

    Private Sub txt_compname1_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_compname1.TextChanged
        ' Copies in one direction only: an edit to txt_compname2 is never written back to
        ' txt_compname1.
        If orf = False Then txt_compname2.Text = txt_compname1.Text
    End Sub
    Private Sub chk_honorific_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles chk_honorific.TextChanged
        If orf = True Then orm = IntPool.GetValue(479212) <> 0
    End Sub
    Private Sub txt_Authrep_initial1_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Authrep_initial1.TextChanged
        ' This and the similar handlers below copy the first representative section into the
        ' second only while chkauth is checked. Text typed before the box is checked is not copied
        ' until the first field changes again.
        If chkauth.Checked = True Then txt_Authrep_initial2.Text = txt_Authrep_initial1.Text
    End Sub
    Private Sub txt_Authrep_firstname1_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Authrep_firstname1.TextChanged
        If chkauth.Checked = True Then txt_Authrep_firstname2.Text = txt_Authrep_firstname1.Text
    End Sub
    Private Sub txt_Authrep_lastname1_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Authrep_lastname1.TextChanged
        If chkauth.Checked = True Then txt_Authrep_lastname2.Text = txt_Authrep_lastname1.Text
    End Sub
    Private Sub co_desig1_Changed(ByVal e As Object, ByVal i As System.EventArgs)
        If chkauth.Checked = True Then cmb_Auth_statusofrep1.Text = co_desig1.Text
    End Sub
    Private Sub cmb_statusofrep1_SelectedIndexChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles cmb_statusofrep1.SelectedIndexChanged
        ' A qualifying selection reads the code stored in ItemData1 at the selected index shifted
        ' by a pooled offset. That code then drives FillDesignation1, which refills co_desig1.
        If cmb_statusofrep1.SelectedIndex > IntPool.GetValue(479216) Then
            oru = CStr(cmb_statusofrep1.ItemData1(cmb_statusofrep1.SelectedIndex - IntPool.GetValue(479220)))
            If oru.Length > IntPool.GetValue(479224) Then FillDesignation1(oru)
        End If

        ' Runs on every selection change, whatever the index test above decided. It looks up a
        ' code for the displayed text and refills co_desig2 only when that code is not empty.
        Dim k_join As String = clscontrol.GetCode(cmb_statusofrep1.Text)
        If k_join <> "" Then
            Dim e_res As String = FillDesignation2(k_join)
        End If

        If chkauth.Checked = True Then
            cmb_statusofrep2.Text = cmb_statusofrep1.Text
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds co_desig1 from orv. Items receives each matching row's display column, and
    ''' ItemData1 receives its code column at the same position, so the two stay aligned index for
    ''' index. ItemData is cleared but never refilled here.
    ''' </summary>
    Private Sub FillDesignation1(ByVal e As String)
        co_desig1.Items.Clear()
        co_desig1.ItemData.Clear()
        co_desig1.ItemData1.Clear()
        If orv IsNot Nothing Then
            If orv.Tables(StringPool.GetValue(366702)) IsNot Nothing Then
                Dim e_r As DataRow
                Dim e_i As Integer
                ' The argument is joined between two pooled fragments to form the DataTable.Select
                ' filter. Only rows matching that code come back, in the table's row order.
                Dim e_p As DataRow() = orv.Tables(StringPool.GetValue(366702)).Select(StringPool.GetValue(366725) & e & StringPool.GetValue(3113))
                For e_i = IntPool.GetValue(479236) To e_p.Length - 1 Step IntPool.GetValue(479240)
                    e_r = e_p(e_i)
                    ' NzValue replaces a null column value with the pooled default, so a row with
                    ' missing data still adds an entry. That keeps Items and ItemData1 the same
                    ' length.
                    Dim e_g As Integer = co_desig1.Items.Add(ClsScreenfieldmaster.NzValue(e_r(StringPool.GetValue(357634)), StringPool.GetValue(244065)))
                    Dim e_ig As Integer = co_desig1.ItemData1.Add(ClsScreenfieldmaster.NzValue(e_r(StringPool.GetValue(373309)), StringPool.GetValue(220912)))
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the same steps as FillDesignation1, but fills cmb_Auth_statusofrep1.
    ''' cmb_statusofrep2_SelectedIndexChanged calls it to refresh the authorised section's status
    ''' list.
    ''' </summary>
    Private Sub FillAuthStatus(ByVal e As String)
        cmb_Auth_statusofrep1.Items.Clear()
        cmb_Auth_statusofrep1.ItemData.Clear()
        cmb_Auth_statusofrep1.ItemData1.Clear()
        If orv IsNot Nothing Then
            If orv.Tables(StringPool.GetValue(366702)) IsNot Nothing Then
                Dim e_r As DataRow
                Dim e_i As Integer
                Dim e_p As DataRow() = orv.Tables(StringPool.GetValue(366702)).Select(StringPool.GetValue(366725) & e & StringPool.GetValue(3113))
                For e_i = IntPool.GetValue(479244) To e_p.Length - 1 Step IntPool.GetValue(479248)
                    e_r = e_p(e_i)
                    Dim e_g As Integer = cmb_Auth_statusofrep1.Items.Add(ClsScreenfieldmaster.NzValue(e_r(StringPool.GetValue(357634)), StringPool.GetValue(244065)))
                    Dim e_ig As Integer = cmb_Auth_statusofrep1.ItemData1.Add(ClsScreenfieldmaster.NzValue(e_r(StringPool.GetValue(373309)), StringPool.GetValue(220912)))
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refills co_desig2 from orr with one pooled leading entry followed by the matching rows.
    ''' Unlike the other fill methods, it uses ItemData rather than ItemData1.
    ''' </summary>
    Private Function FillDesignation2(ByVal e As String) As String
        co_desig2.Items.Clear()
        co_desig2.ItemData.Clear()
        ' This leading entry is always added, so the list never holds fewer than one item, even
        ' when orr or its table is missing. For example, with orr Nothing the count is exactly 1.
        Dim e_n As Integer = co_desig2.Items.Add(StringPool.GetValue(470494))
        Dim og As Integer = co_desig2.ItemData.Add(StringPool.GetValue(277781))
        If orr IsNot Nothing Then
            If orr.Tables(StringPool.GetValue(245242)) IsNot Nothing Then
                Dim e_r As DataRow
                Dim e_i As Integer
                Dim e_p As DataRow() = orr.Tables(StringPool.GetValue(245242)).Select(StringPool.GetValue(245293) & e & StringPool.GetValue(3113))
                For e_i = IntPool.GetValue(479252) To e_p.Length - 1 Step IntPool.GetValue(479256)
                    e_r = e_p(e_i)
                    Dim e_g As Integer = co_desig2.Items.Add(ClsScreenfieldmaster.NzValue(e_r(StringPool.GetValue(245284)), StringPool.GetValue(244065)))
                    Dim e_ig As Integer = co_desig2.ItemData.Add(ClsScreenfieldmaster.NzValue(e_r(StringPool.GetValue(220813)), StringPool.GetValue(220912)))
                Next
            End If
        End If
        ' The selected index depends on the final count: one pooled count gives one index, and a
        ' larger count gives another.
        If co_desig2.Items.Count = IntPool.GetValue(479260) Then
            co_desig2.SelectedIndex = IntPool.GetValue(479264)
        ElseIf co_desig2.Items.Count > IntPool.GetValue(479268) Then
            co_desig2.SelectedIndex = IntPool.GetValue(479272)
        End If

    End Function
    ''' <summary>
    ''' Returns the display column of the first row in orr whose key matches the argument. With no
    ''' dataset, no table or no match, it reaches End Function and returns Nothing, the default for
    ''' a String function.
    ''' </summary>
    Private Function GetDesignationName(ByVal e As String) As String
        If orr IsNot Nothing Then
            If orr.Tables(StringPool.GetValue(245242)) IsNot Nothing Then
                Dim e_p As DataRow() = orr.Tables(StringPool.GetValue(245242)).Select(StringPool.GetValue(245263) & e & StringPool.GetValue(3113))
                If e_p.Length > IntPool.GetValue(479276) Then
                    Return (ClsScreenfieldmaster.ToText(e_p(IntPool.GetValue(479280))(StringPool.GetValue(245284))))
                End If
            End If
        End If

    End Function
    Private Sub txt_Authrep_other1_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Authrep_other1.TextChanged
        If chkauth.Checked = True Then txt_Authrep_other2.Text = txt_Authrep_other1.Text
    End Sub
    Private Sub txt_Authrep_contact1_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles txt_Authrep_contact1.TextChanged
        If chkauth.Checked = True Then txt_Authrep_contact2.Text = txt_Authrep_contact1.Text
    End Sub
    Private Sub cmb_statusofrep1_TextChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles cmb_statusofrep1.TextChanged
        If chkauth.Checked = True Then cmb_statusofrep2.Text = cmb_statusofrep1.Text
    End Sub
    ''' <summary>
    ''' LoadData works with form controls, so DoWork marshals it onto the UI thread instead of
    ''' running it on the worker. Invoke blocks the worker until LoadData ends. BeginInvoke only
    ''' queues the call and returns at once.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal e As System.Object, ByVal i As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        If Me.InvokeRequired Then
            Dim ie As Object = Me.Invoke(New ch(AddressOf LoadData))
        Else
            Dim ie As IAsyncResult = Me.BeginInvoke(New ch(AddressOf LoadData))
        End If
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal e As System.Object, ByVal i As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
    End Sub
    ''' <summary>
    ''' The wait form is shown and DoEvents is pumped so it paints before osd runs on the UI thread.
    ''' osj follows only when orf is True. The form is then closed and disposed.
    ''' </summary>
    Private Sub LoadData()
        orn = New frm_wait
        orn.Show()
        System.Windows.Forms.Application.DoEvents()
        Try
            osd()
            If orf = True Then
                osj()
            End If
        Finally
            orn.Close()
            System.Windows.Forms.Application.DoEvents()
            orn.Dispose()
            System.Windows.Forms.Application.DoEvents()
        End Try
    End Sub
    Private Sub chk_Auth_nameoftheorg_CheckedChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles chk_Auth_nameoftheorg.CheckedChanged
        If chk_Auth_nameoftheorg.Checked = True Then
            ' Checking the box enables the organisation-name field.
            txt_Auth_nameoftheorg.Enabled = IntPool.GetValue(479284) <> 0
        Else

            ' Unchecking the box clears the text before disabling the field, so no stale
            ' organisation name remains in a box the user can no longer edit.
            txt_Auth_nameoftheorg.Text = ""
            txt_Auth_nameoftheorg.Enabled = IntPool.GetValue(479288) <> 0
        End If
    End Sub
    Private Sub cmb_Auth_type_SelectedIndexChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles cmb_Auth_type.SelectedIndexChanged
        ' Takes the ItemData code of the selected type, with a null replaced by the pooled
        ' default, and resolves it to a name. Matching either of two pooled names takes the first
        ' branch. Each branch sets txt_auth_firstname1's enabled state and changes a different
        ' representative check box.
        If clscontrol.GetName(CInt(ClsScreenfieldmaster.NzValue(Me.cmb_Auth_type.ItemData(Me.cmb_Auth_type.SelectedIndex), StringPool.GetValue(220912)))) = StringPool.GetValue(700195) Or clscontrol.GetName(CInt(ClsScreenfieldmaster.NzValue(Me.cmb_Auth_type.ItemData(Me.cmb_Auth_type.SelectedIndex), StringPool.GetValue(220912)))) = StringPool.GetValue(700204) Then
            txt_auth_firstname1.Enabled = IntPool.GetValue(479308) <> 0
            chk_Authrep2.Checked = IntPool.GetValue(479312) <> 0
        Else

            txt_auth_firstname1.Enabled = IntPool.GetValue(479316) <> 0
            chk_Authrep1.Checked = IntPool.GetValue(479320) <> 0

        End If
    End Sub
    Private Sub btnimport_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles btnimport.Click
        Dim fileversion As Integer
        Dim e_d As New frm_Importoption
        e_d.ShowDialog()
        ' The dialog's Importtype chooses the import. One pooled value runs the single import and
        ' another runs the multi-file import. Any other value imports nothing.
        fileversion = e_d.Importtype
        e_d = Nothing

        If fileversion = IntPool.GetValue(479324) Then
            Dim e_b As New ClsImportMultiXMLFormAoc4
            e_b.ImportSingle_MGT7_Aoc4()
            e_b = Nothing
        ElseIf fileversion = IntPool.GetValue(479328) Then
            Dim e_b As New ClsImportMultiXMLFormAoc4
            e_b.ImportMultiAoc_4()
            e_b = Nothing
        End If

    End Sub
    Private Sub Btnhelp_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles Btnhelp.Click
        ' A failure to start the process is caught and ignored, so the form carries on when help
        ' cannot be opened.
        Try
            Dim e_if As String = StringPool.GetValue(700213)
            Process.Start(StringPool.GetValue(700399), e_if)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txt_Companyemail_KeyDown(ByVal e As Object, ByVal i As System.Windows.Forms.KeyEventArgs) Handles txt_Companyemail.KeyDown
        Dim e_sel As Integer = txt_Companyemail.SelectionStart
        txt_Companyemail.Text = txt_Companyemail.Text.ToUpper()
        txt_Companyemail.SelectionStart = e_sel
    End Sub
    Private Sub txt_Companyemail_KeyPress(ByVal e As Object, ByVal i As System.Windows.Forms.KeyPressEventArgs) Handles txt_Companyemail.KeyPress
        ' The first character typed into an empty box is tested against one pooled character-code
        ' range. Later characters are tested against a second range. Setting Handled to True drops
        ' the keystroke, and False lets it through.
        If txt_Companyemail.Text.Length = IntPool.GetValue(479332) Then
            If Asc(i.KeyChar) > IntPool.GetValue(479336) And Asc(i.KeyChar) < IntPool.GetValue(479340) Then
                i.Handled = IntPool.GetValue(479344) <> 0
            Else
                i.Handled = IntPool.GetValue(479348) <> 0
            End If
        ElseIf Asc(i.KeyChar) > IntPool.GetValue(479352) And Asc(i.KeyChar) < IntPool.GetValue(479356) Then
            i.Handled = IntPool.GetValue(479360) <> 0
        Else
            i.Handled = IntPool.GetValue(479364) <> 0
        End If
        ' This runs after both branches, so for this one character code it overrides whatever the
        ' range checks decided.
        If Asc(i.KeyChar) = IntPool.GetValue(479368) Then i.Handled = IntPool.GetValue(479372) <> 0
    End Sub
    Private Sub tx_OugaInit()
    End Sub
    Private Sub tx_ownbAccounID_Leave(ByVal e As Object, ByVal i As System.EventArgs) Handles tx_ownbAccounID.Leave
        ' Only a trimmed ID longer than the first pooled length is looked at. The prefix check
        ' also needs it to pass the second length.
        If Me.tx_ownbAccounID.Text.Trim.Length > IntPool.GetValue(479376) Then
            If Me.tx_ownbAccounID.Text.Trim.Length > IntPool.GetValue(479380) Then
                Try
                    ' The trimmed ID's prefix, taken at pooled start and length, is compared with
                    ' a pooled value. A match sets co_OgaCode1's text; anything else selects a
                    ' pooled index. If the ID is too short for the Substring, the exception is
                    ' caught and co_OgaCode1 keeps its value.
                    If Me.tx_ownbAccounID.Text.Trim.Substring(IntPool.GetValue(479384), IntPool.GetValue(479388)) = StringPool.GetValue(700416) Then
                        Me.co_OgaCode1.Text = StringPool.GetValue(225891)
                        Exit Try
                    Else
                        Me.co_OgaCode1.SelectedIndex = IntPool.GetValue(479400)
                    End If
                Catch ex As Exception
                End Try
            End If
            ' When the first length test passes, a blank ComboBox22 gets a pooled default. A value
            ' the user already entered is kept.
            If Me.ComboBox22.Text = "" Then Me.ComboBox22.Text = StringPool.GetValue(238736)
        End If
    End Sub
    Private Sub co_desig1_SelectedIndexChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles co_desig1.SelectedIndexChanged
        If chkauth.Checked = True Then cmb_Auth_statusofrep1.Text = co_desig1.Text
    End Sub
    Private Sub cmb_statusofrep2_SelectedIndexChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles cmb_statusofrep2.SelectedIndexChanged
        ' Mirrors cmb_statusofrep1's handler: it reads a code from ItemData1 at the shifted index
        ' and refills cmb_Auth_statusofrep1 through FillAuthStatus. An empty code leaves that list
        ' unchanged.
        If cmb_statusofrep2.SelectedIndex > IntPool.GetValue(479412) Then
            Dim e_code As String = CStr(cmb_statusofrep2.ItemData1(cmb_statusofrep2.SelectedIndex - IntPool.GetValue(479416)))
            If e_code.Length > IntPool.GetValue(479420) Then Call FillAuthStatus(e_code)
        End If
    End Sub
End Class
