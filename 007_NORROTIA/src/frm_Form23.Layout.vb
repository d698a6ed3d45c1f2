' Builds the whole window in code. A gradient panel fills the 942 by 567 client area and holds the
' top-row buttons, three green title labels and a two-page tab control. The general page groups
' attachment lists, checkbox date pickers, yes/no radio pairs and charge checkboxes; the engine
' page groups a second attachment list with combos, text boxes and a date picker. Each container
' suspends layout before its children are set up and resumes it afterwards, with PerformLayout
' also called on those whose children auto-size. After that, many further controls are created
' with default properties and added straight to the form, and PlaceForm23 runs before the form
' itself resumes layout.
Imports System.Data.SqlClient
Imports System.ComponentModel

Partial Public Class frm_Form23
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Dim _Description As New WebControl.CBalloonToolTip
        Dim _MotoreAccensione As New WebControl.CBalloonToolTip
        Dim _Costruttore As New WebControl.CBalloonToolTip
        Dim _AnnoCostruzione As New WebControl.CBalloonToolTip

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Form23))
        Me.SplitContainer1 = New UIComponents.GradientPanel
        Me.btn_blds_back = New System.Windows.Forms.Button
        Me.tbc_general = New System.Windows.Forms.TabControl
        Me.tbp_generale = New System.Windows.Forms.TabPage
        Me.grb_generale = New System.Windows.Forms.GroupBox
        Me.lbl_blds_blnk = New System.Windows.Forms.Label
        Me.lbl_verbale = New System.Windows.Forms.Label
        Me.cmd_gn_save = New System.Windows.Forms.Button
        Me.lbl_fnww_2 = New System.Windows.Forms.Label
        Me.lst_general = New System.Windows.Forms.ListView
        Me.ch_general1 = New System.Windows.Forms.ColumnHeader
        Me.ch_general2 = New System.Windows.Forms.ColumnHeader
        Me.ch_general3 = New System.Windows.Forms.ColumnHeader
        Me.ch_general4 = New System.Windows.Forms.ColumnHeader
        Me.ch_general5 = New System.Windows.Forms.ColumnHeader
        Me.ch_general6 = New System.Windows.Forms.ColumnHeader
        Me.ch_gen7 = New System.Windows.Forms.ColumnHeader
        Me.ch_gen8 = New System.Windows.Forms.ColumnHeader
        Me.ch_gen9 = New System.Windows.Forms.ColumnHeader
        Me.ch_gen10 = New System.Windows.Forms.ColumnHeader
        Me.dtp_veribl_date = New System.Windows.Forms.DateTimePicker
        Me.lbl_dateline = New System.Windows.Forms.Label
        Me.lbl_mt_work = New System.Windows.Forms.Label
        Me.grb_sped_bult = New System.Windows.Forms.GroupBox
        Me.rdb_blds_spb_Rimb_no = New WebControl.WebRadioButton
        Me.rdb_blds_spb_Rimb_si = New WebControl.WebRadioButton
        Me.lbl_mtww = New System.Windows.Forms.Label
        Me.lbl_fnww_3 = New System.Windows.Forms.Label
        Me.lbl_fnww_4 = New System.Windows.Forms.Label
        Me.lbl_blds_spb = New System.Windows.Forms.Label
        Me.cmb_doc_type = New WebControl.WebCombo
        Me.lbl_fnww_7 = New System.Windows.Forms.Label
        Me.lbl_blds_typ = New System.Windows.Forms.Label
        Me.txt_blds_nr = New WebControl.WebTextBox
        Me.lbl_blds_nr = New System.Windows.Forms.Label
        Me.grb_pers_data = New System.Windows.Forms.GroupBox
        Me.rdb_filling_yes = New WebControl.WebRadioButton
        Me.rdb_filling_no = New WebControl.WebRadioButton
        Me.lbl_fnww_8 = New System.Windows.Forms.Label
        Me.lbl_blds_spb_change_date = New System.Windows.Forms.Label
        Me.lbl_blds_g1start_dt = New System.Windows.Forms.Label
        Me.dtp_blds_g1start_dt = New System.Windows.Forms.DateTimePicker
        Me.lbl_blds_oeg_start_dt = New System.Windows.Forms.Label
        Me.lbl_blds_oeg_start_date = New System.Windows.Forms.Label
        Me.dtp_blds_oeg_start_date = New System.Windows.Forms.DateTimePicker
        Me.lbl_blds_bktmlg_sumup_dt = New System.Windows.Forms.Label
        Me.dtp_blds_spb_change_date = New System.Windows.Forms.DateTimePicker
        Me.lbl_blds_bktmlg_sumup = New System.Windows.Forms.Label
        Me.lbl_blds_verbals_all_days = New System.Windows.Forms.Label
        Me.dtp_blds_bktmlg_sumup_date = New System.Windows.Forms.DateTimePicker
        Me.lbl_block_motore_5 = New System.Windows.Forms.Label
        Me.lbl_fnww_9 = New System.Windows.Forms.Label
        Me.lbl_verbals = New System.Windows.Forms.Label
        Me.lbl_blds_treil_typ = New System.Windows.Forms.Label
        Me.lbl_gen_attach_req = New System.Windows.Forms.Label
        Me.lbl_mt_res = New System.Windows.Forms.Label
        Me.lst_attachment = New System.Windows.Forms.ListView
        Me.ch_file_fname = New System.Windows.Forms.ColumnHeader
        Me.ch_file_size = New System.Windows.Forms.ColumnHeader
        Me.ch_file_fprint = New System.Windows.Forms.ColumnHeader
        Me.ch_file_fserv = New System.Windows.Forms.ColumnHeader
        Me.ch_file_isImg = New System.Windows.Forms.ColumnHeader
        Me.ch_file_uid = New System.Windows.Forms.ColumnHeader
        Me.ch_file_comment = New System.Windows.Forms.ColumnHeader
        Me.ch_current_file_name = New System.Windows.Forms.ColumnHeader
        Me.ch_attachment_type = New System.Windows.Forms.ColumnHeader
        Me.ch_is_attachment_nuov = New System.Windows.Forms.ColumnHeader
        Me.bt_add_file = New System.Windows.Forms.Button
        Me.grb_gen_dichirar_onere = New System.Windows.Forms.GroupBox
        Me.chk_onere_dichiara = New WebControl.WebCheckBox
        Me.chk_onere_ufficio = New WebControl.WebCheckBox
        Me.chk_onere_cambio_part = New WebControl.WebCheckBox
        Me.chk_onere_appogiato = New WebControl.WebCheckBox
        Me.lbl_blds_dich_onere = New System.Windows.Forms.Label
        Me.lbl_blds_status = New System.Windows.Forms.Label
        Me.tbp_motore = New System.Windows.Forms.TabPage
        Me.grb_blds_motore = New System.Windows.Forms.GroupBox
        Me.lbl_block_motore_3 = New System.Windows.Forms.Label
        Me.txt_blds_treil_tare = New WebControl.WebTextBox
        Me.cmb_costruttore = New WebControl.WebCombo
        Me.lbl_block_motore_2 = New System.Windows.Forms.Label
        Me.lst_row_attachments = New System.Windows.Forms.ListView
        Me.ch_tare_ml_file_nm = New System.Windows.Forms.ColumnHeader
        Me.ch_tare_ml_file_size = New System.Windows.Forms.ColumnHeader
        Me.ch_tare_ml_file_fprint = New System.Windows.Forms.ColumnHeader
        Me.ch_tare_ml_file_serv = New System.Windows.Forms.ColumnHeader
        Me.ch_tare_ml_file_isImg = New System.Windows.Forms.ColumnHeader
        Me.ch_tarc_ml_file_uid = New System.Windows.Forms.ColumnHeader
        Me.ch_tarc_ml_file_comment = New System.Windows.Forms.ColumnHeader
        Me.ch_tar_ml_file_crfn = New System.Windows.Forms.ColumnHeader
        Me.ch_tarc_ml_file_type = New System.Windows.Forms.ColumnHeader
        Me.bt_add_file_tmlg = New System.Windows.Forms.Button
        Me.cmb_cilindri_nr = New WebControl.WebCombo
        Me.lbl_blds_kw_req = New System.Windows.Forms.Label
        Me.lbl_block_motore_6 = New System.Windows.Forms.Label
        Me.cmb_blds_motore_acnsione_typ = New WebControl.WebCombo
        Me.lbl_fnww_10 = New System.Windows.Forms.Label
        Me.lbl_blds_motore_acnsn = New System.Windows.Forms.Label
        Me.lbl_blds_cmbl_tare_kg = New System.Windows.Forms.Label
        Me.lbl_blds_treil_tones = New System.Windows.Forms.Label
        Me.lbl_block_motore_4 = New System.Windows.Forms.Label
        Me.lbl_blds_cilndri_nr = New System.Windows.Forms.Label
        Me.lbl_fnww_11 = New System.Windows.Forms.Label
        Me.txt_tipologia = New WebControl.WebTextBox
        Me.lbl_blds_vin = New System.Windows.Forms.Label
        Me.lbl_blds_kw = New System.Windows.Forms.Label
        Me.txt_blds_kw = New WebControl.WebTextBox
        Me.lbl_fnww_12 = New System.Windows.Forms.Label
        Me.lbl_fnww_tbr_11 = New System.Windows.Forms.Label
        Me.txt_vin_num = New WebControl.WebTextBox
        Me.lbl_blds_vin_req = New System.Windows.Forms.Label
        Me.dtp_anno_cstruz = New System.Windows.Forms.DateTimePicker
        Me.lbl_fnww_13 = New System.Windows.Forms.Label
        Me.lbl_blds_yr_cstruz = New System.Windows.Forms.Label
        Me.txt_treil_lunghz_mt = New WebControl.WebTextBox
        Me.lbl_blds_cilndri_nr_req = New System.Windows.Forms.Label
        Me.cmd_blds_sma_rxel = New System.Windows.Forms.Button
        Me.lbl_registration = New System.Windows.Forms.Label
        Me.lbl_title_motor = New System.Windows.Forms.Label
        Me.lbl_head_of_tire = New System.Windows.Forms.Label
        Me.cmd_mt_save_close = New System.Windows.Forms.Button
        Me.btn_mt_cancel = New System.Windows.Forms.Button
        Me.SplitContainer1.SuspendLayout()
        Me.tbc_general.SuspendLayout()
        Me.tbp_generale.SuspendLayout()
        Me.grb_generale.SuspendLayout()
        Me.grb_sped_bult.SuspendLayout()
        Me.grb_pers_data.SuspendLayout()
        Me.grb_gen_dichirar_onere.SuspendLayout()
        Me.tbp_motore.SuspendLayout()
        Me.grb_blds_motore.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Controls.Add(Me.btn_blds_back)
        Me.SplitContainer1.Controls.Add(Me.tbc_general)
        Me.SplitContainer1.Controls.Add(Me.cmd_blds_sma_rxel)
        Me.SplitContainer1.Controls.Add(Me.lbl_registration)
        Me.SplitContainer1.Controls.Add(Me.lbl_title_motor)
        Me.SplitContainer1.Controls.Add(Me.lbl_head_of_tire)
        Me.SplitContainer1.Controls.Add(Me.cmd_mt_save_close)
        Me.SplitContainer1.Controls.Add(Me.btn_mt_cancel)
        Me.SplitContainer1.CornerType = UIComponents.CornerType.All
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Gradient.End = System.Drawing.Color.White
        Me.SplitContainer1.Gradient.Start = System.Drawing.Color.Silver
        Me.SplitContainer1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Size = New System.Drawing.Size(942, 567)
        Me.SplitContainer1.TabIndex = 1
        '
        'btn_blds_back
        '
        Me.btn_blds_back.BackColor = System.Drawing.Color.Transparent
        Me.btn_blds_back.Font = New System.Drawing.Font("Arial Unicode MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_blds_back.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_blds_back.Location = New System.Drawing.Point(808, 12)
        Me.btn_blds_back.Name = "btn_blds_back"
        Me.btn_blds_back.Size = New System.Drawing.Size(122, 33)
        Me.btn_blds_back.TabIndex = 1
        Me.btn_blds_back.Text = "close"
        Me.btn_blds_back.UseVisualStyleBackColor = True
        '
        'tbc_general
        '
        Me.tbc_general.Controls.Add(Me.tbp_generale)
        Me.tbc_general.Controls.Add(Me.tbp_motore)
        Me.tbc_general.Location = New System.Drawing.Point(2, 72)
        Me.tbc_general.Name = "tbc_general"
        Me.tbc_general.SelectedIndex = 0
        Me.tbc_general.Size = New System.Drawing.Size(933, 494)
        Me.tbc_general.TabIndex = 0
        '
        'tbp_generale
        '
        Me.tbp_generale.Controls.Add(Me.grb_generale)
        Me.tbp_generale.Location = New System.Drawing.Point(4, 22)
        Me.tbp_generale.Name = "tbp_generale"
        Me.tbp_generale.Padding = New System.Windows.Forms.Padding(3)
        Me.tbp_generale.Size = New System.Drawing.Size(925, 468)
        Me.tbp_generale.TabIndex = 0
        Me.tbp_generale.Text = "Generale"
        Me.tbp_generale.UseVisualStyleBackColor = True
        '
        'grb_generale
        '
        Me.grb_generale.BackColor = System.Drawing.Color.Transparent
        Me.grb_generale.Controls.Add(Me.lbl_blds_blnk)
        Me.grb_generale.Controls.Add(Me.lbl_verbale)
        Me.grb_generale.Controls.Add(Me.cmd_gn_save)
        Me.grb_generale.Controls.Add(Me.lbl_fnww_2)
        Me.grb_generale.Controls.Add(Me.lst_general)
        Me.grb_generale.Controls.Add(Me.dtp_veribl_date)
        Me.grb_generale.Controls.Add(Me.lbl_dateline)
        Me.grb_generale.Controls.Add(Me.lbl_mt_work)
        Me.grb_generale.Controls.Add(Me.grb_sped_bult)
        Me.grb_generale.Controls.Add(Me.lbl_mtww)
        Me.grb_generale.Controls.Add(Me.lbl_fnww_3)
        Me.grb_generale.Controls.Add(Me.lbl_fnww_4)
        Me.grb_generale.Controls.Add(Me.lbl_blds_spb)
        Me.grb_generale.Controls.Add(Me.cmb_doc_type)
        Me.grb_generale.Controls.Add(Me.lbl_fnww_7)
        Me.grb_generale.Controls.Add(Me.lbl_blds_typ)
        Me.grb_generale.Controls.Add(Me.txt_blds_nr)
        Me.grb_generale.Controls.Add(Me.lbl_blds_nr)
        Me.grb_generale.Controls.Add(Me.grb_pers_data)
        Me.grb_generale.Controls.Add(Me.lbl_fnww_8)
        Me.grb_generale.Controls.Add(Me.lbl_blds_spb_change_date)
        Me.grb_generale.Controls.Add(Me.lbl_blds_g1start_dt)
        Me.grb_generale.Controls.Add(Me.dtp_blds_g1start_dt)
        Me.grb_generale.Controls.Add(Me.lbl_blds_oeg_start_dt)
        Me.grb_generale.Controls.Add(Me.lbl_blds_oeg_start_date)
        Me.grb_generale.Controls.Add(Me.dtp_blds_oeg_start_date)
        Me.grb_generale.Controls.Add(Me.lbl_blds_bktmlg_sumup_dt)
        Me.grb_generale.Controls.Add(Me.dtp_blds_spb_change_date)
        Me.grb_generale.Controls.Add(Me.lbl_blds_bktmlg_sumup)
        Me.grb_generale.Controls.Add(Me.lbl_blds_verbals_all_days)
        Me.grb_generale.Controls.Add(Me.dtp_blds_bktmlg_sumup_date)
        Me.grb_generale.Controls.Add(Me.lbl_block_motore_5)
        Me.grb_generale.Controls.Add(Me.lbl_fnww_9)
        Me.grb_generale.Controls.Add(Me.lbl_verbals)
        Me.grb_generale.Controls.Add(Me.lbl_blds_treil_typ)
        Me.grb_generale.Controls.Add(Me.lbl_gen_attach_req)
        Me.grb_generale.Controls.Add(Me.lbl_mt_res)
        Me.grb_generale.Controls.Add(Me.lst_attachment)
        Me.grb_generale.Controls.Add(Me.bt_add_file)
        Me.grb_generale.Controls.Add(Me.grb_gen_dichirar_onere)
        Me.grb_generale.Controls.Add(Me.lbl_blds_dich_onere)
        Me.grb_generale.Controls.Add(Me.lbl_blds_status)
        Me.grb_generale.Location = New System.Drawing.Point(7, 0)
        Me.grb_generale.Name = "grb_generale"
        Me.grb_generale.Size = New System.Drawing.Size(911, 470)
        Me.grb_generale.TabIndex = 0
        Me.grb_generale.TabStop = False
        '
        'lbl_blds_blnk
        '
        Me.lbl_blds_blnk.AutoSize = True
        Me.lbl_blds_blnk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_blnk.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_blds_blnk.Location = New System.Drawing.Point(621, 389)
        Me.lbl_blds_blnk.Name = "lbl_blds_blnk"
        Me.lbl_blds_blnk.Size = New System.Drawing.Size(0, 16)
        Me.lbl_blds_blnk.TabIndex = 246
        Me.lbl_blds_blnk.Text = "*"
        '
        'lbl_verbale
        '
        Me.lbl_verbale.AutoSize = True
        Me.lbl_verbale.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_verbale.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_verbale.Location = New System.Drawing.Point(591, 295)
        Me.lbl_verbale.Name = "lbl_verbale"
        Me.lbl_verbale.Size = New System.Drawing.Size(11, 16)
        Me.lbl_verbale.TabIndex = 244
        Me.lbl_verbale.Text = "*"
        '
        'cmd_gn_save
        '
        Me.cmd_gn_save.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.cmd_gn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_gn_save.Location = New System.Drawing.Point(774, 418)
        Me.cmd_gn_save.Name = "cmd_gn_save"
        Me.cmd_gn_save.Size = New System.Drawing.Size(128, 36)
        Me.cmd_gn_save.TabIndex = 6
        Me.cmd_gn_save.Text = "save"
        Me.cmd_gn_save.UseVisualStyleBackColor = True
        '
        'lbl_fnww_2
        '
        Me.lbl_fnww_2.AutoSize = True
        Me.lbl_fnww_2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fnww_2.Location = New System.Drawing.Point(347, 25)
        Me.lbl_fnww_2.Name = "lbl_fnww_2"
        Me.lbl_fnww_2.Size = New System.Drawing.Size(71, 16)
        Me.lbl_fnww_2.TabIndex = 47
        Me.lbl_fnww_2.Text = "attachments"
        '
        'lst_general
        '
        Me.lst_general.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch_general1, Me.ch_general2, Me.ch_general3, Me.ch_general4, Me.ch_general5, Me.ch_general6, Me.ch_gen7, Me.ch_gen8, Me.ch_gen9, Me.ch_gen10})
        Me.lst_general.FullRowSelect = True
        Me.lst_general.Location = New System.Drawing.Point(198, 46)
        Me.lst_general.Name = "lst_general"
        Me.lst_general.Size = New System.Drawing.Size(705, 248)
        Me.lst_general.TabIndex = 3
        Me.lst_general.Tag = "att_id||attachment_descr||"
        Me.lst_general.UseCompatibleStateImageBehavior = False
        Me.lst_general.View = System.Windows.Forms.View.Details
        '
        'ch_general1
        '
        Me.ch_general1.Text = "file_name"
        Me.ch_general1.Width = 0
        '
        'ch_general2
        '
        Me.ch_general2.Text = "size"
        Me.ch_general2.Width = 0
        '
        'ch_general3
        '
        Me.ch_general3.Text = "fingerprint"
        Me.ch_general3.Width = 0
        '
        'ch_general4
        '
        Me.ch_general4.Text = "file_fserv"
        Me.ch_general4.Width = 0
        '
        'ch_general5
        '
        Me.ch_general5.Text = "file_isImg"
        Me.ch_general5.Width = 0
        '
        'ch_general6
        '
        Me.ch_general6.Text = "file_uid"
        Me.ch_general6.Width = 0
        '
        'ch_gen7
        '
        Me.ch_gen7.Text = "comment"
        Me.ch_gen7.Width = 0
        '
        'ch_gen8
        '
        Me.ch_gen8.Text = "file_crfn"
        Me.ch_gen8.Width = 0
        '
        'ch_gen9
        '
        Me.ch_gen9.Width = 0
        '
        'ch_gen10
        '
        Me.ch_gen10.Width = 0
        '
        'dtp_veribl_date
        '
        Me.dtp_veribl_date.Checked = False
        Me.dtp_veribl_date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_veribl_date.Location = New System.Drawing.Point(370, 310)
        Me.dtp_veribl_date.Name = "dtp_veribl_date"
        Me.dtp_veribl_date.ShowCheckBox = True
        Me.dtp_veribl_date.Size = New System.Drawing.Size(107, 20)
        Me.dtp_veribl_date.TabIndex = 243
        '
        'lbl_dateline
        '
        Me.lbl_dateline.AutoSize = True
        Me.lbl_dateline.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dateline.Location = New System.Drawing.Point(198, 311)
        Me.lbl_dateline.Name = "lbl_dateline"
        Me.lbl_dateline.Size = New System.Drawing.Size(99, 16)
        Me.lbl_dateline.TabIndex = 240
        Me.lbl_dateline.Tag = "meml cir cmb date_line "
        Me.lbl_dateline.Text = "veriblize up to"
        '
        'lbl_mt_work
        '
        Me.lbl_mt_work.AutoSize = True
        Me.lbl_mt_work.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mt_work.Location = New System.Drawing.Point(6, 25)
        Me.lbl_mt_work.Name = "lbl_mt_work"
        Me.lbl_mt_work.Size = New System.Drawing.Size(66, 16)
        Me.lbl_mt_work.TabIndex = 120
        Me.lbl_mt_work.Text = "work of art"
        '
        'grb_sped_bult
        '
        Me.grb_sped_bult.Controls.Add(Me.rdb_blds_spb_Rimb_no)
        Me.grb_sped_bult.Controls.Add(Me.rdb_blds_spb_Rimb_si)
        Me.grb_sped_bult.Location = New System.Drawing.Point(198, 361)
        Me.grb_sped_bult.Name = "grb_sped_bult"
        Me.grb_sped_bult.Size = New System.Drawing.Size(297, 49)
        Me.grb_sped_bult.TabIndex = 239
        Me.grb_sped_bult.TabStop = False
        '
        'rdb_blds_spb_Rimb_no
        '
        Me.rdb_blds_spb_Rimb_no.AutoSize = True
        Me.rdb_blds_spb_Rimb_no.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_blds_spb_Rimb_no.Location = New System.Drawing.Point(33, 15)
        Me.rdb_blds_spb_Rimb_no.Name = "rdb_blds_spb_Rimb_no"
        Me.rdb_blds_spb_Rimb_no.Size = New System.Drawing.Size(35, 17)
        Me.rdb_blds_spb_Rimb_no.TabIndex = 1
        Me.rdb_blds_spb_Rimb_no.Tag = "meml gen sped_bult_Rimb_no"
        Me.rdb_blds_spb_Rimb_no.Text = "No"
        Me.rdb_blds_spb_Rimb_no.UseVisualStyleBackColor = True
        '
        'rdb_blds_spb_Rimb_si
        '
        Me.rdb_blds_spb_Rimb_si.AutoSize = True
        Me.rdb_blds_spb_Rimb_si.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_blds_spb_Rimb_si.Location = New System.Drawing.Point(8, 15)
        Me.rdb_blds_spb_Rimb_si.Name = "rdb_blds_spb_Rimb_si"
        Me.rdb_blds_spb_Rimb_si.Size = New System.Drawing.Size(30, 17)
        Me.rdb_blds_spb_Rimb_si.TabIndex = 0
        Me.rdb_blds_spb_Rimb_si.TabStop = False
        Me.rdb_blds_spb_Rimb_si.Tag = "meml gen sped_bult_Rimb_si"
        Me.rdb_blds_spb_Rimb_si.Text = "Si"
        Me.rdb_blds_spb_Rimb_si.UseVisualStyleBackColor = True
        '
        'lbl_mtww
        '
        Me.lbl_mtww.AutoSize = True
        Me.lbl_mtww.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mtww.Location = New System.Drawing.Point(484, 25)
        Me.lbl_mtww.Name = "lbl_mtww"
        Me.lbl_mtww.Size = New System.Drawing.Size(161, 16)
        Me.lbl_mtww.TabIndex = 48
        Me.lbl_mtww.Tag = "Mt states"
        Me.lbl_mtww.Text = "states reading and rolated acts"
        '
        'lbl_fnww_3
        '
        Me.lbl_fnww_3.AutoSize = True
        Me.lbl_fnww_3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fnww_3.Location = New System.Drawing.Point(383, 381)
        Me.lbl_fnww_3.Name = "lbl_fnww_3"
        Me.lbl_fnww_3.Size = New System.Drawing.Size(29, 16)
        Me.lbl_fnww_3.TabIndex = 196
        Me.lbl_fnww_3.Text = "date"
        '
        'lbl_fnww_4
        '
        Me.lbl_fnww_4.AutoSize = True
        Me.lbl_fnww_4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fnww_4.Location = New System.Drawing.Point(6, 362)
        Me.lbl_fnww_4.Name = "lbl_fnww_4"
        Me.lbl_fnww_4.Size = New System.Drawing.Size(77, 16)
        Me.lbl_fnww_4.TabIndex = 195
        Me.lbl_fnww_4.Tag = ""
        Me.lbl_fnww_4.Text = "parcel measure"
        '
        'lbl_blds_spb
        '
        Me.lbl_blds_spb.AutoSize = True
        Me.lbl_blds_spb.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_spb.Location = New System.Drawing.Point(383, 362)
        Me.lbl_blds_spb.Name = "lbl_blds_spb"
        Me.lbl_blds_spb.Size = New System.Drawing.Size(71, 16)
        Me.lbl_blds_spb.TabIndex = 70
        Me.lbl_blds_spb.Text = "tbr_lic_nmbr"
        '
        'cmb_doc_type
        '
        Me.cmb_doc_type.BackColor = System.Drawing.Color.White
        _Description.BackColor = CType(-2147483624, Long)
        _Description.Centered = False
        _Description.DelayTime = 500
        _Description.ForeColor = CType(-2147483625, Long)
        _Description.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        _Description.PopupOnDemand = False
        _Description.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        _Description.TipFont = Nothing
        _Description.TipText = Nothing
        _Description.Title = Nothing
        _Description.VisibleTime = 5000
        Me.cmb_doc_type.BaloonToolTip = _Description
        Me.cmb_doc_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_doc_type.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_doc_type.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_doc_type.ForeColor = System.Drawing.Color.Black
        Me.cmb_doc_type.FormattingEnabled = False
        Me.cmb_doc_type.LeaveColor = System.Drawing.Color.White
        Me.cmb_doc_type.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_doc_type.Location = New System.Drawing.Point(461, 379)
        Me.cmb_doc_type.Name = "cmb_doc_type"
        Me.cmb_doc_type.Size = New System.Drawing.Size(81, 20)
        Me.cmb_doc_type.TabIndex = 9
        '
        'lbl_fnww_7
        '
        Me.lbl_fnww_7.AutoSize = True
        Me.lbl_fnww_7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fnww_7.Location = New System.Drawing.Point(363, 277)
        Me.lbl_fnww_7.Name = "lbl_fnww_7"
        Me.lbl_fnww_7.Size = New System.Drawing.Size(53, 16)
        Me.lbl_fnww_7.TabIndex = 217
        Me.lbl_fnww_7.Tag = "doc typ"
        Me.lbl_fnww_7.Text = "doc type"
        '
        'lbl_blds_typ
        '
        Me.lbl_blds_typ.AutoSize = True
        Me.lbl_blds_typ.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_typ.Location = New System.Drawing.Point(383, 381)
        Me.lbl_blds_typ.Name = "lbl_blds_typ"
        Me.lbl_blds_typ.Size = New System.Drawing.Size(27, 16)
        Me.lbl_blds_typ.TabIndex = 72
        Me.lbl_blds_typ.Text = "type"
        '
        'txt_blds_nr
        '
        Me.txt_blds_nr.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Default
        Me.txt_blds_nr.BackColor = System.Drawing.Color.White
        Me.txt_blds_nr.Backcolor1 = System.Drawing.Color.White
        Me.txt_blds_nr.ConnectToListView = False
        Me.txt_blds_nr.CustomInputTypeString = Nothing
        Me.txt_blds_nr.EnterColor = System.Drawing.Color.White
        Me.txt_blds_nr.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_blds_nr.EnterForeColor = System.Drawing.Color.Black
        Me.txt_blds_nr.ForeColor = System.Drawing.Color.Black
        Me.txt_blds_nr.HelpString = ""
        Me.txt_blds_nr.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_blds_nr.IsValidated = False
        Me.txt_blds_nr.LeaveColor = System.Drawing.Color.White
        Me.txt_blds_nr.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_blds_nr.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_blds_nr.ListView = Nothing
        Me.txt_blds_nr.Location = New System.Drawing.Point(199, 295)
        Me.txt_blds_nr.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_blds_nr.MandatoryField = False
        Me.txt_blds_nr.Max = ""
        Me.txt_blds_nr.Min = ""
        Me.txt_blds_nr.Name = "txt_blds_nr"
        Me.txt_blds_nr.OnEnterBackMoveFocus = False
        Me.txt_blds_nr.OnLeftRightMoveFocus = False
        Me.txt_blds_nr.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NoPrecision
        Me.txt_blds_nr.RegularExpression = Nothing
        Me.txt_blds_nr.RegularExpressionErrorMessage = Nothing
        Me.txt_blds_nr.SearchColumnIndex = 0
        Me.txt_blds_nr.ShowHelp = False
        Me.txt_blds_nr.ShowMessage = False
        Me.txt_blds_nr.Size = New System.Drawing.Size(137, 20)
        Me.txt_blds_nr.TabIndex = 5
        '
        'lbl_blds_nr
        '
        Me.lbl_blds_nr.AutoSize = True
        Me.lbl_blds_nr.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_nr.Location = New System.Drawing.Point(198, 296)
        Me.lbl_blds_nr.Name = "lbl_blds_nr"
        Me.lbl_blds_nr.Size = New System.Drawing.Size(16, 16)
        Me.lbl_blds_nr.TabIndex = 136
        Me.lbl_blds_nr.Tag = "number"
        Me.lbl_blds_nr.Text = "nr"
        '
        'grb_pers_data
        '
        Me.grb_pers_data.Controls.Add(Me.rdb_filling_yes)
        Me.grb_pers_data.Controls.Add(Me.rdb_filling_no)
        Me.grb_pers_data.Location = New System.Drawing.Point(198, 411)
        Me.grb_pers_data.Name = "grb_pers_data"
        Me.grb_pers_data.Size = New System.Drawing.Size(575, 49)
        Me.grb_pers_data.TabIndex = 199
        Me.grb_pers_data.TabStop = False
        '
        'rdb_filling_yes
        '
        Me.rdb_filling_yes.AutoSize = True
        Me.rdb_filling_yes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_filling_yes.Location = New System.Drawing.Point(13, 20)
        Me.rdb_filling_yes.Name = "rdb_filling_yes"
        Me.rdb_filling_yes.Size = New System.Drawing.Size(30, 17)
        Me.rdb_filling_yes.TabIndex = 132
        Me.rdb_filling_yes.TabStop = True
        Me.rdb_filling_yes.Tag = "dati soc ver_yes"
        Me.rdb_filling_yes.Text = "yes"
        Me.rdb_filling_yes.UseVisualStyleBackColor = True
        '
        'rdb_filling_no
        '
        Me.rdb_filling_no.AutoSize = True
        Me.rdb_filling_no.Checked = True
        Me.rdb_filling_no.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_filling_no.Location = New System.Drawing.Point(252, 20)
        Me.rdb_filling_no.Name = "rdb_filling_no"
        Me.rdb_filling_no.Size = New System.Drawing.Size(35, 17)
        Me.rdb_filling_no.TabIndex = 133
        Me.rdb_filling_no.TabStop = True
        Me.rdb_filling_no.Tag = "dati soc ver_no"
        Me.rdb_filling_no.Text = "no "
        Me.rdb_filling_no.UseVisualStyleBackColor = True
        '
        'lbl_fnww_8
        '
        Me.lbl_fnww_8.AutoSize = True
        Me.lbl_fnww_8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fnww_8.Location = New System.Drawing.Point(6, 428)
        Me.lbl_fnww_8.Name = "lbl_fnww_8"
        Me.lbl_fnww_8.Size = New System.Drawing.Size(157, 16)
        Me.lbl_fnww_8.TabIndex = 197
        Me.lbl_fnww_8.Tag = "liq giornilera"
        Me.lbl_fnww_8.Text = "soc fill of work regist / version"
        '
        'lbl_blds_spb_change_date
        '
        Me.lbl_blds_spb_change_date.AutoSize = True
        Me.lbl_blds_spb_change_date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_spb_change_date.Location = New System.Drawing.Point(163, 381)
        Me.lbl_blds_spb_change_date.Name = "lbl_blds_spb_change_date"
        Me.lbl_blds_spb_change_date.Size = New System.Drawing.Size(29, 16)
        Me.lbl_blds_spb_change_date.TabIndex = 73
        Me.lbl_blds_spb_change_date.Text = "date"
        '
        'lbl_blds_g1start_dt
        '
        Me.lbl_blds_g1start_dt.AutoSize = True
        Me.lbl_blds_g1start_dt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_g1start_dt.Location = New System.Drawing.Point(6, 381)
        Me.lbl_blds_g1start_dt.Name = "lbl_blds_g1start_dt"
        Me.lbl_blds_g1start_dt.Size = New System.Drawing.Size(154, 16)
        Me.lbl_blds_g1start_dt.TabIndex = 93
        Me.lbl_blds_g1start_dt.Text = "driver job modification date"
        '
        'dtp_blds_g1start_dt
        '
        Me.dtp_blds_g1start_dt.Checked = False
        Me.dtp_blds_g1start_dt.Enabled = False
        Me.dtp_blds_g1start_dt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_blds_g1start_dt.Location = New System.Drawing.Point(79, 396)
        Me.dtp_blds_g1start_dt.Name = "dtp_blds_g1start_dt"
        Me.dtp_blds_g1start_dt.ShowCheckBox = True
        Me.dtp_blds_g1start_dt.Size = New System.Drawing.Size(95, 20)
        Me.dtp_blds_g1start_dt.TabIndex = 4
        '
        'lbl_blds_oeg_start_dt
        '
        Me.lbl_blds_oeg_start_dt.AutoSize = True
        Me.lbl_blds_oeg_start_dt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_oeg_start_dt.Location = New System.Drawing.Point(383, 415)
        Me.lbl_blds_oeg_start_dt.Name = "lbl_blds_oeg_start_dt"
        Me.lbl_blds_oeg_start_dt.Size = New System.Drawing.Size(29, 16)
        Me.lbl_blds_oeg_start_dt.TabIndex = 149
        Me.lbl_blds_oeg_start_dt.Tag = "Date كية"
        Me.lbl_blds_oeg_start_dt.Text = "date"
        '
        'lbl_blds_oeg_start_date
        '
        Me.lbl_blds_oeg_start_date.AutoSize = True
        Me.lbl_blds_oeg_start_date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_oeg_start_date.Location = New System.Drawing.Point(6, 415)
        Me.lbl_blds_oeg_start_date.Name = "lbl_blds_oeg_start_date"
        Me.lbl_blds_oeg_start_date.Size = New System.Drawing.Size(160, 16)
        Me.lbl_blds_oeg_start_date.TabIndex = 148
        Me.lbl_blds_oeg_start_date.Tag = "Driver_Job_editing_date"
        Me.lbl_blds_oeg_start_date.Text = "start date (for extra_grade)"
        '
        'dtp_blds_oeg_start_date
        '
        Me.dtp_blds_oeg_start_date.Checked = False
        Me.dtp_blds_oeg_start_date.Enabled = False
        Me.dtp_blds_oeg_start_date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_blds_oeg_start_date.Location = New System.Drawing.Point(79, 430)
        Me.dtp_blds_oeg_start_date.Name = "dtp_blds_oeg_start_date"
        Me.dtp_blds_oeg_start_date.ShowCheckBox = True
        Me.dtp_blds_oeg_start_date.Size = New System.Drawing.Size(112, 20)
        Me.dtp_blds_oeg_start_date.TabIndex = 7
        '
        'lbl_blds_bktmlg_sumup_dt
        '
        Me.lbl_blds_bktmlg_sumup_dt.AutoSize = True
        Me.lbl_blds_bktmlg_sumup_dt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_bktmlg_sumup_dt.Location = New System.Drawing.Point(199, 415)
        Me.lbl_blds_bktmlg_sumup_dt.Name = "lbl_blds_bktmlg_sumup_dt"
        Me.lbl_blds_bktmlg_sumup_dt.Size = New System.Drawing.Size(29, 16)
        Me.lbl_blds_bktmlg_sumup_dt.TabIndex = 145
        Me.lbl_blds_bktmlg_sumup_dt.Tag = "Date كية"
        Me.lbl_blds_bktmlg_sumup_dt.Text = "date"
        '
        'dtp_blds_spb_change_date
        '
        Me.dtp_blds_spb_change_date.Checked = False
        Me.dtp_blds_spb_change_date.Enabled = False
        Me.dtp_blds_spb_change_date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_blds_spb_change_date.Location = New System.Drawing.Point(257, 396)
        Me.dtp_blds_spb_change_date.Name = "dtp_blds_spb_change_date"
        Me.dtp_blds_spb_change_date.ShowCheckBox = True
        Me.dtp_blds_spb_change_date.Size = New System.Drawing.Size(110, 20)
        Me.dtp_blds_spb_change_date.TabIndex = 10
        '
        'lbl_blds_bktmlg_sumup
        '
        Me.lbl_blds_bktmlg_sumup.AutoSize = True
        Me.lbl_blds_bktmlg_sumup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_bktmlg_sumup.Location = New System.Drawing.Point(199, 381)
        Me.lbl_blds_bktmlg_sumup.Name = "lbl_blds_bktmlg_sumup"
        Me.lbl_blds_bktmlg_sumup.Size = New System.Drawing.Size(105, 16)
        Me.lbl_blds_bktmlg_sumup.TabIndex = 144
        Me.lbl_blds_bktmlg_sumup.Tag = "bhkrt mili id_rid_hub"
        Me.lbl_blds_bktmlg_sumup.Text = "signature odomitter"
        '
        'lbl_blds_verbals_all_days
        '
        Me.lbl_blds_verbals_all_days.AutoSize = True
        Me.lbl_blds_verbals_all_days.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_verbals_all_days.Location = New System.Drawing.Point(7, 265)
        Me.lbl_blds_verbals_all_days.Name = "lbl_blds_verbals_all_days"
        Me.lbl_blds_verbals_all_days.Size = New System.Drawing.Size(0, 16)
        Me.lbl_blds_verbals_all_days.TabIndex = 141
        Me.lbl_blds_verbals_all_days.Text = "*"
        '
        'dtp_blds_bktmlg_sumup_date
        '
        Me.dtp_blds_bktmlg_sumup_date.Checked = False
        Me.dtp_blds_bktmlg_sumup_date.Enabled = False
        Me.dtp_blds_bktmlg_sumup_date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_blds_bktmlg_sumup_date.Location = New System.Drawing.Point(79, 379)
        Me.dtp_blds_bktmlg_sumup_date.Name = "dtp_blds_bktmlg_sumup_date"
        Me.dtp_blds_bktmlg_sumup_date.ShowCheckBox = True
        Me.dtp_blds_bktmlg_sumup_date.Size = New System.Drawing.Size(95, 20)
        Me.dtp_blds_bktmlg_sumup_date.TabIndex = 3
        '
        'lbl_block_motore_5
        '
        Me.lbl_block_motore_5.AutoSize = True
        Me.lbl_block_motore_5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_block_motore_5.Location = New System.Drawing.Point(6, 193)
        Me.lbl_block_motore_5.Name = "lbl_block_motore_5"
        Me.lbl_block_motore_5.Size = New System.Drawing.Size(238, 16)
        Me.lbl_block_motore_5.TabIndex = 134
        Me.lbl_block_motore_5.Tag = "mtmtm_totall_esg_gg"
        Me.lbl_block_motore_5.Text = "total sum of the month total days "
        '
        'lbl_fnww_9
        '
        Me.lbl_fnww_9.AutoSize = True
        Me.lbl_fnww_9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fnww_9.Location = New System.Drawing.Point(383, 396)
        Me.lbl_fnww_9.Name = "lbl_fnww_9"
        Me.lbl_fnww_9.Size = New System.Drawing.Size(29, 16)
        Me.lbl_fnww_9.TabIndex = 199
        Me.lbl_fnww_9.Text = "date"
        '
        'lbl_verbals
        '
        Me.lbl_verbals.AutoSize = True
        Me.lbl_verbals.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_verbals.Location = New System.Drawing.Point(198, 83)
        Me.lbl_verbals.Name = "lbl_verbals"
        Me.lbl_verbals.Size = New System.Drawing.Size(53, 16)
        Me.lbl_verbals.TabIndex = 113
        Me.lbl_verbals.Text = "reports"
        '
        'lbl_blds_treil_typ
        '
        Me.lbl_blds_treil_typ.AutoSize = True
        Me.lbl_blds_treil_typ.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_treil_typ.Location = New System.Drawing.Point(7, 113)
        Me.lbl_blds_treil_typ.Name = "lbl_blds_treil_typ"
        Me.lbl_blds_treil_typ.Size = New System.Drawing.Size(72, 16)
        Me.lbl_blds_treil_typ.TabIndex = 91
        Me.lbl_blds_treil_typ.Tag = "bhkrt mtmr_typ"
        Me.lbl_blds_treil_typ.Text = "head of mark"
        '
        'lbl_gen_attach_req
        '
        Me.lbl_gen_attach_req.AutoSize = True
        Me.lbl_gen_attach_req.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_gen_attach_req.ForeColor = System.Drawing.Color.Red
        Me.lbl_gen_attach_req.Location = New System.Drawing.Point(458, 400)
        Me.lbl_gen_attach_req.Name = "lbl_gen_attach_req"
        Me.lbl_gen_attach_req.Size = New System.Drawing.Size(0, 16)
        Me.lbl_gen_attach_req.TabIndex = 191
        Me.lbl_gen_attach_req.Text = "*"
        '
        'lbl_mt_res
        '
        Me.lbl_mt_res.AutoSize = True
        Me.lbl_mt_res.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mt_res.Location = New System.Drawing.Point(6, 327)
        Me.lbl_mt_res.Name = "lbl_mt_res"
        Me.lbl_mt_res.Size = New System.Drawing.Size(92, 16)
        Me.lbl_mt_res.TabIndex = 215
        Me.lbl_mt_res.Text = "residence place"
        '
        'lst_attachment
        '
        Me.lst_attachment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch_file_fname, Me.ch_file_size, Me.ch_file_fprint, Me.ch_file_fserv, Me.ch_file_isImg, Me.ch_file_uid, Me.ch_file_comment, Me.ch_current_file_name, Me.ch_attachment_type, Me.ch_is_attachment_nuov})
        Me.lst_attachment.FullRowSelect = True
        Me.lst_attachment.Location = New System.Drawing.Point(198, 120)
        Me.lst_attachment.Name = "lst_attachment"
        Me.lst_attachment.Size = New System.Drawing.Size(705, 69)
        Me.lst_attachment.TabIndex = 1
        Me.lst_attachment.Tag = "||||||||attachment_descr||"
        Me.lst_attachment.UseCompatibleStateImageBehavior = False
        Me.lst_attachment.View = System.Windows.Forms.View.Details
        '
        'ch_file_fname
        '
        Me.ch_file_fname.Text = "file_name"
        Me.ch_file_fname.Width = 0
        '
        'ch_file_size
        '
        Me.ch_file_size.Text = "size"
        Me.ch_file_size.Width = 0
        '
        'ch_file_fprint
        '
        Me.ch_file_fprint.Text = "fingerprint"
        Me.ch_file_fprint.Width = 0
        '
        'ch_file_fserv
        '
        Me.ch_file_fserv.Width = 0
        '
        'ch_file_isImg
        '
        Me.ch_file_isImg.Width = 0
        '
        'ch_file_uid
        '
        Me.ch_file_uid.Width = 0
        '
        'ch_file_comment
        '
        Me.ch_file_comment.Text = "file_crfn"
        Me.ch_file_comment.Width = 0
        '
        'ch_current_file_name
        '
        Me.ch_current_file_name.Width = 0
        '
        'ch_attachment_type
        '
        Me.ch_attachment_type.Width = 0
        '
        'ch_is_attachment_nuov
        '
        Me.ch_is_attachment_nuov.Width = 0
        '
        'bt_add_file
        '
        Me.bt_add_file.Enabled = False
        Me.bt_add_file.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.bt_add_file.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_add_file.Location = New System.Drawing.Point(773, 272)
        Me.bt_add_file.Name = "bt_add_file"
        Me.bt_add_file.Size = New System.Drawing.Size(128, 36)
        Me.bt_add_file.TabIndex = 4
        Me.bt_add_file.Text = "save"
        Me.bt_add_file.UseVisualStyleBackColor = True
        '
        'grb_gen_dichirar_onere
        '
        Me.grb_gen_dichirar_onere.Controls.Add(Me.chk_onere_dichiara)
        Me.grb_gen_dichirar_onere.Controls.Add(Me.chk_onere_ufficio)
        Me.grb_gen_dichirar_onere.Controls.Add(Me.chk_onere_cambio_part)
        Me.grb_gen_dichirar_onere.Controls.Add(Me.chk_onere_appogiato)
        Me.grb_gen_dichirar_onere.Location = New System.Drawing.Point(200, 191)
        Me.grb_gen_dichirar_onere.Name = "grb_gen_dichirar_onere"
        Me.grb_gen_dichirar_onere.Size = New System.Drawing.Size(705, 50)
        Me.grb_gen_dichirar_onere.TabIndex = 2
        Me.grb_gen_dichirar_onere.TabStop = False
        '
        'chk_onere_dichiara
        '
        Me.chk_onere_dichiara.AutoSize = True
        Me.chk_onere_dichiara.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_onere_dichiara.Location = New System.Drawing.Point(8, 6)
        Me.chk_onere_dichiara.Name = "chk_onere_dichiara"
        Me.chk_onere_dichiara.Size = New System.Drawing.Size(219, 21)
        Me.chk_onere_dichiara.TabIndex = 0
        Me.chk_onere_dichiara.Tag = "bhkrt mtmr bord"
        Me.chk_onere_dichiara.Text = "inheritance contamination  "
        Me.chk_onere_dichiara.UseVisualStyleBackColor = True
        '
        'chk_onere_ufficio
        '
        Me.chk_onere_ufficio.AutoSize = True
        Me.chk_onere_ufficio.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_onere_ufficio.Location = New System.Drawing.Point(487, 6)
        Me.chk_onere_ufficio.Name = "chk_onere_ufficio"
        Me.chk_onere_ufficio.Size = New System.Drawing.Size(214, 21)
        Me.chk_onere_ufficio.TabIndex = 2
        Me.chk_onere_ufficio.Tag = "bhkrt mtmr bord og grd"
        Me.chk_onere_ufficio.Text = "office charge"
        Me.chk_onere_ufficio.UseVisualStyleBackColor = True
        '
        'chk_onere_cambio_part
        '
        Me.chk_onere_cambio_part.AutoSize = True
        Me.chk_onere_cambio_part.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_onere_cambio_part.Location = New System.Drawing.Point(271, 6)
        Me.chk_onere_cambio_part.Name = "chk_onere_cambio_part"
        Me.chk_onere_cambio_part.Size = New System.Drawing.Size(170, 21)
        Me.chk_onere_cambio_part.TabIndex = 1
        Me.chk_onere_cambio_part.Tag = "bhkrt mtmr hb"
        Me.chk_onere_cambio_part.Text = "change of owner"
        Me.chk_onere_cambio_part.UseVisualStyleBackColor = True
        '
        'chk_onere_appogiato
        '
        Me.chk_onere_appogiato.AutoSize = True
        Me.chk_onere_appogiato.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_onere_appogiato.Location = New System.Drawing.Point(386, 23)
        Me.chk_onere_appogiato.Name = "chk_onere_appogiato"
        Me.chk_onere_appogiato.Size = New System.Drawing.Size(0, 21)
        Me.chk_onere_appogiato.TabIndex = 3
        Me.chk_onere_appogiato.Tag = "bhkrt mtmr bord og grd"
        Me.chk_onere_appogiato.Text = ""
        Me.chk_onere_appogiato.UseVisualStyleBackColor = True
        '
        'lbl_blds_dich_onere
        '
        Me.lbl_blds_dich_onere.AutoSize = True
        Me.lbl_blds_dich_onere.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_dich_onere.Location = New System.Drawing.Point(7, 193)
        Me.lbl_blds_dich_onere.Name = "lbl_blds_dich_onere"
        Me.lbl_blds_dich_onere.Size = New System.Drawing.Size(58, 16)
        Me.lbl_blds_dich_onere.TabIndex = 61
        Me.lbl_blds_dich_onere.Tag = "dichiarazione onere"
        Me.lbl_blds_dich_onere.Text = "contamination"
        '
        'lbl_blds_status
        '
        Me.lbl_blds_status.AutoSize = True
        Me.lbl_blds_status.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_status.Location = New System.Drawing.Point(5, 3)
        Me.lbl_blds_status.Name = "lbl_blds_status"
        Me.lbl_blds_status.Size = New System.Drawing.Size(30, 16)
        Me.lbl_blds_status.TabIndex = 0
        Me.lbl_blds_status.Text = "Stato"
        '
        'tbp_motore
        '
        Me.tbp_motore.Controls.Add(Me.grb_blds_motore)
        Me.tbp_motore.Location = New System.Drawing.Point(4, 22)
        Me.tbp_motore.Name = "tbp_motore"
        Me.tbp_motore.Padding = New System.Windows.Forms.Padding(3)
        Me.tbp_motore.Size = New System.Drawing.Size(925, 468)
        Me.tbp_motore.TabIndex = 1
        Me.tbp_motore.Text = "engine"
        Me.tbp_motore.UseVisualStyleBackColor = True
        '
        'grb_blds_motore
        '
        Me.grb_blds_motore.Controls.Add(Me.lbl_block_motore_3)
        Me.grb_blds_motore.Controls.Add(Me.txt_blds_treil_tare)
        Me.grb_blds_motore.Controls.Add(Me.cmb_costruttore)
        Me.grb_blds_motore.Controls.Add(Me.lbl_block_motore_2)
        Me.grb_blds_motore.Controls.Add(Me.lst_row_attachments)
        Me.grb_blds_motore.Controls.Add(Me.bt_add_file_tmlg)
        Me.grb_blds_motore.Controls.Add(Me.cmb_cilindri_nr)
        Me.grb_blds_motore.Controls.Add(Me.lbl_blds_kw_req)
        Me.grb_blds_motore.Controls.Add(Me.lbl_block_motore_6)
        Me.grb_blds_motore.Controls.Add(Me.cmb_blds_motore_acnsione_typ)
        Me.grb_blds_motore.Controls.Add(Me.lbl_fnww_10)
        Me.grb_blds_motore.Controls.Add(Me.lbl_blds_motore_acnsn)
        Me.grb_blds_motore.Controls.Add(Me.lbl_blds_cmbl_tare_kg)
        Me.grb_blds_motore.Controls.Add(Me.lbl_blds_treil_tones)
        Me.grb_blds_motore.Controls.Add(Me.lbl_block_motore_4)
        Me.grb_blds_motore.Controls.Add(Me.lbl_blds_cilndri_nr)
        Me.grb_blds_motore.Controls.Add(Me.lbl_fnww_11)
        Me.grb_blds_motore.Controls.Add(Me.txt_tipologia)
        Me.grb_blds_motore.Controls.Add(Me.lbl_blds_vin)
        Me.grb_blds_motore.Controls.Add(Me.lbl_blds_kw)
        Me.grb_blds_motore.Controls.Add(Me.txt_blds_kw)
        Me.grb_blds_motore.Controls.Add(Me.lbl_fnww_12)
        Me.grb_blds_motore.Controls.Add(Me.lbl_fnww_tbr_11)
        Me.grb_blds_motore.Controls.Add(Me.txt_vin_num)
        Me.grb_blds_motore.Controls.Add(Me.lbl_blds_vin_req)
        Me.grb_blds_motore.Controls.Add(Me.dtp_anno_cstruz)
        Me.grb_blds_motore.Controls.Add(Me.lbl_fnww_13)
        Me.grb_blds_motore.Controls.Add(Me.lbl_blds_yr_cstruz)
        Me.grb_blds_motore.Controls.Add(Me.txt_treil_lunghz_mt)
        Me.grb_blds_motore.Controls.Add(Me.lbl_blds_cilndri_nr_req)
        Me.grb_blds_motore.Location = New System.Drawing.Point(2, -1)
        Me.grb_blds_motore.Name = "grb_blds_motore"
        Me.grb_blds_motore.Size = New System.Drawing.Size(924, 470)
        Me.grb_blds_motore.TabIndex = 0
        Me.grb_blds_motore.TabStop = False
        '
        'lbl_block_motore_3
        '
        Me.lbl_block_motore_3.AutoSize = True
        Me.lbl_block_motore_3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_block_motore_3.Location = New System.Drawing.Point(439, 51)
        Me.lbl_block_motore_3.Name = "lbl_block_motore_3"
        Me.lbl_block_motore_3.Size = New System.Drawing.Size(39, 16)
        Me.lbl_block_motore_3.TabIndex = 234
        Me.lbl_block_motore_3.Tag = "motore_lhbgrhb_tipology"
        Me.lbl_block_motore_3.Text = "typing"
        '
        'txt_blds_treil_tare
        '
        Me.txt_blds_treil_tare.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Default
        Me.txt_blds_treil_tare.BackColor = System.Drawing.Color.White
        Me.txt_blds_treil_tare.Backcolor1 = System.Drawing.Color.White
        Me.txt_blds_treil_tare.ConnectToListView = False
        Me.txt_blds_treil_tare.CustomInputTypeString = Nothing
        Me.txt_blds_treil_tare.Enabled = False
        Me.txt_blds_treil_tare.EnterColor = System.Drawing.Color.White
        Me.txt_blds_treil_tare.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_blds_treil_tare.EnterForeColor = System.Drawing.Color.Black
        Me.txt_blds_treil_tare.ForeColor = System.Drawing.Color.Black
        Me.txt_blds_treil_tare.HelpString = ""
        Me.txt_blds_treil_tare.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_blds_treil_tare.IsValidated = False
        Me.txt_blds_treil_tare.LeaveColor = System.Drawing.Color.White
        Me.txt_blds_treil_tare.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_blds_treil_tare.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_blds_treil_tare.ListView = Nothing
        Me.txt_blds_treil_tare.Location = New System.Drawing.Point(9, 146)
        Me.txt_blds_treil_tare.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_blds_treil_tare.MandatoryField = False
        Me.txt_blds_treil_tare.Max = ""
        Me.txt_blds_treil_tare.Min = ""
        Me.txt_blds_treil_tare.Name = "txt_blds_treil_tare"
        Me.txt_blds_treil_tare.OnEnterBackMoveFocus = False
        Me.txt_blds_treil_tare.OnLeftRightMoveFocus = False
        Me.txt_blds_treil_tare.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NoPrecision
        Me.txt_blds_treil_tare.RegularExpression = Nothing
        Me.txt_blds_treil_tare.RegularExpressionErrorMessage = Nothing
        Me.txt_blds_treil_tare.SearchColumnIndex = 0
        Me.txt_blds_treil_tare.ShowHelp = False
        Me.txt_blds_treil_tare.ShowMessage = False
        Me.txt_blds_treil_tare.Size = New System.Drawing.Size(149, 20)
        Me.txt_blds_treil_tare.TabIndex = 2
        '
        'cmb_costruttore
        '
        Me.cmb_costruttore.BackColor = System.Drawing.Color.White
        _MotoreAccensione.BackColor = CType(-2147483624, Long)
        _MotoreAccensione.Centered = False
        _MotoreAccensione.DelayTime = 500
        _MotoreAccensione.ForeColor = CType(-2147483625, Long)
        _MotoreAccensione.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        _MotoreAccensione.PopupOnDemand = False
        _MotoreAccensione.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        _MotoreAccensione.TipFont = Nothing
        _MotoreAccensione.TipText = Nothing
        _MotoreAccensione.Title = Nothing
        _MotoreAccensione.VisibleTime = 5000
        Me.cmb_costruttore.BaloonToolTip = _MotoreAccensione
        Me.cmb_costruttore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_costruttore.Enabled = False
        Me.cmb_costruttore.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_costruttore.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_costruttore.ForeColor = System.Drawing.Color.Black
        Me.cmb_costruttore.FormattingEnabled = False
        Me.cmb_costruttore.LeaveColor = System.Drawing.Color.White
        Me.cmb_costruttore.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_costruttore.Location = New System.Drawing.Point(442, 65)
        Me.cmb_costruttore.Name = "cmb_costruttore"
        Me.cmb_costruttore.Size = New System.Drawing.Size(475, 20)
        Me.cmb_costruttore.TabIndex = 1
        '
        'lbl_block_motore_2
        '
        Me.lbl_block_motore_2.AutoSize = True
        Me.lbl_block_motore_2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_block_motore_2.Location = New System.Drawing.Point(11, 51)
        Me.lbl_block_motore_2.Name = "lbl_block_motore_2"
        Me.lbl_block_motore_2.Size = New System.Drawing.Size(63, 16)
        Me.lbl_block_motore_2.TabIndex = 215
        Me.lbl_block_motore_2.Tag = "attachments"
        Me.lbl_block_motore_2.Text = "Attachment"
        '
        'lst_row_attachments
        '
        Me.lst_row_attachments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch_tare_ml_file_nm, Me.ch_tare_ml_file_size, Me.ch_tare_ml_file_fprint, Me.ch_tare_ml_file_serv, Me.ch_tare_ml_file_isImg, Me.ch_tarc_ml_file_uid, Me.ch_tarc_ml_file_comment, Me.ch_tar_ml_file_crfn, Me.ch_tarc_ml_file_type})
        Me.lst_row_attachments.FullRowSelect = True
        Me.lst_row_attachments.Location = New System.Drawing.Point(9, 65)
        Me.lst_row_attachments.Name = "lst_row_attachments"
        Me.lst_row_attachments.Size = New System.Drawing.Size(304, 346)
        Me.lst_row_attachments.TabIndex = 5
        Me.lst_row_attachments.Tag = "||||tare_ml_file_serv||tar_ml_file_attch|"
        Me.lst_row_attachments.UseCompatibleStateImageBehavior = False
        Me.lst_row_attachments.View = System.Windows.Forms.View.Details
        '
        'ch_tare_ml_file_nm
        '
        Me.ch_tare_ml_file_nm.Text = "tare_ml_file_nm"
        Me.ch_tare_ml_file_nm.Width = 0
        '
        'ch_tare_ml_file_size
        '
        Me.ch_tare_ml_file_size.Text = "tare_ml_file_size"
        Me.ch_tare_ml_file_size.Width = 0
        '
        'ch_tare_ml_file_fprint
        '
        Me.ch_tare_ml_file_fprint.Width = 0
        '
        'ch_tare_ml_file_serv
        '
        Me.ch_tare_ml_file_serv.Width = 0
        '
        'ch_tare_ml_file_isImg
        '
        Me.ch_tare_ml_file_isImg.Width = 0
        '
        'ch_tarc_ml_file_uid
        '
        Me.ch_tarc_ml_file_uid.Width = 0
        '
        'ch_tarc_ml_file_comment
        '
        Me.ch_tarc_ml_file_comment.Width = 0
        '
        'ch_tar_ml_file_crfn
        '
        Me.ch_tar_ml_file_crfn.Width = 0
        '
        'ch_tarc_ml_file_type
        '
        Me.ch_tarc_ml_file_type.Width = 0
        '
        'bt_add_file_tmlg
        '
        Me.bt_add_file_tmlg.Image = Global.NORROTIA.My.Resources.Resources.add_file
        Me.bt_add_file_tmlg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_add_file_tmlg.Location = New System.Drawing.Point(318, 171)
        Me.bt_add_file_tmlg.Name = "bt_add_file_tmlg"
        Me.bt_add_file_tmlg.Size = New System.Drawing.Size(128, 36)
        Me.bt_add_file_tmlg.TabIndex = 6
        Me.bt_add_file_tmlg.Text = "save"
        Me.bt_add_file_tmlg.UseVisualStyleBackColor = True
        '
        'cmb_cilindri_nr
        '
        Me.cmb_cilindri_nr.BackColor = System.Drawing.Color.White
        _Costruttore.BackColor = CType(-2147483624, Long)
        _Costruttore.Centered = False
        _Costruttore.DelayTime = 500
        _Costruttore.ForeColor = CType(-2147483625, Long)
        _Costruttore.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        _Costruttore.PopupOnDemand = False
        _Costruttore.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        _Costruttore.TipFont = Nothing
        _Costruttore.TipText = Nothing
        _Costruttore.Title = Nothing
        _Costruttore.VisibleTime = 5000
        Me.cmb_cilindri_nr.BaloonToolTip = _Costruttore
        Me.cmb_cilindri_nr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_cilindri_nr.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_cilindri_nr.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_cilindri_nr.ForeColor = System.Drawing.Color.Black
        Me.cmb_cilindri_nr.FormattingEnabled = False
        Me.cmb_cilindri_nr.LeaveColor = System.Drawing.Color.White
        Me.cmb_cilindri_nr.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_cilindri_nr.Location = New System.Drawing.Point(9, 20)
        Me.cmb_cilindri_nr.Name = "cmb_cilindri_nr"
        Me.cmb_cilindri_nr.Size = New System.Drawing.Size(112, 20)
        Me.cmb_cilindri_nr.TabIndex = 0
        '
        'lbl_blds_kw_req
        '
        Me.lbl_blds_kw_req.AutoSize = True
        Me.lbl_blds_kw_req.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_kw_req.ForeColor = System.Drawing.Color.Red
        Me.lbl_blds_kw_req.Location = New System.Drawing.Point(347, 298)
        Me.lbl_blds_kw_req.Name = "lbl_blds_kw_req"
        Me.lbl_blds_kw_req.Size = New System.Drawing.Size(0, 16)
        Me.lbl_blds_kw_req.TabIndex = 224
        Me.lbl_blds_kw_req.Text = "*"
        '
        'lbl_block_motore_6
        '
        Me.lbl_block_motore_6.AutoSize = True
        Me.lbl_block_motore_6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_block_motore_6.Location = New System.Drawing.Point(347, 256)
        Me.lbl_block_motore_6.Name = "lbl_block_motore_6"
        Me.lbl_block_motore_6.Size = New System.Drawing.Size(26, 16)
        Me.lbl_block_motore_6.TabIndex = 199
        Me.lbl_block_motore_6.Tag = "motore_lhbgrhb_tipologia"
        Me.lbl_block_motore_6.Text = "type"
        '
        'cmb_blds_motore_acnsione_typ
        '
        Me.cmb_blds_motore_acnsione_typ.BackColor = System.Drawing.Color.White
        _AnnoCostruzione.BackColor = CType(-2147483624, Long)
        _AnnoCostruzione.Centered = False
        _AnnoCostruzione.DelayTime = 500
        _AnnoCostruzione.ForeColor = CType(-2147483625, Long)
        _AnnoCostruzione.Icon = WebControl.CBalloonToolTip.ttIconType.TTNoIcon
        _AnnoCostruzione.PopupOnDemand = False
        _AnnoCostruzione.Style = WebControl.CBalloonToolTip.ttStyleEnum.TTBalloon
        _AnnoCostruzione.TipFont = Nothing
        _AnnoCostruzione.TipText = Nothing
        _AnnoCostruzione.Title = Nothing
        _AnnoCostruzione.VisibleTime = 5000
        Me.cmb_blds_motore_acnsione_typ.BaloonToolTip = _AnnoCostruzione
        Me.cmb_blds_motore_acnsione_typ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_blds_motore_acnsione_typ.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_blds_motore_acnsione_typ.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_blds_motore_acnsione_typ.ForeColor = System.Drawing.Color.Black
        Me.cmb_blds_motore_acnsione_typ.FormattingEnabled = False
        Me.cmb_blds_motore_acnsione_typ.LeaveColor = System.Drawing.Color.White
        Me.cmb_blds_motore_acnsione_typ.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_blds_motore_acnsione_typ.Location = New System.Drawing.Point(350, 269)
        Me.cmb_blds_motore_acnsione_typ.Name = "cmb_blds_motore_acnsione_typ"
        Me.cmb_blds_motore_acnsione_typ.Size = New System.Drawing.Size(208, 20)
        Me.cmb_blds_motore_acnsione_typ.TabIndex = 7
        '
        'lbl_fnww_10
        '
        Me.lbl_fnww_10.AutoSize = True
        Me.lbl_fnww_10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fnww_10.ForeColor = System.Drawing.Color.Red
        Me.lbl_fnww_10.Location = New System.Drawing.Point(9, 340)
        Me.lbl_fnww_10.Name = "lbl_fnww_10"
        Me.lbl_fnww_10.Size = New System.Drawing.Size(0, 16)
        Me.lbl_fnww_10.TabIndex = 196
        Me.lbl_fnww_10.Text = "*"
        '
        'lbl_blds_motore_acnsn
        '
        Me.lbl_blds_motore_acnsn.AutoSize = True
        Me.lbl_blds_motore_acnsn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_motore_acnsn.Location = New System.Drawing.Point(9, 256)
        Me.lbl_blds_motore_acnsn.Name = "lbl_blds_motore_acnsn"
        Me.lbl_blds_motore_acnsn.Size = New System.Drawing.Size(67, 16)
        Me.lbl_blds_motore_acnsn.TabIndex = 94
        Me.lbl_blds_motore_acnsn.Tag = "mtr lgheb type_ac"
        Me.lbl_blds_motore_acnsn.Text = "ignition type"
        '
        'lbl_blds_cmbl_tare_kg
        '
        Me.lbl_blds_cmbl_tare_kg.AutoSize = True
        Me.lbl_blds_cmbl_tare_kg.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_cmbl_tare_kg.Location = New System.Drawing.Point(347, 390)
        Me.lbl_blds_cmbl_tare_kg.Name = "lbl_blds_cmbl_tare_kg"
        Me.lbl_blds_cmbl_tare_kg.Size = New System.Drawing.Size(18, 16)
        Me.lbl_blds_cmbl_tare_kg.TabIndex = 95
        Me.lbl_blds_cmbl_tare_kg.Tag = ""
        Me.lbl_blds_cmbl_tare_kg.Text = "tare"
        Me.lbl_blds_cmbl_tare_kg.Visible = False
        '
        'lbl_blds_treil_tones
        '
        Me.lbl_blds_treil_tones.AutoSize = True
        Me.lbl_blds_treil_tones.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_treil_tones.Location = New System.Drawing.Point(10, 298)
        Me.lbl_blds_treil_tones.Name = "lbl_blds_treil_tones"
        Me.lbl_blds_treil_tones.Size = New System.Drawing.Size(44, 16)
        Me.lbl_blds_treil_tones.TabIndex = 224
        Me.lbl_blds_treil_tones.Text = "tones"
        '
        'lbl_block_motore_4
        '
        Me.lbl_block_motore_4.AutoSize = True
        Me.lbl_block_motore_4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_block_motore_4.Location = New System.Drawing.Point(440, 387)
        Me.lbl_block_motore_4.Name = "lbl_block_motore_4"
        Me.lbl_block_motore_4.Size = New System.Drawing.Size(74, 16)
        Me.lbl_block_motore_4.TabIndex = 228
        Me.lbl_block_motore_4.Tag = "motore_lhbgrhb_anno_cstruz"
        Me.lbl_block_motore_4.Text = "year of build"
        '
        'lbl_blds_cilndri_nr
        '
        Me.lbl_blds_cilndri_nr.AutoSize = True
        Me.lbl_blds_cilndri_nr.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_cilndri_nr.Location = New System.Drawing.Point(439, 256)
        Me.lbl_blds_cilndri_nr.Name = "lbl_blds_cilndri_nr"
        Me.lbl_blds_cilndri_nr.Size = New System.Drawing.Size(53, 16)
        Me.lbl_blds_cilndri_nr.TabIndex = 96
        Me.lbl_blds_cilndri_nr.Text = "cylinders"
        '
        'lbl_fnww_11
        '
        Me.lbl_fnww_11.AutoSize = True
        Me.lbl_fnww_11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fnww_11.Location = New System.Drawing.Point(545, 327)
        Me.lbl_fnww_11.Name = "lbl_fnww_11"
        Me.lbl_fnww_11.Size = New System.Drawing.Size(23, 16)
        Me.lbl_fnww_11.TabIndex = 200
        Me.lbl_fnww_11.Tag = "md"
        Me.lbl_fnww_11.Text = "kw"
        '
        'txt_tipologia
        '
        Me.txt_tipologia.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Default
        Me.txt_tipologia.BackColor = System.Drawing.Color.White
        Me.txt_tipologia.Backcolor1 = System.Drawing.Color.White
        Me.txt_tipologia.ConnectToListView = False
        Me.txt_tipologia.CustomInputTypeString = Nothing
        Me.txt_tipologia.EnterColor = System.Drawing.Color.White
        Me.txt_tipologia.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_tipologia.EnterForeColor = System.Drawing.Color.Black
        Me.txt_tipologia.ForeColor = System.Drawing.Color.Black
        Me.txt_tipologia.HelpString = ""
        Me.txt_tipologia.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_tipologia.IsValidated = False
        Me.txt_tipologia.LeaveColor = System.Drawing.Color.White
        Me.txt_tipologia.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_tipologia.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_tipologia.ListView = Nothing
        Me.txt_tipologia.Location = New System.Drawing.Point(350, 271)
        Me.txt_tipologia.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_tipologia.MandatoryField = False
        Me.txt_tipologia.Max = ""
        Me.txt_tipologia.MaxLength = 64
        Me.txt_tipologia.Min = ""
        Me.txt_tipologia.Name = "txt_tipologia"
        Me.txt_tipologia.OnEnterBackMoveFocus = False
        Me.txt_tipologia.OnLeftRightMoveFocus = False
        Me.txt_tipologia.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NoPrecision
        Me.txt_tipologia.RegularExpression = Nothing
        Me.txt_tipologia.RegularExpressionErrorMessage = Nothing
        Me.txt_tipologia.SearchColumnIndex = 0
        Me.txt_tipologia.ShowHelp = False
        Me.txt_tipologia.ShowMessage = False
        Me.txt_tipologia.Size = New System.Drawing.Size(201, 20)
        Me.txt_tipologia.TabIndex = 6
        '
        'lbl_blds_vin
        '
        Me.lbl_blds_vin.AutoSize = True
        Me.lbl_blds_vin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_vin.Location = New System.Drawing.Point(546, 113)
        Me.lbl_blds_vin.Name = "lbl_blds_vin"
        Me.lbl_blds_vin.Size = New System.Drawing.Size(217, 16)
        Me.lbl_blds_vin.TabIndex = 231
        Me.lbl_blds_vin.Text = "Vehicle Identification Number"
        Me.lbl_blds_vin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lbl_blds_kw
        '
        Me.lbl_blds_kw.AutoSize = True
        Me.lbl_blds_kw.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_kw.Location = New System.Drawing.Point(9, 171)
        Me.lbl_blds_kw.Name = "lbl_blds_kw"
        Me.lbl_blds_kw.Size = New System.Drawing.Size(20, 16)
        Me.lbl_blds_kw.TabIndex = 201
        Me.lbl_blds_kw.Text = "kw"
        '
        'txt_blds_kw
        '
        Me.txt_blds_kw.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Default
        Me.txt_blds_kw.BackColor = System.Drawing.Color.White
        Me.txt_blds_kw.Backcolor1 = System.Drawing.Color.White
        Me.txt_blds_kw.ConnectToListView = False
        Me.txt_blds_kw.CustomInputTypeString = Nothing
        Me.txt_blds_kw.EnterColor = System.Drawing.Color.White
        Me.txt_blds_kw.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_blds_kw.EnterForeColor = System.Drawing.Color.Black
        Me.txt_blds_kw.ForeColor = System.Drawing.Color.Black
        Me.txt_blds_kw.HelpString = ""
        Me.txt_blds_kw.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_blds_kw.IsValidated = False
        Me.txt_blds_kw.LeaveColor = System.Drawing.Color.White
        Me.txt_blds_kw.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_blds_kw.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_blds_kw.ListView = Nothing
        Me.txt_blds_kw.Location = New System.Drawing.Point(442, 271)
        Me.txt_blds_kw.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_blds_kw.MandatoryField = False
        Me.txt_blds_kw.Max = ""
        Me.txt_blds_kw.Min = ""
        Me.txt_blds_kw.Name = "txt_blds_kw"
        Me.txt_blds_kw.OnEnterBackMoveFocus = False
        Me.txt_blds_kw.OnLeftRightMoveFocus = False
        Me.txt_blds_kw.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NoPrecision
        Me.txt_blds_kw.RegularExpression = Nothing
        Me.txt_blds_kw.RegularExpressionErrorMessage = Nothing
        Me.txt_blds_kw.SearchColumnIndex = 0
        Me.txt_blds_kw.ShowHelp = False
        Me.txt_blds_kw.ShowMessage = False
        Me.txt_blds_kw.Size = New System.Drawing.Size(101, 20)
        Me.txt_blds_kw.TabIndex = 8
        '
        'lbl_fnww_12
        '
        Me.lbl_fnww_12.AutoSize = True
        Me.lbl_fnww_12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fnww_12.Location = New System.Drawing.Point(9, 212)
        Me.lbl_fnww_12.Name = "lbl_fnww_12"
        Me.lbl_fnww_12.Size = New System.Drawing.Size(30, 16)
        Me.lbl_fnww_12.TabIndex = 225
        Me.lbl_fnww_12.Tag = "MotorTrailer"
        Me.lbl_fnww_12.Text = "trailor"
        '
        'lbl_fnww_tbr_11
        '
        Me.lbl_fnww_tbr_11.AutoSize = True
        Me.lbl_fnww_tbr_11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fnww_tbr_11.Location = New System.Drawing.Point(443, 254)
        Me.lbl_fnww_tbr_11.Name = "lbl_fnww_tbr_11"
        Me.lbl_fnww_tbr_11.Size = New System.Drawing.Size(107, 16)
        Me.lbl_fnww_tbr_11.TabIndex = 196
        Me.lbl_fnww_tbr_11.Tag = "mtlgeb_cylinders_nr"
        Me.lbl_fnww_tbr_11.Text = "nuber of cylinders"
        '
        'txt_vin_num
        '
        Me.txt_vin_num.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Default
        Me.txt_vin_num.BackColor = System.Drawing.Color.White
        Me.txt_vin_num.Backcolor1 = System.Drawing.Color.White
        Me.txt_vin_num.ConnectToListView = False
        Me.txt_vin_num.CustomInputTypeString = Nothing
        Me.txt_vin_num.Enabled = False
        Me.txt_vin_num.EnterColor = System.Drawing.Color.White
        Me.txt_vin_num.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_vin_num.EnterForeColor = System.Drawing.Color.Black
        Me.txt_vin_num.ForeColor = System.Drawing.Color.Black
        Me.txt_vin_num.HelpString = ""
        Me.txt_vin_num.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_vin_num.IsValidated = False
        Me.txt_vin_num.LeaveColor = System.Drawing.Color.White
        Me.txt_vin_num.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_vin_num.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_vin_num.ListView = Nothing
        Me.txt_vin_num.Location = New System.Drawing.Point(442, 271)
        Me.txt_vin_num.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_vin_num.MandatoryField = False
        Me.txt_vin_num.Max = ""
        Me.txt_vin_num.Min = ""
        Me.txt_vin_num.Name = "txt_vin_num"
        Me.txt_vin_num.OnEnterBackMoveFocus = False
        Me.txt_vin_num.OnLeftRightMoveFocus = False
        Me.txt_vin_num.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NoPrecision
        Me.txt_vin_num.RegularExpression = Nothing
        Me.txt_vin_num.RegularExpressionErrorMessage = Nothing
        Me.txt_vin_num.SearchColumnIndex = 0
        Me.txt_vin_num.ShowHelp = False
        Me.txt_vin_num.ShowMessage = False
        Me.txt_vin_num.Size = New System.Drawing.Size(177, 20)
        Me.txt_vin_num.TabIndex = 0
        '
        'lbl_blds_vin_req
        '
        Me.lbl_blds_vin_req.AutoSize = True
        Me.lbl_blds_vin_req.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_vin_req.ForeColor = System.Drawing.Color.Red
        Me.lbl_blds_vin_req.Location = New System.Drawing.Point(729, 109)
        Me.lbl_blds_vin_req.Name = "lbl_blds_vin_req"
        Me.lbl_blds_vin_req.Size = New System.Drawing.Size(0, 16)
        Me.lbl_blds_vin_req.TabIndex = 232
        Me.lbl_blds_vin_req.Text = "*"
        Me.lbl_blds_vin_req.Visible = False
        '
        'dtp_anno_cstruz
        '
        Me.dtp_anno_cstruz.Checked = False
        Me.dtp_anno_cstruz.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_anno_cstruz.Location = New System.Drawing.Point(350, 312)
        Me.dtp_anno_cstruz.Name = "dtp_anno_cstruz"
        Me.dtp_anno_cstruz.ShowCheckBox = True
        Me.dtp_anno_cstruz.Size = New System.Drawing.Size(208, 20)
        Me.dtp_anno_cstruz.TabIndex = 10
        '
        'lbl_fnww_13
        '
        Me.lbl_fnww_13.AutoSize = True
        Me.lbl_fnww_13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fnww_13.Location = New System.Drawing.Point(736, 327)
        Me.lbl_fnww_13.Name = "lbl_fnww_13"
        Me.lbl_fnww_13.Size = New System.Drawing.Size(82, 16)
        Me.lbl_fnww_13.TabIndex = 202
        Me.lbl_fnww_13.Text = "tbr_typ_hor"
        Me.lbl_fnww_13.Visible = False
        '
        'lbl_blds_yr_cstruz
        '
        Me.lbl_blds_yr_cstruz.AutoSize = True
        Me.lbl_blds_yr_cstruz.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_yr_cstruz.ForeColor = System.Drawing.Color.Red
        Me.lbl_blds_yr_cstruz.Location = New System.Drawing.Point(729, 279)
        Me.lbl_blds_yr_cstruz.Name = "lbl_blds_yr_cstruz"
        Me.lbl_blds_yr_cstruz.Size = New System.Drawing.Size(0, 16)
        Me.lbl_blds_yr_cstruz.TabIndex = 233
        Me.lbl_blds_yr_cstruz.Text = "*"
        '
        'txt_treil_lunghz_mt
        '
        Me.txt_treil_lunghz_mt.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Default
        Me.txt_treil_lunghz_mt.BackColor = System.Drawing.Color.White
        Me.txt_treil_lunghz_mt.Backcolor1 = System.Drawing.Color.White
        Me.txt_treil_lunghz_mt.ConnectToListView = False
        Me.txt_treil_lunghz_mt.CustomInputTypeString = Nothing
        Me.txt_treil_lunghz_mt.EnterColor = System.Drawing.Color.White
        Me.txt_treil_lunghz_mt.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_treil_lunghz_mt.EnterForeColor = System.Drawing.Color.Black
        Me.txt_treil_lunghz_mt.ForeColor = System.Drawing.Color.Black
        Me.txt_treil_lunghz_mt.HelpString = ""
        Me.txt_treil_lunghz_mt.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.AlphaNumeric
        Me.txt_treil_lunghz_mt.IsValidated = False
        Me.txt_treil_lunghz_mt.LeaveColor = System.Drawing.Color.White
        Me.txt_treil_lunghz_mt.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_treil_lunghz_mt.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_treil_lunghz_mt.ListView = Nothing
        Me.txt_treil_lunghz_mt.Location = New System.Drawing.Point(9, 37)
        Me.txt_treil_lunghz_mt.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_treil_lunghz_mt.MandatoryField = False
        Me.txt_treil_lunghz_mt.Max = ""
        Me.txt_treil_lunghz_mt.Min = ""
        Me.txt_treil_lunghz_mt.Name = "txt_treil_lunghz_mt"
        Me.txt_treil_lunghz_mt.OnEnterBackMoveFocus = False
        Me.txt_treil_lunghz_mt.OnLeftRightMoveFocus = False
        Me.txt_treil_lunghz_mt.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NoPrecision
        Me.txt_treil_lunghz_mt.RegularExpression = Nothing
        Me.txt_treil_lunghz_mt.RegularExpressionErrorMessage = Nothing
        Me.txt_treil_lunghz_mt.SearchColumnIndex = 0
        Me.txt_treil_lunghz_mt.ShowHelp = False
        Me.txt_treil_lunghz_mt.ShowMessage = False
        Me.txt_treil_lunghz_mt.Size = New System.Drawing.Size(142, 20)
        Me.txt_treil_lunghz_mt.TabIndex = 0
        Me.txt_treil_lunghz_mt.Visible = False
        '
        'lbl_blds_cilndri_nr_req
        '
        Me.lbl_blds_cilndri_nr_req.AutoSize = True
        Me.lbl_blds_cilndri_nr_req.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blds_cilndri_nr_req.ForeColor = System.Drawing.Color.Red
        Me.lbl_blds_cilndri_nr_req.Location = New System.Drawing.Point(729, 244)
        Me.lbl_blds_cilndri_nr_req.Name = "lbl_blds_cilndri_nr_req"
        Me.lbl_blds_cilndri_nr_req.Size = New System.Drawing.Size(0, 16)
        Me.lbl_blds_cilndri_nr_req.TabIndex = 234
        Me.lbl_blds_cilndri_nr_req.Text = "*"
        '
        'cmd_blds_sma_rxel
        '
        Me.cmd_blds_sma_rxel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blds_sma_rxel.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.cmd_blds_sma_rxel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_blds_sma_rxel.Location = New System.Drawing.Point(6, 12)
        Me.cmd_blds_sma_rxel.Name = "cmd_blds_sma_rxel"
        Me.cmd_blds_sma_rxel.Size = New System.Drawing.Size(123, 34)
        Me.cmd_blds_sma_rxel.TabIndex = 24
        Me.cmd_blds_sma_rxel.Text = "rxel"
        Me.cmd_blds_sma_rxel.UseVisualStyleBackColor = True
        '
        'lbl_registration
        '
        Me.lbl_registration.AutoSize = True
        Me.lbl_registration.Font = New System.Drawing.Font("Arial Unicode MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_registration.ForeColor = System.Drawing.Color.Green
        Me.lbl_registration.Location = New System.Drawing.Point(135, 10)
        Me.lbl_registration.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl_registration.Name = "lbl_registration"
        Me.lbl_registration.Size = New System.Drawing.Size(69, 22)
        Me.lbl_registration.TabIndex = 27
        Me.lbl_registration.Text = "label1"
        Me.lbl_registration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_title_motor
        '
        Me.lbl_title_motor.AutoSize = True
        Me.lbl_title_motor.Font = New System.Drawing.Font("Arial Unicode MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_title_motor.ForeColor = System.Drawing.Color.Green
        Me.lbl_title_motor.Location = New System.Drawing.Point(640, 10)
        Me.lbl_title_motor.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl_title_motor.Name = "lbl_title_motor"
        Me.lbl_title_motor.Size = New System.Drawing.Size(69, 22)
        Me.lbl_title_motor.TabIndex = 26
        Me.lbl_title_motor.Text = "label1"
        '
        'lbl_head_of_tire
        '
        Me.lbl_head_of_tire.AutoSize = True
        Me.lbl_head_of_tire.Font = New System.Drawing.Font("Arial Unicode MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_head_of_tire.ForeColor = System.Drawing.Color.Green
        Me.lbl_head_of_tire.Location = New System.Drawing.Point(421, 10)
        Me.lbl_head_of_tire.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl_head_of_tire.Name = "lbl_head_of_tire"
        Me.lbl_head_of_tire.Size = New System.Drawing.Size(69, 22)
        Me.lbl_head_of_tire.TabIndex = 25
        Me.lbl_head_of_tire.Text = "label1"
        Me.lbl_head_of_tire.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmd_mt_save_close
        '
        Me.cmd_mt_save_close.BackColor = System.Drawing.Color.Transparent
        Me.cmd_mt_save_close.Font = New System.Drawing.Font("Arial Unicode MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_mt_save_close.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.cmd_mt_save_close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_mt_save_close.Location = New System.Drawing.Point(647, 7)
        Me.cmd_mt_save_close.Name = "cmd_mt_save_close"
        Me.cmd_mt_save_close.Size = New System.Drawing.Size(144, 32)
        Me.cmd_mt_save_close.TabIndex = 30
        Me.cmd_mt_save_close.Text = "save and close"
        Me.cmd_mt_save_close.UseVisualStyleBackColor = True
        '
        'btn_mt_cancel
        '
        Me.btn_mt_cancel.BackColor = System.Drawing.Color.Transparent
        Me.btn_mt_cancel.Font = New System.Drawing.Font("Arial Unicode MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_mt_cancel.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btn_mt_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_mt_cancel.Location = New System.Drawing.Point(797, 7)
        Me.btn_mt_cancel.Name = "btn_mt_cancel"
        Me.btn_mt_cancel.Size = New System.Drawing.Size(122, 32)
        Me.btn_mt_cancel.TabIndex = 31
        Me.btn_mt_cancel.Text = "cancel"
        Me.btn_mt_cancel.UseVisualStyleBackColor = True
        '
        'frm_Form23
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(942, 567)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_Form23"
        Me.Text = "Registrazione attrezzature "
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer1.PerformLayout()
        Me.tbc_general.ResumeLayout(False)
        Me.tbp_generale.ResumeLayout(False)
        Me.grb_generale.ResumeLayout(False)
        Me.grb_generale.PerformLayout()
        Me.grb_sped_bult.ResumeLayout(False)
        Me.grb_sped_bult.PerformLayout()
        Me.grb_pers_data.ResumeLayout(False)
        Me.grb_pers_data.PerformLayout()
        Me.grb_gen_dichirar_onere.ResumeLayout(False)
        Me.grb_gen_dichirar_onere.PerformLayout()
        Me.tbp_motore.ResumeLayout(False)
        Me.grb_blds_motore.ResumeLayout(False)
        Me.grb_blds_motore.PerformLayout()
        Me.btnAdd13 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnAdd13)
        Me.Auditors_Report_NumGrid1 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.Auditors_Report_NumGrid1)
        Me.btnResolutionRefresh = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnResolutionRefresh)
        Me.btnAdd14 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnAdd14)
        Me.Details_Of_Agreement_NumGrid1 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.Details_Of_Agreement_NumGrid1)
        Me.cmdClose1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdClose1)
        Me.chbchkIsEnableDropDownonYES = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chbchkIsEnableDropDownonYES)
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdSave)
        Me.ctr_Check742 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.ctr_Check742)
        Me.ctr_Check744 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.ctr_Check744)
        Me.cmb_FR231013 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_FR231013)
        Me.btn_Load = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Load)
        Me.btn_GenerateForm23 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GenerateForm23)
        Me.Button_AddLiqInfo = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button_AddLiqInfo)
        Me.ListView_LiquidatorInfo = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.ListView_LiquidatorInfo)
        Me.cmb_IndType = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_IndType)
        Me.rbtn_IndSelcted = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbtn_IndSelcted)
        Me.rbtn_IndNotSelected = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rbtn_IndNotSelected)
        Me.chk_AuditReportNAReservation = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_AuditReportNAReservation)
        Me.chk_MD_RE = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_MD_RE)
        Me.chk_TotalComIncOthChanges = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_TotalComIncOthChanges)
        Me.cmb_TotalComIncOthChangesRemark = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_TotalComIncOthChangesRemark)
        Me.btn_Next = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Next)
        Me.lblAuditorsReport1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAuditorsReport1)
        Me.lblAuditorsReport2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAuditorsReport2)
        Me.grpAuditorsReportAdequateDisclosureRemarksId = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpAuditorsReportAdequateDisclosureRemarksId)
        Me.rdoStatementOfAccountAuditForSmallCompaniesYes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoStatementOfAccountAuditForSmallCompaniesYes)
        Me.rdoStatementOfAccountAuditForSmallCompaniesNo = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoStatementOfAccountAuditForSmallCompaniesNo)
        Me.lblAuditorsReport3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAuditorsReport3)
        Me.lblAuditorsReport4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAuditorsReport4)
        Me.lblAuditorsReport5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAuditorsReport5)
        Me.lblAuditorsReport6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAuditorsReport6)
        Me.lblAuditorsReport7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAuditorsReport7)
        Me.Details_Of_Auditors_Report_NumGrid1 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.Details_Of_Auditors_Report_NumGrid1)
        Me.colAuditorsReport1 = New System.Windows.Forms.ColumnHeader()
        Me.colAuditorsReport2 = New System.Windows.Forms.ColumnHeader()
        Me.colAuditorsReport3 = New System.Windows.Forms.ColumnHeader()
        Me.colAuditorsReport4 = New System.Windows.Forms.ColumnHeader()
        Me.colAuditorsReport5 = New System.Windows.Forms.ColumnHeader()
        Me.colAuditorsReport6 = New System.Windows.Forms.ColumnHeader()
        Me.colAuditorsReport7 = New System.Windows.Forms.ColumnHeader()
        Me.colAuditorsReport8 = New System.Windows.Forms.ColumnHeader()
        Me.colAuditorsReport9 = New System.Windows.Forms.ColumnHeader()
        Me.colAuditorsReport10 = New System.Windows.Forms.ColumnHeader()
        Me.btnAuditorsReportid = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnAuditorsReportid)
        Me.lblAuditorsReport8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAuditorsReport8)
        Me.lblAuditorsReport9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAuditorsReport9)
        Me.lblAuditorsReport10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAuditorsReport10)
        Me.txtAuditorsReportRemarks = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtAuditorsReportRemarks)
        Me.cmbAuditorsReportClearAll = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbAuditorsReportClearAll)
        Me.lblAuditorsReport11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblAuditorsReport11)
        Me.btnAuditorsReportClear = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnAuditorsReportClear)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.cmb_DigiSignBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DigiSignBy)
        Me.lbl_DigiSignBy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignBy)
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Dated)
        Me.lbl_Dated = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Dated)
        Me.txt_ResoNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ResoNo)
        Me.lbl_ResoNo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ResoNo)
        Me.lbl_Verification = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Verification)
        Me.lvw_DtlsOfReso = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_DtlsOfReso)
        Me.btn_DtlsOfReso = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_DtlsOfReso)
        Me.txt_NumOfResoOrAgreemnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NumOfResoOrAgreemnt)
        Me.lbl_NumOfResoOrAgreemnt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NumOfResoOrAgreemnt)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.grpBox_FilingOf = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_FilingOf)
        Me.chk_FilingOf_Agreemnt = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_FilingOf_Agreemnt)
        Me.chk_FilingOf_Reso = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_FilingOf_Reso)
        Me.lbl_FilingOf = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_FilingOf)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.chk_FilingOf_PostalBallot = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_FilingOf_PostalBallot)
        Me.PurposeOfReso = New System.Windows.Forms.ColumnHeader()
        Me.SectionNo_2013 = New System.Windows.Forms.ColumnHeader()
        Me.SectionNo_1956 = New System.Windows.Forms.ColumnHeader()
        Me.Authority_Reso = New System.Windows.Forms.ColumnHeader()
        Me.TypeOfReso = New System.Windows.Forms.ColumnHeader()
        Me.ResoPassedByPB = New System.Windows.Forms.ColumnHeader()
        Me.OtherPurpose_Reso = New System.Windows.Forms.ColumnHeader()
        Me.SubjMatter = New System.Windows.Forms.ColumnHeader()
        Me.ID_Reso = New System.Windows.Forms.ColumnHeader()
        Me.RcdNo = New System.Windows.Forms.ColumnHeader()
        Me.txt_TtlNumOfMembrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_TtlNumOfMembrs)
        Me.lbl_TtlNumOfMembrs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_TtlNumOfMembrs)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.txt_SRN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SRN)
        Me.lbl_SRN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SRN)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.chk_FilingOf_ProReso = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_FilingOf_ProReso)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.lbl_CertifiedBy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CertifiedBy)
        Me.cmb_CertifiedBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_CertifiedBy)
        Me.btn_GeneratePDF = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GeneratePDF)
        Me.dtp_DateOfPassingPostalBallotReso = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfPassingPostalBallotReso)
        Me.lbl_PassingReso = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PassingReso)
        Me.lbl_PassingPostalBallotReso = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PassingPostalBallotReso)
        Me.dtp_DateOfNotice_PBReso = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfNotice_PBReso)
        Me.lbl_Notice_Reso = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Notice_Reso)
        Me.dtp_DateOfPassingReso = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfPassingReso)
        Me.lbl_DateOfPassingOfReso = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfPassingOfReso)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.dtp_DateOfNotice_Reso = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfNotice_Reso)
        Me.lbl_DateOfDispatch = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfDispatch)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.lbl_Notice_PostalBallotReso = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Notice_PostalBallotReso)
        Me.cmb_DescOfMainDiv = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DescOfMainDiv)
        Me.lbl_DescriptionOfMainDiv = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DescriptionOfMainDiv)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.txt_Main_Division = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Main_Division)
        Me.lbl_Main_Division = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Main_Division)
        Me.grpBox_ChangeInIndusAct = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ChangeInIndusAct)
        Me.rdb_ChangeInIndusAct_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChangeInIndusAct_Yes)
        Me.rdb_ChangeInIndusAct_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ChangeInIndusAct_No)
        Me.lbl_ChangeInIndusAct = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ChangeInIndusAct)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.lvw_DtlsOfAgreemnt = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_DtlsOfAgreemnt)
        Me.Purpose = New System.Windows.Forms.ColumnHeader()
        Me.DateOfAgreement = New System.Windows.Forms.ColumnHeader()
        Me.Authority = New System.Windows.Forms.ColumnHeader()
        Me.Section = New System.Windows.Forms.ColumnHeader()
        Me.OtherPurpose = New System.Windows.Forms.ColumnHeader()
        Me.SubjectMatter = New System.Windows.Forms.ColumnHeader()
        Me.Section_1956 = New System.Windows.Forms.ColumnHeader()
        Me.ID = New System.Windows.Forms.ColumnHeader()
        Me.RecordNum = New System.Windows.Forms.ColumnHeader()
        Me.btn_DtlsOfAgreemnt = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_DtlsOfAgreemnt)
        Me.dtp_DateOfCommencement = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfCommencement)
        Me.lbl_DateOfCommencement = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfCommencement)
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label42)
        Me.grpBox_ModeOfWindingUp = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ModeOfWindingUp)
        Me.rdb_Members = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Members)
        Me.rdb_Creditors = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_Creditors)
        Me.lbl_ModeOfWindingUp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ModeOfWindingUp)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label40)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label38)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.lvw_DtlsOfLiquidator = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_DtlsOfLiquidator)
        Me.IncometaxPAN = New System.Windows.Forms.ColumnHeader()
        Me.pName = New System.Windows.Forms.ColumnHeader()
        Me.Addrs_Line1 = New System.Windows.Forms.ColumnHeader()
        Me.Addrs_Line2 = New System.Windows.Forms.ColumnHeader()
        Me.Addrs_City = New System.Windows.Forms.ColumnHeader()
        Me.Addrs_State = New System.Windows.Forms.ColumnHeader()
        Me.Addrs_Country = New System.Windows.Forms.ColumnHeader()
        Me.Addrs_PinCode = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.btn_AddLiquidator = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_AddLiquidator)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.lbl_liquditor = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_liquditor)
        Me.Txt_liqudatior = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_liqudatior)
        Me.cmb_designation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_designation)
        Me.lbl_designation = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_designation)
        Me.btn_UplTemp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_UplTemp)
        Me.lv_InProgress = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lv_InProgress)
        Me.chk_AgreementPassed = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_AgreementPassed)
        Me.chk_DeADiAgm = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_DeADiAgm)
        Me.txt_AgreementDesc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AgreementDesc)
        Me.txt_AmtOfSec = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AmtOfSec)
        Me.dtp_DateOfAgreement = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfAgreement)
        Me.cbo_ClaOfSec = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_ClaOfSec)
        Me.Chk_Variation = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.Chk_Variation)
        Me.chk_mergeresolutions = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_mergeresolutions)
        Me.TextBox_SQ1_ReasonForVariation = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox_SQ1_ReasonForVariation)
        Me.TextBox_SQ1_ReasonWithdraw = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox_SQ1_ReasonWithdraw)
        Me.ListView_PartiesInSummary = New WebControl.WebCombo()
        Me.Controls.Add(Me.ListView_PartiesInSummary)
        Me.dtp_ProMeeting = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_ProMeeting)
        Me.dtp_DateOfEGM = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfEGM)
        Me.dtp_DateOfLetterOfNotice = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfLetterOfNotice)
        Me.dtp_DateOfDMS = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfDMS)
        Me.RadioButton_ExtraordinaryResolution = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RadioButton_ExtraordinaryResolution)
        Me.cbo_AdvertisedAgreement = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_AdvertisedAgreement)
        Me.TextBox_SQ4_ReasonNotAdvertise = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TextBox_SQ4_ReasonNotAdvertise)
        Me.RadioButton_SQ7_OmitPassAgreement_Yes = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RadioButton_SQ7_OmitPassAgreement_Yes)
        Me.dtp_SQ7_OmitPassAgreement = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_SQ7_OmitPassAgreement)
        Me.RadioButton_SQ1_ChangeOfLiquidator_No = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RadioButton_SQ1_ChangeOfLiquidator_No)
        Me.Panel_ProMeeting = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Panel_ProMeeting)
        Me.RadioButton_SQ7_OmitPassAgreement_No = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RadioButton_SQ7_OmitPassAgreement_No)
        Me.Panel_SQ7_OmitPassAgreement = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Panel_SQ7_OmitPassAgreement)
        Me.cmbName = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbName)
        Me.cmbDesignationM = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbDesignationM)
        Me.rdoAuditorsReportHmisqualifiedId = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoAuditorsReportHmisqualifiedId)
        Me.rdoAuditorsReportyesDiscloseId = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoAuditorsReportyesDiscloseId)
        Me.rdoAuditorsReportnoDiscloseId = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdoAuditorsReportnoDiscloseId)
        Me.cboAuditorsReportClearAllid = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboAuditorsReportClearAllid)
        Me.txtFinancialStatementAdequateDisclosureId = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFinancialStatementAdequateDisclosureId)
        Me.btnAuditorsReportDateid1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.btnAuditorsReportDateid1)
        Me.dtpAuditorsReportDateId = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpAuditorsReportDateId)
        Me.n60f36778672960a29dea1793 = New WebControl.WebCombo()
        Me.Controls.Add(Me.n60f36778672960a29dea1793)
        Me.n332078622e9d44ebffd2e1df = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.n332078622e9d44ebffd2e1df)
        ' The pages the checks select (0 to 9); the first holds the four filing-type check boxes.
        For i As Integer = 0 To 9
            Me.n332078622e9d44ebffd2e1df.TabPages.Add(New System.Windows.Forms.TabPage())
        Next
        Me.n332078622e9d44ebffd2e1df.TabPages(0).Controls.AddRange(New System.Windows.Forms.Control() {Me.n2f0fd1e89b8de1d57292742e, Me.n83891d7fe85c33e52c8b4e58, Me.n36a9e7f1c95b82ffb99743e0, Me.necabcf9456f655b8133caeb0})
        Me.nabaf3907d9d8ae0f0abff3e5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.nabaf3907d9d8ae0f0abff3e5)
        Me.n4a095b18e3bbcbddb68389e0 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.n4a095b18e3bbcbddb68389e0)
        Me.n730cf5cef8fe9097fe1f450c = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.n730cf5cef8fe9097fe1f450c)
        Me.nbd6e29718aa3b7dd0d1df56c = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.nbd6e29718aa3b7dd0d1df56c)
        Me.n4e354948009000152409650b = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.n4e354948009000152409650b)
        Me.n4d7b3ef7300acf70c892d832 = New WebControl.WebCombo()
        Me.Controls.Add(Me.n4d7b3ef7300acf70c892d832)
        Me.ndc0e9c3658a1a3ed1ec94274 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ndc0e9c3658a1a3ed1ec94274)
        Me.ne707bb0255363ce4af4d59c8 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.ne707bb0255363ce4af4d59c8)
        Me.nf5ced90fd1be73a76a863237 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.nf5ced90fd1be73a76a863237)
        Me.n8655173af1ec080de2dae0c6 = New WebControl.WebCombo()
        Me.Controls.Add(Me.n8655173af1ec080de2dae0c6)
        Me.na8d5dd63fba471ebcb1f3e8f = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.na8d5dd63fba471ebcb1f3e8f)
        Me.n421dd6c30feb9149b349ae67 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.n421dd6c30feb9149b349ae67)
        Me.n0c5490ca2f6d61c2d410e790 = New WebControl.WebCombo()
        Me.Controls.Add(Me.n0c5490ca2f6d61c2d410e790)
        Me.ne7cf46a078fed4fafd0b5e3a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ne7cf46a078fed4fafd0b5e3a)
        Me.n2b4c342f5433ebe591a1da77 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.n2b4c342f5433ebe591a1da77)
        ' The signatory's designation is the list the loader fills (FillDetailsAboutRelatedPartyList).
        Me.nca358758f6d27e6cf4527293 = Me.cmbDesignationM
        Me.Controls.Add(Me.nca358758f6d27e6cf4527293)
        ' The signatory's name is the statutory auditors' list the loader fills (FillStatutoryAuditorInformation).
        Me.n57a811f1ed181bb2fd2786c1 = Me.cmbName
        Me.Controls.Add(Me.n57a811f1ed181bb2fd2786c1)
        Me.ne8546cc76760ca144478fd5a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ne8546cc76760ca144478fd5a)
        Me.n2d88972e9536ba54deed37db = New WebControl.WebTextBox()
        Me.Controls.Add(Me.n2d88972e9536ba54deed37db)
        Me.n067dba1d4cb3765f24fcd163 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.n067dba1d4cb3765f24fcd163)
        Me.n556fc67dccaa745d4770d698 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.n556fc67dccaa745d4770d698)
        Me.n3d73c0c831c942c1996ca667 = New WebControl.WebCombo()
        Me.Controls.Add(Me.n3d73c0c831c942c1996ca667)
        Me.txt_FR231009 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FR231009)
        Me.txt_FR231010 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FR231010)
        Me.txt_FR231011 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FR231011)
        Me.dtp_FR231012_1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_FR231012_1)
        Me.txt_FR231013_1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FR231013_1)
        Me.cmb_FR231014 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_FR231014)
        Me.cmb_FR231015 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_FR231015)
        Me.dtp_FR231016 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_FR231016)
        Me.dtp_FR231017 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_FR231017)
        Me.dtp_FR231018 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_FR231018)
        Me.dtp_FR231019 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_FR231019)
        Me.rbn_FR231020_T = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbn_FR231020_T)
        Me.rbn_FR231020_F = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbn_FR231020_F)
        Me.cmb_FR231021 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_FR231021)
        Me.txt_FR231022 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FR231022)
        Me.rbn_FR231023_T = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbn_FR231023_T)
        Me.rbn_FR231023_F = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rbn_FR231023_F)
        Me.dtp_FR231026 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_FR231026)
        Me.lvw_ReconsilationDetail2 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_ReconsilationDetail2)
        Me.lvw_Data_Liquidator_List = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_Data_Liquidator_List)
        Me.RB_CompleteFinancialStatement = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RB_CompleteFinancialStatement)
        Me.RB_FewFinancialStatement = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.RB_FewFinancialStatement)
        Me.Chk_QualifiedOpinion = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Chk_QualifiedOpinion)
        Me.pnl_QualificationDetails = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnl_QualificationDetails)
        Me.chk_AsatEnded = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_AsatEnded)
        Me.chk_AsatBegin = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_AsatBegin)
        Me.txt_TotalComIncOthChangesValue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_TotalComIncOthChangesValue)
        Me.txt_TotalComIncOthChanges = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_TotalComIncOthChanges)
        Me.lvw_LiquidatorChar = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_LiquidatorChar)
        Me.txt_IndCodeDesc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_IndCodeDesc)
        PlaceForm23()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Fills the whole 942 by 567 client area and parents the tab control, the three green title
    ''' labels and the top-row buttons, painting a vertical silver-to-white gradient behind them.
    ''' </summary>
    Friend WithEvents SplitContainer1 As UIComponents.GradientPanel
    ''' <summary>
    ''' Captioned "close" with TabIndex 1 and parented to SplitContainer1, so it stays in the top
    ''' row above the tabs whichever page is selected.
    ''' </summary>
    Friend WithEvents btn_blds_back As System.Windows.Forms.Button
    ''' <summary>
    ''' Holds the general page first and the engine page second; SelectedIndex 0 makes the general
    ''' page the one shown when the form opens.
    ''' </summary>
    Friend WithEvents tbc_general As System.Windows.Forms.TabControl
    ''' <summary>
    ''' Hosts only grb_generale and has the same 925 by 468 frame at (4, 22) as tbp_motore, so both
    ''' pages fill the tab control's client area identically.
    ''' </summary>
    Friend WithEvents tbp_generale As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Every control of the general page is a child of this box, including the nested groups
    ''' grb_sped_bult, grb_pers_data and grb_gen_dichirar_onere, so all their locations are relative
    ''' to its top-left corner at (7, 0).
    ''' </summary>
    Friend WithEvents grb_generale As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Like the other asterisk labels, it stores a zero width but has AutoSize set, so its size is
    ''' recalculated from the "*" text at layout.
    ''' </summary>
    Friend WithEvents lbl_blds_blnk As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike the zero-width asterisk labels it stores an 11 by 16 size, and it is drawn bold in
    ''' maroon rather than red.
    ''' </summary>
    Friend WithEvents lbl_verbale As System.Windows.Forms.Label
    ''' <summary>
    ''' TabIndex 6 within grb_generale and shows the add_file resource image left-aligned next to
    ''' its "save" caption.
    ''' </summary>
    Friend WithEvents cmd_gn_save As System.Windows.Forms.Button
    ''' <summary>
    ''' Sits at (347, 25) on the same row as lbl_mt_work and lbl_mtww, which gives the page a row of
    ''' headings.
    ''' </summary>
    Friend WithEvents lbl_fnww_2 As System.Windows.Forms.Label
    ''' <summary>
    ''' All ten columns have zero width, so in Details view each row's values sit in subitems
    ''' without being shown. Splitting the Tag on "|" gives att_id at index 0 and attachment_descr
    ''' at index 2.
    ''' </summary>
    Friend WithEvents lst_general As System.Windows.Forms.ListView
    ''' <summary>
    ''' The AddRange order fixes each column's index: file_name 0, size 1, fingerprint 2, file_fserv
    ''' 3, file_isImg 4, file_uid 5, comment 6 and file_crfn 7. Code that reads a row's SubItems by
    ''' position depends on this order, so inserting or moving a header shifts every later index.
    ''' </summary>
    Friend WithEvents ch_general1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_general2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_general3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_general4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_general5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_general6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_gen7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_gen8 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' This column and the next have no header text, unlike the eight before them.
    ''' </summary>
    Friend WithEvents ch_gen9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_gen10 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ShowCheckBox with Checked False makes the picker start unchecked, so its Checked state, not
    ''' its Value, tells whether a date was given; Value still holds a date while unchecked.
    ''' </summary>
    Friend WithEvents dtp_veribl_date As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Its Tag ends with a trailing space, so a code that matches on it must include that space. It
    ''' sits at y 311 on the same row as dtp_veribl_date at y 310.
    ''' </summary>
    Friend WithEvents lbl_dateline As System.Windows.Forms.Label
    Friend WithEvents lbl_mt_work As System.Windows.Forms.Label
    ''' <summary>
    ''' Being a separate container, it gives its two radio buttons their own exclusive set, so
    ''' choosing one here never clears the yes/no pair in grb_pers_data.
    ''' </summary>
    Friend WithEvents grb_sped_bult As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Paired with the next button inside grb_sped_bult, which makes the two mutually exclusive;
    ''' neither starts checked, so having no choice is a possible state.
    ''' </summary>
    Friend WithEvents rdb_blds_spb_Rimb_no As WebControl.WebRadioButton
    ''' <summary>
    ''' TabIndex 0 but TabStop False, and placed left of the "No" button (x 8 against 33), so
    ''' tabbing reaches the "No" button in this group.
    ''' </summary>
    Friend WithEvents rdb_blds_spb_Rimb_si As WebControl.WebRadioButton
    ''' <summary>
    ''' Its Tag "Mt states" is a separate key from its display text.
    ''' </summary>
    Friend WithEvents lbl_mtww As System.Windows.Forms.Label
    Friend WithEvents lbl_fnww_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_fnww_4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its caption is the literal text "tbr_lic_nmbr" until other code replaces it.
    ''' </summary>
    Friend WithEvents lbl_blds_spb As System.Windows.Forms.Label
    ''' <summary>
    ''' DropDownList limits the value to items in the list; its balloon tip has no text, appears
    ''' after 500 ms and stays for 5000 ms.
    ''' </summary>
    Friend WithEvents cmb_doc_type As WebControl.WebCombo
    Friend WithEvents lbl_fnww_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_blds_typ As System.Windows.Forms.Label
    ''' <summary>
    ''' Not mandatory and with empty Min and Max, so the control sets no range or required check.
    ''' With AlphaNumeric input it takes letters as well as digits; its TabIndex is 5.
    ''' </summary>
    Friend WithEvents txt_blds_nr As WebControl.WebTextBox
    Friend WithEvents lbl_blds_nr As System.Windows.Forms.Label
    ''' <summary>
    ''' At 575 wide, it spaces its two radio buttons far apart, at x 13 and x 252.
    ''' </summary>
    Friend WithEvents grb_pers_data As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' In grb_pers_data this pair starts with the no option checked, so the form always opens with
    ''' an answer selected.
    ''' </summary>
    Friend WithEvents rdb_filling_yes As WebControl.WebRadioButton
    ''' <summary>
    ''' The only radio button set Checked in the designer. Its caption "no " ends in a space, so a
    ''' comparison against its Text must allow for it.
    ''' </summary>
    Friend WithEvents rdb_filling_no As WebControl.WebRadioButton
    Friend WithEvents lbl_fnww_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_blds_spb_change_date As System.Windows.Forms.Label
    Friend WithEvents lbl_blds_g1start_dt As System.Windows.Forms.Label
    ''' <summary>
    ''' This picker and the other three checkbox date pickers in this block start disabled and
    ''' unchecked, so the user can enter a date only after Enabled is set to True.
    ''' </summary>
    Friend WithEvents dtp_blds_g1start_dt As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_blds_oeg_start_dt As System.Windows.Forms.Label
    Friend WithEvents lbl_blds_oeg_start_date As System.Windows.Forms.Label
    Friend WithEvents dtp_blds_oeg_start_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_blds_bktmlg_sumup_dt As System.Windows.Forms.Label
    ''' <summary>
    ''' TabIndex 10 places it after the other disabled date pickers in the general group's tab
    ''' order.
    ''' </summary>
    Friend WithEvents dtp_blds_spb_change_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_blds_bktmlg_sumup As System.Windows.Forms.Label
    Friend WithEvents lbl_blds_verbals_all_days As System.Windows.Forms.Label
    ''' <summary>
    ''' Starts disabled and unchecked at (79, 379); like the others in this block, it needs Enabled
    ''' set before the user can give a date.
    ''' </summary>
    Friend WithEvents dtp_blds_bktmlg_sumup_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_block_motore_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_fnww_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_verbals As System.Windows.Forms.Label
    Friend WithEvents lbl_blds_treil_typ As System.Windows.Forms.Label
    ''' <summary>
    ''' Drawn in red rather than maroon, like the markers on the engine page.
    ''' </summary>
    Friend WithEvents lbl_gen_attach_req As System.Windows.Forms.Label
    Friend WithEvents lbl_mt_res As System.Windows.Forms.Label
    ''' <summary>
    ''' Ten zero-width columns keep the per-file data hidden. Splitting the Tag on "|" gives eleven
    ''' segments with attachment_descr at index 8, the same position ch_attachment_type holds among
    ''' the columns.
    ''' </summary>
    Friend WithEvents lst_attachment As System.Windows.Forms.ListView
    ''' <summary>
    ''' Column order in lst_attachment: file_name 0, size 1, fingerprint 2, fserv 3, isImg 4, uid 5,
    ''' the one captioned file_crfn 6, current file name 7, attachment type 8 and the new-attachment
    ''' flag 9. SubItems are read by these positions.
    ''' </summary>
    Friend WithEvents ch_file_fname As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_file_size As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_file_fprint As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_file_fserv As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_file_isImg As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_file_uid As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_file_comment As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_current_file_name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_attachment_type As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_is_attachment_nuov As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Starts disabled, so the user can't click it until it is enabled; its caption reads "save",
    ''' the same as cmd_gn_save.
    ''' </summary>
    Friend WithEvents bt_add_file As System.Windows.Forms.Button
    ''' <summary>
    ''' Spans the full 705-pixel width of the lists above it, from x 200, and takes TabIndex 2
    ''' between lst_attachment at 1 and lst_general at 3.
    ''' </summary>
    Friend WithEvents grb_gen_dichirar_onere As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The four checkboxes in this group are independent, so any combination can be ticked at once.
    ''' </summary>
    Friend WithEvents chk_onere_dichiara As WebControl.WebCheckBox
    Friend WithEvents chk_onere_ufficio As WebControl.WebCheckBox
    Friend WithEvents chk_onere_cambio_part As WebControl.WebCheckBox
    ''' <summary>
    ''' Has empty text and a zero stored width, and shares its Tag with chk_onere_ufficio.
    ''' </summary>
    Friend WithEvents chk_onere_appogiato As WebControl.WebCheckBox
    Friend WithEvents lbl_blds_dich_onere As System.Windows.Forms.Label
    Friend WithEvents lbl_blds_status As System.Windows.Forms.Label
    ''' <summary>
    ''' The second tab, captioned "engine"; SelectedIndex 0 on tbc_general means it is hidden until
    ''' the user or code selects it.
    ''' </summary>
    Friend WithEvents tbp_motore As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Placed at (2, -1), so its top border is drawn one pixel above the page edge, and it spans
    ''' 924 of the page's 925 pixels.
    ''' </summary>
    Friend WithEvents grb_blds_motore As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_block_motore_3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Starts disabled and accepts alphanumeric input.
    ''' </summary>
    Friend WithEvents txt_blds_treil_tare As WebControl.WebTextBox
    ''' <summary>
    ''' Starts disabled; DropDownList allows only entries from its list.
    ''' </summary>
    Friend WithEvents cmb_costruttore As WebControl.WebCombo
    Friend WithEvents lbl_block_motore_2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Nine zero-width columns keep file data hidden; splitting the Tag on "|" gives eight
    ''' segments, with tare_ml_file_serv at index 4 and tar_ml_file_attch at index 6.
    ''' </summary>
    Friend WithEvents lst_row_attachments As System.Windows.Forms.ListView
    ''' <summary>
    ''' Order of the nine columns in lst_row_attachments: only the first two carry header text
    ''' (tare_ml_file_nm, tare_ml_file_size); the remaining seven are untitled. All are zero width.
    ''' </summary>
    Friend WithEvents ch_tare_ml_file_nm As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_tare_ml_file_size As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_tare_ml_file_fprint As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_tare_ml_file_serv As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_tare_ml_file_isImg As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_tarc_ml_file_uid As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_tarc_ml_file_comment As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_tar_ml_file_crfn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_tarc_ml_file_type As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Enabled from the start, unlike bt_add_file on the general page, and captioned "save" with
    ''' the add_file image.
    ''' </summary>
    Friend WithEvents bt_add_file_tmlg As System.Windows.Forms.Button
    ''' <summary>
    ''' TabIndex 0, so it takes focus first in the engine group; DropDownList allows only entries
    ''' from its items.
    ''' </summary>
    Friend WithEvents cmb_cilindri_nr As WebControl.WebCombo
    ''' <summary>
    ''' A red asterisk beside the row at y 298; like the others it auto-sizes from its "*" text
    ''' despite the zero stored width.
    ''' </summary>
    Friend WithEvents lbl_blds_kw_req As System.Windows.Forms.Label
    Friend WithEvents lbl_block_motore_6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Sits at (350, 269) and is 208 wide; with DropDownList the user can only pick from its items.
    ''' TabIndex 7 follows txt_tipologia at 6.
    ''' </summary>
    Friend WithEvents cmb_blds_motore_acnsione_typ As WebControl.WebCombo
    Friend WithEvents lbl_fnww_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_blds_motore_acnsn As System.Windows.Forms.Label
    ''' <summary>
    ''' Starts hidden, so its "tare" caption is not shown until Visible is set to True.
    ''' </summary>
    Friend WithEvents lbl_blds_cmbl_tare_kg As System.Windows.Forms.Label
    Friend WithEvents lbl_blds_treil_tones As System.Windows.Forms.Label
    Friend WithEvents lbl_block_motore_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_blds_cilndri_nr As System.Windows.Forms.Label
    Friend WithEvents lbl_fnww_11 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaxLength 64 caps typed text at 64 characters; no other text box here sets a length limit.
    ''' </summary>
    Friend WithEvents txt_tipologia As WebControl.WebTextBox
    Friend WithEvents lbl_blds_vin As System.Windows.Forms.Label
    Friend WithEvents lbl_blds_kw As System.Windows.Forms.Label
    ''' <summary>
    ''' Set to AlphaNumeric input with NoPrecision, so the control imposes no numeric format; any
    ''' number check has to happen where its text is read.
    ''' </summary>
    Friend WithEvents txt_blds_kw As WebControl.WebTextBox
    Friend WithEvents lbl_fnww_12 As System.Windows.Forms.Label
    Friend WithEvents lbl_fnww_tbr_11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Starts disabled, so its value can't be typed until it is enabled.
    ''' </summary>
    Friend WithEvents txt_vin_num As WebControl.WebTextBox
    ''' <summary>
    ''' This red marker starts hidden, unlike the other asterisk markers, which are visible from the
    ''' start.
    ''' </summary>
    Friend WithEvents lbl_blds_vin_req As System.Windows.Forms.Label
    ''' <summary>
    ''' Like dtp_veribl_date it starts unchecked with a checkbox, but it is enabled from the start.
    ''' </summary>
    Friend WithEvents dtp_anno_cstruz As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Starts hidden and shows the literal caption "tbr_typ_hor" if made visible.
    ''' </summary>
    Friend WithEvents lbl_fnww_13 As System.Windows.Forms.Label
    Friend WithEvents lbl_blds_yr_cstruz As System.Windows.Forms.Label
    ''' <summary>
    ''' Starts hidden, so it takes no input until Visible is set to True.
    ''' </summary>
    Friend WithEvents txt_treil_lunghz_mt As WebControl.WebTextBox
    Friend WithEvents lbl_blds_cilndri_nr_req As System.Windows.Forms.Label
    ''' <summary>
    ''' Bold, with the Report resource image, at the top-left corner (6, 12) of the panel and
    ''' TabIndex 24.
    ''' </summary>
    Friend WithEvents cmd_blds_sma_rxel As System.Windows.Forms.Button
    ''' <summary>
    ''' This label and the next two are set to "label1" in the designer and display that text until
    ''' it is replaced.
    ''' </summary>
    Friend WithEvents lbl_registration As System.Windows.Forms.Label
    Friend WithEvents lbl_title_motor As System.Windows.Forms.Label
    Friend WithEvents lbl_head_of_tire As System.Windows.Forms.Label
    ''' <summary>
    ''' Sits in the top row at TabIndex 30, just before btn_mt_cancel at 31.
    ''' </summary>
    Friend WithEvents cmd_mt_save_close As System.Windows.Forms.Button
    ''' <summary>
    ''' Captioned "cancel" with the close image; TabIndex 31 puts it after cmd_mt_save_close in the
    ''' top row.
    ''' </summary>
    Friend WithEvents btn_mt_cancel As System.Windows.Forms.Button
    ''' <summary>
    ''' Each field from here to the end is assigned after the designer section has resumed the
    ''' panels' layout. Each goes straight into the form's own Controls, not into SplitContainer1 or
    ''' a tab page. InitializeComponent sets no location, size or text on any of them.
    ''' </summary>
    Friend WithEvents btnAdd13 As System.Windows.Forms.Button
    Friend WithEvents Auditors_Report_NumGrid1 As System.Windows.Forms.ListView
    Friend WithEvents btnResolutionRefresh As System.Windows.Forms.Button
    Friend WithEvents btnAdd14 As System.Windows.Forms.Button
    Friend WithEvents Details_Of_Agreement_NumGrid1 As System.Windows.Forms.ListView
    Friend WithEvents cmdClose1 As System.Windows.Forms.Button
    Friend WithEvents chbchkIsEnableDropDownonYES As WebControl.WebCheckBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents ctr_Check742 As WebControl.WebCheckBox
    Friend WithEvents ctr_Check744 As WebControl.WebCheckBox
    Friend WithEvents cmb_FR231013 As WebControl.WebCombo
    Friend WithEvents btn_Load As System.Windows.Forms.Button
    Friend WithEvents btn_GenerateForm23 As System.Windows.Forms.Button
    Friend WithEvents Button_AddLiqInfo As System.Windows.Forms.Button
    Friend WithEvents ListView_LiquidatorInfo As System.Windows.Forms.ListView
    Friend WithEvents cmb_IndType As WebControl.WebCombo
    ''' <summary>
    ''' Created with default properties and added straight to the form; InitializeComponent does not
    ''' set Checked on it or on rbtn_IndNotSelected.
    ''' </summary>
    Friend WithEvents rbtn_IndSelcted As WebControl.WebRadioButton
    Friend WithEvents rbtn_IndNotSelected As WebControl.WebRadioButton
    Friend WithEvents chk_AuditReportNAReservation As WebControl.WebCheckBox
    Friend WithEvents chk_MD_RE As WebControl.WebCheckBox
    Friend WithEvents chk_TotalComIncOthChanges As WebControl.WebCheckBox
    Friend WithEvents cmb_TotalComIncOthChangesRemark As WebControl.WebCombo
    Friend WithEvents btn_Next As System.Windows.Forms.Button
    Friend WithEvents lv_InProgress As System.Windows.Forms.ListView
    Friend WithEvents chk_AgreementPassed As WebControl.WebCheckBox
    Friend WithEvents chk_DeADiAgm As WebControl.WebCheckBox
    Friend WithEvents txt_AgreementDesc As WebControl.WebTextBox
    Friend WithEvents txt_AmtOfSec As WebControl.WebTextBox
    Friend WithEvents dtp_DateOfAgreement As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbo_ClaOfSec As WebControl.WebCombo
    Friend WithEvents Chk_Variation As WebControl.WebCheckBox
    Friend WithEvents chk_mergeresolutions As WebControl.WebCheckBox
    Friend WithEvents TextBox_SQ1_ReasonForVariation As WebControl.WebTextBox
    Friend WithEvents TextBox_SQ1_ReasonWithdraw As WebControl.WebTextBox
    ''' <summary>
    ''' Declared as a combo box, not a list view, so it offers Items and a selection rather than
    ''' rows and columns.
    ''' </summary>
    Friend WithEvents ListView_PartiesInSummary As WebControl.WebCombo
    Friend WithEvents dtp_ProMeeting As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_DateOfEGM As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_DateOfLetterOfNotice As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_DateOfDMS As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Declared as a check box, so ticking it clears no other control.
    ''' </summary>
    Friend WithEvents RadioButton_ExtraordinaryResolution As WebControl.WebCheckBox
    Friend WithEvents cbo_AdvertisedAgreement As WebControl.WebCombo
    Friend WithEvents TextBox_SQ4_ReasonNotAdvertise As WebControl.WebTextBox
    ''' <summary>
    ''' These Yes and No fields are both check boxes, so nothing in this layout stops both from
    ''' being ticked at the same time.
    ''' </summary>
    Friend WithEvents RadioButton_SQ7_OmitPassAgreement_Yes As WebControl.WebCheckBox
    Friend WithEvents dtp_SQ7_OmitPassAgreement As System.Windows.Forms.DateTimePicker
    Friend WithEvents RadioButton_SQ1_ChangeOfLiquidator_No As WebControl.WebCheckBox
    ''' <summary>
    ''' Declared as a text box, not a panel, so it holds text rather than child controls.
    ''' </summary>
    Friend WithEvents Panel_ProMeeting As WebControl.WebTextBox
    Friend WithEvents RadioButton_SQ7_OmitPassAgreement_No As WebControl.WebCheckBox
    Friend WithEvents Panel_SQ7_OmitPassAgreement As WebControl.WebTextBox
    Friend WithEvents cmbName As WebControl.WebCombo
    Friend WithEvents cmbDesignationM As WebControl.WebCombo
    Friend WithEvents rdoAuditorsReportHmisqualifiedId As WebControl.WebRadioButton
    Friend WithEvents rdoAuditorsReportyesDiscloseId As WebControl.WebRadioButton
    Friend WithEvents rdoAuditorsReportnoDiscloseId As WebControl.WebRadioButton
    Friend WithEvents cboAuditorsReportClearAllid As WebControl.WebCombo
    Friend WithEvents txtFinancialStatementAdequateDisclosureId As WebControl.WebTextBox
    ''' <summary>
    ''' Declared as a date picker, not a button, so it exposes Value and no Click-driven caption.
    ''' </summary>
    Friend WithEvents btnAuditorsReportDateid1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAuditorsReportDateId As System.Windows.Forms.DateTimePicker
    Friend WithEvents n60f36778672960a29dea1793 As WebControl.WebCombo
    ''' <summary>
    ''' Its ten pages are added without Text, so their tabs show blank headers; pages 1 to 9 receive
    ''' no controls in InitializeComponent.
    ''' </summary>
    Friend WithEvents n332078622e9d44ebffd2e1df As System.Windows.Forms.TabControl
    Friend WithEvents nabaf3907d9d8ae0f0abff3e5 As WebControl.WebTextBox
    Friend WithEvents n4a095b18e3bbcbddb68389e0 As System.Windows.Forms.DateTimePicker
    Friend WithEvents n730cf5cef8fe9097fe1f450c As System.Windows.Forms.DateTimePicker
    Friend WithEvents nbd6e29718aa3b7dd0d1df56c As System.Windows.Forms.DateTimePicker
    Friend WithEvents n4e354948009000152409650b As System.Windows.Forms.DateTimePicker
    Friend WithEvents n4d7b3ef7300acf70c892d832 As WebControl.WebCombo
    Friend WithEvents ndc0e9c3658a1a3ed1ec94274 As WebControl.WebTextBox
    Friend WithEvents ne707bb0255363ce4af4d59c8 As WebControl.WebCheckBox
    Friend WithEvents nf5ced90fd1be73a76a863237 As WebControl.WebCheckBox
    Friend WithEvents n8655173af1ec080de2dae0c6 As WebControl.WebCombo
    Friend WithEvents na8d5dd63fba471ebcb1f3e8f As WebControl.WebCheckBox
    Friend WithEvents n421dd6c30feb9149b349ae67 As WebControl.WebCheckBox
    Friend WithEvents n0c5490ca2f6d61c2d410e790 As WebControl.WebCombo
    Friend WithEvents ne7cf46a078fed4fafd0b5e3a As WebControl.WebTextBox
    Friend WithEvents n2b4c342f5433ebe591a1da77 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Assigned the same object as cmbDesignationM rather than a new combo, so reading or changing
    ''' either field acts on one control. With WithEvents on both, handlers bound to either name
    ''' respond to that one combo.
    ''' </summary>
    Friend WithEvents nca358758f6d27e6cf4527293 As WebControl.WebCombo
    ''' <summary>
    ''' Holds the same object as cmbName, so both names refer to one combo and its items, selection
    ''' and events are shared.
    ''' </summary>
    Friend WithEvents n57a811f1ed181bb2fd2786c1 As WebControl.WebCombo
    Friend WithEvents ne8546cc76760ca144478fd5a As WebControl.WebTextBox
    Friend WithEvents n2d88972e9536ba54deed37db As WebControl.WebTextBox
    Friend WithEvents n067dba1d4cb3765f24fcd163 As WebControl.WebTextBox
    Friend WithEvents n556fc67dccaa745d4770d698 As System.Windows.Forms.DateTimePicker
    Friend WithEvents n3d73c0c831c942c1996ca667 As WebControl.WebCombo
    Friend WithEvents txt_FR231009 As WebControl.WebTextBox
    Friend WithEvents txt_FR231010 As WebControl.WebTextBox
    Friend WithEvents txt_FR231011 As WebControl.WebTextBox
    Friend WithEvents dtp_FR231012_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_FR231013_1 As WebControl.WebTextBox
    Friend WithEvents cmb_FR231014 As WebControl.WebCombo
    Friend WithEvents cmb_FR231015 As WebControl.WebCombo
    Friend WithEvents dtp_FR231016 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_FR231017 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_FR231018 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_FR231019 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' This _T/_F pair and the FR231023 pair are check boxes, so the layout does not make either
    ''' pair mutually exclusive.
    ''' </summary>
    Friend WithEvents rbn_FR231020_T As WebControl.WebCheckBox
    Friend WithEvents rbn_FR231020_F As WebControl.WebCheckBox
    Friend WithEvents cmb_FR231021 As WebControl.WebCombo
    Friend WithEvents txt_FR231022 As WebControl.WebTextBox
    Friend WithEvents rbn_FR231023_T As WebControl.WebCheckBox
    Friend WithEvents rbn_FR231023_F As WebControl.WebCheckBox
    Friend WithEvents dtp_FR231026 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lvw_ReconsilationDetail2 As System.Windows.Forms.ListView
    Friend WithEvents lvw_Data_Liquidator_List As System.Windows.Forms.ListView
    Friend WithEvents RB_CompleteFinancialStatement As WebControl.WebCheckBox
    Friend WithEvents RB_FewFinancialStatement As WebControl.WebCheckBox
    ''' <summary>
    ''' Declared as a text box, so it has Text but no checked state, whatever the prefix suggests.
    ''' </summary>
    Friend WithEvents Chk_QualifiedOpinion As WebControl.WebTextBox
    ''' <summary>
    ''' A plain panel added to the form with default size and no children added here.
    ''' </summary>
    Friend WithEvents pnl_QualificationDetails As System.Windows.Forms.Panel
    Friend WithEvents chk_AsatEnded As WebControl.WebCheckBox
    Friend WithEvents chk_AsatBegin As WebControl.WebCheckBox
    Friend WithEvents txt_TotalComIncOthChangesValue As WebControl.WebTextBox
    Friend WithEvents txt_TotalComIncOthChanges As WebControl.WebTextBox
    Friend WithEvents lvw_LiquidatorChar As System.Windows.Forms.ListView
    ''' <summary>
    ''' The last control created before PlaceForm23 is called, so every field above already exists
    ''' when that call runs.
    ''' </summary>
    Friend WithEvents txt_IndCodeDesc As WebControl.WebTextBox
End Class
