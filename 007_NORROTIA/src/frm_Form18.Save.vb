Imports W23ACBLL
Imports WebControlCS
Imports WebControl

Partial Public Class frm_Form18
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Saves one form's answers and then reloads them into the screen. hqe shows a wait form and
   ''' passes every input to an overload of hpy, hpz or hqa. Each overload fills the shared
   ''' Data_Form18 record of a single Form18_BLL (ID from the control's Tag, ElementName from the
   ''' label's Tag, the value, and frmType) and queues it with AddForm18List. A final hpy queues one
   ''' Data_Form18_2 record before Insert. A positive result becomes FundID, hqf resets the
   ''' controls, and hqg fetches the saved rows for hqh to push back. Overload names are shared by
   ''' both directions, so the parameter types decide which one runs.
   ''' </summary>
   Dim frmwait_Form18 As frm_wait
   Dim _BrasatiaException As BrasatiaException.BrasatiaException
   ''' <summary>
   ''' Copied into every staged record as FrmType and passed to GetData_Form18, so the save and the
   ''' reload use the same form type.
   ''' </summary>
   Dim frmType As String
   ''' <summary>
   ''' Zero until Insert returns a positive id. hqg reloads only when it is above zero.
   ''' </summary>
   Dim FundID As Integer
   ''' <summary>
   ''' Holds the reloaded rows only while hqh runs, because hqh sets it to Nothing at its end. The
   ''' date loader does nothing when it is Nothing.
   ''' </summary>
   Dim ds_Form18_2 As DataSet
   Dim FlagN1 As Integer
   ''' <summary>
   ''' Lookup tables for the text-valued combos: hpz reads table HPD and hqa reads table tbfbs, in
   ''' both cases matching fbs_cd to the combo's text.
   ''' </summary>
   Dim ds_def As DataSet
   Dim ds_fbs As DataSet
   ' ใช้สำหรับการ save
   Private Sub hqe()
      ' The wait form is shown, and DoEvents lets it paint before the blocking save work begins.
      frmwait_Form18 = New frm_wait
      frmwait_Form18.Show()
      Application.DoEvents()
      ' Every item staged below goes into this one instance, so it must exist before the first hpy
      ' call.
      _Form18_BLL = New Form18_BLL
      Me._BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
      Me.hpy(lb_006, dtp_006)
      Me.hpy(lb_007, dtp_007)
      Me.hpy(lb_008, dtp_008)
      Me.hpy(lb_009_1, rb_009_1)
      ' The four buttons are stored as one value: "1" to "4" for the first checked button, or "0"
      ' when none is checked. For example, only rb_059 checked gives "3".
      Me.hpy(lb_057, rb_057, rb_058, rb_059, rb_060)
      Me.hpz(lb_248, rb_248, rb_249, rb_250)
      Me.hpy(lb_010, cmb_010)
      Me.hpy(lb_011, cmb_011)
      ' cmb_012 and cmb_013 store looked-up text instead of ItemData. cmb_012 saves def1 from HPD,
      ' and cmb_013 saves fbs_name from tbfbs.
      Me.hpz(lb_012, cmb_012)
      Me.hqa(lb_013, cmb_013)
      Me.hpy(lb_014, cmb_014)
      Me.hpy(lb_015, cmb_015)
      Me.hpy(lb_016, cmb_016)
      Me.hpy(lb_017, cmb_017)
      Me.hpy(lb_018, txt_018)
      Me.hpy(lb_019, txt_019)
      Me.hpy(lb_020, txt_020)
      Me.hpy(lb_021, txt_021)
      Me.hpy(lb_022, txt_022)
      Me.hpy(lb_023, txt_023)
      Me.hpy(lb_024, txt_024)
      Me.hpy(lb_025, txt_025)
      Me.hpy(lb_026, txt_026)
      Me.hpy(lb_027, txt_027)
      Me.hpy(lb_028, txt_028)
      Me.hpy(lb_029, txt_029)
      Me.hpy(lb_030, txt_030)
      Me.hpy(lb_031, txt_031)
      Me.hpy(lb_032, txt_032)
      Me.hpy(lb_033, txt_033)
      ' Queues the Form18_2 record with FundID as it stands before Insert. That is 0 on the first
      ' save, and the previously returned id on any save after that.
      Me.hpy(txt_018, txt_033, dtp_008)
      Dim im As Integer
      ' Insert receives only CompanyID and the exception holder, so everything above must already
      ' be queued. A result of zero or less counts as failure, and the message shown is
      ' _BrasatiaException.DatabaseError.
      im = Me._Form18_BLL.Insert(CompanyID, Me._BrasatiaException)


      If im > 0 Then
         FundID = im
         i_Selectedmonth = FundID
         ' hqf must run before hqg, so that the reload overwrites freshly blanked controls with
         ' the stored values.
         Me.hqf()
         Me.hqg()
         frmwait_Form18.Close()
         Application.DoEvents()
         Dim result As DialogResult = MessageBox.Show("Data saved successfully.", msg_cap, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
      Else
         frmwait_Form18.Close()
         Application.DoEvents()
         Dim result As DialogResult = MessageBox.Show(Me._BrasatiaException.DatabaseError, msg_cap, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If
      ' By this point hqg has already replaced this field with its own BLL and released it, so the
      ' field ends as Nothing on both paths.
      Me._Form18_BLL = Nothing
      frmwait_Form18.Dispose()
      Application.DoEvents()

   End Sub
   Private Sub hpy(ByVal lbx As System.Windows.Forms.Label, ByVal dtp As System.Windows.Forms.DateTimePicker)
      Me._Form18_BLL.Data_Form18.ID = StrDir(dtp.Tag, "Tag")
      ' DataInput is set only when the picker is checked. An unchecked picker leaves DataInput
      ' unassigned by this call.
      If dtp.Checked = True Then Me._Form18_BLL.Data_Form18.DataInput = WebControlCS.UtilHelper.DateToNumber(dtp.Value)
      Me._Form18_BLL.Data_Form18.ElementName = lbx.Tag
      Me._Form18_BLL.Data_Form18.FrmType = frmType

      Me._Form18_BLL.AddForm18List()
   End Sub
   Private Sub hpy(ByVal lbx As System.Windows.Forms.Label, ByVal rbx As System.Windows.Forms.RadioButton)
      Me._Form18_BLL.Data_Form18.ID = StrDir(rbx.Tag, "Tag")
      ' A single radio button is saved as a flag: "1" when checked, "0" otherwise.
      If rbx.Checked = True Then
         Me._Form18_BLL.Data_Form18.DataInput = "1"
      Else
         Me._Form18_BLL.Data_Form18.DataInput = "0"
      End If
      Me._Form18_BLL.Data_Form18.ElementName = lbx.Tag
      Me._Form18_BLL.Data_Form18.FrmType = frmType

      Me._Form18_BLL.AddForm18List()
   End Sub
   Private Sub hpy(ByVal lbx As System.Windows.Forms.Label, ByVal rbx1 As System.Windows.Forms.RadioButton, ByVal rbx2 As System.Windows.Forms.RadioButton, ByVal rbx3 As System.Windows.Forms.RadioButton, ByVal rbx4 As System.Windows.Forms.RadioButton)
      ' The whole group is one item keyed by rbx1's Tag; the other buttons only choose the number.
      Me._Form18_BLL.Data_Form18.ID = StrDir(rbx1.Tag, "Tag")
      If rbx1.Checked = True Then
         Me._Form18_BLL.Data_Form18.DataInput = "1"
      Else
         If rbx2.Checked = True Then
            Me._Form18_BLL.Data_Form18.DataInput = "2"
         Else
            If rbx3.Checked = True Then
               Me._Form18_BLL.Data_Form18.DataInput = "3"
            Else
               If rbx4.Checked = True Then
                  Me._Form18_BLL.Data_Form18.DataInput = "4"
               Else
                  Me._Form18_BLL.Data_Form18.DataInput = "0"
               End If
            End If
         End If
      End If
      Me._Form18_BLL.Data_Form18.ElementName = lbx.Tag
      Me._Form18_BLL.Data_Form18.FrmType = frmType

      Me._Form18_BLL.AddForm18List()

   End Sub
   ''' <summary>
   ''' Three-button form of the group save. For example, rb_249 checked gives "2", and no button
   ''' checked gives "0".
   ''' </summary>
   Private Sub hpz(ByVal lbx As System.Windows.Forms.Label, ByVal rbx1 As System.Windows.Forms.RadioButton, ByVal rbx2 As System.Windows.Forms.RadioButton, ByVal rbx3 As System.Windows.Forms.RadioButton)
      Me._Form18_BLL.Data_Form18.ID = StrDir(rbx1.Tag, "Tag")
      If rbx1.Checked = True Then
         Me._Form18_BLL.Data_Form18.DataInput = "1"
      Else
         If rbx2.Checked = True Then
            Me._Form18_BLL.Data_Form18.DataInput = "2"
         Else
            If rbx3.Checked = True Then
               Me._Form18_BLL.Data_Form18.DataInput = "3"
            Else
               Me._Form18_BLL.Data_Form18.DataInput = "0"
            End If
         End If
      End If
      Me._Form18_BLL.Data_Form18.ElementName = lbx.Tag
      Me._Form18_BLL.Data_Form18.FrmType = frmType

      Me._Form18_BLL.AddForm18List()
   End Sub
   Private Sub hpy(ByVal lbx As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)
      Me._Form18_BLL.Data_Form18.ID = StrDir(cmb.Tag, "Tag")
      ' Any exception from the lookup is swallowed, so the item is still queued, with DataInput
      ' not set by this call.
      Try
         Me._Form18_BLL.Data_Form18.DataInput = cmb.ItemData(cmb.SelectedIndex)
      Catch ex As Exception
      End Try
      Me._Form18_BLL.Data_Form18.ElementName = lbx.Tag
      Me._Form18_BLL.Data_Form18.FrmType = frmType

      Me._Form18_BLL.AddForm18List()
   End Sub
   Private Sub hpz(ByVal lbx As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)
      Me._Form18_BLL.Data_Form18.ID = StrDir(cmb.Tag, "Tag")
      Try
         If Not Me.ds_def Is Nothing Then
                If Not Me.ds_def.Tables("HPD") Is Nothing Then
                    If Me.ds_def.Tables("HPD").Rows.Count > 0 Then
                        ' For example, if cmb_012 shows "A1", the HPD row with fbs_cd 'A1'
                        ' supplies def1. With no matching row, or with ds_def Nothing, DataInput
                        ' is not assigned here.
                        Dim ddr As DataRow() = ds_def.Tables("HPD").Select(" fbs_cd = '" & cmb.Text & "'")
                        If ddr.Length > 0 Then Me._Form18_BLL.Data_Form18.DataInput = StrDir(ddr(0)("def1"), "String")
                    End If
                End If
         End If
      Catch ex As Exception
      End Try
      Me._Form18_BLL.Data_Form18.ElementName = lbx.Tag
      Me._Form18_BLL.Data_Form18.FrmType = frmType

      Me._Form18_BLL.AddForm18List()
   End Sub
   Private Sub hqa(ByVal lbx As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)
      Me._Form18_BLL.Data_Form18.ID = StrDir(cmb.Tag, "Tag")
      Try
         If Not Me.ds_fbs Is Nothing Then
                If Not Me.ds_fbs.Tables("tbfbs") Is Nothing Then
                    If Me.ds_fbs.Tables("tbfbs").Rows.Count > 0 Then
                        ' Same pattern against tbfbs, except the stored value is the row's
                        ' fbs_name instead of a code.
                        Dim ddr As DataRow() = ds_fbs.Tables("tbfbs").Select(" fbs_cd = '" & cmb.Text & "'")
                        If ddr.Length > 0 Then Me._Form18_BLL.Data_Form18.DataInput = StrDir(ddr(0)("fbs_name"), "String")
                    End If
                End If
         End If
      Catch ex As Exception
      End Try
      Me._Form18_BLL.Data_Form18.ElementName = lbx.Tag
      Me._Form18_BLL.Data_Form18.FrmType = frmType

      Me._Form18_BLL.AddForm18List()
   End Sub
   Private Sub hpy(ByVal lbx As System.Windows.Forms.Label, ByVal txt As System.Windows.Forms.TextBox)
      Me._Form18_BLL.Data_Form18.ID = StrDir(txt.Tag, "Tag")
      ' The raw text is stored, so an empty box is saved as an empty string.
      Me._Form18_BLL.Data_Form18.DataInput = txt.Text
      Me._Form18_BLL.Data_Form18.ElementName = lbx.Tag
      Me._Form18_BLL.Data_Form18.FrmType = frmType

      Me._Form18_BLL.AddForm18List()
   End Sub
   Private Sub hpy(ByVal txt1 As System.Windows.Forms.TextBox, ByVal txt2 As System.Windows.Forms.TextBox, ByVal dtp As System.Windows.Forms.DateTimePicker)
      ' This record is keyed by FundID rather than by a control's Tag, and it also carries FlagN1.
      Me._Form18_BLL.Data_Form18_2.ID = FundID
      Me._Form18_BLL.Data_Form18_2.DataInput1 = txt1.Text
      Me._Form18_BLL.Data_Form18_2.DataInput2 = txt2.Text
      If dtp.Checked = True Then Me._Form18_BLL.Data_Form18_2.DataInput3 = WebControlCS.UtilHelper.DateToNumber(dtp.Value)
      Me._Form18_BLL.Data_Form18_2.FrmType = frmType
      Me._Form18_BLL.Data_Form18_2.FlagN1 = FlagN1
      Me._Form18_BLL.AddForm18_2_List()
   End Sub
   Private Sub hqf()
      ' Each picker is reset to the current time and unchecked.
      dtp_006.Value = Now
      dtp_006.Checked = False
      dtp_007.Value = Now
      dtp_007.Checked = False
      dtp_008.Value = Now
      dtp_008.Checked = False
      rb_009_1.Checked = False
      rb_057.Checked = False
      rb_248.Checked = False
      cmb_010.SelectedIndex = -1
      cmb_011.SelectedIndex = -1
      cmb_014.SelectedIndex = -1
      ' cmb_012 and cmb_013 return to their first item instead of -1; the guard skips this when
      ' the list is empty.
      If cmb_012.Items.Count > 0 Then cmb_012.SelectedIndex = 0
      cmb_015.SelectedIndex = -1
      cmb_016.SelectedIndex = -1
      cmb_017.SelectedIndex = -1
      txt_019.Text = ""
      txt_020.Text = ""
      txt_021.Text = ""
      If cmb_013.Items.Count > 0 Then cmb_013.SelectedIndex = 0
      txt_022.Text = ""
      txt_025.Text = "" : txt_026.Text = "" : txt_027.Text = "" : txt_028.Text = ""
      txt_029.Text = "" : txt_030.Text = "" : txt_031.Text = "" : txt_032.Text = ""
      txt_018.Text = "" : txt_033.Text = ""
   End Sub
   Private Sub hqg()
        ' Runs only after a successful Insert. It creates its own BLL for the fetch and releases
        ' it straight away.
        If FundID > 0 Then
            _Form18_BLL = New Form18_BLL
            Me.ds_Form18_2 = _Form18_BLL.GetData_Form18(CompanyID, frmType, FundID)
            _Form18_BLL = Nothing
            Me.hqh()
        End If
   End Sub
   Private Sub hqh()
        ' A missing or empty "data" table leaves the controls as hqf reset them.
        If Not Me.ds_Form18_2 Is Nothing Then
            If Not Me.ds_Form18_2.Tables("data") Is Nothing Then
                If Me.ds_Form18_2.Tables("data").Rows.Count > 0 Then
                    ' The date loader below finds its row by matching fbs_cd to the label's Tag,
                    ' which is the value the save wrote as ElementName.
                    Me.hpz(lb_009_1, rb_009_1, rb_010)
                    Me.hpz(lb_006, dtp_006)
                    Me.hpz(lb_008, dtp_008)
                    Me.hqa(lb_057, rb_057, rb_058, rb_059, rb_060, rb_061)
                    Me.hqa(lb_248, rb_248, rb_249, rb_250, rb_251)
                    Me.hqe(lb_010, cmb_010)
                    Me.hqf(lb_011, cmb_011)
                    Me.hqc(lb_012, cmb_012)
                    Me.hqd(lb_013, cmb_013)
                    Me.hqe(lb_014, cmb_014)
                    Me.hqb(lb_015, cmb_015)
                    Me.hqg(lb_016, cmb_016)
                    Me.hqh(lb_017, cmb_017)
                    Me.hpz(lb_019, txt_019)
                    Me.hpz(lb_020, txt_020)
                    Me.hpz(lb_021, txt_021)
                    Me.hpz(lb_022, txt_022)
                    Me.hpz(lb_023, txt_023)
                    Me.hpz(lb_024, txt_024)
                    Me.hpz(lb_025, txt_025)
                    Me.hpz(lb_026, txt_026)
                    Me.hpz(lb_027, txt_027)
                    Me.hpz(lb_028, txt_028)
                    Me.hpz(lb_029, txt_029)
                    Me.hpz(lb_030, txt_030)
                    Me.hpz(lb_031, txt_031)
                    Me.hpz(lb_032, txt_032)
                    Me.hpz(lb_018, txt_018)
                    Me.hpz(lb_033, txt_033)
                    Me.hpz(lb_007, dtp_007)

                End If
            End If
        End If
        ' Released on every path, so the per-control loaders only work during this call.
        Me.ds_Form18_2 = Nothing
    End Sub
    ''' <summary>
    ''' Load direction: this hpz overload reads ds_Form18_2 into a picker, while the other hpz
    ''' overloads write to the BLL.
    ''' </summary>
    Private Sub hpz(ByVal lbx As System.Windows.Forms.Label, ByVal dtp As System.Windows.Forms.DateTimePicker)
        Dim fl As String
        If Not Me.ds_Form18_2 Is Nothing Then
            If Not Me.ds_Form18_2.Tables("data") Is Nothing Then
                fl = "fbs_cd = " & "'" & lbx.Tag & "'"
                Dim f As DataRow() = Me.ds_Form18_2.Tables("data").Select(fl)
                If f.Length > 0 Then
                    ' A stored DataInput1 of 0 means no date, so the picker is left unchecked
                    ' rather than set to a converted zero.
                    If StrDir(f(0)("DataInput1"), "Tag") = 0 Then
                        dtp.Checked = False
                        ' The Tag is rewritten from ele_name in both branches. A later save reads
                        ' the picker's ID from this same Tag.
                        dtp.Tag = StrDir(f(0)("ele_name"), "Tag")
                    Else
                        dtp.Checked = True
                        dtp.Value = UtilHelper.NumberToDate(f(0)("DataInput1"))
                        dtp.Tag = StrDir(f(0)("ele_name"), "Tag")
                    End If
                End If
            End If
        End If
    End Sub


End Class
