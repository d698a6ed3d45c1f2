Imports Globals

Namespace Brasatia.Web.WebUtil23AC
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Registration
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Dim WebBaloonTTip1 As Brasatia.Web.WebUtil23AC.WebBaloonTTip = New Brasatia.Web.WebUtil23AC.WebBaloonTTip
        Dim WebBaloonTTip2 As Brasatia.Web.WebUtil23AC.WebBaloonTTip = New Brasatia.Web.WebUtil23AC.WebBaloonTTip
        Dim WebBaloonTTip3 As Brasatia.Web.WebUtil23AC.WebBaloonTTip = New Brasatia.Web.WebUtil23AC.WebBaloonTTip
        Dim WebBaloonTTip4 As Brasatia.Web.WebUtil23AC.WebBaloonTTip = New Brasatia.Web.WebUtil23AC.WebBaloonTTip
        Dim WebBaloonTTip5 As Brasatia.Web.WebUtil23AC.WebBaloonTTip = New Brasatia.Web.WebUtil23AC.WebBaloonTTip
        Dim WebBaloonTTip6 As Brasatia.Web.WebUtil23AC.WebBaloonTTip = New Brasatia.Web.WebUtil23AC.WebBaloonTTip
        Dim WebBaloonTTip7 As Brasatia.Web.WebUtil23AC.WebBaloonTTip = New Brasatia.Web.WebUtil23AC.WebBaloonTTip
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Registration))
        Me.CloseButton = New System.Windows.Forms.Button
        Me.OkButton = New System.Windows.Forms.Button
        Me.SiteLink = New System.Windows.Forms.LinkLabel
        Me.CaptionLabel = New System.Windows.Forms.Label
        Me.NoteLabel = New System.Windows.Forms.Label
        Me.HintLabel = New System.Windows.Forms.Label
        Me.VersionLabel = New System.Windows.Forms.Label
        Me.CancelButton = New System.Windows.Forms.Button
        Me.RegIdBox = New Brasatia.Web.WebUtil23AC.WebTextBox
        Me.Act3Box = New Brasatia.Web.WebUtil23AC.WebTextBox
        Me.Act2Box = New Brasatia.Web.WebUtil23AC.WebTextBox
        Me.Act1Box = New Brasatia.Web.WebUtil23AC.WebTextBox
        Me.CdKey3Box = New Brasatia.Web.WebUtil23AC.WebTextBox
        Me.CdKey2Box = New Brasatia.Web.WebUtil23AC.WebTextBox
        Me.CdKey1Box = New Brasatia.Web.WebUtil23AC.WebTextBox
        Me.CdKeyLabel = New System.Windows.Forms.Label
        Me.ActLabel = New System.Windows.Forms.Label
        Me.RegIdLabel = New System.Windows.Forms.Label
        Me.InfoLabel = New System.Windows.Forms.Label
        Me.WarningLabel = New System.Windows.Forms.Label
        Me.CheckOldButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.CloseButton.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.Navy
        Me.CloseButton.Image = Resources2.close
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(150, 187)
        Me.CloseButton.Name = "btn_Close"
        Me.CloseButton.Size = New System.Drawing.Size(68, 25)
        Me.CloseButton.TabIndex = 6
        Me.CloseButton.Text = "      확인"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'OkButton
        '
        Me.OkButton.BackColor = System.Drawing.SystemColors.Control
        Me.OkButton.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.OkButton.ForeColor = System.Drawing.Color.Navy
        Me.OkButton.Image = Resources2._Select
        Me.OkButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OkButton.Location = New System.Drawing.Point(76, 187)
        Me.OkButton.Name = "btn_OK"
        Me.OkButton.Size = New System.Drawing.Size(68, 25)
        Me.OkButton.TabIndex = 5
        Me.OkButton.Text = "확인"
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'SiteLink
        '
        Me.SiteLink.AutoSize = True
        Me.SiteLink.BackColor = System.Drawing.Color.Transparent
        Me.SiteLink.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SiteLink.ForeColor = System.Drawing.Color.Blue
        Me.SiteLink.LinkColor = System.Drawing.Color.Blue
        Me.SiteLink.LinkVisited = False
        Me.SiteLink.Location = New System.Drawing.Point(15, 244)
        Me.SiteLink.Name = "LinkLabel1"
        Me.SiteLink.Size = New System.Drawing.Size(182, 16)
        Me.SiteLink.TabIndex = 29
        Me.SiteLink.TabStop = True
        Me.SiteLink.Tag = "Normal"
        Me.SiteLink.Text = "Ver 2.0  Build 2010.05.05"
        Me.SiteLink.VisitedLinkColor = System.Drawing.Color.AliceBlue
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.BackColor = System.Drawing.Color.Transparent
        Me.CaptionLabel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CaptionLabel.ForeColor = System.Drawing.Color.White
        Me.CaptionLabel.Location = New System.Drawing.Point(23, 111)
        Me.CaptionLabel.Name = "Label7"
        Me.CaptionLabel.Size = New System.Drawing.Size(0, 12)
        Me.CaptionLabel.TabIndex = 30
        Me.CaptionLabel.Tag = "R80C13"
        Me.CaptionLabel.Text = ":"
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.BackColor = System.Drawing.Color.Transparent
        Me.NoteLabel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NoteLabel.ForeColor = System.Drawing.Color.White
        Me.NoteLabel.Location = New System.Drawing.Point(23, 89)
        Me.NoteLabel.Name = "Label8"
        Me.NoteLabel.Size = New System.Drawing.Size(0, 12)
        Me.NoteLabel.TabIndex = 31
        Me.NoteLabel.Tag = "R80C13"
        Me.NoteLabel.Text = ":"
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.BackColor = System.Drawing.Color.Transparent
        Me.HintLabel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HintLabel.ForeColor = System.Drawing.Color.White
        Me.HintLabel.Location = New System.Drawing.Point(23, 133)
        Me.HintLabel.Name = "Label10"
        Me.HintLabel.Size = New System.Drawing.Size(0, 12)
        Me.HintLabel.TabIndex = 32
        Me.HintLabel.Tag = "R80C13"
        Me.HintLabel.Text = ":"
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.BackColor = System.Drawing.Color.Transparent
        Me.VersionLabel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.VersionLabel.ForeColor = System.Drawing.Color.White
        Me.VersionLabel.Location = New System.Drawing.Point(23, 155)
        Me.VersionLabel.Name = "Label9"
        Me.VersionLabel.Size = New System.Drawing.Size(0, 12)
        Me.VersionLabel.TabIndex = 33
        Me.VersionLabel.Tag = "R80C13"
        Me.VersionLabel.Text = ":"
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CancelButton.ForeColor = System.Drawing.Color.Navy
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelButton.Location = New System.Drawing.Point(2, 187)
        Me.CancelButton.Name = "Button1"
        Me.CancelButton.Size = New System.Drawing.Size(68, 25)
        Me.CancelButton.TabIndex = 34
        Me.CancelButton.Text = "      닫기"
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'RegIdBox
        '
        Me.RegIdBox.BackColor = System.Drawing.Color.White
        Me.RegIdBox.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip1.BackColor = -31
        WebBaloonTTip1.Centered = True
        WebBaloonTTip1.DelayTime = 500
        WebBaloonTTip1.ForeColor = -16777216
        WebBaloonTTip1.Icon = Brasatia.Web.WebUtil23AC.WebBaloonTTip.IconTypeEnum.TTipInfoIcon
        WebBaloonTTip1.PopupOnDemand = False
        WebBaloonTTip1.Style = Brasatia.Web.WebUtil23AC.WebBaloonTTip.StyleEnum.BalloonStyle
        WebBaloonTTip1.TipFont = New System.Drawing.Font("굴림", 9.0!)
        WebBaloonTTip1.TipText = Nothing
        WebBaloonTTip1.Title = Nothing
        WebBaloonTTip1.VisibleTime = 0
        Me.RegIdBox.BaloonToolTip = WebBaloonTTip1
        Me.RegIdBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RegIdBox.Centered = False
        Me.RegIdBox.DecimalPlace = CType(0, Short)
        Me.RegIdBox.EnterColor = System.Drawing.Color.White
        Me.RegIdBox.EnterForeColor = System.Drawing.Color.Black
        Me.RegIdBox.Font = New System.Drawing.Font("굴림체", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RegIdBox.ForeColor = System.Drawing.Color.Black
        Me.RegIdBox.LeaveColor = System.Drawing.Color.White
        Me.RegIdBox.LeaveForeColor = System.Drawing.Color.Black
        Me.RegIdBox.ListView = Nothing
        Me.RegIdBox.Location = New System.Drawing.Point(42, 209)
        Me.RegIdBox.Max = 1000000000
        Me.RegIdBox.Min = 0
        Me.RegIdBox.Name = "txt_RegID"
        Me.RegIdBox.ReadOnly = True
        Me.RegIdBox.SearchColumnIndex = 0
        Me.RegIdBox.Size = New System.Drawing.Size(164, 18)
        Me.RegIdBox.StringFormat = Brasatia.Web.WebUtil23AC.WebString.StringCase.BufferUpper
        Me.RegIdBox.TabIndex = 7
        Me.RegIdBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.RegIdBox.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.RegIdBox.ToolTipDelayTime = 500
        Me.RegIdBox.ToolTipFont = New System.Drawing.Font("굴림", 9.0!)
        Me.RegIdBox.ToolTipForeColor = System.Drawing.Color.Black
        Me.RegIdBox.ToolTipVisibleTime = 5000
        '
        'Act3Box
        '
        Me.Act3Box.BackColor = System.Drawing.Color.White
        Me.Act3Box.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip2.BackColor = -31
        WebBaloonTTip2.Centered = True
        WebBaloonTTip2.DelayTime = 500
        WebBaloonTTip2.ForeColor = -16777216
        WebBaloonTTip2.Icon = Brasatia.Web.WebUtil23AC.WebBaloonTTip.IconTypeEnum.TTipInfoIcon
        WebBaloonTTip2.PopupOnDemand = False
        WebBaloonTTip2.Style = Brasatia.Web.WebUtil23AC.WebBaloonTTip.StyleEnum.BalloonStyle
        WebBaloonTTip2.TipFont = New System.Drawing.Font("굴림", 9.0!)
        WebBaloonTTip2.TipText = Nothing
        WebBaloonTTip2.Title = Nothing
        WebBaloonTTip2.VisibleTime = 0
        Me.Act3Box.BaloonToolTip = WebBaloonTTip2
        Me.Act3Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Act3Box.Centered = False
        Me.Act3Box.DecimalPlace = CType(0, Short)
        Me.Act3Box.EnterColor = System.Drawing.Color.White
        Me.Act3Box.EnterForeColor = System.Drawing.Color.Black
        Me.Act3Box.Font = New System.Drawing.Font("굴림체", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Act3Box.ForeColor = System.Drawing.Color.Black
        Me.Act3Box.LeaveColor = System.Drawing.Color.White
        Me.Act3Box.LeaveForeColor = System.Drawing.Color.Black
        Me.Act3Box.ListView = Nothing
        Me.Act3Box.Location = New System.Drawing.Point(192, 175)
        Me.Act3Box.Max = 1000000000
        Me.Act3Box.MaxLength = 4
        Me.Act3Box.Min = 0
        Me.Act3Box.Name = "txt_ACT3"
        Me.Act3Box.SearchColumnIndex = 0
        Me.Act3Box.Size = New System.Drawing.Size(26, 18)
        Me.Act3Box.StringFormat = Brasatia.Web.WebUtil23AC.WebString.StringCase.BufferUpper
        Me.Act3Box.TabIndex = 7
        Me.Act3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Act3Box.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.Act3Box.ToolTipDelayTime = 500
        Me.Act3Box.ToolTipFont = New System.Drawing.Font("굴림", 9.0!)
        Me.Act3Box.ToolTipForeColor = System.Drawing.Color.Black
        Me.Act3Box.ToolTipVisibleTime = 5000
        '
        'Act2Box
        '
        Me.Act2Box.BackColor = System.Drawing.Color.White
        Me.Act2Box.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip3.BackColor = -31
        WebBaloonTTip3.Centered = True
        WebBaloonTTip3.DelayTime = 500
        WebBaloonTTip3.ForeColor = -16777216
        WebBaloonTTip3.Icon = Brasatia.Web.WebUtil23AC.WebBaloonTTip.IconTypeEnum.TTipInfoIcon
        WebBaloonTTip3.PopupOnDemand = False
        WebBaloonTTip3.Style = Brasatia.Web.WebUtil23AC.WebBaloonTTip.StyleEnum.BalloonStyle
        WebBaloonTTip3.TipFont = New System.Drawing.Font("굴림", 9.0!)
        WebBaloonTTip3.TipText = Nothing
        WebBaloonTTip3.Title = Nothing
        WebBaloonTTip3.VisibleTime = 0
        Me.Act2Box.BaloonToolTip = WebBaloonTTip3
        Me.Act2Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Act2Box.Centered = False
        Me.Act2Box.DecimalPlace = CType(0, Short)
        Me.Act2Box.EnterColor = System.Drawing.Color.White
        Me.Act2Box.EnterForeColor = System.Drawing.Color.Black
        Me.Act2Box.Font = New System.Drawing.Font("굴림체", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Act2Box.ForeColor = System.Drawing.Color.Black
        Me.Act2Box.LeaveColor = System.Drawing.Color.White
        Me.Act2Box.LeaveForeColor = System.Drawing.Color.Black
        Me.Act2Box.ListView = Nothing
        Me.Act2Box.Location = New System.Drawing.Point(87, 174)
        Me.Act2Box.Max = 1000000000
        Me.Act2Box.MaxLength = 4
        Me.Act2Box.Min = 0
        Me.Act2Box.Name = "txt_ACT2"
        Me.Act2Box.SearchColumnIndex = 0
        Me.Act2Box.Size = New System.Drawing.Size(100, 18)
        Me.Act2Box.StringFormat = Brasatia.Web.WebUtil23AC.WebString.StringCase.BufferUpper
        Me.Act2Box.TabIndex = 7
        Me.Act2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Act2Box.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.Act2Box.ToolTipDelayTime = 500
        Me.Act2Box.ToolTipFont = New System.Drawing.Font("굴림", 9.0!)
        Me.Act2Box.ToolTipForeColor = System.Drawing.Color.Black
        Me.Act2Box.ToolTipVisibleTime = 5000
        '
        'Act1Box
        '
        Me.Act1Box.BackColor = System.Drawing.Color.White
        Me.Act1Box.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip4.BackColor = -31
        WebBaloonTTip4.Centered = True
        WebBaloonTTip4.DelayTime = 500
        WebBaloonTTip4.ForeColor = -16777216
        WebBaloonTTip4.Icon = Brasatia.Web.WebUtil23AC.WebBaloonTTip.IconTypeEnum.TTipInfoIcon
        WebBaloonTTip4.PopupOnDemand = False
        WebBaloonTTip4.Style = Brasatia.Web.WebUtil23AC.WebBaloonTTip.StyleEnum.BalloonStyle
        WebBaloonTTip4.TipFont = New System.Drawing.Font("굴림", 9.0!)
        WebBaloonTTip4.TipText = Nothing
        WebBaloonTTip4.Title = Nothing
        WebBaloonTTip4.VisibleTime = 0
        Me.Act1Box.BaloonToolTip = WebBaloonTTip4
        Me.Act1Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Act1Box.Centered = False
        Me.Act1Box.DecimalPlace = CType(0, Short)
        Me.Act1Box.EnterColor = System.Drawing.Color.White
        Me.Act1Box.EnterForeColor = System.Drawing.Color.Black
        Me.Act1Box.Font = New System.Drawing.Font("굴림체", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Act1Box.ForeColor = System.Drawing.Color.Black
        Me.Act1Box.LeaveColor = System.Drawing.Color.White
        Me.Act1Box.LeaveForeColor = System.Drawing.Color.Black
        Me.Act1Box.ListView = Nothing
        Me.Act1Box.Location = New System.Drawing.Point(87, 152)
        Me.Act1Box.Max = 1000000000
        Me.Act1Box.MaxLength = 4
        Me.Act1Box.Min = 0
        Me.Act1Box.Name = "txt_ACT1"
        Me.Act1Box.SearchColumnIndex = 0
        Me.Act1Box.Size = New System.Drawing.Size(100, 18)
        Me.Act1Box.StringFormat = Brasatia.Web.WebUtil23AC.WebString.StringCase.BufferUpper
        Me.Act1Box.TabIndex = 7
        Me.Act1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Act1Box.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.Act1Box.ToolTipDelayTime = 500
        Me.Act1Box.ToolTipFont = New System.Drawing.Font("굴림", 9.0!)
        Me.Act1Box.ToolTipForeColor = System.Drawing.Color.Black
        Me.Act1Box.ToolTipVisibleTime = 5000
        '
        'CdKey3Box
        '
        Me.CdKey3Box.BackColor = System.Drawing.Color.White
        Me.CdKey3Box.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip5.BackColor = -31
        WebBaloonTTip5.Centered = True
        WebBaloonTTip5.DelayTime = 500
        WebBaloonTTip5.ForeColor = -16777216
        WebBaloonTTip5.Icon = Brasatia.Web.WebUtil23AC.WebBaloonTTip.IconTypeEnum.TTipInfoIcon
        WebBaloonTTip5.PopupOnDemand = False
        WebBaloonTTip5.Style = Brasatia.Web.WebUtil23AC.WebBaloonTTip.StyleEnum.BalloonStyle
        WebBaloonTTip5.TipFont = New System.Drawing.Font("굴림", 9.0!)
        WebBaloonTTip5.TipText = Nothing
        WebBaloonTTip5.Title = Nothing
        WebBaloonTTip5.VisibleTime = 0
        Me.CdKey3Box.BaloonToolTip = WebBaloonTTip5
        Me.CdKey3Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CdKey3Box.Centered = False
        Me.CdKey3Box.DecimalPlace = CType(0, Short)
        Me.CdKey3Box.EnterColor = System.Drawing.Color.White
        Me.CdKey3Box.EnterForeColor = System.Drawing.Color.Black
        Me.CdKey3Box.Font = New System.Drawing.Font("굴림체", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CdKey3Box.ForeColor = System.Drawing.Color.Black
        Me.CdKey3Box.LeaveColor = System.Drawing.Color.White
        Me.CdKey3Box.LeaveForeColor = System.Drawing.Color.Black
        Me.CdKey3Box.ListView = Nothing
        Me.CdKey3Box.Location = New System.Drawing.Point(87, 130)
        Me.CdKey3Box.Max = 1000000000
        Me.CdKey3Box.MaxLength = 5
        Me.CdKey3Box.Min = 0
        Me.CdKey3Box.Name = "txt_CDKey3"
        Me.CdKey3Box.SearchColumnIndex = 0
        Me.CdKey3Box.Size = New System.Drawing.Size(119, 18)
        Me.CdKey3Box.StringFormat = Brasatia.Web.WebUtil23AC.WebString.StringCase.BufferUpper
        Me.CdKey3Box.TabIndex = 4
        Me.CdKey3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CdKey3Box.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.CdKey3Box.ToolTipDelayTime = 500
        Me.CdKey3Box.ToolTipFont = New System.Drawing.Font("굴림", 9.0!)
        Me.CdKey3Box.ToolTipForeColor = System.Drawing.Color.Black
        Me.CdKey3Box.ToolTipVisibleTime = 5000
        '
        'CdKey2Box
        '
        Me.CdKey2Box.BackColor = System.Drawing.Color.White
        Me.CdKey2Box.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip6.BackColor = -31
        WebBaloonTTip6.Centered = True
        WebBaloonTTip6.DelayTime = 500
        WebBaloonTTip6.ForeColor = -16777216
        WebBaloonTTip6.Icon = Brasatia.Web.WebUtil23AC.WebBaloonTTip.IconTypeEnum.TTipInfoIcon
        WebBaloonTTip6.PopupOnDemand = False
        WebBaloonTTip6.Style = Brasatia.Web.WebUtil23AC.WebBaloonTTip.StyleEnum.BalloonStyle
        WebBaloonTTip6.TipFont = New System.Drawing.Font("굴림", 9.0!)
        WebBaloonTTip6.TipText = Nothing
        WebBaloonTTip6.Title = Nothing
        WebBaloonTTip6.VisibleTime = 0
        Me.CdKey2Box.BaloonToolTip = WebBaloonTTip6
        Me.CdKey2Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CdKey2Box.Centered = False
        Me.CdKey2Box.DecimalPlace = CType(0, Short)
        Me.CdKey2Box.EnterColor = System.Drawing.Color.White
        Me.CdKey2Box.EnterForeColor = System.Drawing.Color.Black
        Me.CdKey2Box.Font = New System.Drawing.Font("굴림체", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CdKey2Box.ForeColor = System.Drawing.Color.Black
        Me.CdKey2Box.LeaveColor = System.Drawing.Color.White
        Me.CdKey2Box.LeaveForeColor = System.Drawing.Color.Black
        Me.CdKey2Box.ListView = Nothing
        Me.CdKey2Box.Location = New System.Drawing.Point(87, 108)
        Me.CdKey2Box.Max = 1000000000
        Me.CdKey2Box.MaxLength = 5
        Me.CdKey2Box.Min = 0
        Me.CdKey2Box.Name = "txt_CDKey2"
        Me.CdKey2Box.SearchColumnIndex = 0
        Me.CdKey2Box.Size = New System.Drawing.Size(119, 18)
        Me.CdKey2Box.StringFormat = Brasatia.Web.WebUtil23AC.WebString.StringCase.BufferUpper
        Me.CdKey2Box.TabIndex = 3
        Me.CdKey2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CdKey2Box.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.CdKey2Box.ToolTipDelayTime = 500
        Me.CdKey2Box.ToolTipFont = New System.Drawing.Font("굴림", 9.0!)
        Me.CdKey2Box.ToolTipForeColor = System.Drawing.Color.Black
        Me.CdKey2Box.ToolTipVisibleTime = 5000
        '
        'CdKey1Box
        '
        Me.CdKey1Box.BackColor = System.Drawing.Color.White
        Me.CdKey1Box.Backcolor1 = System.Drawing.Color.White
        WebBaloonTTip7.BackColor = -31
        WebBaloonTTip7.Centered = True
        WebBaloonTTip7.DelayTime = 500
        WebBaloonTTip7.ForeColor = -16777216
        WebBaloonTTip7.Icon = Brasatia.Web.WebUtil23AC.WebBaloonTTip.IconTypeEnum.TTipInfoIcon
        WebBaloonTTip7.PopupOnDemand = False
        WebBaloonTTip7.Style = Brasatia.Web.WebUtil23AC.WebBaloonTTip.StyleEnum.BalloonStyle
        WebBaloonTTip7.TipFont = New System.Drawing.Font("굴림", 9.0!)
        WebBaloonTTip7.TipText = Nothing
        WebBaloonTTip7.Title = Nothing
        WebBaloonTTip7.VisibleTime = 0
        Me.CdKey1Box.BaloonToolTip = WebBaloonTTip7
        Me.CdKey1Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CdKey1Box.Centered = False
        Me.CdKey1Box.DecimalPlace = CType(0, Short)
        Me.CdKey1Box.EnterColor = System.Drawing.Color.White
        Me.CdKey1Box.EnterForeColor = System.Drawing.Color.Black
        Me.CdKey1Box.Font = New System.Drawing.Font("굴림체", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CdKey1Box.ForeColor = System.Drawing.Color.Black
        Me.CdKey1Box.LeaveColor = System.Drawing.Color.White
        Me.CdKey1Box.LeaveForeColor = System.Drawing.Color.Black
        Me.CdKey1Box.ListView = Nothing
        Me.CdKey1Box.Location = New System.Drawing.Point(87, 86)
        Me.CdKey1Box.Max = 1000000000
        Me.CdKey1Box.MaxLength = 4
        Me.CdKey1Box.Min = 0
        Me.CdKey1Box.Name = "txt_CDKey1"
        Me.CdKey1Box.SearchColumnIndex = 0
        Me.CdKey1Box.Size = New System.Drawing.Size(119, 18)
        Me.CdKey1Box.StringFormat = Brasatia.Web.WebUtil23AC.WebString.StringCase.BufferUpper
        Me.CdKey1Box.TabIndex = 2
        Me.CdKey1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CdKey1Box.ToolTipBackColor = System.Drawing.Color.LightYellow
        Me.CdKey1Box.ToolTipDelayTime = 500
        Me.CdKey1Box.ToolTipFont = New System.Drawing.Font("굴림", 9.0!)
        Me.CdKey1Box.ToolTipForeColor = System.Drawing.Color.Black
        Me.CdKey1Box.ToolTipVisibleTime = 5000
        '
        'CdKeyLabel
        '
        Me.CdKeyLabel.AutoSize = True
        Me.CdKeyLabel.BackColor = System.Drawing.Color.Transparent
        Me.CdKeyLabel.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CdKeyLabel.ForeColor = System.Drawing.Color.MistyRose
        Me.CdKeyLabel.Location = New System.Drawing.Point(15, 35)
        Me.CdKeyLabel.Name = "Label1"
        Me.CdKeyLabel.Size = New System.Drawing.Size(136, 12)
        Me.CdKeyLabel.TabIndex = 36
        Me.CdKeyLabel.Text = "제공된 설치 CD-KEY 입력"
        '
        'ActLabel
        '
        Me.ActLabel.AutoSize = True
        Me.ActLabel.BackColor = System.Drawing.Color.Transparent
        Me.ActLabel.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ActLabel.ForeColor = System.Drawing.Color.MistyRose
        Me.ActLabel.Location = New System.Drawing.Point(15, 127)
        Me.ActLabel.Name = "Label6"
        Me.ActLabel.Size = New System.Drawing.Size(16, 12)
        Me.ActLabel.TabIndex = 36
        Me.ActLabel.Text = "+='"
        '
        'RegIdLabel
        '
        Me.RegIdLabel.AutoSize = True
        Me.RegIdLabel.BackColor = System.Drawing.Color.Transparent
        Me.RegIdLabel.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RegIdLabel.ForeColor = System.Drawing.Color.MistyRose
        Me.RegIdLabel.Location = New System.Drawing.Point(15, 155)
        Me.RegIdLabel.Name = "Label4"
        Me.RegIdLabel.Size = New System.Drawing.Size(42, 12)
        Me.RegIdLabel.TabIndex = 36
        Me.RegIdLabel.Text = "[' - ']"
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.BackColor = System.Drawing.Color.Transparent
        Me.InfoLabel.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.InfoLabel.ForeColor = System.Drawing.Color.MistyRose
        Me.InfoLabel.Location = New System.Drawing.Point(15, 89)
        Me.InfoLabel.Name = "Label2"
        Me.InfoLabel.Size = New System.Drawing.Size(63, 12)
        Me.InfoLabel.TabIndex = 36
        Me.InfoLabel.Text = "[' - ' - ' - ' ]"
        '
        'WarningLabel
        '
        Me.WarningLabel.AutoSize = True
        Me.WarningLabel.BackColor = System.Drawing.Color.Transparent
        Me.WarningLabel.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.WarningLabel.ForeColor = System.Drawing.Color.MistyRose
        Me.WarningLabel.Location = New System.Drawing.Point(15, 212)
        Me.WarningLabel.Name = "Label3"
        Me.WarningLabel.Size = New System.Drawing.Size(23, 12)
        Me.WarningLabel.TabIndex = 36
        Me.WarningLabel.Text = "ID :"
        '
        'CheckOldButton
        '
        Me.CheckOldButton.BackColor = System.Drawing.SystemColors.Control
        Me.CheckOldButton.Font = New System.Drawing.Font("굴림체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CheckOldButton.ForeColor = System.Drawing.Color.Navy
        Me.CheckOldButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckOldButton.Location = New System.Drawing.Point(150, 218)
        Me.CheckOldButton.Name = "btn_checkold"
        Me.CheckOldButton.Size = New System.Drawing.Size(68, 25)
        Me.CheckOldButton.TabIndex = 37
        Me.CheckOldButton.Text = "      구"
        Me.CheckOldButton.UseVisualStyleBackColor = False
        Me.CheckOldButton.Visible = False
        '
        'frm_Registration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(224, 272)
        Me.Controls.Add(Me.CheckOldButton)
        Me.Controls.Add(Me.CdKeyLabel)
        Me.Controls.Add(Me.ActLabel)
        Me.Controls.Add(Me.RegIdLabel)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.SiteLink)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.NoteLabel)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.HintLabel)
        Me.Controls.Add(Me.RegIdBox)
        Me.Controls.Add(Me.Act3Box)
        Me.Controls.Add(Me.Act2Box)
        Me.Controls.Add(Me.Act1Box)
        Me.Controls.Add(Me.CdKey3Box)
        Me.Controls.Add(Me.CdKey2Box)
        Me.Controls.Add(Me.CdKey1Box)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.OkButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Registration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "   등 록 확 인"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents CdKey1Box As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents CdKey2Box As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents CdKey3Box As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents Act1Box As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents Act2Box As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents Act3Box As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents RegIdBox As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents SiteLink As System.Windows.Forms.LinkLabel
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents CdKeyLabel As System.Windows.Forms.Label
    Friend WithEvents ActLabel As System.Windows.Forms.Label
    Friend WithEvents RegIdLabel As System.Windows.Forms.Label
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents WarningLabel As System.Windows.Forms.Label
    Friend WithEvents CheckOldButton As System.Windows.Forms.Button
End Class
End Namespace
