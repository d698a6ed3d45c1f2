Namespace Brasatia.Web.WebUtil23AC
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_RegistrationMU
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim WebBaloonTTip5 As WebBaloonTTip = New WebBaloonTTip()
        Dim WebBaloonTTip3 As WebBaloonTTip = New WebBaloonTTip()
        Dim WebBaloonTTip2 As WebBaloonTTip = New WebBaloonTTip()
        Dim WebBaloonTTip1 As WebBaloonTTip = New WebBaloonTTip()
        Dim WebBaloonTTip12 As WebBaloonTTip = New WebBaloonTTip()
        Dim WebBaloonTTip11 As WebBaloonTTip = New WebBaloonTTip()
        Dim WebBaloonTTip10 As WebBaloonTTip = New WebBaloonTTip()
        Dim WebBaloonTTip4 As WebBaloonTTip = New WebBaloonTTip()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_RegistrationMU))
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.LinkLabelOne = New System.Windows.Forms.LinkLabel
        Me.LabelSeven = New System.Windows.Forms.Label
        Me.LabelEight = New System.Windows.Forms.Label
        Me.LabelNine = New System.Windows.Forms.Label
        Me.LabelTen = New System.Windows.Forms.Label
        Me.TxtCdKey1 = New WebTextBox
        Me.TxtCdKey2 = New WebTextBox
        Me.TxtCdKey3 = New WebTextBox
        Me.TxtAct1 = New WebTextBox
        Me.TxtAct2 = New WebTextBox
        Me.TxtAct3 = New WebTextBox
        Me.LabelOne = New System.Windows.Forms.Label
        Me.TxtNoOfClients = New WebTextBox
        Me.TxtRegId = New WebTextBox
        Me.LabelTwo = New System.Windows.Forms.Label
        Me.LabelSix = New System.Windows.Forms.Label
        Me.LabelFour = New System.Windows.Forms.Label
        Me.LabelThree = New System.Windows.Forms.Label
        Me.LabelFive = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.ForeColor = System.Drawing.Color.Navy
        Me.BtnOk.Image = Global.Globals.Resources2._Select
        Me.BtnOk.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BtnOk.Location = New System.Drawing.Point(193, 205)
        Me.BtnOk.Name = "btn_OK"
        Me.BtnOk.Size = New System.Drawing.Size(71, 23)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Text = "&OK"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.SystemColors.Control
        Me.BtnClose.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.Navy
        Me.BtnClose.Image = Global.Globals.Resources2.close
        Me.BtnClose.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BtnClose.Location = New System.Drawing.Point(284, 205)
        Me.BtnClose.Name = "btn_Close"
        Me.BtnClose.Size = New System.Drawing.Size(71, 23)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'LinkLabelOne
        '
        Me.LinkLabelOne.AutoSize = True
        Me.LinkLabelOne.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelOne.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelOne.ForeColor = System.Drawing.Color.White
        Me.LinkLabelOne.LinkColor = System.Drawing.Color.Blue
        Me.LinkLabelOne.LinkVisited = True
        Me.LinkLabelOne.Location = New System.Drawing.Point(9, 237)
        Me.LinkLabelOne.Name = "LinkLabel1"
        Me.LinkLabelOne.Size = New System.Drawing.Size(346, 15)
        Me.LinkLabelOne.TabIndex = 26
        Me.LinkLabelOne.TabStop = True
        Me.LinkLabelOne.Tag = "LiteNote"
        Me.LinkLabelOne.Text = "1. When Network Access, Register ONLY in -NETWORK- PC."
        Me.LinkLabelOne.VisitedLinkColor = System.Drawing.Color.AliceBlue
        '
        'LabelSeven
        '
        Me.LabelSeven.AutoSize = True
        Me.LabelSeven.BackColor = System.Drawing.Color.Transparent
        Me.LabelSeven.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSeven.ForeColor = System.Drawing.Color.White
        Me.LabelSeven.Location = New System.Drawing.Point(17, 176)
        Me.LabelSeven.Name = "Label7"
        Me.LabelSeven.Size = New System.Drawing.Size(79, 13)
        Me.LabelSeven.TabIndex = 23
        Me.LabelSeven.Tag = "mini"
        Me.LabelSeven.Text = "Enter CDKey:"
        '
        'LabelEight
        '
        Me.LabelEight.AutoSize = True
        Me.LabelEight.BackColor = System.Drawing.Color.Transparent
        Me.LabelEight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEight.ForeColor = System.Drawing.Color.White
        Me.LabelEight.Location = New System.Drawing.Point(161, 176)
        Me.LabelEight.Name = "Label8"
        Me.LabelEight.Size = New System.Drawing.Size(36, 13)
        Me.LabelEight.TabIndex = 23
        Me.LabelEight.Tag = "mini"
        Me.LabelEight.Text = "Code "
        '
        'LabelNine
        '
        Me.LabelNine.AutoSize = True
        Me.LabelNine.BackColor = System.Drawing.Color.Transparent
        Me.LabelNine.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNine.ForeColor = System.Drawing.Color.White
        Me.LabelNine.Location = New System.Drawing.Point(255, 176)
        Me.LabelNine.Name = "Label9"
        Me.LabelNine.Size = New System.Drawing.Size(51, 13)
        Me.LabelNine.TabIndex = 23
        Me.LabelNine.Tag = "mini"
        Me.LabelNine.Text = "Control"
        '
        'LabelTen
        '
        Me.LabelTen.AutoSize = True
        Me.LabelTen.BackColor = System.Drawing.Color.Transparent
        Me.LabelTen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTen.ForeColor = System.Drawing.Color.White
        Me.LabelTen.Location = New System.Drawing.Point(83, 176)
        Me.LabelTen.Name = "Label10"
        Me.LabelTen.Size = New System.Drawing.Size(72, 13)
        Me.LabelTen.TabIndex = 23
        Me.LabelTen.Tag = "mini"
        Me.LabelTen.Text = "Enter Code"
        '
        'TxtCdKey1
        '
        Me.TxtCdKey1.BackColor = System.Drawing.Color.White
        Me.TxtCdKey1.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip10.BackColor = -2147483624
        WebBaloonTTip10.Centered = False
        WebBaloonTTip10.DelayTime = 500
        WebBaloonTTip10.ForeColor = -2147483625
        WebBaloonTTip10.Icon = WebBaloonTTip.IconTypeEnum.None
        WebBaloonTTip10.PopupOnDemand = False
        WebBaloonTTip10.Style = WebBaloonTTip.StyleEnum.Balloon
        WebBaloonTTip10.TipFont = New System.Drawing.Font("Tahoma", 9.5!)
        WebBaloonTTip10.TipText = Nothing
        WebBaloonTTip10.Title = Nothing
        WebBaloonTTip10.VisibleTime = 5000
        Me.TxtCdKey1.BaloonToolTip = WebBaloonTTip10
        Me.TxtCdKey1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtCdKey1.Centered = False
        Me.TxtCdKey1.DecimalPlace = CType(0, Short)
        Me.TxtCdKey1.EnterColor = System.Drawing.Color.White
        Me.TxtCdKey1.EnterForeColor = System.Drawing.Color.Black
        Me.TxtCdKey1.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCdKey1.ForeColor = System.Drawing.Color.Black
        Me.TxtCdKey1.LeaveColor = System.Drawing.Color.White
        Me.TxtCdKey1.LeaveForeColor = System.Drawing.Color.Black
        Me.TxtCdKey1.ListView = Nothing
        Me.TxtCdKey1.Location = New System.Drawing.Point(84, 192)
        Me.TxtCdKey1.Max = 999999999999999999.0R
        Me.TxtCdKey1.MaxLength = 4
        Me.TxtCdKey1.Min = -999999999999999999.0R
        Me.TxtCdKey1.Name = "txt_CDKey1"
        Me.TxtCdKey1.SearchColumnIndex = 0
        Me.TxtCdKey1.Size = New System.Drawing.Size(71, 25)
        Me.TxtCdKey1.StringFormat = WebString.StringCase.Normal
        Me.TxtCdKey1.TabIndex = 31
        Me.TxtCdKey1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCdKey1.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.TxtCdKey1.ToolTipDelayTime = 500
        Me.TxtCdKey1.ToolTipFont = New System.Drawing.Font("Tahoma", 9.5!)
        Me.TxtCdKey1.ToolTipForeColor = System.Drawing.Color.Black
        Me.TxtCdKey1.ToolTipVisibleTime = 5000
        '
        'TxtCdKey2
        '
        Me.TxtCdKey2.BackColor = System.Drawing.Color.White
        Me.TxtCdKey2.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip11.BackColor = -2147483624
        WebBaloonTTip11.Centered = False
        WebBaloonTTip11.DelayTime = 500
        WebBaloonTTip11.ForeColor = -2147483625
        WebBaloonTTip11.Icon = WebBaloonTTip.IconTypeEnum.None
        WebBaloonTTip11.PopupOnDemand = False
        WebBaloonTTip11.Style = WebBaloonTTip.StyleEnum.Balloon
        WebBaloonTTip11.TipFont = New System.Drawing.Font("Tahoma", 9.5!)
        WebBaloonTTip11.TipText = Nothing
        WebBaloonTTip11.Title = Nothing
        WebBaloonTTip11.VisibleTime = 5000
        Me.TxtCdKey2.BaloonToolTip = WebBaloonTTip11
        Me.TxtCdKey2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtCdKey2.Centered = False
        Me.TxtCdKey2.DecimalPlace = CType(0, Short)
        Me.TxtCdKey2.EnterColor = System.Drawing.Color.White
        Me.TxtCdKey2.EnterForeColor = System.Drawing.Color.Black
        Me.TxtCdKey2.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCdKey2.ForeColor = System.Drawing.Color.Black
        Me.TxtCdKey2.LeaveColor = System.Drawing.Color.White
        Me.TxtCdKey2.LeaveForeColor = System.Drawing.Color.Black
        Me.TxtCdKey2.ListView = Nothing
        Me.TxtCdKey2.Location = New System.Drawing.Point(161, 192)
        Me.TxtCdKey2.Max = 999999999999999999.0R
        Me.TxtCdKey2.MaxLength = 4
        Me.TxtCdKey2.Min = -999999999999999999.0R
        Me.TxtCdKey2.Name = "txt_CDKey2"
        Me.TxtCdKey2.SearchColumnIndex = 0
        Me.TxtCdKey2.Size = New System.Drawing.Size(35, 25)
        Me.TxtCdKey2.StringFormat = WebString.StringCase.Normal
        Me.TxtCdKey2.TabIndex = 32
        Me.TxtCdKey2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCdKey2.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.TxtCdKey2.ToolTipDelayTime = 500
        Me.TxtCdKey2.ToolTipFont = New System.Drawing.Font("Tahoma", 9.5!)
        Me.TxtCdKey2.ToolTipForeColor = System.Drawing.Color.Black
        Me.TxtCdKey2.ToolTipVisibleTime = 5000
        '
        'TxtCdKey3
        '
        Me.TxtCdKey3.BackColor = System.Drawing.Color.White
        Me.TxtCdKey3.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip12.BackColor = -2147483624
        WebBaloonTTip12.Centered = False
        WebBaloonTTip12.DelayTime = 500
        WebBaloonTTip12.ForeColor = -2147483625
        WebBaloonTTip12.Icon = WebBaloonTTip.IconTypeEnum.None
        WebBaloonTTip12.PopupOnDemand = False
        WebBaloonTTip12.Style = WebBaloonTTip.StyleEnum.Balloon
        WebBaloonTTip12.TipFont = New System.Drawing.Font("Tahoma", 9.5!)
        WebBaloonTTip12.TipText = Nothing
        WebBaloonTTip12.Title = Nothing
        WebBaloonTTip12.VisibleTime = 5000
        Me.TxtCdKey3.BaloonToolTip = WebBaloonTTip12
        Me.TxtCdKey3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtCdKey3.Centered = False
        Me.TxtCdKey3.DecimalPlace = CType(0, Short)
        Me.TxtCdKey3.EnterColor = System.Drawing.Color.White
        Me.TxtCdKey3.EnterForeColor = System.Drawing.Color.Black
        Me.TxtCdKey3.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCdKey3.ForeColor = System.Drawing.Color.Black
        Me.TxtCdKey3.LeaveColor = System.Drawing.Color.White
        Me.TxtCdKey3.LeaveForeColor = System.Drawing.Color.Black
        Me.TxtCdKey3.ListView = Nothing
        Me.TxtCdKey3.Location = New System.Drawing.Point(255, 192)
        Me.TxtCdKey3.Max = 999999999999999999.0R
        Me.TxtCdKey3.MaxLength = 1
        Me.TxtCdKey3.Min = -999999999999999999.0R
        Me.TxtCdKey3.Name = "txt_CDKey3"
        Me.TxtCdKey3.SearchColumnIndex = 0
        Me.TxtCdKey3.Size = New System.Drawing.Size(15, 25)
        Me.TxtCdKey3.StringFormat = WebString.StringCase.Normal
        Me.TxtCdKey3.TabIndex = 33
        Me.TxtCdKey3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCdKey3.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.TxtCdKey3.ToolTipDelayTime = 500
        Me.TxtCdKey3.ToolTipFont = New System.Drawing.Font("Tahoma", 9.5!)
        Me.TxtCdKey3.ToolTipForeColor = System.Drawing.Color.Black
        Me.TxtCdKey3.ToolTipVisibleTime = 5000
        '
        'TxtAct1
        '
        Me.TxtAct1.BackColor = System.Drawing.Color.White
        Me.TxtAct1.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip1.BackColor = -2147483624
        WebBaloonTTip1.Centered = False
        WebBaloonTTip1.DelayTime = 500
        WebBaloonTTip1.ForeColor = -2147483625
        WebBaloonTTip1.Icon = WebBaloonTTip.IconTypeEnum.None
        WebBaloonTTip1.PopupOnDemand = False
        WebBaloonTTip1.Style = WebBaloonTTip.StyleEnum.Balloon
        WebBaloonTTip1.TipFont = New System.Drawing.Font("Tahoma", 9.5!)
        WebBaloonTTip1.TipText = Nothing
        WebBaloonTTip1.Title = Nothing
        WebBaloonTTip1.VisibleTime = 5000
        Me.TxtAct1.BaloonToolTip = WebBaloonTTip1
        Me.TxtAct1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtAct1.Centered = False
        Me.TxtAct1.DecimalPlace = CType(0, Short)
        Me.TxtAct1.EnterColor = System.Drawing.Color.White
        Me.TxtAct1.EnterForeColor = System.Drawing.Color.Black
        Me.TxtAct1.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAct1.ForeColor = System.Drawing.Color.Black
        Me.TxtAct1.LeaveColor = System.Drawing.Color.White
        Me.TxtAct1.LeaveForeColor = System.Drawing.Color.Black
        Me.TxtAct1.ListView = Nothing
        Me.TxtAct1.Location = New System.Drawing.Point(327, 192)
        Me.TxtAct1.Max = 999999999999999999.0R
        Me.TxtAct1.MaxLength = 4
        Me.TxtAct1.Min = -999999999999999999.0R
        Me.TxtAct1.Name = "txt_ACT1"
        Me.TxtAct1.SearchColumnIndex = 0
        Me.TxtAct1.Size = New System.Drawing.Size(35, 25)
        Me.TxtAct1.StringFormat = WebString.StringCase.Normal
        Me.TxtAct1.TabIndex = 35
        Me.TxtAct1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAct1.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.TxtAct1.ToolTipDelayTime = 500
        Me.TxtAct1.ToolTipFont = New System.Drawing.Font("Tahoma", 9.5!)
        Me.TxtAct1.ToolTipForeColor = System.Drawing.Color.Black
        Me.TxtAct1.ToolTipVisibleTime = 5000
        '
        'TxtAct2
        '
        Me.TxtAct2.BackColor = System.Drawing.Color.White
        Me.TxtAct2.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip2.BackColor = -2147483624
        WebBaloonTTip2.Centered = False
        WebBaloonTTip2.DelayTime = 500
        WebBaloonTTip2.ForeColor = -2147483625
        WebBaloonTTip2.Icon = WebBaloonTTip.IconTypeEnum.None
        WebBaloonTTip2.PopupOnDemand = False
        WebBaloonTTip2.Style = WebBaloonTTip.StyleEnum.Balloon
        WebBaloonTTip2.TipFont = New System.Drawing.Font("Tahoma", 9.5!)
        WebBaloonTTip2.TipText = Nothing
        WebBaloonTTip2.Title = Nothing
        WebBaloonTTip2.VisibleTime = 5000
        Me.TxtAct2.BaloonToolTip = WebBaloonTTip2
        Me.TxtAct2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtAct2.Centered = False
        Me.TxtAct2.DecimalPlace = CType(0, Short)
        Me.TxtAct2.EnterColor = System.Drawing.Color.White
        Me.TxtAct2.EnterForeColor = System.Drawing.Color.Black
        Me.TxtAct2.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAct2.ForeColor = System.Drawing.Color.Black
        Me.TxtAct2.LeaveColor = System.Drawing.Color.White
        Me.TxtAct2.LeaveForeColor = System.Drawing.Color.Black
        Me.TxtAct2.ListView = Nothing
        Me.TxtAct2.Location = New System.Drawing.Point(404, 192)
        Me.TxtAct2.Max = 999999999999999999.0R
        Me.TxtAct2.MaxLength = 4
        Me.TxtAct2.Min = -999999999999999999.0R
        Me.TxtAct2.Name = "txt_ACT2"
        Me.TxtAct2.SearchColumnIndex = 0
        Me.TxtAct2.Size = New System.Drawing.Size(35, 25)
        Me.TxtAct2.StringFormat = WebString.StringCase.Normal
        Me.TxtAct2.TabIndex = 36
        Me.TxtAct2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAct2.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.TxtAct2.ToolTipDelayTime = 500
        Me.TxtAct2.ToolTipFont = New System.Drawing.Font("Tahoma", 9.5!)
        Me.TxtAct2.ToolTipForeColor = System.Drawing.Color.Black
        Me.TxtAct2.ToolTipVisibleTime = 5000
        '
        'TxtAct3
        '
        Me.TxtAct3.BackColor = System.Drawing.Color.White
        Me.TxtAct3.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip3.BackColor = -2147483624
        WebBaloonTTip3.Centered = False
        WebBaloonTTip3.DelayTime = 500
        WebBaloonTTip3.ForeColor = -2147483625
        WebBaloonTTip3.Icon = WebBaloonTTip.IconTypeEnum.None
        WebBaloonTTip3.PopupOnDemand = False
        WebBaloonTTip3.Style = WebBaloonTTip.StyleEnum.Balloon
        WebBaloonTTip3.TipFont = New System.Drawing.Font("Tahoma", 9.5!)
        WebBaloonTTip3.TipText = Nothing
        WebBaloonTTip3.Title = Nothing
        WebBaloonTTip3.VisibleTime = 5000
        Me.TxtAct3.BaloonToolTip = WebBaloonTTip3
        Me.TxtAct3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtAct3.Centered = False
        Me.TxtAct3.DecimalPlace = CType(0, Short)
        Me.TxtAct3.EnterColor = System.Drawing.Color.White
        Me.TxtAct3.EnterForeColor = System.Drawing.Color.Black
        Me.TxtAct3.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAct3.ForeColor = System.Drawing.Color.Black
        Me.TxtAct3.LeaveColor = System.Drawing.Color.White
        Me.TxtAct3.LeaveForeColor = System.Drawing.Color.Black
        Me.TxtAct3.ListView = Nothing
        Me.TxtAct3.Location = New System.Drawing.Point(476, 192)
        Me.TxtAct3.Max = 999999999999999999.0R
        Me.TxtAct3.MaxLength = 1
        Me.TxtAct3.Min = -999999999999999999.0R
        Me.TxtAct3.Name = "txt_ACT3"
        Me.TxtAct3.SearchColumnIndex = 0
        Me.TxtAct3.Size = New System.Drawing.Size(15, 25)
        Me.TxtAct3.StringFormat = WebString.StringCase.Normal
        Me.TxtAct3.TabIndex = 37
        Me.TxtAct3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAct3.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.TxtAct3.ToolTipDelayTime = 500
        Me.TxtAct3.ToolTipFont = New System.Drawing.Font("Tahoma", 9.5!)
        Me.TxtAct3.ToolTipForeColor = System.Drawing.Color.Black
        Me.TxtAct3.ToolTipVisibleTime = 5000
        '
        'LabelOne
        '
        Me.LabelOne.AutoSize = True
        Me.LabelOne.BackColor = System.Drawing.Color.Transparent
        Me.LabelOne.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOne.ForeColor = System.Drawing.Color.White
        Me.LabelOne.Location = New System.Drawing.Point(327, 176)
        Me.LabelOne.Name = "Label1"
        Me.LabelOne.Size = New System.Drawing.Size(78, 13)
        Me.LabelOne.TabIndex = 38
        Me.LabelOne.Tag = "mini"
        Me.LabelOne.Text = "Activation Code"
        '
        'TxtNoOfClients
        '
        Me.TxtNoOfClients.BackColor = System.Drawing.Color.White
        Me.TxtNoOfClients.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip4.BackColor = -2147483624
        WebBaloonTTip4.Centered = False
        WebBaloonTTip4.DelayTime = 500
        WebBaloonTTip4.ForeColor = -2147483625
        WebBaloonTTip4.Icon = WebBaloonTTip.IconTypeEnum.None
        WebBaloonTTip4.PopupOnDemand = False
        WebBaloonTTip4.Style = WebBaloonTTip.StyleEnum.Balloon
        WebBaloonTTip4.TipFont = New System.Drawing.Font("Tahoma", 9.5!)
        WebBaloonTTip4.TipText = Nothing
        WebBaloonTTip4.Title = Nothing
        WebBaloonTTip4.VisibleTime = 5000
        Me.TxtNoOfClients.BaloonToolTip = WebBaloonTTip4
        Me.TxtNoOfClients.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtNoOfClients.Centered = False
        Me.TxtNoOfClients.DecimalPlace = CType(0, Short)
        Me.TxtNoOfClients.EnterColor = System.Drawing.Color.White
        Me.TxtNoOfClients.EnterForeColor = System.Drawing.Color.Black
        Me.TxtNoOfClients.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNoOfClients.ForeColor = System.Drawing.Color.Black
        Me.TxtNoOfClients.LeaveColor = System.Drawing.Color.White
        Me.TxtNoOfClients.LeaveForeColor = System.Drawing.Color.Black
        Me.TxtNoOfClients.ListView = Nothing
        Me.TxtNoOfClients.Location = New System.Drawing.Point(427, 110)
        Me.TxtNoOfClients.Max = 999999999999999999.0R
        Me.TxtNoOfClients.MaxLength = 1
        Me.TxtNoOfClients.Min = -999999999999999999.0R
        Me.TxtNoOfClients.Name = "txt_Noofclients"
        Me.TxtNoOfClients.SearchColumnIndex = 0
        Me.TxtNoOfClients.Size = New System.Drawing.Size(50, 25)
        Me.TxtNoOfClients.StringFormat = WebString.StringCase.Normal
        Me.TxtNoOfClients.TabIndex = 30
        Me.TxtNoOfClients.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtNoOfClients.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.TxtNoOfClients.ToolTipDelayTime = 500
        Me.TxtNoOfClients.ToolTipFont = New System.Drawing.Font("Tahoma", 9.5!)
        Me.TxtNoOfClients.ToolTipForeColor = System.Drawing.Color.Black
        Me.TxtNoOfClients.ToolTipVisibleTime = 5000
        '
        'TxtRegId
        '
        Me.TxtRegId.BackColor = System.Drawing.Color.White
        Me.TxtRegId.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip5.BackColor = -2147483624
        WebBaloonTTip5.Centered = False
        WebBaloonTTip5.DelayTime = 500
        WebBaloonTTip5.ForeColor = -2147483625
        WebBaloonTTip5.Icon = WebBaloonTTip.IconTypeEnum.None
        WebBaloonTTip5.PopupOnDemand = False
        WebBaloonTTip5.Style = WebBaloonTTip.StyleEnum.Balloon
        WebBaloonTTip5.TipFont = New System.Drawing.Font("Tahoma", 9.5!)
        WebBaloonTTip5.TipText = Nothing
        WebBaloonTTip5.Title = Nothing
        WebBaloonTTip5.VisibleTime = 5000
        Me.TxtRegId.BaloonToolTip = WebBaloonTTip5
        Me.TxtRegId.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtRegId.Centered = False
        Me.TxtRegId.DecimalPlace = CType(0, Short)
        Me.TxtRegId.EnterColor = System.Drawing.Color.White
        Me.TxtRegId.EnterForeColor = System.Drawing.Color.Black
        Me.TxtRegId.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegId.ForeColor = System.Drawing.Color.Black
        Me.TxtRegId.LeaveColor = System.Drawing.Color.White
        Me.TxtRegId.LeaveForeColor = System.Drawing.Color.Black
        Me.TxtRegId.ListView = Nothing
        Me.TxtRegId.Location = New System.Drawing.Point(12, 110)
        Me.TxtRegId.Max = 999999999999999999.0R
        Me.TxtRegId.Min = -999999999999999999.0R
        Me.TxtRegId.Name = "txt_cRegId"
        Me.TxtRegId.ReadOnly = True
        Me.TxtRegId.SearchColumnIndex = 0
        Me.TxtRegId.Size = New System.Drawing.Size(409, 25)
        Me.TxtRegId.StringFormat = WebString.StringCase.Normal
        Me.TxtRegId.TabIndex = 29
        Me.TxtRegId.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TxtRegId.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.TxtRegId.ToolTipDelayTime = 500
        Me.TxtRegId.ToolTipFont = New System.Drawing.Font("Tahoma", 9.5!)
        Me.TxtRegId.ToolTipForeColor = System.Drawing.Color.Black
        Me.TxtRegId.ToolTipVisibleTime = 5000
        '
        'LabelTwo
        '
        Me.LabelTwo.AutoSize = True
        Me.LabelTwo.BackColor = System.Drawing.Color.Transparent
        Me.LabelTwo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTwo.ForeColor = System.Drawing.Color.MistyRose
        Me.LabelTwo.Location = New System.Drawing.Point(427, 94)
        Me.LabelTwo.Name = "Label2"
        Me.LabelTwo.Size = New System.Drawing.Size(50, 13)
        Me.LabelTwo.TabIndex = 39
        Me.LabelTwo.Text = "NoClts "
        '
        'LabelSix
        '
        Me.LabelSix.AutoSize = True
        Me.LabelSix.BackColor = System.Drawing.Color.Transparent
        Me.LabelSix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSix.ForeColor = System.Drawing.Color.MistyRose
        Me.LabelSix.Location = New System.Drawing.Point(409, 78)
        Me.LabelSix.Name = "Label6"
        Me.LabelSix.Size = New System.Drawing.Size(77, 13)
        Me.LabelSix.TabIndex = 41
        Me.LabelSix.Text = "No Of Clients "
        '
        'LabelFour
        '
        Me.LabelFour.AutoSize = True
        Me.LabelFour.BackColor = System.Drawing.Color.Transparent
        Me.LabelFour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFour.ForeColor = System.Drawing.Color.MistyRose
        Me.LabelFour.Location = New System.Drawing.Point(163, 15)
        Me.LabelFour.Name = "Label4"
        Me.LabelFour.Size = New System.Drawing.Size(132, 13)
        Me.LabelFour.TabIndex = 40
        Me.LabelFour.Text = "System Generated String"
        '
        'LabelThree
        '
        Me.LabelThree.AutoSize = True
        Me.LabelThree.BackColor = System.Drawing.Color.Transparent
        Me.LabelThree.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelThree.ForeColor = System.Drawing.Color.MistyRose
        Me.LabelThree.Location = New System.Drawing.Point(8, 78)
        Me.LabelThree.Name = "Label3"
        Me.LabelThree.Size = New System.Drawing.Size(117, 13)
        Me.LabelThree.TabIndex = 42
        Me.LabelThree.Text = "Register Your System"
        '
        'LabelFive
        '
        Me.LabelFive.AutoSize = True
        Me.LabelFive.BackColor = System.Drawing.Color.Transparent
        Me.LabelFive.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFive.ForeColor = System.Drawing.Color.MistyRose
        Me.LabelFive.Location = New System.Drawing.Point(212, 6)
        Me.LabelFive.Name = "Label5"
        Me.LabelFive.Size = New System.Drawing.Size(261, 17)
        Me.LabelFive.TabIndex = 43
        Me.LabelFive.Text = "Web Administrator REGISTRATION "
        '
        'frm_RegistrationMU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(505, 281)
        Me.Controls.Add(Me.LabelFive)
        Me.Controls.Add(Me.LabelThree)
        Me.Controls.Add(Me.LabelSix)
        Me.Controls.Add(Me.LabelFour)
        Me.Controls.Add(Me.LabelTwo)
        Me.Controls.Add(Me.TxtNoOfClients)
        Me.Controls.Add(Me.LabelOne)
        Me.Controls.Add(Me.LabelTen)
        Me.Controls.Add(Me.LabelNine)
        Me.Controls.Add(Me.LabelEight)
        Me.Controls.Add(Me.LabelSeven)
        Me.Controls.Add(Me.LinkLabelOne)
        Me.Controls.Add(Me.TxtAct3)
        Me.Controls.Add(Me.TxtAct2)
        Me.Controls.Add(Me.TxtAct1)
        Me.Controls.Add(Me.TxtCdKey3)
        Me.Controls.Add(Me.TxtCdKey2)
        Me.Controls.Add(Me.TxtCdKey1)
        Me.Controls.Add(Me.TxtRegId)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_RegistrationMU"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Web Administrator Registration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents TxtCdKey1 As WebTextBox

    Friend WithEvents TxtCdKey2 As WebTextBox

    Friend WithEvents TxtCdKey3 As WebTextBox

    Friend WithEvents TxtAct1 As WebTextBox

    Friend WithEvents TxtAct2 As WebTextBox

    Friend WithEvents TxtAct3 As WebTextBox

    Friend WithEvents TxtRegId As WebTextBox

    Friend WithEvents LinkLabelOne As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelSeven As System.Windows.Forms.Label
    Friend WithEvents LabelEight As System.Windows.Forms.Label
    Friend WithEvents LabelTen As System.Windows.Forms.Label
    Friend WithEvents LabelNine As System.Windows.Forms.Label
    Friend WithEvents LabelOne As System.Windows.Forms.Label
    Friend WithEvents TxtNoOfClients As WebTextBox

    Friend WithEvents LabelTwo As System.Windows.Forms.Label
    Friend WithEvents LabelSix As System.Windows.Forms.Label
    Friend WithEvents LabelFour As System.Windows.Forms.Label
    Friend WithEvents LabelThree As System.Windows.Forms.Label
    Friend WithEvents LabelFive As System.Windows.Forms.Label
End Class
End Namespace
