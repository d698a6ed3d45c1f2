Partial Class frm_CapitalStructure
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnlTop As UIComponents.GradientPanel
    Friend WithEvents txtFromDate As WebControl.WebTextBox
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents grbDetail As System.Windows.Forms.GroupBox
    Friend WithEvents btnCheckFact As System.Windows.Forms.Button
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents lblEntityName As System.Windows.Forms.Label
    Friend WithEvents txtEntity As System.Windows.Forms.Label
    Friend WithEvents txtToDate As System.Windows.Forms.Label
    Friend WithEvents tbcDetails As System.Windows.Forms.TabControl
    Friend WithEvents tabLandingFormat As System.Windows.Forms.TabPage
    Friend WithEvents tabNotes As System.Windows.Forms.TabPage
    Friend WithEvents lblStockoutstandingAuth As System.Windows.Forms.Label
    Friend WithEvents grpStock As System.Windows.Forms.GroupBox
    Friend WithEvents txtCommonStockPerVal As WebControl.WebTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tabStockDetails As System.Windows.Forms.TabPage
    Friend WithEvents grpStockDetails As System.Windows.Forms.GroupBox
    Friend WithEvents txtCommonStockOutstanding As WebControl.WebTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCommonStockIssued As WebControl.WebTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCommonStockAuth As WebControl.WebTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPrefStockPerVal As WebControl.WebTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPrefStockOutstanding As WebControl.WebTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtPrefStockIssued As WebControl.WebTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPrefStockAuth As WebControl.WebTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtNoOfShareHoldingsInstitute As WebControl.WebTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtNoInstitutionalShareHoldings As WebControl.WebTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPrefCommonStockCumPreStatus As WebControl.WebTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtPrefCommonStockCumPreStatus1 As WebControl.WebTextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtPrefCommonStockCumPreStatus2 As WebControl.WebTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtPreferenceCommonStockIssued As WebControl.WebTextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtPreferenceCommonStockOutstanding As WebControl.WebTextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtPrefRestriContent As WebControl.WebTextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtCommonStockCumPreStatus3 As WebControl.WebTextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtCommonStockCumPreStatus4 As WebControl.WebTextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtPreferredStockIssues As WebControl.WebTextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtPreferredStockIssuesOutstd As WebControl.WebTextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtPrefuncert As WebControl.WebTextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtNoOfUnClaimShare As WebControl.WebTextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtNoOfVotingCommStock As WebControl.WebTextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtNoOfNonVotingCommStock As WebControl.WebTextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtNoOfTreasuryShares As WebControl.WebTextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtTreasuryStockValue As WebControl.WebTextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtStockOptionsOutstanding As WebControl.WebTextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtStockOptionsExercisable As WebControl.WebTextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents btn_Refresh As System.Windows.Forms.Button
    Friend WithEvents btn_EntityName As System.Windows.Forms.Button
    Friend WithEvents bndSave As System.Windows.Forms.Button
    Friend WithEvents bg1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents bndClose As System.Windows.Forms.Button
    Friend WithEvents UltraTextMember2 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember3 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember5 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember6 As WebControl.WebTextBox
    Friend WithEvents __necabcf9456f655b8133caeb0 As WebControl.WebTextBox
    Friend WithEvents __ndf5a59a3fc11519aaa5e9566 As WebControl.WebTextBox
    Friend WithEvents __nbd6e29718aa3b7dd0d1df56c As WebControl.WebTextBox
    Friend WithEvents __nddc33e37775dda87f02e504e As WebControl.WebTextBox
    Friend WithEvents __nc79b932e1e1da3c0e098e5ad As WebControl.WebTextBox
    Friend WithEvents __n62c5e5f8411632eb7f39af42 As WebControl.WebTextBox
    Friend WithEvents __n2d88972e9536ba54deed37db As WebControl.WebTextBox
    Friend WithEvents __nc8375c97ff4de7ffd388c9d4 As WebControl.WebTextBox
    Friend WithEvents __n907fc8ee5625eb4ce539e155 As WebControl.WebTextBox
    Friend WithEvents __nae592fea7a46588094901044 As WebControl.WebTextBox
    Friend WithEvents __nba3f41a0f9a89d07b7bfb26e As WebControl.WebTextBox
    Friend WithEvents __n742ef2bb209e9ea73760a276 As WebControl.WebTextBox
    Friend WithEvents __n421dd6c30feb9149b349ae67 As WebControl.WebTextBox
    Friend WithEvents __n9eefa461c6e7babd740914c9 As WebControl.WebTextBox
    Friend WithEvents __nf0f639189843668f480629df As WebControl.WebTextBox
    Friend WithEvents __n05565904fe65aa6c49626e54 As WebControl.WebTextBox
    Friend WithEvents __n14c85afd45ee6028313acea4 As WebControl.WebTextBox
    Friend WithEvents __n91f2c23bfd965fd6fbf8c7b3 As WebControl.WebTextBox
    Friend WithEvents __n58f7b0780592032e4d8602a3 As WebControl.WebTextBox
    Friend WithEvents __n60f36778672960a29dea1793 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.pnlTop = New UIComponents.GradientPanel()
        Me.txtFromDate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFromDate)
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblFromDate)
        Me.grbDetail = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grbDetail)
        Me.btnCheckFact = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCheckFact)
        Me.btnclose = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnclose)
        Me.lblEntityName = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblEntityName)
        Me.txtEntity = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.txtEntity)
        Me.txtToDate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.txtToDate)
        Me.tbcDetails = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.tbcDetails)
        Me.tabLandingFormat = New System.Windows.Forms.TabPage()
        Me.tabNotes = New System.Windows.Forms.TabPage()
        Me.lblStockoutstandingAuth = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblStockoutstandingAuth)
        Me.grpStock = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpStock)
        Me.txtCommonStockPerVal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCommonStockPerVal)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.tabStockDetails = New System.Windows.Forms.TabPage()
        Me.grpStockDetails = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpStockDetails)
        Me.txtCommonStockOutstanding = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCommonStockOutstanding)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.txtCommonStockIssued = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCommonStockIssued)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.txtCommonStockAuth = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCommonStockAuth)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.txtPrefStockPerVal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPrefStockPerVal)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.txtPrefStockOutstanding = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPrefStockOutstanding)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.txtPrefStockIssued = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPrefStockIssued)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.txtPrefStockAuth = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPrefStockAuth)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.txtNoOfShareHoldingsInstitute = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoOfShareHoldingsInstitute)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.txtNoInstitutionalShareHoldings = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoInstitutionalShareHoldings)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.txtPrefCommonStockCumPreStatus = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPrefCommonStockCumPreStatus)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.txtPrefCommonStockCumPreStatus1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPrefCommonStockCumPreStatus1)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.txtPrefCommonStockCumPreStatus2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPrefCommonStockCumPreStatus2)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.txtPreferenceCommonStockIssued = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPreferenceCommonStockIssued)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.txtPreferenceCommonStockOutstanding = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPreferenceCommonStockOutstanding)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.txtPrefRestriContent = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPrefRestriContent)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.txtCommonStockCumPreStatus3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCommonStockCumPreStatus3)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.txtCommonStockCumPreStatus4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCommonStockCumPreStatus4)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.txtPreferredStockIssues = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPreferredStockIssues)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.txtPreferredStockIssuesOutstd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPreferredStockIssuesOutstd)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.txtPrefuncert = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtPrefuncert)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label38)
        Me.txtNoOfUnClaimShare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoOfUnClaimShare)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label39)
        Me.txtNoOfVotingCommStock = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoOfVotingCommStock)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label40)
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label41)
        Me.txtNoOfNonVotingCommStock = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoOfNonVotingCommStock)
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label42)
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label43)
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label44)
        Me.txtNoOfTreasuryShares = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNoOfTreasuryShares)
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label45)
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label46)
        Me.txtTreasuryStockValue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTreasuryStockValue)
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label47)
        Me.txtStockOptionsOutstanding = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtStockOptionsOutstanding)
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label48)
        Me.txtStockOptionsExercisable = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtStockOptionsExercisable)
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label49)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.txt_AuthCapOfCmp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AuthCapOfCmp)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.lbl_AuthCapOfCmp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AuthCapOfCmp)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.txt_SubsCapOfCmp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubsCapOfCmp)
        Me.lbl_SubsCapOfCmp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubsCapOfCmp)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.txt_TotalDevntrOfCmp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_TotalDevntrOfCmp)
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label60)
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label61)
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label65)
        Me.lbl_TotalDevntrOfCmp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_TotalDevntrOfCmp)
        Me.txt_AuthCapESN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AuthCapESN)
        Me.lbl_AuthCapESN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AuthCapESN)
        Me.txt_AuthNominalAmtPerES = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AuthNominalAmtPerES)
        Me.lbl_AuthNominalAmtPerES = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AuthNominalAmtPerES)
        Me.txt_AuthCapESV = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AuthCapESV)
        Me.lbl_AuthCapESV = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AuthCapESV)
        Me.txt_AuthCapPSN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AuthCapPSN)
        Me.lbl_AuthCapPSN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AuthCapPSN)
        Me.txt_AuthNominalAmtPerPS = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AuthNominalAmtPerPS)
        Me.lbl_AuthNominalAmtPerPS = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AuthNominalAmtPerPS)
        Me.txt_AuthCapPSV = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AuthCapPSV)
        Me.lbl_AuthCapPSV = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AuthCapPSV)
        Me.txt_AuthCapUCSN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AuthCapUCSN)
        Me.lbl_AuthCapUCSN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AuthCapUCSN)
        Me.txt_AuthCapUCSV = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_AuthCapUCSV)
        Me.lbl_AuthCapUCSV = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_AuthCapUCSV)
        Me.txt_IssuedCapOfCmp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_IssuedCapOfCmp)
        Me.lbl_IssuedCapOfCmp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_IssuedCapOfCmp)
        Me.txt_IssuedCapESN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_IssuedCapESN)
        Me.lbl_IssuedCapESN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_IssuedCapESN)
        Me.txt_IssuedNominalAmtPerES = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_IssuedNominalAmtPerES)
        Me.lbl_IssuedNominalAmtPerES = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_IssuedNominalAmtPerES)
        Me.txt_IssuedCapESV = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_IssuedCapESV)
        Me.lbl_IssuedCapESV = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_IssuedCapESV)
        Me.txt_IssuedCapPSN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_IssuedCapPSN)
        Me.lbl_IssuedCapPSN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_IssuedCapPSN)
        Me.txt_IssuedNominalAmtPerPS = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_IssuedNominalAmtPerPS)
        Me.lbl_IssuedNominalAmtPerPS = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_IssuedNominalAmtPerPS)
        Me.txt_IssuedCapPSV = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_IssuedCapPSV)
        Me.lbl_IssuedCapPSV = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_IssuedCapPSV)
        Me.txt_SubsCapESN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubsCapESN)
        Me.lbl_SubsCapESN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubsCapESN)
        Me.txt_SubsNominalAmtPerES = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubsNominalAmtPerES)
        Me.lbl_SubsNominalAmtPerES = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubsNominalAmtPerES)
        Me.txt_SubsCapESV = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubsCapESV)
        Me.lbl_SubsCapESV = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubsCapESV)
        Me.txt_SubsCapPSN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubsCapPSN)
        Me.lbl_SubsCapPSN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubsCapPSN)
        Me.txt_SubsNominalAmtPerPS = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubsNominalAmtPerPS)
        Me.lbl_SubsNominalAmtPerPS = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubsNominalAmtPerPS)
        Me.txt_SubsCapPSV = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubsCapPSV)
        Me.lbl_SubsCapPSV = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubsCapPSV)
        Me.txt_PaidupCapOfCmp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PaidupCapOfCmp)
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label50)
        Me.lbl_PaidupCapOfCmp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PaidupCapOfCmp)
        Me.txt_PaidupCapESN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PaidupCapESN)
        Me.lbl_PaidupCapESN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PaidupCapESN)
        Me.txt_PaidupNominalAmtPerES = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PaidupNominalAmtPerES)
        Me.lbl_PaidupNominalAmtPerES = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PaidupNominalAmtPerES)
        Me.txt_PaidupCapESV = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PaidupCapESV)
        Me.lbl_PaidupCapESV = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PaidupCapESV)
        Me.txt_PaidupCapPSN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PaidupCapPSN)
        Me.lbl_PaidupCapPSN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PaidupCapPSN)
        Me.txt_PaidupNominalAmtPerPS = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PaidupNominalAmtPerPS)
        Me.lbl_PaidupNominalAmtPerPS = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PaidupNominalAmtPerPS)
        Me.txt_PaidupCapPSV = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PaidupCapPSV)
        Me.lbl_PaidupCapPSV = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PaidupCapPSV)
        Me.txt_NonConvDebNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonConvDebNum)
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label59)
        Me.lbl_NonConvDebNum = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NonConvDebNum)
        Me.txt_DevntrNominalAmtPerNCDeb = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DevntrNominalAmtPerNCDeb)
        Me.lbl_DevntrNominalAmtPerNCDeb = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DevntrNominalAmtPerNCDeb)
        Me.txt_NonConvDebVal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NonConvDebVal)
        Me.lbl_NonConvDebVal = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NonConvDebVal)
        Me.txt_PartlyConvDebNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PartlyConvDebNum)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label56)
        Me.lbl_PartlyConvDebNum = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PartlyConvDebNum)
        Me.txt_DevntrNominalAmtPerPCDeb = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DevntrNominalAmtPerPCDeb)
        Me.lbl_DevntrNominalAmtPerPCDeb = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DevntrNominalAmtPerPCDeb)
        Me.txt_PartlyConvDebVal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_PartlyConvDebVal)
        Me.lbl_PartlyConvDebVal = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PartlyConvDebVal)
        Me.txt_FullyConvDebNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FullyConvDebNum)
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label52)
        Me.lbl_FullyConvDebNum = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_FullyConvDebNum)
        Me.txt_DevntrNominalAmtPerFCDeb = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DevntrNominalAmtPerFCDeb)
        Me.lbl_DevntrNominalAmtPerFCDeb = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DevntrNominalAmtPerFCDeb)
        Me.txt_FullyConvDebVal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_FullyConvDebVal)
        Me.lbl_FullyConvDebVal = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_FullyConvDebVal)
        Me.bkw_filldata = New System.ComponentModel.BackgroundWorker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button1)
        Me.btn_Refresh = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Refresh)
        Me.btn_EntityName = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_EntityName)
        Me.bndSave = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.bndSave)
        Me.bg1 = New System.ComponentModel.BackgroundWorker()
        Me.bndClose = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.bndClose)
        Me.UltraTextMember2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember2)
        Me.UltraTextMember3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember3)
        Me.UltraTextMember5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember5)
        Me.UltraTextMember6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember6)
        Me.__necabcf9456f655b8133caeb0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__necabcf9456f655b8133caeb0)
        Me.__ndf5a59a3fc11519aaa5e9566 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ndf5a59a3fc11519aaa5e9566)
        Me.__nbd6e29718aa3b7dd0d1df56c = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nbd6e29718aa3b7dd0d1df56c)
        Me.__nddc33e37775dda87f02e504e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nddc33e37775dda87f02e504e)
        Me.__nc79b932e1e1da3c0e098e5ad = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nc79b932e1e1da3c0e098e5ad)
        Me.__n62c5e5f8411632eb7f39af42 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n62c5e5f8411632eb7f39af42)
        Me.__n2d88972e9536ba54deed37db = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n2d88972e9536ba54deed37db)
        Me.__nc8375c97ff4de7ffd388c9d4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nc8375c97ff4de7ffd388c9d4)
        Me.__n907fc8ee5625eb4ce539e155 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n907fc8ee5625eb4ce539e155)
        Me.__nae592fea7a46588094901044 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nae592fea7a46588094901044)
        Me.__nba3f41a0f9a89d07b7bfb26e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nba3f41a0f9a89d07b7bfb26e)
        Me.__n742ef2bb209e9ea73760a276 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n742ef2bb209e9ea73760a276)
        Me.__n421dd6c30feb9149b349ae67 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n421dd6c30feb9149b349ae67)
        Me.__n9eefa461c6e7babd740914c9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n9eefa461c6e7babd740914c9)
        Me.__nf0f639189843668f480629df = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf0f639189843668f480629df)
        Me.__n05565904fe65aa6c49626e54 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n05565904fe65aa6c49626e54)
        Me.__n14c85afd45ee6028313acea4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n14c85afd45ee6028313acea4)
        Me.__n91f2c23bfd965fd6fbf8c7b3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n91f2c23bfd965fd6fbf8c7b3)
        Me.__n58f7b0780592032e4d8602a3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n58f7b0780592032e4d8602a3)
        Me.__n60f36778672960a29dea1793 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.__n60f36778672960a29dea1793)
        Me.ResumeLayout(False)
    End Sub
End Class
