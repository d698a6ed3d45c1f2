<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Form23_DetailsOfResolution
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CBalloonToolTip4 As WebControl.CBalloonToolTip = New WebControl.CBalloonToolTip()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.grp_postalresolution = New System.Windows.Forms.GroupBox()
        Me.lbl_ResoPassedByPostalBallot = New System.Windows.Forms.Label()
        Me.grpBox_ResoPassedByPostalBallot = New System.Windows.Forms.GroupBox()
        Me.rdb_ResoPassedByPostalBallot_Yes = New WebControl.WebRadioButton()
        Me.rdb_ResoPassedByPostalBallot_No = New WebControl.WebRadioButton()
        Me.lbl_AuthPassingReso = New System.Windows.Forms.Label()
        Me.grpBox_AuthPassingReso = New System.Windows.Forms.GroupBox()
        Me.rdb_Reso_Creditors = New WebControl.WebRadioButton()
        Me.rdb_Reso_ClsOfShareHolder = New WebControl.WebRadioButton()
        Me.rdb_Reso_BoardOfDirectors = New WebControl.WebRadioButton()
        Me.rdb_Reso_ShareHolders = New WebControl.WebRadioButton()
        Me.lbl_TypeOfReso = New System.Windows.Forms.Label()
        Me.grpBox_TypeOfReso = New System.Windows.Forms.GroupBox()
        Me.rdb_RequisiteMajority = New WebControl.WebRadioButton()
        Me.rdb_OrdReso = New WebControl.WebRadioButton()
        Me.rdb_SpclReso = New WebControl.WebRadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_Reso_SectionNum_1956 = New WebControl.WebTextBox()
        Me.lbl_Reso_SectionNum_1956 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_Reso_OtherPurpose = New WebControl.WebTextBox()
        Me.lbl_Reso_OtherPurpose = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.txt_NumOfLiquidator = New WebControl.WebTextBox()
        Me.lbl_NumOfLiquidator = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txt_Reso_OtherDetails = New WebControl.WebTextBox()
        Me.lbl_Reso_OtherDetails = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt_SubjMatterOfReso = New WebControl.WebTextBox()
        Me.lbl_SubjMatterOfReso = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt_Reso_SectionNum = New WebControl.WebTextBox()
        Me.lbl_Reso_SectionNum = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_SRN_Num = New WebControl.WebTextBox()
        Me.lbl_SRN_Num = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl_PurposeOfPassingReso = New System.Windows.Forms.Label()
        Me.cmb_PurposeOfPassingReso = New WebControl.WebCombo()
        Me.GroupBox2.SuspendLayout()
        Me.grp_postalresolution.SuspendLayout()
        Me.grpBox_ResoPassedByPostalBallot.SuspendLayout()
        Me.grpBox_AuthPassingReso.SuspendLayout()
        Me.grpBox_TypeOfReso.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.grp_postalresolution)
        Me.GroupBox2.Controls.Add(Me.txt_Reso_SectionNum_1956)
        Me.GroupBox2.Controls.Add(Me.lbl_Reso_SectionNum_1956)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txt_Reso_OtherPurpose)
        Me.GroupBox2.Controls.Add(Me.lbl_Reso_OtherPurpose)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.btn_Close)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.btn_Add)
        Me.GroupBox2.Controls.Add(Me.txt_NumOfLiquidator)
        Me.GroupBox2.Controls.Add(Me.lbl_NumOfLiquidator)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.txt_Reso_OtherDetails)
        Me.GroupBox2.Controls.Add(Me.lbl_Reso_OtherDetails)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.txt_SubjMatterOfReso)
        Me.GroupBox2.Controls.Add(Me.lbl_SubjMatterOfReso)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.txt_Reso_SectionNum)
        Me.GroupBox2.Controls.Add(Me.lbl_Reso_SectionNum)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txt_SRN_Num)
        Me.GroupBox2.Controls.Add(Me.lbl_SRN_Num)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lbl_PurposeOfPassingReso)
        Me.GroupBox2.Controls.Add(Me.cmb_PurposeOfPassingReso)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(526, 412)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'grp_postalresolution
        '
        Me.grp_postalresolution.Controls.Add(Me.lbl_ResoPassedByPostalBallot)
        Me.grp_postalresolution.Controls.Add(Me.grpBox_ResoPassedByPostalBallot)
        Me.grp_postalresolution.Controls.Add(Me.lbl_AuthPassingReso)
        Me.grp_postalresolution.Controls.Add(Me.grpBox_AuthPassingReso)
        Me.grp_postalresolution.Controls.Add(Me.lbl_TypeOfReso)
        Me.grp_postalresolution.Controls.Add(Me.grpBox_TypeOfReso)
        Me.grp_postalresolution.Controls.Add(Me.Label2)
        Me.grp_postalresolution.Controls.Add(Me.Label8)
        Me.grp_postalresolution.Location = New System.Drawing.Point(7, 3)
        Me.grp_postalresolution.Name = "grp_postalresolution"
        Me.grp_postalresolution.Size = New System.Drawing.Size(511, 341)
        Me.grp_postalresolution.TabIndex = 241
        Me.grp_postalresolution.TabStop = False
        Me.grp_postalresolution.Visible = False
        '
        'lbl_ResoPassedByPostalBallot
        '
        Me.lbl_ResoPassedByPostalBallot.AutoSize = True
        Me.lbl_ResoPassedByPostalBallot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ResoPassedByPostalBallot.Location = New System.Drawing.Point(6, 3)
        Me.lbl_ResoPassedByPostalBallot.Name = "lbl_ResoPassedByPostalBallot"
        Me.lbl_ResoPassedByPostalBallot.Size = New System.Drawing.Size(387, 14)
        Me.lbl_ResoPassedByPostalBallot.TabIndex = 259
        Me.lbl_ResoPassedByPostalBallot.Tag = ""
        Me.lbl_ResoPassedByPostalBallot.Text = "Whether resolution(s) passed by means of postal ballot?"
        '
        'grpBox_ResoPassedByPostalBallot
        '
        Me.grpBox_ResoPassedByPostalBallot.Controls.Add(Me.rdb_ResoPassedByPostalBallot_Yes)
        Me.grpBox_ResoPassedByPostalBallot.Controls.Add(Me.rdb_ResoPassedByPostalBallot_No)
        Me.grpBox_ResoPassedByPostalBallot.Location = New System.Drawing.Point(5, 17)
        Me.grpBox_ResoPassedByPostalBallot.Name = "grpBox_ResoPassedByPostalBallot"
        Me.grpBox_ResoPassedByPostalBallot.Size = New System.Drawing.Size(500, 36)
        Me.grpBox_ResoPassedByPostalBallot.TabIndex = 261
        Me.grpBox_ResoPassedByPostalBallot.TabStop = False
        '
        'rdb_ResoPassedByPostalBallot_Yes
        '
        Me.rdb_ResoPassedByPostalBallot_Yes.AutoSize = True
        Me.rdb_ResoPassedByPostalBallot_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_ResoPassedByPostalBallot_Yes.Location = New System.Drawing.Point(12, 16)
        Me.rdb_ResoPassedByPostalBallot_Yes.Name = "rdb_ResoPassedByPostalBallot_Yes"
        Me.rdb_ResoPassedByPostalBallot_Yes.Size = New System.Drawing.Size(40, 18)
        Me.rdb_ResoPassedByPostalBallot_Yes.TabIndex = 197
        Me.rdb_ResoPassedByPostalBallot_Yes.Tag = ""
        Me.rdb_ResoPassedByPostalBallot_Yes.Text = "Yes"
        Me.rdb_ResoPassedByPostalBallot_Yes.UseVisualStyleBackColor = True
        '
        'rdb_ResoPassedByPostalBallot_No
        '
        Me.rdb_ResoPassedByPostalBallot_No.AutoSize = True
        Me.rdb_ResoPassedByPostalBallot_No.Checked = True
        Me.rdb_ResoPassedByPostalBallot_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_ResoPassedByPostalBallot_No.Location = New System.Drawing.Point(75, 16)
        Me.rdb_ResoPassedByPostalBallot_No.Name = "rdb_ResoPassedByPostalBallot_No"
        Me.rdb_ResoPassedByPostalBallot_No.Size = New System.Drawing.Size(41, 18)
        Me.rdb_ResoPassedByPostalBallot_No.TabIndex = 198
        Me.rdb_ResoPassedByPostalBallot_No.TabStop = True
        Me.rdb_ResoPassedByPostalBallot_No.Tag = ""
        Me.rdb_ResoPassedByPostalBallot_No.Text = "No"
        Me.rdb_ResoPassedByPostalBallot_No.UseVisualStyleBackColor = True
        '
        'lbl_AuthPassingReso
        '
        Me.lbl_AuthPassingReso.AutoSize = True
        Me.lbl_AuthPassingReso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AuthPassingReso.Location = New System.Drawing.Point(6, 49)
        Me.lbl_AuthPassingReso.Name = "lbl_AuthPassingReso"
        Me.lbl_AuthPassingReso.Size = New System.Drawing.Size(138, 14)
        Me.lbl_AuthPassingReso.TabIndex = 238
        Me.lbl_AuthPassingReso.Tag = ""
        Me.lbl_AuthPassingReso.Text = "Auth For Passing Reso"
        '
        'grpBox_AuthPassingReso
        '
        Me.grpBox_AuthPassingReso.Controls.Add(Me.rdb_Reso_Creditors)
        Me.grpBox_AuthPassingReso.Controls.Add(Me.rdb_Reso_ClsOfShareHolder)
        Me.grpBox_AuthPassingReso.Controls.Add(Me.rdb_Reso_BoardOfDirectors)
        Me.grpBox_AuthPassingReso.Controls.Add(Me.rdb_Reso_ShareHolders)
        Me.grpBox_AuthPassingReso.Location = New System.Drawing.Point(5, 63)
        Me.grpBox_AuthPassingReso.Name = "grpBox_AuthPassingReso"
        Me.grpBox_AuthPassingReso.Size = New System.Drawing.Size(500, 49)
        Me.grpBox_AuthPassingReso.TabIndex = 4
        Me.grpBox_AuthPassingReso.TabStop = False
        '
        'rdb_Reso_Creditors
        '
        Me.rdb_Reso_Creditors.AutoSize = True
        Me.rdb_Reso_Creditors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Reso_Creditors.Location = New System.Drawing.Point(5, 17)
        Me.rdb_Reso_Creditors.Name = "rdb_Reso_Creditors"
        Me.rdb_Reso_Creditors.Size = New System.Drawing.Size(70, 18)
        Me.rdb_Reso_Creditors.TabIndex = 199
        Me.rdb_Reso_Creditors.Tag = ""
        Me.rdb_Reso_Creditors.Text = "Creditor"
        Me.rdb_Reso_Creditors.UseVisualStyleBackColor = True
        '
        'rdb_Reso_ClsOfShareHolder
        '
        Me.rdb_Reso_ClsOfShareHolder.AutoSize = True
        Me.rdb_Reso_ClsOfShareHolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Reso_ClsOfShareHolder.Location = New System.Drawing.Point(342, 17)
        Me.rdb_Reso_ClsOfShareHolder.Name = "rdb_Reso_ClsOfShareHolder"
        Me.rdb_Reso_ClsOfShareHolder.Size = New System.Drawing.Size(151, 18)
        Me.rdb_Reso_ClsOfShareHolder.TabIndex = 201
        Me.rdb_Reso_ClsOfShareHolder.Tag = ""
        Me.rdb_Reso_ClsOfShareHolder.Text = "Class Of Shareholder"
        Me.rdb_Reso_ClsOfShareHolder.UseVisualStyleBackColor = True
        '
        'rdb_Reso_BoardOfDirectors
        '
        Me.rdb_Reso_BoardOfDirectors.AutoSize = True
        Me.rdb_Reso_BoardOfDirectors.Checked = True
        Me.rdb_Reso_BoardOfDirectors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Reso_BoardOfDirectors.Location = New System.Drawing.Point(105, 17)
        Me.rdb_Reso_BoardOfDirectors.Name = "rdb_Reso_BoardOfDirectors"
        Me.rdb_Reso_BoardOfDirectors.Size = New System.Drawing.Size(113, 18)
        Me.rdb_Reso_BoardOfDirectors.TabIndex = 200
        Me.rdb_Reso_BoardOfDirectors.TabStop = True
        Me.rdb_Reso_BoardOfDirectors.Tag = ""
        Me.rdb_Reso_BoardOfDirectors.Text = "Board of Director"
        Me.rdb_Reso_BoardOfDirectors.UseVisualStyleBackColor = True
        '
        'rdb_Reso_ShareHolders
        '
        Me.rdb_Reso_ShareHolders.AutoSize = True
        Me.rdb_Reso_ShareHolders.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Reso_ShareHolders.Location = New System.Drawing.Point(221, 17)
        Me.rdb_Reso_ShareHolders.Name = "rdb_Reso_ShareHolders"
        Me.rdb_Reso_ShareHolders.Size = New System.Drawing.Size(117, 18)
        Me.rdb_Reso_ShareHolders.TabIndex = 202
        Me.rdb_Reso_ShareHolders.Tag = ""
        Me.rdb_Reso_ShareHolders.Text = "Share Holders"
        Me.rdb_Reso_ShareHolders.UseVisualStyleBackColor = True
        '
        'lbl_TypeOfReso
        '
        Me.lbl_TypeOfReso.AutoSize = True
        Me.lbl_TypeOfReso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TypeOfReso.Location = New System.Drawing.Point(6, 117)
        Me.lbl_TypeOfReso.Name = "lbl_TypeOfReso"
        Me.lbl_TypeOfReso.Size = New System.Drawing.Size(84, 14)
        Me.lbl_TypeOfReso.TabIndex = 258
        Me.lbl_TypeOfReso.Tag = ""
        Me.lbl_TypeOfReso.Text = "Type Of Reso"
        '
        'grpBox_TypeOfReso
        '
        Me.grpBox_TypeOfReso.Controls.Add(Me.rdb_RequisiteMajority)
        Me.grpBox_TypeOfReso.Controls.Add(Me.rdb_OrdReso)
        Me.grpBox_TypeOfReso.Controls.Add(Me.rdb_SpclReso)
        Me.grpBox_TypeOfReso.Location = New System.Drawing.Point(5, 130)
        Me.grpBox_TypeOfReso.Name = "grpBox_TypeOfReso"
        Me.grpBox_TypeOfReso.Size = New System.Drawing.Size(500, 47)
        Me.grpBox_TypeOfReso.TabIndex = 4
        Me.grpBox_TypeOfReso.TabStop = False
        '
        'rdb_RequisiteMajority
        '
        Me.rdb_RequisiteMajority.AutoSize = True
        Me.rdb_RequisiteMajority.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_RequisiteMajority.Location = New System.Drawing.Point(235, 23)
        Me.rdb_RequisiteMajority.Name = "rdb_RequisiteMajority"
        Me.rdb_RequisiteMajority.Size = New System.Drawing.Size(222, 18)
        Me.rdb_RequisiteMajority.TabIndex = 202
        Me.rdb_RequisiteMajority.Tag = ""
        Me.rdb_RequisiteMajority.Text = "Special Resolution required by requisite majority"
        Me.rdb_RequisiteMajority.UseVisualStyleBackColor = True
        '
        'rdb_OrdReso
        '
        Me.rdb_OrdReso.AutoSize = True
        Me.rdb_OrdReso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_OrdReso.Location = New System.Drawing.Point(5, 23)
        Me.rdb_OrdReso.Name = "rdb_OrdReso"
        Me.rdb_OrdReso.Size = New System.Drawing.Size(98, 18)
        Me.rdb_OrdReso.TabIndex = 199
        Me.rdb_OrdReso.Tag = ""
        Me.rdb_OrdReso.Text = "Ordinary Reso"
        Me.rdb_OrdReso.UseVisualStyleBackColor = True
        '
        'rdb_SpclReso
        '
        Me.rdb_SpclReso.AutoSize = True
        Me.rdb_SpclReso.Checked = True
        Me.rdb_SpclReso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_SpclReso.Location = New System.Drawing.Point(127, 23)
        Me.rdb_SpclReso.Name = "rdb_SpclReso"
        Me.rdb_SpclReso.Size = New System.Drawing.Size(96, 18)
        Me.rdb_SpclReso.TabIndex = 200
        Me.rdb_SpclReso.TabStop = True
        Me.rdb_SpclReso.Tag = ""
        Me.rdb_SpclReso.Text = "Special Reso"
        Me.rdb_SpclReso.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(202, 431)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(12, 14)
        Me.Label2.TabIndex = 200
        Me.Label2.Text = "*"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(235, 862)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(12, 14)
        Me.Label8.TabIndex = 200
        Me.Label8.Text = "*"
        '
        'txt_Reso_SectionNum_1956
        '
        Me.txt_Reso_SectionNum_1956.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Reso_SectionNum_1956.BackColor = System.Drawing.Color.White
        Me.txt_Reso_SectionNum_1956.Backcolor1 = System.Drawing.Color.White
        Me.txt_Reso_SectionNum_1956.ConnectToListView = False
        Me.txt_Reso_SectionNum_1956.CustomInputTypeString = Nothing
        Me.txt_Reso_SectionNum_1956.Enabled = False
        Me.txt_Reso_SectionNum_1956.EnterColor = System.Drawing.Color.White
        Me.txt_Reso_SectionNum_1956.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Reso_SectionNum_1956.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Reso_SectionNum_1956.ForeColor = System.Drawing.Color.Black
        Me.txt_Reso_SectionNum_1956.HelpString = ""
        Me.txt_Reso_SectionNum_1956.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NONE
        Me.txt_Reso_SectionNum_1956.IsValidated = False
        Me.txt_Reso_SectionNum_1956.LeaveColor = System.Drawing.Color.White
        Me.txt_Reso_SectionNum_1956.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Reso_SectionNum_1956.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Reso_SectionNum_1956.ListView = Nothing
        Me.txt_Reso_SectionNum_1956.Location = New System.Drawing.Point(219, 455)
        Me.txt_Reso_SectionNum_1956.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Reso_SectionNum_1956.MandatoryField = False
        Me.txt_Reso_SectionNum_1956.Max = 999999999999.0R
        Me.txt_Reso_SectionNum_1956.Min = 1.0R
        Me.txt_Reso_SectionNum_1956.Name = "txt_Reso_SectionNum_1956"
        Me.txt_Reso_SectionNum_1956.OnEnterBackMoveFocus = False
        Me.txt_Reso_SectionNum_1956.OnLeftRightMoveFocus = False
        Me.txt_Reso_SectionNum_1956.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.N0
        Me.txt_Reso_SectionNum_1956.ReadOnly = False
        Me.txt_Reso_SectionNum_1956.RegularExpression = Nothing
        Me.txt_Reso_SectionNum_1956.RegularExpressionErrorMessage = Nothing
        Me.txt_Reso_SectionNum_1956.SearchColumnIndex = -1
        Me.txt_Reso_SectionNum_1956.ShowHelp = False
        Me.txt_Reso_SectionNum_1956.ShowMessage = False
        Me.txt_Reso_SectionNum_1956.Size = New System.Drawing.Size(107, 24)
        Me.txt_Reso_SectionNum_1956.TabIndex = 234
        '
        'lbl_Reso_SectionNum_1956
        '
        Me.lbl_Reso_SectionNum_1956.AutoSize = True
        Me.lbl_Reso_SectionNum_1956.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reso_SectionNum_1956.Location = New System.Drawing.Point(6, 459)
        Me.lbl_Reso_SectionNum_1956.Name = "lbl_Reso_SectionNum_1956"
        Me.lbl_Reso_SectionNum_1956.Size = New System.Drawing.Size(212, 14)
        Me.lbl_Reso_SectionNum_1956.TabIndex = 122
        Me.lbl_Reso_SectionNum_1956.Tag = ""
        Me.lbl_Reso_SectionNum_1956.Text = "Section Of Companies Act, 1956"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(204, 653)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 14)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(251, 889)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(9, 16)
        Me.Label10.TabIndex = 200
        Me.Label10.Text = "*"
        '
        'txt_Reso_OtherPurpose
        '
        Me.txt_Reso_OtherPurpose.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Reso_OtherPurpose.BackColor = System.Drawing.Color.White
        Me.txt_Reso_OtherPurpose.Backcolor1 = System.Drawing.Color.White
        Me.txt_Reso_OtherPurpose.ConnectToListView = False
        Me.txt_Reso_OtherPurpose.CustomInputTypeString = Nothing
        Me.txt_Reso_OtherPurpose.Enabled = False
        Me.txt_Reso_OtherPurpose.EnterColor = System.Drawing.Color.White
        Me.txt_Reso_OtherPurpose.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Reso_OtherPurpose.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Reso_OtherPurpose.ForeColor = System.Drawing.Color.Black
        Me.txt_Reso_OtherPurpose.HelpString = ""
        Me.txt_Reso_OtherPurpose.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NONE
        Me.txt_Reso_OtherPurpose.IsValidated = False
        Me.txt_Reso_OtherPurpose.LeaveColor = System.Drawing.Color.White
        Me.txt_Reso_OtherPurpose.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Reso_OtherPurpose.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Reso_OtherPurpose.ListView = Nothing
        Me.txt_Reso_OtherPurpose.Location = New System.Drawing.Point(310, 174)
        Me.txt_Reso_OtherPurpose.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Reso_OtherPurpose.MandatoryField = False
        Me.txt_Reso_OtherPurpose.Max = 999999999999.0R
        Me.txt_Reso_OtherPurpose.Min = 1.0R
        Me.txt_Reso_OtherPurpose.Multiline = True
        Me.txt_Reso_OtherPurpose.Name = "txt_Reso_OtherPurpose"
        Me.txt_Reso_OtherPurpose.OnEnterBackMoveFocus = False
        Me.txt_Reso_OtherPurpose.OnLeftRightMoveFocus = False
        Me.txt_Reso_OtherPurpose.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.N0
        Me.txt_Reso_OtherPurpose.RegularExpression = Nothing
        Me.txt_Reso_OtherPurpose.RegularExpressionErrorMessage = Nothing
        Me.txt_Reso_OtherPurpose.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Reso_OtherPurpose.SearchColumnIndex = -1
        Me.txt_Reso_OtherPurpose.ShowHelp = False
        Me.txt_Reso_OtherPurpose.ShowMessage = False
        Me.txt_Reso_OtherPurpose.Size = New System.Drawing.Size(143, 24)
        Me.txt_Reso_OtherPurpose.TabIndex = 232
        '
        'lbl_Reso_OtherPurpose
        '
        Me.lbl_Reso_OtherPurpose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reso_OtherPurpose.Location = New System.Drawing.Point(9, 178)
        Me.lbl_Reso_OtherPurpose.Name = "lbl_Reso_OtherPurpose"
        Me.lbl_Reso_OtherPurpose.Size = New System.Drawing.Size(258, 14)
        Me.lbl_Reso_OtherPurpose.TabIndex = 119
        Me.lbl_Reso_OtherPurpose.Tag = ""
        Me.lbl_Reso_OtherPurpose.Text = "Other Purpose Of Passing Reso (if any)    "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(96, 469)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 14)
        Me.Label7.TabIndex = 200
        Me.Label7.Text = "*"
        '
        'btn_Close
        '
        Me.btn_Close.Image = My.Resources.close
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Close.Location = New System.Drawing.Point(441, 378)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 28)
        Me.btn_Close.TabIndex = 238
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(63, 159)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(12, 14)
        Me.Label1.TabIndex = 200
        Me.Label1.Tag = ""
        Me.Label1.Text = "*"
        '
        'btn_Add
        '
        Me.btn_Add.Image = My.Resources.add_file
        Me.btn_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Add.Location = New System.Drawing.Point(360, 378)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(75, 28)
        Me.btn_Add.TabIndex = 237
        Me.btn_Add.Text = "Add"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'txt_NumOfLiquidator
        '
        Me.txt_NumOfLiquidator.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_NumOfLiquidator.BackColor = System.Drawing.Color.White
        Me.txt_NumOfLiquidator.Backcolor1 = System.Drawing.Color.White
        Me.txt_NumOfLiquidator.ConnectToListView = False
        Me.txt_NumOfLiquidator.CustomInputTypeString = Nothing
        Me.txt_NumOfLiquidator.EnterColor = System.Drawing.Color.White
        Me.txt_NumOfLiquidator.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_NumOfLiquidator.EnterForeColor = System.Drawing.Color.Black
        Me.txt_NumOfLiquidator.ForeColor = System.Drawing.Color.Black
        Me.txt_NumOfLiquidator.HelpString = ""
        Me.txt_NumOfLiquidator.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NONE
        Me.txt_NumOfLiquidator.IsValidated = False
        Me.txt_NumOfLiquidator.LeaveColor = System.Drawing.Color.White
        Me.txt_NumOfLiquidator.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_NumOfLiquidator.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_NumOfLiquidator.ListView = Nothing
        Me.txt_NumOfLiquidator.Location = New System.Drawing.Point(310, 78)
        Me.txt_NumOfLiquidator.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_NumOfLiquidator.MandatoryField = False
        Me.txt_NumOfLiquidator.Max = 999999999999.0R
        Me.txt_NumOfLiquidator.Min = 1.0R
        Me.txt_NumOfLiquidator.Name = "txt_NumOfLiquidator"
        Me.txt_NumOfLiquidator.OnEnterBackMoveFocus = False
        Me.txt_NumOfLiquidator.OnLeftRightMoveFocus = False
        Me.txt_NumOfLiquidator.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.N0
        Me.txt_NumOfLiquidator.RegularExpression = Nothing
        Me.txt_NumOfLiquidator.RegularExpressionErrorMessage = Nothing
        Me.txt_NumOfLiquidator.SearchColumnIndex = -1
        Me.txt_NumOfLiquidator.ShowHelp = False
        Me.txt_NumOfLiquidator.ShowMessage = False
        Me.txt_NumOfLiquidator.Size = New System.Drawing.Size(110, 24)
        Me.txt_NumOfLiquidator.TabIndex = 234
        Me.txt_NumOfLiquidator.Visible = False
        '
        'lbl_NumOfLiquidator
        '
        Me.lbl_NumOfLiquidator.AutoSize = True
        Me.lbl_NumOfLiquidator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NumOfLiquidator.Location = New System.Drawing.Point(13, 82)
        Me.lbl_NumOfLiquidator.Name = "lbl_NumOfLiquidator"
        Me.lbl_NumOfLiquidator.Size = New System.Drawing.Size(180, 14)
        Me.lbl_NumOfLiquidator.TabIndex = 235
        Me.lbl_NumOfLiquidator.Tag = ""
        Me.lbl_NumOfLiquidator.Text = "Number of Liquidator Appointed"
        Me.lbl_NumOfLiquidator.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(144, 684)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(12, 14)
        Me.Label44.TabIndex = 200
        Me.Label44.Text = "*"
        Me.Label44.Visible = False
        '
        'txt_Reso_OtherDetails
        '
        Me.txt_Reso_OtherDetails.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Reso_OtherDetails.BackColor = System.Drawing.Color.White
        Me.txt_Reso_OtherDetails.Backcolor1 = System.Drawing.Color.White
        Me.txt_Reso_OtherDetails.ConnectToListView = False
        Me.txt_Reso_OtherDetails.CustomInputTypeString = Nothing
        Me.txt_Reso_OtherDetails.EnterColor = System.Drawing.Color.White
        Me.txt_Reso_OtherDetails.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Reso_OtherDetails.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Reso_OtherDetails.ForeColor = System.Drawing.Color.Black
        Me.txt_Reso_OtherDetails.HelpString = ""
        Me.txt_Reso_OtherDetails.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NONE
        Me.txt_Reso_OtherDetails.IsValidated = False
        Me.txt_Reso_OtherDetails.LeaveColor = System.Drawing.Color.White
        Me.txt_Reso_OtherDetails.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Reso_OtherDetails.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Reso_OtherDetails.ListView = Nothing
        Me.txt_Reso_OtherDetails.Location = New System.Drawing.Point(281, 654)
        Me.txt_Reso_OtherDetails.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Reso_OtherDetails.MandatoryField = False
        Me.txt_Reso_OtherDetails.Max = 999999999999.0R
        Me.txt_Reso_OtherDetails.Min = 1.0R
        Me.txt_Reso_OtherDetails.Multiline = True
        Me.txt_Reso_OtherDetails.Name = "txt_Reso_OtherDetails"
        Me.txt_Reso_OtherDetails.OnEnterBackMoveFocus = False
        Me.txt_Reso_OtherDetails.OnLeftRightMoveFocus = False
        Me.txt_Reso_OtherDetails.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.N0
        Me.txt_Reso_OtherDetails.RegularExpression = Nothing
        Me.txt_Reso_OtherDetails.RegularExpressionErrorMessage = Nothing
        Me.txt_Reso_OtherDetails.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Reso_OtherDetails.SearchColumnIndex = -1
        Me.txt_Reso_OtherDetails.ShowHelp = False
        Me.txt_Reso_OtherDetails.ShowMessage = False
        Me.txt_Reso_OtherDetails.Size = New System.Drawing.Size(235, 93)
        Me.txt_Reso_OtherDetails.TabIndex = 236
        Me.txt_Reso_OtherDetails.Visible = False
        '
        'lbl_Reso_OtherDetails
        '
        Me.lbl_Reso_OtherDetails.AutoSize = True
        Me.lbl_Reso_OtherDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reso_OtherDetails.Location = New System.Drawing.Point(115, 653)
        Me.lbl_Reso_OtherDetails.Name = "lbl_Reso_OtherDetails"
        Me.lbl_Reso_OtherDetails.Size = New System.Drawing.Size(86, 14)
        Me.lbl_Reso_OtherDetails.TabIndex = 118
        Me.lbl_Reso_OtherDetails.Tag = ""
        Me.lbl_Reso_OtherDetails.Text = "Other Details  "
        Me.lbl_Reso_OtherDetails.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(2, 230)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(0, 14)
        Me.Label29.TabIndex = 260
        Me.Label29.Text = "*"
        Me.Label29.Visible = False
        '
        'txt_SubjMatterOfReso
        '
        Me.txt_SubjMatterOfReso.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_SubjMatterOfReso.BackColor = System.Drawing.Color.White
        Me.txt_SubjMatterOfReso.Backcolor1 = System.Drawing.Color.White
        Me.txt_SubjMatterOfReso.ConnectToListView = False
        Me.txt_SubjMatterOfReso.CustomInputTypeString = Nothing
        Me.txt_SubjMatterOfReso.EnterColor = System.Drawing.Color.White
        Me.txt_SubjMatterOfReso.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_SubjMatterOfReso.EnterForeColor = System.Drawing.Color.Black
        Me.txt_SubjMatterOfReso.ForeColor = System.Drawing.Color.Black
        Me.txt_SubjMatterOfReso.HelpString = ""
        Me.txt_SubjMatterOfReso.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NONE
        Me.txt_SubjMatterOfReso.IsValidated = False
        Me.txt_SubjMatterOfReso.LeaveColor = System.Drawing.Color.White
        Me.txt_SubjMatterOfReso.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_SubjMatterOfReso.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_SubjMatterOfReso.ListView = Nothing
        Me.txt_SubjMatterOfReso.Location = New System.Drawing.Point(234, 426)
        Me.txt_SubjMatterOfReso.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_SubjMatterOfReso.MandatoryField = False
        Me.txt_SubjMatterOfReso.Max = 999999999999.0R
        Me.txt_SubjMatterOfReso.Min = 1.0R
        Me.txt_SubjMatterOfReso.Multiline = True
        Me.txt_SubjMatterOfReso.Name = "txt_SubjMatterOfReso"
        Me.txt_SubjMatterOfReso.OnEnterBackMoveFocus = False
        Me.txt_SubjMatterOfReso.OnLeftRightMoveFocus = False
        Me.txt_SubjMatterOfReso.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.N0
        Me.txt_SubjMatterOfReso.RegularExpression = Nothing
        Me.txt_SubjMatterOfReso.RegularExpressionErrorMessage = Nothing
        Me.txt_SubjMatterOfReso.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_SubjMatterOfReso.SearchColumnIndex = -1
        Me.txt_SubjMatterOfReso.ShowHelp = False
        Me.txt_SubjMatterOfReso.ShowMessage = False
        Me.txt_SubjMatterOfReso.Size = New System.Drawing.Size(286, 24)
        Me.txt_SubjMatterOfReso.TabIndex = 234
        '
        'lbl_SubjMatterOfReso
        '
        Me.lbl_SubjMatterOfReso.AutoSize = True
        Me.lbl_SubjMatterOfReso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SubjMatterOfReso.Location = New System.Drawing.Point(6, 431)
        Me.lbl_SubjMatterOfReso.Name = "lbl_SubjMatterOfReso"
        Me.lbl_SubjMatterOfReso.Size = New System.Drawing.Size(228, 14)
        Me.lbl_SubjMatterOfReso.TabIndex = 117
        Me.lbl_SubjMatterOfReso.Tag = ""
        Me.lbl_SubjMatterOfReso.Text = "Subject Matter of Proposed Resolution "
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(296, 153)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(12, 14)
        Me.Label27.TabIndex = 200
        Me.Label27.Text = "*"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(296, 178)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(12, 14)
        Me.Label25.TabIndex = 200
        Me.Label25.Text = "*"
        '
        'txt_Reso_SectionNum
        '
        Me.txt_Reso_SectionNum.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_Reso_SectionNum.BackColor = System.Drawing.Color.White
        Me.txt_Reso_SectionNum.Backcolor1 = System.Drawing.Color.White
        Me.txt_Reso_SectionNum.ConnectToListView = False
        Me.txt_Reso_SectionNum.CustomInputTypeString = Nothing
        Me.txt_Reso_SectionNum.Enabled = False
        Me.txt_Reso_SectionNum.EnterColor = System.Drawing.Color.White
        Me.txt_Reso_SectionNum.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_Reso_SectionNum.EnterForeColor = System.Drawing.Color.Black
        Me.txt_Reso_SectionNum.ForeColor = System.Drawing.Color.Black
        Me.txt_Reso_SectionNum.HelpString = ""
        Me.txt_Reso_SectionNum.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NONE
        Me.txt_Reso_SectionNum.IsValidated = False
        Me.txt_Reso_SectionNum.LeaveColor = System.Drawing.Color.White
        Me.txt_Reso_SectionNum.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_Reso_SectionNum.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_Reso_SectionNum.ListView = Nothing
        Me.txt_Reso_SectionNum.Location = New System.Drawing.Point(344, 491)
        Me.txt_Reso_SectionNum.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_Reso_SectionNum.MandatoryField = False
        Me.txt_Reso_SectionNum.Max = 999999999999.0R
        Me.txt_Reso_SectionNum.Min = 1.0R
        Me.txt_Reso_SectionNum.Name = "txt_Reso_SectionNum"
        Me.txt_Reso_SectionNum.OnEnterBackMoveFocus = False
        Me.txt_Reso_SectionNum.OnLeftRightMoveFocus = False
        Me.txt_Reso_SectionNum.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.N0
        Me.txt_Reso_SectionNum.ReadOnly = False
        Me.txt_Reso_SectionNum.RegularExpression = Nothing
        Me.txt_Reso_SectionNum.RegularExpressionErrorMessage = Nothing
        Me.txt_Reso_SectionNum.SearchColumnIndex = -1
        Me.txt_Reso_SectionNum.ShowHelp = False
        Me.txt_Reso_SectionNum.ShowMessage = False
        Me.txt_Reso_SectionNum.Size = New System.Drawing.Size(172, 24)
        Me.txt_Reso_SectionNum.TabIndex = 234
        '
        'lbl_Reso_SectionNum
        '
        Me.lbl_Reso_SectionNum.AutoSize = True
        Me.lbl_Reso_SectionNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reso_SectionNum.Location = New System.Drawing.Point(177, 494)
        Me.lbl_Reso_SectionNum.Name = "lbl_Reso_SectionNum"
        Me.lbl_Reso_SectionNum.Size = New System.Drawing.Size(168, 14)
        Me.lbl_Reso_SectionNum.TabIndex = 120
        Me.lbl_Reso_SectionNum.Tag = ""
        Me.lbl_Reso_SectionNum.Text = "Section Of Companies Act,"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(204, 459)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(12, 14)
        Me.Label22.TabIndex = 200
        Me.Label22.Text = "*"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(330, 494)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(12, 14)
        Me.Label23.TabIndex = 200
        Me.Label23.Text = "*"
        '
        'txt_SRN_Num
        '
        Me.txt_SRN_Num.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_SRN_Num.BackColor = System.Drawing.Color.White
        Me.txt_SRN_Num.Backcolor1 = System.Drawing.Color.White
        Me.txt_SRN_Num.ConnectToListView = False
        Me.txt_SRN_Num.CustomInputTypeString = Nothing
        Me.txt_SRN_Num.EnterColor = System.Drawing.Color.White
        Me.txt_SRN_Num.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_SRN_Num.EnterForeColor = System.Drawing.Color.Black
        Me.txt_SRN_Num.ForeColor = System.Drawing.Color.Black
        Me.txt_SRN_Num.HelpString = ""
        Me.txt_SRN_Num.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.NONE
        Me.txt_SRN_Num.IsValidated = False
        Me.txt_SRN_Num.LeaveColor = System.Drawing.Color.White
        Me.txt_SRN_Num.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_SRN_Num.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_SRN_Num.ListView = Nothing
        Me.txt_SRN_Num.Location = New System.Drawing.Point(69, 466)
        Me.txt_SRN_Num.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_SRN_Num.MandatoryField = False
        Me.txt_SRN_Num.Max = 999999999999.0R
        Me.txt_SRN_Num.MaxLength = 9
        Me.txt_SRN_Num.Min = 1.0R
        Me.txt_SRN_Num.Name = "txt_SRN_Num"
        Me.txt_SRN_Num.OnEnterBackMoveFocus = False
        Me.txt_SRN_Num.OnLeftRightMoveFocus = False
        Me.txt_SRN_Num.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.N0
        Me.txt_SRN_Num.RegularExpression = Nothing
        Me.txt_SRN_Num.RegularExpressionErrorMessage = Nothing
        Me.txt_SRN_Num.SearchColumnIndex = -1
        Me.txt_SRN_Num.ShowHelp = False
        Me.txt_SRN_Num.ShowMessage = False
        Me.txt_SRN_Num.Size = New System.Drawing.Size(107, 24)
        Me.txt_SRN_Num.TabIndex = 232
        Me.txt_SRN_Num.Visible = False
        '
        'lbl_SRN_Num
        '
        Me.lbl_SRN_Num.AutoSize = True
        Me.lbl_SRN_Num.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SRN_Num.Location = New System.Drawing.Point(10, 470)
        Me.lbl_SRN_Num.Name = "lbl_SRN_Num"
        Me.lbl_SRN_Num.Size = New System.Drawing.Size(57, 14)
        Me.lbl_SRN_Num.TabIndex = 121
        Me.lbl_SRN_Num.Tag = ""
        Me.lbl_SRN_Num.Text = "SRN Num"
        Me.lbl_SRN_Num.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(57, 470)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(12, 14)
        Me.Label20.TabIndex = 200
        Me.Label20.Text = "*"
        Me.Label20.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(86, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 14)
        Me.Label5.TabIndex = 200
        Me.Label5.Text = "*"
        '
        'lbl_PurposeOfPassingReso
        '
        Me.lbl_PurposeOfPassingReso.AutoSize = True
        Me.lbl_PurposeOfPassingReso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PurposeOfPassingReso.Location = New System.Drawing.Point(8, 153)
        Me.lbl_PurposeOfPassingReso.Name = "lbl_PurposeOfPassingReso"
        Me.lbl_PurposeOfPassingReso.Size = New System.Drawing.Size(300, 14)
        Me.lbl_PurposeOfPassingReso.TabIndex = 116
        Me.lbl_PurposeOfPassingReso.Tag = ""
        Me.lbl_PurposeOfPassingReso.Text = "Purpose of Passing Resolution By Postal Ballot "
        '
        'cmb_PurposeOfPassingReso
        '
        Me.cmb_PurposeOfPassingReso.BackColor = System.Drawing.Color.White
        CBalloonToolTip4.BackColor = &HE0FFFF
        CBalloonToolTip4.Centered = True
        CBalloonToolTip4.DelayTime = 500
        CBalloonToolTip4.ForeColor = 0
        CBalloonToolTip4.Icon = WebControl.CBalloonToolTip.ttIconType.NoIcon
        CBalloonToolTip4.PopupOnDemand = False
        CBalloonToolTip4.Style = WebControl.CBalloonToolTip.ttStyleEnum.Balloon
        CBalloonToolTip4.TipFont = Nothing
        CBalloonToolTip4.TipText = Nothing
        CBalloonToolTip4.Title = Nothing
        CBalloonToolTip4.VisibleTime = 0
        Me.cmb_PurposeOfPassingReso.BaloonToolTip = CBalloonToolTip4
        Me.cmb_PurposeOfPassingReso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_PurposeOfPassingReso.EnterColor = System.Drawing.Color.Lavender
        Me.cmb_PurposeOfPassingReso.EnterForeColor = System.Drawing.Color.Black
        Me.cmb_PurposeOfPassingReso.ForeColor = System.Drawing.Color.Black
        Me.cmb_PurposeOfPassingReso.FormattingEnabled = False
        Me.cmb_PurposeOfPassingReso.LeaveColor = System.Drawing.Color.White
        Me.cmb_PurposeOfPassingReso.LeaveForeColor = System.Drawing.Color.Black
        Me.cmb_PurposeOfPassingReso.Location = New System.Drawing.Point(310, 150)
        Me.cmb_PurposeOfPassingReso.Name = "cmb_PurposeOfPassingReso"
        Me.cmb_PurposeOfPassingReso.Size = New System.Drawing.Size(203, 22)
        Me.cmb_PurposeOfPassingReso.TabIndex = 230
        '
        'frm_Form23_DetailsOfResolution
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 433)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_Form23_DetailsOfResolution"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_Form23_DetailsOfResolution"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grp_postalresolution.ResumeLayout(False)
        Me.grp_postalresolution.PerformLayout()
        Me.grpBox_ResoPassedByPostalBallot.ResumeLayout(False)
        Me.grpBox_ResoPassedByPostalBallot.PerformLayout()
        Me.grpBox_AuthPassingReso.ResumeLayout(False)
        Me.grpBox_AuthPassingReso.PerformLayout()
        Me.grpBox_TypeOfReso.ResumeLayout(False)
        Me.grpBox_TypeOfReso.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Reso_OtherDetails As WebControl.WebTextBox
    Friend WithEvents lbl_Reso_OtherDetails As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_SubjMatterOfReso As WebControl.WebTextBox
    Friend WithEvents lbl_SubjMatterOfReso As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmb_PurposeOfPassingReso As WebControl.WebCombo
    Friend WithEvents lbl_PurposeOfPassingReso As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txt_Reso_SectionNum As WebControl.WebTextBox
    Friend WithEvents lbl_Reso_SectionNum As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txt_SRN_Num As WebControl.WebTextBox
    Friend WithEvents lbl_SRN_Num As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents grpBox_ResoPassedByPostalBallot As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ResoPassedByPostalBallot_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ResoPassedByPostalBallot_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ResoPassedByPostalBallot As System.Windows.Forms.Label
    Friend WithEvents grpBox_TypeOfReso As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_RequisiteMajority As WebControl.WebRadioButton
    Friend WithEvents rdb_OrdReso As WebControl.WebRadioButton
    Friend WithEvents rdb_SpclReso As WebControl.WebRadioButton
    Friend WithEvents lbl_TypeOfReso As System.Windows.Forms.Label
    Friend WithEvents grpBox_AuthPassingReso As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Reso_Creditors As WebControl.WebRadioButton
    Friend WithEvents rdb_Reso_ClsOfShareHolder As WebControl.WebRadioButton
    Friend WithEvents rdb_Reso_BoardOfDirectors As WebControl.WebRadioButton
    Friend WithEvents rdb_Reso_ShareHolders As WebControl.WebRadioButton
    Friend WithEvents lbl_AuthPassingReso As System.Windows.Forms.Label
    Friend WithEvents txt_NumOfLiquidator As WebControl.WebTextBox
    Friend WithEvents lbl_NumOfLiquidator As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents txt_Reso_OtherPurpose As WebControl.WebTextBox
    Friend WithEvents lbl_Reso_OtherPurpose As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_Reso_SectionNum_1956 As WebControl.WebTextBox
    Friend WithEvents lbl_Reso_SectionNum_1956 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents grp_postalresolution As System.Windows.Forms.GroupBox
End Class
