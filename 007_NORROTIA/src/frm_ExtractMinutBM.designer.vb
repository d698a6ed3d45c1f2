Partial Class frm_ExtractMinutBM
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ButtonCerca = New System.Windows.Forms.Button()
        Me.ButtonEliminaPratica = New System.Windows.Forms.Button()
        Me.ButtonNuovaPratica = New System.Windows.Forms.Button()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DtAssegnazioneAl = New System.Windows.Forms.DateTimePicker()
        Me.DtCreazioneAl_Dal = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LvwDati = New System.Windows.Forms.ListView()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnEsporta = New System.Windows.Forms.Button()
        Me.btnReport = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.cmbTipoRegistro = New WebControl.WebCombo()
        Me.dtAssegnazioneDal = New System.Windows.Forms.DateTimePicker()
        Me.dtCreazioneDt_al = New System.Windows.Forms.DateTimePicker()
        Me.lblAl = New System.Windows.Forms.Label()
        Me.lblDal = New System.Windows.Forms.Label()
        Me.lblDesRegistro = New System.Windows.Forms.Label()
        Me.lblIntervento = New System.Windows.Forms.Label()
        Me.lblOggetto = New System.Windows.Forms.Label()
        Me.txtContoLantelix = New WebControl.WebTextBox()
        Me.txtDataInizioCreazione = New WebControl.WebTextBox()
        Me.txtNrPratica = New WebControl.WebTextBox()
        Dim ToolTip1 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim ToolTip2 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Dim ToolTip3 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GBRicerca = New System.Windows.Forms.GroupBox()
        Me.GrbEstremi = New System.Windows.Forms.GroupBox()
        Me.dtCreazioneDal = New System.Windows.Forms.RadioButton()
        Me.dtCreazioneAl = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GBSearchUtente = New System.Windows.Forms.GroupBox()
        Me.GBRigaTrovate = New System.Windows.Forms.GroupBox()
        Me.columnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.GB_DettaglioPratica = New System.Windows.Forms.GroupBox()
        Me.LvwNote = New WebControl.WebListView()
        Me.columnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ChkConNote = New System.Windows.Forms.CheckBox()
        Me.LvwFascicoli = New WebControl.WebListView()
        Me.columnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemSeleziona = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemAzzera = New System.Windows.Forms.ToolStripMenuItem()
        Me.GradientPanel2.SuspendLayout()
        Me.GBRicerca.SuspendLayout()
        Me.GrbEstremi.SuspendLayout()
        Me.GBSearchUtente.SuspendLayout()
        Me.GBRigaTrovate.SuspendLayout()
        Me.GB_DettaglioPratica.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GradientPanel2.Controls.Add(Me.btnEsporta)
        Me.GradientPanel2.Controls.Add(Me.lblDesRegistro)
        Me.GradientPanel2.Controls.Add(Me.btnReport)
        Me.GradientPanel2.Controls.Add(Me.Label1)
        Me.GradientPanel2.Controls.Add(Me.ButtonCerca)
        Me.GradientPanel2.Controls.Add(Me.GBRicerca)
        Me.GradientPanel2.Controls.Add(Me.btnAnnulla)
        Me.GradientPanel2.Controls.Add(Me.btnSalva)
        Me.GradientPanel2.Controls.Add(Me.ChkConNote)
        Me.GradientPanel2.Controls.Add(Me.LvwFascicoli)
        Me.GradientPanel2.CornerType = UIComponents.CornerType.Curved
        Me.GradientPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel2.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel2.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(784, 562)
        Me.GradientPanel2.TabIndex = 7
        '
        'lblDesRegistro
        '
        Me.lblDesRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesRegistro.ForeColor = System.Drawing.Color.Green
        Me.lblDesRegistro.Location = New System.Drawing.Point(440, 2)
        Me.lblDesRegistro.Name = "lblDesRegistro"
        Me.lblDesRegistro.Size = New System.Drawing.Size(130, 20)
        Me.lblDesRegistro.TabIndex = 13
        Me.lblDesRegistro.Text = "Extract Template"
        Me.lblDesRegistro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnReport
        '
        Me.btnReport.BackColor = System.Drawing.Color.Transparent
        Me.btnReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReport.Image = Global.NORROTIA.My.Resources.Resources.Report
        Me.btnReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReport.Location = New System.Drawing.Point(7, 25)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(94, 27)
        Me.btnReport.TabIndex = 0
        Me.btnReport.Text = "Ricerca"
        Me.btnReport.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(135, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "*"
        '
        'ButtonCerca
        '
        Me.ButtonCerca.BackColor = System.Drawing.Color.Transparent
        Me.ButtonCerca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCerca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonCerca.Location = New System.Drawing.Point(730, 25)
        Me.ButtonCerca.Name = "ButtonCerca"
        Me.ButtonCerca.Size = New System.Drawing.Size(32, 29)
        Me.ButtonCerca.TabIndex = 2
        Me.ButtonCerca.Text = ">>"
        Me.ButtonCerca.UseVisualStyleBackColor = True
        '
        'GBRicerca
        '
        Me.GBRicerca.Controls.Add(Me.GrbEstremi)
        Me.GBRicerca.Controls.Add(Me.GBSearchUtente)
        Me.GBRicerca.Controls.Add(Me.ButtonNuovaPratica)
        Me.GBRicerca.Controls.Add(Me.ButtonEliminaPratica)
        Me.GBRicerca.Controls.Add(Me.GBRigaTrovate)
        Me.GBRicerca.Controls.Add(Me.GB_DettaglioPratica)
        Me.GBRicerca.Location = New System.Drawing.Point(5, 56)
        Me.GBRicerca.Name = "GBRicerca"
        Me.GBRicerca.Size = New System.Drawing.Size(759, 180)
        Me.GBRicerca.TabIndex = 1
        Me.GBRicerca.TabStop = False
        '
        'GrbEstremi
        '
        Me.GrbEstremi.Controls.Add(Me.lblOggetto)
        Me.GrbEstremi.Controls.Add(Me.cmbTipoRegistro)
        Me.GrbEstremi.Controls.Add(Me.dtCreazioneDal)
        Me.GrbEstremi.Controls.Add(Me.lblIntervento)
        Me.GrbEstremi.Controls.Add(Me.dtCreazioneAl)
        Me.GrbEstremi.Controls.Add(Me.DtCreazioneAl_Dal)
        Me.GrbEstremi.Controls.Add(Me.dtCreazioneDt_al)
        Me.GrbEstremi.Controls.Add(Me.lblAl)
        Me.GrbEstremi.Controls.Add(Me.lblDal)
        Me.GrbEstremi.Controls.Add(Me.txtDataInizioCreazione)
        Me.GrbEstremi.Controls.Add(Me.Label12)
        Me.GrbEstremi.Controls.Add(Me.txtNrPratica)
        Me.GrbEstremi.Controls.Add(Me.Label18)
        Me.GrbEstremi.Controls.Add(Me.Label19)
        Me.GrbEstremi.Controls.Add(Me.Label20)
        Me.GrbEstremi.Controls.Add(Me.Label21)
        Me.GrbEstremi.Controls.Add(Me.Label22)
        Me.GrbEstremi.Controls.Add(Me.Label23)
        Me.GrbEstremi.Controls.Add(Me.Label26)
        Me.GrbEstremi.Controls.Add(Me.dtAssegnazioneDal)
        Me.GrbEstremi.Controls.Add(Me.Label27)
        Me.GrbEstremi.Controls.Add(Me.DtAssegnazioneAl)
        Me.GrbEstremi.Location = New System.Drawing.Point(10, 14)
        Me.GrbEstremi.Name = "GrbEstremi"
        Me.GrbEstremi.Size = New System.Drawing.Size(741, 115)
        Me.GrbEstremi.TabIndex = 1
        Me.GrbEstremi.TabStop = False
        '
        'lblOggetto
        '
        Me.lblOggetto.AutoSize = True
        Me.lblOggetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOggetto.Location = New System.Drawing.Point(11, 22)
        Me.lblOggetto.Name = "lblOggetto"
        Me.lblOggetto.Size = New System.Drawing.Size(95, 15)
        Me.lblOggetto.TabIndex = 101
        Me.lblOggetto.Tag = ""
        Me.lblOggetto.Text = "Tipo di registro"
        '
        'cmbTipoRegistro
        '
        Me.cmbTipoRegistro.BackColor = System.Drawing.Color.White
        ToolTip1.BackColor = CType(-2147483624, Long)
        ToolTip1.Centered = False
        ToolTip1.DelayTime = 500
        ToolTip1.ForeColor = CType(-2147483640, Long)
        ToolTip1.Icon = WebControl.CBalloonToolTip.ttIconType.Info
        ToolTip1.PopupOnDemand = False
        ToolTip1.Style = WebControl.CBalloonToolTip.ttStyleEnum.Office2000
        ToolTip1.TipFont = Nothing
        ToolTip1.TipText = Nothing
        ToolTip1.Title = Nothing
        ToolTip1.VisibleTime = 2147483647
        Me.cmbTipoRegistro.BaloonToolTip = ToolTip1
        Me.cmbTipoRegistro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoRegistro.DropDownWidth = 180
        Me.cmbTipoRegistro.EnterColor = System.Drawing.Color.Lavender
        Me.cmbTipoRegistro.EnterForeColor = System.Drawing.Color.Black
        Me.cmbTipoRegistro.ForeColor = System.Drawing.Color.Black
        Me.cmbTipoRegistro.FormattingEnabled = True
        Me.cmbTipoRegistro.LeaveColor = System.Drawing.Color.White
        Me.cmbTipoRegistro.LeaveForeColor = System.Drawing.Color.Black
        Me.cmbTipoRegistro.Location = New System.Drawing.Point(141, 18)
        Me.cmbTipoRegistro.Name = "cmbTipoRegistro"
        Me.cmbTipoRegistro.Size = New System.Drawing.Size(235, 21)
        Me.cmbTipoRegistro.TabIndex = 1
        '
        'dtCreazioneDal
        '
        Me.dtCreazioneDal.AutoSize = True
        Me.dtCreazioneDal.Location = New System.Drawing.Point(59, 72)
        Me.dtCreazioneDal.Name = "dtCreazioneDal"
        Me.dtCreazioneDal.Size = New System.Drawing.Size(14, 13)
        Me.dtCreazioneDal.TabIndex = 20
        Me.dtCreazioneDal.TabStop = True
        Me.dtCreazioneDal.Text = "Periodo"
        Me.dtCreazioneDal.UseVisualStyleBackColor = True
        '
        'lblIntervento
        '
        Me.lblIntervento.AutoSize = True
        Me.lblIntervento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntervento.Location = New System.Drawing.Point(79, 74)
        Me.lblIntervento.Name = "lblIntervento"
        Me.lblIntervento.Size = New System.Drawing.Size(78, 13)
        Me.lblIntervento.TabIndex = 94
        Me.lblIntervento.Text = "Data creazione"
        '
        'dtCreazioneAl
        '
        Me.dtCreazioneAl.AutoSize = True
        Me.dtCreazioneAl.Checked = True
        Me.dtCreazioneAl.Location = New System.Drawing.Point(302, 72)
        Me.dtCreazioneAl.Name = "dtCreazioneAl"
        Me.dtCreazioneAl.Size = New System.Drawing.Size(14, 13)
        Me.dtCreazioneAl.TabIndex = 22
        Me.dtCreazioneAl.TabStop = True
        Me.dtCreazioneAl.Text = "Giorno"
        Me.dtCreazioneAl.UseVisualStyleBackColor = True
        '
        'DtCreazioneAl_Dal
        '
        Me.DtCreazioneAl_Dal.Checked = False
        Me.DtCreazioneAl_Dal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtCreazioneAl_Dal.Location = New System.Drawing.Point(142, 68)
        Me.DtCreazioneAl_Dal.Name = "DtCreazioneAl_Dal"
        Me.DtCreazioneAl_Dal.ShowCheckBox = True
        Me.DtCreazioneAl_Dal.Size = New System.Drawing.Size(157, 21)
        Me.DtCreazioneAl_Dal.TabIndex = 21
        '
        'dtCreazioneDt_al
        '
        Me.dtCreazioneDt_al.Checked = False
        Me.dtCreazioneDt_al.CustomFormat = "HH:mm"
        Me.dtCreazioneDt_al.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtCreazioneDt_al.Location = New System.Drawing.Point(350, 68)
        Me.dtCreazioneDt_al.Name = "dtCreazioneDt_al"
        Me.dtCreazioneDt_al.ShowCheckBox = True
        Me.dtCreazioneDt_al.ShowUpDown = True
        Me.dtCreazioneDt_al.Size = New System.Drawing.Size(157, 21)
        Me.dtCreazioneDt_al.TabIndex = 23
        '
        'lblAl
        '
        Me.lblAl.AutoSize = True
        Me.lblAl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAl.Location = New System.Drawing.Point(600, 24)
        Me.lblAl.Name = "lblAl"
        Me.lblAl.Size = New System.Drawing.Size(22, 16)
        Me.lblAl.TabIndex = 100
        Me.lblAl.Text = "Al"
        '
        'lblDal
        '
        Me.lblDal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDal.ForeColor = System.Drawing.Color.Green
        Me.lblDal.Location = New System.Drawing.Point(443, 24)
        Me.lblDal.Name = "lblDal"
        Me.lblDal.Size = New System.Drawing.Size(31, 16)
        Me.lblDal.TabIndex = 99
        Me.lblDal.Text = "Dal"
        Me.lblDal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataInizioCreazione
        '
        Me.txtDataInizioCreazione.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Data
        Me.txtDataInizioCreazione.BackColor = System.Drawing.Color.White
        Me.txtDataInizioCreazione.Backcolor1 = System.Drawing.Color.White
        Me.txtDataInizioCreazione.ConnectToListView = False
        Me.txtDataInizioCreazione.CustomInputTypeString = Nothing
        Me.txtDataInizioCreazione.EnterColor = System.Drawing.Color.Black
        Me.txtDataInizioCreazione.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtDataInizioCreazione.EnterForeColor = System.Drawing.Color.Black
        Me.txtDataInizioCreazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataInizioCreazione.ForeColor = System.Drawing.Color.Black
        Me.txtDataInizioCreazione.HelpString = ""
        Me.txtDataInizioCreazione.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Data
        Me.txtDataInizioCreazione.IsValidated = False
        Me.txtDataInizioCreazione.LeaveColor = System.Drawing.Color.White
        Me.txtDataInizioCreazione.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDataInizioCreazione.LeaveForeColor = System.Drawing.Color.Black
        Me.txtDataInizioCreazione.ListView = Nothing
        Me.txtDataInizioCreazione.Location = New System.Drawing.Point(630, 19)
        Me.txtDataInizioCreazione.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDataInizioCreazione.MandatoryField = False
        Me.txtDataInizioCreazione.Max = CType(0, Long)
        Me.txtDataInizioCreazione.MaxLength = 10
        Me.txtDataInizioCreazione.Min = CType(0, Long)
        Me.txtDataInizioCreazione.Multiline = False
        Me.txtDataInizioCreazione.Name = "txtDataInizioCreazione"
        Me.txtDataInizioCreazione.OnEnterBackMoveFocus = False
        Me.txtDataInizioCreazione.OnLeftRightMoveFocus = False
        Me.txtDataInizioCreazione.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.x
        Me.txtDataInizioCreazione.RegularExpression = Nothing
        Me.txtDataInizioCreazione.RegularExpressionErrorMessage = Nothing
        Me.txtDataInizioCreazione.SearchColumnIndex = 0
        Me.txtDataInizioCreazione.ShowHelp = False
        Me.txtDataInizioCreazione.ShowMessage = False
        Me.txtDataInizioCreazione.Size = New System.Drawing.Size(101, 20)
        Me.txtDataInizioCreazione.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Nr. pratica"
        '
        'txtNrPratica
        '
        Me.txtNrPratica.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Stringa
        Me.txtNrPratica.BackColor = System.Drawing.Color.White
        Me.txtNrPratica.Backcolor1 = System.Drawing.Color.White
        Me.txtNrPratica.ConnectToListView = False
        Me.txtNrPratica.CustomInputTypeString = Nothing
        Me.txtNrPratica.EnterColor = System.Drawing.Color.Black
        Me.txtNrPratica.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtNrPratica.EnterForeColor = System.Drawing.Color.Black
        Me.txtNrPratica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNrPratica.ForeColor = System.Drawing.Color.Black
        Me.txtNrPratica.HelpString = ""
        Me.txtNrPratica.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Stringa
        Me.txtNrPratica.IsValidated = False
        Me.txtNrPratica.LeaveColor = System.Drawing.Color.White
        Me.txtNrPratica.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNrPratica.LeaveForeColor = System.Drawing.Color.Black
        Me.txtNrPratica.ListView = Nothing
        Me.txtNrPratica.Location = New System.Drawing.Point(141, 44)
        Me.txtNrPratica.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtNrPratica.MandatoryField = True
        Me.txtNrPratica.Max = CType(0, Long)
        Me.txtNrPratica.MaxLength = 100
        Me.txtNrPratica.Min = CType(0, Long)
        Me.txtNrPratica.Name = "txtNrPratica"
        Me.txtNrPratica.OnEnterBackMoveFocus = False
        Me.txtNrPratica.OnLeftRightMoveFocus = False
        Me.txtNrPratica.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.x
        Me.txtNrPratica.RegularExpression = Nothing
        Me.txtNrPratica.RegularExpressionErrorMessage = Nothing
        Me.txtNrPratica.SearchColumnIndex = 0
        Me.txtNrPratica.ShowHelp = False
        Me.txtNrPratica.ShowMessage = False
        Me.txtNrPratica.Size = New System.Drawing.Size(235, 20)
        Me.txtNrPratica.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(132, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 50
        Me.Label18.Text = "Data di assegnazione"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(214, 74)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 90
        Me.Label19.Text = "*"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(546, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 91
        Me.Label20.Text = "*"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(737, 73)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 13)
        Me.Label21.TabIndex = 92
        Me.Label21.Text = "*"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(290, 73)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 95
        Me.Label22.Text = "Stato pratica"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(510, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(18, 16)
        Me.Label23.TabIndex = 97
        Me.Label23.Text = "*"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(11, 95)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(119, 13)
        Me.Label26.TabIndex = 31
        Me.Label26.Text = "*"
        '
        'dtAssegnazioneDal
        '
        Me.dtAssegnazioneDal.Checked = False
        Me.dtAssegnazioneDal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtAssegnazioneDal.Location = New System.Drawing.Point(142, 91)
        Me.dtAssegnazioneDal.Name = "dtAssegnazioneDal"
        Me.dtAssegnazioneDal.ShowCheckBox = True
        Me.dtAssegnazioneDal.Size = New System.Drawing.Size(157, 21)
        Me.dtAssegnazioneDal.TabIndex = 29
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(302, 95)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(13, 13)
        Me.Label27.TabIndex = 98
        Me.Label27.Text = "Assegnatario"
        '
        'DtAssegnazioneAl
        '
        Me.DtAssegnazioneAl.Checked = False
        Me.DtAssegnazioneAl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtAssegnazioneAl.Location = New System.Drawing.Point(350, 91)
        Me.DtAssegnazioneAl.Name = "DtAssegnazioneAl"
        Me.DtAssegnazioneAl.ShowCheckBox = True
        Me.DtAssegnazioneAl.Size = New System.Drawing.Size(157, 21)
        Me.DtAssegnazioneAl.TabIndex = 30
        '
        'GBSearchUtente
        '
        Me.GBSearchUtente.Controls.Add(Me.txtContoLantelix)
        Me.GBSearchUtente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.GBSearchUtente.Location = New System.Drawing.Point(11, 134)
        Me.GBSearchUtente.Name = "GBSearchUtente"
        Me.GBSearchUtente.Size = New System.Drawing.Size(472, 39)
        Me.GBSearchUtente.TabIndex = 0
        Me.GBSearchUtente.TabStop = False
        Me.GBSearchUtente.Text = "Ricerca per utente"
        '
        'txtContoLantelix
        '
        Me.txtContoLantelix.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.Stringa
        Me.txtContoLantelix.BackColor = System.Drawing.Color.White
        Me.txtContoLantelix.Backcolor1 = System.Drawing.Color.White
        Me.txtContoLantelix.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtContoLantelix.ConnectToListView = False
        Me.txtContoLantelix.CustomInputTypeString = Nothing
        Me.txtContoLantelix.EnterColor = System.Drawing.Color.White
        Me.txtContoLantelix.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txtContoLantelix.EnterForeColor = System.Drawing.Color.Black
        Me.txtContoLantelix.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContoLantelix.ForeColor = System.Drawing.Color.Black
        Me.txtContoLantelix.HelpString = ""
        Me.txtContoLantelix.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.Stringa
        Me.txtContoLantelix.IsValidated = False
        Me.txtContoLantelix.LeaveColor = System.Drawing.Color.White
        Me.txtContoLantelix.LeaveFocusColor = System.Drawing.Color.White
        Me.txtContoLantelix.LeaveForeColor = System.Drawing.Color.Black
        Me.txtContoLantelix.ListView = Nothing
        Me.txtContoLantelix.Location = New System.Drawing.Point(38, 14)
        Me.txtContoLantelix.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtContoLantelix.MandatoryField = False
        Me.txtContoLantelix.Max = CType(0, Long)
        Me.txtContoLantelix.MaxLength = 100
        Me.txtContoLantelix.Min = CType(0, Long)
        Me.txtContoLantelix.Name = "txtContoLantelix"
        Me.txtContoLantelix.OnEnterBackMoveFocus = False
        Me.txtContoLantelix.OnLeftRightMoveFocus = False
        Me.txtContoLantelix.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.x
        Me.txtContoLantelix.RegularExpression = Nothing
        Me.txtContoLantelix.RegularExpressionErrorMessage = Nothing
        Me.txtContoLantelix.SearchColumnIndex = 0
        Me.txtContoLantelix.ShowHelp = False
        Me.txtContoLantelix.ShowMessage = False
        Me.txtContoLantelix.Size = New System.Drawing.Size(410, 20)
        Me.txtContoLantelix.TabIndex = 5
        '
        'ButtonNuovaPratica
        '
        Me.ButtonNuovaPratica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNuovaPratica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonNuovaPratica.Location = New System.Drawing.Point(98, 25)
        Me.ButtonNuovaPratica.Name = "ButtonNuovaPratica"
        Me.ButtonNuovaPratica.Size = New System.Drawing.Size(112, 27)
        Me.ButtonNuovaPratica.TabIndex = 0
        Me.ButtonNuovaPratica.Text = "Trasforma in Fascicolo"
        Me.ButtonNuovaPratica.UseVisualStyleBackColor = True
        '
        'ButtonEliminaPratica
        '
        Me.ButtonEliminaPratica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEliminaPratica.ForeColor = System.Drawing.Color.Green
        Me.ButtonEliminaPratica.Location = New System.Drawing.Point(215, 25)
        Me.ButtonEliminaPratica.Name = "ButtonEliminaPratica"
        Me.ButtonEliminaPratica.Size = New System.Drawing.Size(112, 27)
        Me.ButtonEliminaPratica.TabIndex = 0
        Me.ButtonEliminaPratica.Text = "Sposta su Registro"
        Me.ButtonEliminaPratica.UseVisualStyleBackColor = True
        '
        'GBRigaTrovate
        '
        Me.GBRigaTrovate.Controls.Add(Me.LvwDati)
        Me.GBRigaTrovate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular)
        Me.GBRigaTrovate.Location = New System.Drawing.Point(5, 234)
        Me.GBRigaTrovate.Name = "GBRigaTrovate"
        Me.GBRigaTrovate.Size = New System.Drawing.Size(759, 165)
        Me.GBRigaTrovate.TabIndex = 1
        Me.GBRigaTrovate.TabStop = False
        Me.GBRigaTrovate.Text = "Editor Massivo di Normativa"
        '
        'LvwDati
        '
        Me.LvwDati.CheckBoxes = True
        Me.LvwDati.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader10, Me.columnHeader4, Me.columnHeader5, Me.columnHeader6})
        Me.LvwDati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvwDati.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LvwDati.FullRowSelect = True
        Me.LvwDati.HideSelection = False
        Me.LvwDati.Location = New System.Drawing.Point(3, 16)
        Me.LvwDati.MultiSelect = False
        Me.LvwDati.Name = "LvwDati"
        Me.LvwDati.Size = New System.Drawing.Size(753, 146)
        Me.LvwDati.TabIndex = 0
        Me.LvwDati.UseCompatibleStateImageBehavior = False
        Me.LvwDati.View = System.Windows.Forms.View.Details
        '
        'columnHeader10
        '
        Me.columnHeader10.Text = "Copy"
        Me.columnHeader10.Width = 500
        '
        'columnHeader4
        '
        Me.columnHeader4.Text = "Tipo documento"
        Me.columnHeader4.Width = 150
        '
        'columnHeader5
        '
        Me.columnHeader5.Width = 150
        '
        'columnHeader6
        '
        Me.columnHeader6.Width = 150
        '
        'GB_DettaglioPratica
        '
        Me.GB_DettaglioPratica.Controls.Add(Me.LvwNote)
        Me.GB_DettaglioPratica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_DettaglioPratica.Location = New System.Drawing.Point(1, 326)
        Me.GB_DettaglioPratica.Name = "GB_DettaglioPratica"
        Me.GB_DettaglioPratica.Size = New System.Drawing.Size(759, 165)
        Me.GB_DettaglioPratica.TabIndex = 23
        Me.GB_DettaglioPratica.TabStop = False
        Me.GB_DettaglioPratica.Text = "Inserimento massivo nuovi documenti"
        '
        'LvwNote
        '
        ToolTip2.BackColor = CType(-2147483624, Long)
        ToolTip2.Centered = False
        ToolTip2.DelayTime = 500
        ToolTip2.ForeColor = CType(-2147483640, Long)
        ToolTip2.Icon = WebControl.CBalloonToolTip.ttIconType.Info
        ToolTip2.PopupOnDemand = False
        ToolTip2.Style = WebControl.CBalloonToolTip.ttStyleEnum.Office2000
        ToolTip2.TipFont = Nothing
        ToolTip2.TipText = Nothing
        ToolTip2.Title = Nothing
        ToolTip2.VisibleTime = 2147483647
        Me.LvwNote.BaloonToolTip = ToolTip2
        Me.LvwNote.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader1, Me.columnHeader7, Me.columnHeader8, Me.columnHeader9})
        Me.LvwNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvwNote.EditableColumn = 0
        Me.LvwNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LvwNote.FullRowSelect = True
        Me.LvwNote.HideSelection = False
        Me.LvwNote.Location = New System.Drawing.Point(3, 16)
        Me.LvwNote.MultiSelect = False
        Me.LvwNote.Name = "LvwNote"
        Me.LvwNote.Size = New System.Drawing.Size(753, 146)
        Me.LvwNote.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LvwNote.TabIndex = 0
        Me.LvwNote.TextBox = Nothing
        Me.LvwNote.UseCompatibleStateImageBehavior = False
        Me.LvwNote.View = System.Windows.Forms.View.Details
        '
        'columnHeader1
        '
        Me.columnHeader1.Text = "Copy"
        Me.columnHeader1.Width = 324
        '
        'columnHeader7
        '
        Me.columnHeader7.Text = "Tipo documento"
        Me.columnHeader7.Width = 155
        '
        'columnHeader8
        '
        Me.columnHeader8.Width = 150
        '
        'columnHeader9
        '
        Me.columnHeader9.Width = 150
        '
        'btnAnnulla
        '
        Me.btnAnnulla.BackColor = System.Drawing.Color.Transparent
        Me.btnAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(109, 494)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(100, 30)
        Me.btnAnnulla.TabIndex = 13
        Me.btnAnnulla.Text = "Elimina"
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnSalva
        '
        Me.btnSalva.BackColor = System.Drawing.Color.Transparent
        Me.btnSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalva.Image = Global.NORROTIA.My.Resources.Resources.save
        Me.btnSalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalva.Location = New System.Drawing.Point(6, 494)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(100, 30)
        Me.btnSalva.TabIndex = 12
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = False
        '
        'ChkConNote
        '
        Me.ChkConNote.AutoSize = True
        Me.ChkConNote.Location = New System.Drawing.Point(10, 498)
        Me.ChkConNote.Name = "ChkConNote"
        Me.ChkConNote.Size = New System.Drawing.Size(127, 17)
        Me.ChkConNote.TabIndex = 27
        Me.ChkConNote.Text = "Visualizza documenti"
        Me.ChkConNote.UseVisualStyleBackColor = True
        Me.ChkConNote.Visible = False
        '
        'LvwFascicoli
        '
        ToolTip3.BackColor = CType(-2147483624, Long)
        ToolTip3.Centered = False
        ToolTip3.DelayTime = 500
        ToolTip3.ForeColor = CType(-2147483640, Long)
        ToolTip3.Icon = WebControl.CBalloonToolTip.ttIconType.Info
        ToolTip3.PopupOnDemand = False
        ToolTip3.Style = WebControl.CBalloonToolTip.ttStyleEnum.Office2000
        ToolTip3.TipFont = Nothing
        ToolTip3.TipText = Nothing
        ToolTip3.Title = Nothing
        ToolTip3.VisibleTime = 2147483647
        Me.LvwFascicoli.BaloonToolTip = ToolTip3
        Me.LvwFascicoli.CheckBoxes = True
        Me.LvwFascicoli.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader3, Me.columnHeader11, Me.columnHeader12})
        Me.LvwFascicoli.EditableColumn = 0
        Me.LvwFascicoli.FullRowSelect = True
        Me.LvwFascicoli.HideSelection = False
        Me.LvwFascicoli.Location = New System.Drawing.Point(3, 16)
        Me.LvwFascicoli.MultiSelect = False
        Me.LvwFascicoli.Name = "LvwFascicoli"
        Me.LvwFascicoli.Size = New System.Drawing.Size(753, 146)
        Me.LvwFascicoli.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LvwFascicoli.TabIndex = 0
        Me.LvwFascicoli.TextBox = Nothing
        Me.LvwFascicoli.UseCompatibleStateImageBehavior = False
        Me.LvwFascicoli.View = System.Windows.Forms.View.Details
        Me.LvwFascicoli.Visible = False
        '
        'columnHeader3
        '
        Me.columnHeader3.Text = "Copy"
        Me.columnHeader3.Width = 500
        '
        'columnHeader11
        '
        Me.columnHeader11.Text = "Tipo documento"
        Me.columnHeader11.Width = 150
        '
        'columnHeader12
        '
        Me.columnHeader12.Width = 150
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 26)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = Global.NORROTIA.My.Resources.Resources.delete
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DeleteMenuItem.Text = "Cancella..."
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemSeleziona})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(153, 26)
        '
        'ToolStripMenuItemSeleziona
        '
        Me.ToolStripMenuItemSeleziona.Image = Global.NORROTIA.My.Resources.Resources._Select
        Me.ToolStripMenuItemSeleziona.Name = "ToolStripMenuItemSeleziona"
        Me.ToolStripMenuItemSeleziona.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItemSeleziona.Text = "Seleziona Tutto"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemAzzera})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(153, 26)
        '
        'ToolStripMenuItemAzzera
        '
        Me.ToolStripMenuItemAzzera.Image = Global.NORROTIA.My.Resources.Resources.Cross
        Me.ToolStripMenuItemAzzera.Name = "ToolStripMenuItemAzzera"
        Me.ToolStripMenuItemAzzera.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItemAzzera.Text = "Deseleziona Tutto"
        '
        'btnEsporta
        '
        Me.btnEsporta.BackColor = System.Drawing.Color.Transparent
        Me.btnEsporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsporta.Image = Global.NORROTIA.My.Resources.Resources.movie_file
        Me.btnEsporta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsporta.Location = New System.Drawing.Point(113, 25)
        Me.btnEsporta.Name = "btnEsporta"
        Me.btnEsporta.Size = New System.Drawing.Size(100, 30)
        Me.btnEsporta.TabIndex = 9
        Me.btnEsporta.Text = "Esporta"
        Me.btnEsporta.UseVisualStyleBackColor = False
        '
        'frm_ExtractMinutBM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.GradientPanel2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_ExtractMinutBM"
        Me.Text = "Extract Template"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        Me.GBRicerca.ResumeLayout(False)
        Me.GrbEstremi.ResumeLayout(False)
        Me.GrbEstremi.PerformLayout()
        Me.GBSearchUtente.ResumeLayout(False)
        Me.GBSearchUtente.PerformLayout()
        Me.GBRigaTrovate.ResumeLayout(False)
        Me.GB_DettaglioPratica.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.cmdCreateD = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdCreateD)
        Me.lnkSupport = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.lnkSupport)
        Me.Panel2 = New UIComponents.GradientPanel()
        Me.btnMainMeeting = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnMainMeeting)
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCancel)
        Me.grp_ApplyTemplate = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_ApplyTemplate)
        Me.lstvw_ListTemplate = New WebControl.WebListView()
        Me.Controls.Add(Me.lstvw_ListTemplate)
        Me.lstvw_ListTemplate_ClmID = New System.Windows.Forms.ColumnHeader()
        Me.lstvw_ListTemplate_ClmName = New System.Windows.Forms.ColumnHeader()
        Me.lstvw_ListTemplate_ClmType = New System.Windows.Forms.ColumnHeader()
        Me.txtTypeTemplate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTypeTemplate)
        Me.chkTemplateAsDefault = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkTemplateAsDefault)
        Me.columnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.cms_ListTemplate = New System.Windows.Forms.ContextMenuStrip()
        Me.mnu_Renametemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOKApplyTemplates = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnOKApplyTemplates)
        Me.grp_TypeTemplate = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_TypeTemplate)
        Me.grp_ListSaveNew = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grp_ListSaveNew)
        Me.lstvw_ListSaveNew = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lstvw_ListSaveNew)
        Me.lstvw_ListSaveNew_ClmName = New System.Windows.Forms.ColumnHeader()
        Me.lstvw_ListSaveNew_ClmType = New System.Windows.Forms.ColumnHeader()
        Me.lstvw_ListSaveNew_ClmID = New System.Windows.Forms.ColumnHeader()
        Me.lstvw_ListSaveNew_ClmDesc = New System.Windows.Forms.ColumnHeader()
        Me.btn_SelectDir = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_SelectDir)
        Me.btn_LoadMeeting = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_LoadMeeting)
        Me.cms_ListSaveNew = New System.Windows.Forms.ContextMenuStrip()
        Me.mnu_RenameNewTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_TempData = New System.Windows.Forms.ContextMenuStrip()
        Me.mnu_TempData = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_TemplateSelect = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_TemplateSelect)
        Me.txt_DirectorFilter = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DirectorFilter)
        Me.lstvw_TempData = New WebControl.WebListView()
        Me.Controls.Add(Me.lstvw_TempData)
        Me.grpStep1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpStep1)
        Me.btnShow = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnShow)
        Me.grpDateSelection = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpDateSelection)
        Me.rdoDAll = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdoDAll)
        Me.lbl_DateSelection = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateSelection)
        Me.rdoDSelected = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdoDSelected)
        Me.dtpFooterSelect = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpFooterSelect)
        Me.dtp4edt = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp4edt)
        Me.lbl4To = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl4To)
        Me.lbl4From = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl4From)
        Me.lbl_Footer = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Footer)
        Me.lbl_Introd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Introd)
        Me.lbl_Step1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Step1)
        Me.lbl_Step2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Step2)
        Me.lbl_Step3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Step3)
        Me.lbl_Step4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Step4)
        Me.txt_Search = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Search)
        Me.lbl_Search = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Search)
        Me.dtp4Sdt = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp4Sdt)
        Me.lbl_FooterDate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_FooterDate)
        Me.dtpIntrodSelect = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpIntrodSelect)
        Me.lbl_IntrodDate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_IntrodDate)
        Me.lbl_DOH = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DOH)
        Me.cbo_DOH = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_DOH)
        Me.lbl_DirectorFilter = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DirectorFilter)
        Me.btnExtract = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnExtract)
        Me.ButtonX1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButtonX1)
        Me.TextBoxX1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxX1)
        Me.ComboBoxEx1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.ComboBoxEx1)
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker1)
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker2)
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker3)
        Me.DTmTime = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DTmTime)
        Me.CheckBoxX2 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBoxX2)
        Me.CheckBoxX3 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBoxX3)
        Me.txtadjurnpalce = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtadjurnpalce)
        Me.lstRelationAvl = New WebControl.WebListView()
        Me.Controls.Add(Me.lstRelationAvl)
        Me.ListViewEx1 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.ListViewEx1)
        Me.LabelX20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LabelX20)
        Me.txtsearchopt = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtsearchopt)
        Me.LinkLabelExistMeet = New System.Windows.Forms.LinkLabel()
        Me.Controls.Add(Me.LinkLabelExistMeet)
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Cancel_Button)
        Me.btnLoadMeeting = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLoadMeeting)
        Me.btnLoadCommittee = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnLoadCommittee)
        Me.btnShowResolution = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnShowResolution)
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnRefresh)
        Me.lvOutputDiagram = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvOutputDiagram)
        Me.lvDigramAtta = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvDigramAtta)
        Me.lblDiagramTotal = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblDiagramTotal)
        Me.cntmnuAddTag = New System.Windows.Forms.ContextMenuStrip()
        Me.cntmnuRemoveTag = New System.Windows.Forms.ContextMenuStrip()
        Me.mnuRemoveTag = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddTag = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAddTag = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnAddTag)
        Me.btnRemoveTag = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnRemoveTag)
        Me.chkShowPreview = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkShowPreview)
        Me.pnlPreview = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.pnlPreview)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.lvw_advcheck = New WebControl.WebListView()
        Me.Controls.Add(Me.lvw_advcheck)
        Me.txt_Name = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Name)
        Me.chk_advancesearch = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_advancesearch)
        Me.ResolutionName = New System.Windows.Forms.ColumnHeader()
        Me.ResId = New System.Windows.Forms.ColumnHeader()
        Me.TypeId = New System.Windows.Forms.ColumnHeader()
        Me.Id = New System.Windows.Forms.ColumnHeader()
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnNew)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.GrpResForMeeting = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GrpResForMeeting)
        Me.lvw_ResForMeeting = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_ResForMeeting)
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.BtnRemoveResForMeeting = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnRemoveResForMeeting)
        Me.BtnAddResForMeeting = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.BtnAddResForMeeting)
        Me.CMSAddResForMeeting = New System.Windows.Forms.ContextMenuStrip()
        Me.TsAddToMeeting = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSRemoveResForMeeting = New System.Windows.Forms.ContextMenuStrip()
        Me.TsRemoveFromMeeting = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.txtPlaceOfMeeting = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPlaceOfMeeting)
        Me.lvw_ResMaster = New WebControl.WebListView()
        Me.Controls.Add(Me.lvw_ResMaster)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.btn_print = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_print)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.rdoOther = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdoOther)
        Me.rdoRegisteredOffice = New System.Windows.Forms.RadioButton()
        Me.Controls.Add(Me.rdoRegisteredOffice)
        Me.dtp_prvMeetDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_prvMeetDate)
        Me.dtp_meettime = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_meettime)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.txt_place = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_place)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.dt_Appointment = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dt_Appointment)
        Me.dtp_Date = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Date)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.CmbdirName = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbdirName)
        Me.lbl_dirName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_dirName)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.LvBDoc = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.LvBDoc)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCreateD As System.Windows.Forms.Button
    Friend WithEvents lnkSupport As System.Windows.Forms.Button
    Friend WithEvents txtContoLantelix As WebControl.WebTextBox
    Friend WithEvents LvwNote As WebControl.WebListView
    Friend WithEvents lblDesRegistro As System.Windows.Forms.Label
    Friend WithEvents btnReport As System.Windows.Forms.Button
    Friend WithEvents ButtonCerca As System.Windows.Forms.Button
    Friend WithEvents GrbEstremi As System.Windows.Forms.GroupBox
    Friend WithEvents GBRicerca As System.Windows.Forms.GroupBox
    Friend WithEvents GBSearchUtente As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonNuovaPratica As System.Windows.Forms.Button
    Friend WithEvents ButtonEliminaPratica As System.Windows.Forms.Button
    Friend WithEvents GBRigaTrovate As System.Windows.Forms.GroupBox
    Friend WithEvents GB_DettaglioPratica As System.Windows.Forms.GroupBox
    Friend WithEvents lblOggetto As System.Windows.Forms.Label
    Friend WithEvents cmbTipoRegistro As WebControl.WebCombo
    Friend WithEvents dtCreazioneDal As System.Windows.Forms.RadioButton
    Friend WithEvents lblIntervento As System.Windows.Forms.Label
    Friend WithEvents dtCreazioneAl As System.Windows.Forms.RadioButton
    Friend WithEvents DtCreazioneAl_Dal As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtCreazioneDt_al As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAl As System.Windows.Forms.Label
    Friend WithEvents lblDal As System.Windows.Forms.Label
    Friend WithEvents txtDataInizioCreazione As WebControl.WebTextBox
    Friend WithEvents txtNrPratica As WebControl.WebTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents dtAssegnazioneDal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents DtAssegnazioneAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents LvwDati As System.Windows.Forms.ListView
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents ChkConNote As System.Windows.Forms.CheckBox
    Friend WithEvents LvwFascicoli As WebControl.WebListView
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemSeleziona As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemAzzera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEsporta As System.Windows.Forms.Button
    Friend WithEvents LvBDoc As System.Windows.Forms.ListView
End Class
