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
        Me.txt_EntName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_EntName)
        Me.txt_CapStructPaidupCapNP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructPaidupCapNP)
        Me.txt_CapStructAuthoriseCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructAuthoriseCapital)
        Me.txt_CapStructPaidupCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructPaidupCapital)
        Me.txt_CapStructBondLoanCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructBondLoanCapital)
        Me.txt_CapitalLside = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapitalLside)
        Me.txt_CapStructPreferredShareCap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructPreferredShareCap)
        Me.txt_CapStructCommonShareCap = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructCommonShareCap)
        Me.txt_CapStructOtherCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructOtherCapital)
        Me.txt_LongtermBorLside = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_LongtermBorLside)
        Me.txt_CapStructOtherNonCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructOtherNonCTL)
        Me.txt_CapStructOtherSubCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructOtherSubCTL)
        Me.txt_CapStructTaxBenefitCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructTaxBenefitCTL)
        Me.txt_CapStructOCICTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructOCICTL)
        Me.txt_CapStructAccumCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructAccumCTL)
        Me.txt_CapStructAmoutBGRCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructAmoutBGRCTL)
        Me.txt_CapStructFundCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructFundCTL)
        Me.txt_CapStructSurplusNDivd = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructSurplusNDivd)
        Me.txt_CapStructRetainCreatEstate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructRetainCreatEstate)
        Me.txt_CapStructTemporaryAccountCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructTemporaryAccountCTL)
        Me.txt_CapStructOWcTLSIC = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStructOWcTLSIC)
        Me.txt_BookOpenItemsCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BookOpenItemsCTL)
        Me.txt_BookAbiotoNonCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BookAbiotoNonCTL)
        Me.txt_BookAbiotoSubtoCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BookAbiotoSubtoCTL)
        Me.txt_BookAbiotoTaxBRFCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BookAbiotoTaxBRFCTL)
        Me.txt_BookAbiotoEtoOCICTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BookAbiotoEtoOCICTL)
        Me.txt_BookAbiotoAetoCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BookAbiotoAetoCTL)
        Me.txt_BookAbiotoAtoEBATCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BookAbiotoAtoEBATCTL)
        Me.txt_BookAbiotoAFPSWEBTCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BookAbiotoAFPSWEBTCTL)
        Me.txt_BookAbiotoAtoSETSICCTL = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BookAbiotoAtoSETSICCTL)
        Me.txt_CapStruct_NumRatioShareIssued = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStruct_NumRatioShareIssued)
        Me.txt_CapStruct_AsValSharesOptionConverts = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CapStruct_AsValSharesOptionConverts)
        Me.UltraTextMember9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember9)
        Me.UltraTextMember1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember1)
        Me.UltraTextMember4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember4)
        Me.UltraTextMember7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember7)
        Me.UcBorshoItemPressControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.UcBorshoItemPressControl1)
        Me.UltraTextMember10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember10)
        Me.UltraTextMember11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember11)
        Me.UltraTextMember12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember12)
        Me.UltraTextMember14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember14)
        Me.UltraTextMember15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember15)
        Me.UltraTextMember13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember13)
        Me.UltraTextMember16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember16)
        Me.UltraTextMember17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember17)
        Me.UltraTextMember18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember18)
        Me.UltraTextMember19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember19)
        Me.UltraTextMember21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember21)
        Me.UltraTextMember22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember22)
        Me.UltraTextMember20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember20)
        Me.UltraTextMember23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember23)
        Me.UltraTextMember24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember24)
        Me.UltraTextMember25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember25)
        Me.UltraTextMember26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember26)
        Me.UltraTextMember28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember28)
        Me.UltraTextMember29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember29)
        Me.UltraTextMember27 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember27)
        Me.UltraTextMember30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember30)
        Me.UltraTextMember40 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember40)
        Me.UltraTextMember31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember31)
        Me.UltraTextMember34 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember34)
        Me.UltraTextMember37 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.UltraTextMember37)
        Me.E_r_c_a__2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__2)
        Me.G_r_c_a__2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__2)
        Me.E_r_c_a__3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__3)
        Me.G_r_c_a__3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__3)
        Me.E_r_c_a__4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__4)
        Me.G_r_c_a__4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__4)
        Me.E_r_c_a__5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__5)
        Me.G_r_c_a__5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__5)
        Me.E_r_c_a__6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__6)
        Me.G_r_c_a__6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__6)
        Me.E_r_c_a__7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__7)
        Me.G_r_c_a__7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__7)
        Me.E_r_c_a__8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__8)
        Me.G_r_c_a__8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__8)
        Me.E_r_c_a__9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__9)
        Me.G_r_c_a__9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__9)
        Me.E_r_c_a__10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__10)
        Me.G_r_c_a__10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__10)
        Me.E_r_c_a__11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__11)
        Me.G_r_c_a__11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__11)
        Me.E_r_c_a__12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__12)
        Me.G_r_c_a__12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__12)
        Me.E_r_c_a__13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__13)
        Me.G_r_c_a__13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__13)
        Me.E_r_c_a__14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__14)
        Me.G_r_c_a__14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__14)
        Me.E_r_c_a__15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__15)
        Me.G_r_c_a__15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__15)
        Me.E_r_c_a__16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__16)
        Me.G_r_c_a__16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__16)
        Me.E_r_c_a__17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__17)
        Me.G_r_c_a__17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__17)
        Me.E_r_c_a__18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__18)
        Me.G_r_c_a__18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__18)
        Me.E_r_c_a__19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__19)
        Me.G_r_c_a__19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__19)
        Me.E_r_c_a__20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__20)
        Me.G_r_c_a__20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__20)
        Me.E_r_c_a__21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.E_r_c_a__21)
        Me.G_r_c_a__21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.G_r_c_a__21)
        Me.__n2d8a2f07b3508ed650e91220 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n2d8a2f07b3508ed650e91220)
        Me.__ndffc5883aeb580c84ea339b2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ndffc5883aeb580c84ea339b2)
        Me.__ndbc1b4c900ffe48d575b5da5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ndbc1b4c900ffe48d575b5da5)
        Me.__n1f18d650d205d71d934c3646 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n1f18d650d205d71d934c3646)
        Me.__nffe679bb831c95b67dc17819 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nffe679bb831c95b67dc17819)
        Me.__na12871fee210fb8619291eae = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na12871fee210fb8619291eae)
        Me.__nb7586d310e5efb1b7d10a917 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nb7586d310e5efb1b7d10a917)
        Me.__nf94d7226f46fe9ddfec9f135 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nf94d7226f46fe9ddfec9f135)
        Me.__n7a53cc5deb60512f3dacacc7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n7a53cc5deb60512f3dacacc7)
        Me.__ne8546cc76760ca144478fd5a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ne8546cc76760ca144478fd5a)
        Me.__nd2b626dae0c97499d0cc2bdc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd2b626dae0c97499d0cc2bdc)
        Me.__n4a095b18e3bbcbddb68389e0 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n4a095b18e3bbcbddb68389e0)
        Me.__ndc0e9c3658a1a3ed1ec94274 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__ndc0e9c3658a1a3ed1ec94274)
        Me.__n067dba1d4cb3765f24fcd163 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n067dba1d4cb3765f24fcd163)
        Me.__nbd3dd7a61e34584edd374ac1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nbd3dd7a61e34584edd374ac1)
        Me.__n14016934aaeb3931346dc771 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n14016934aaeb3931346dc771)
        Me.__n2d37035d29adb13da1bc43a5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n2d37035d29adb13da1bc43a5)
        Me.__nffd2b38b328fe2e10d03587f = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nffd2b38b328fe2e10d03587f)
        Me.__n2f0fd1e89b8de1d57292742e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n2f0fd1e89b8de1d57292742e)
        Me.__nae73cbf5ed35a09a919057d9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nae73cbf5ed35a09a919057d9)
        Me.__na7f9045547466ec8dd4ae6db = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__na7f9045547466ec8dd4ae6db)
        PlaceSaveRows()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents txt_EntName As WebControl.WebTextBox
    Friend WithEvents txt_CapStructPaidupCapNP As WebControl.WebTextBox
    Friend WithEvents txt_CapStructAuthoriseCapital As WebControl.WebTextBox
    Friend WithEvents txt_CapStructPaidupCapital As WebControl.WebTextBox
    Friend WithEvents txt_CapStructBondLoanCapital As WebControl.WebTextBox
    Friend WithEvents txt_CapitalLside As WebControl.WebTextBox
    Friend WithEvents txt_CapStructPreferredShareCap As WebControl.WebTextBox
    Friend WithEvents txt_CapStructCommonShareCap As WebControl.WebTextBox
    Friend WithEvents txt_CapStructOtherCapital As WebControl.WebTextBox
    Friend WithEvents txt_LongtermBorLside As WebControl.WebTextBox
    Friend WithEvents txt_CapStructOtherNonCTL As WebControl.WebTextBox
    Friend WithEvents txt_CapStructOtherSubCTL As WebControl.WebTextBox
    Friend WithEvents txt_CapStructTaxBenefitCTL As WebControl.WebTextBox
    Friend WithEvents txt_CapStructOCICTL As WebControl.WebTextBox
    Friend WithEvents txt_CapStructAccumCTL As WebControl.WebTextBox
    Friend WithEvents txt_CapStructAmoutBGRCTL As WebControl.WebTextBox
    Friend WithEvents txt_CapStructFundCTL As WebControl.WebTextBox
    Friend WithEvents txt_CapStructSurplusNDivd As WebControl.WebTextBox
    Friend WithEvents txt_CapStructRetainCreatEstate As WebControl.WebTextBox
    Friend WithEvents txt_CapStructTemporaryAccountCTL As WebControl.WebTextBox
    Friend WithEvents txt_CapStructOWcTLSIC As WebControl.WebTextBox
    Friend WithEvents txt_BookOpenItemsCTL As WebControl.WebTextBox
    Friend WithEvents txt_BookAbiotoNonCTL As WebControl.WebTextBox
    Friend WithEvents txt_BookAbiotoSubtoCTL As WebControl.WebTextBox
    Friend WithEvents txt_BookAbiotoTaxBRFCTL As WebControl.WebTextBox
    Friend WithEvents txt_BookAbiotoEtoOCICTL As WebControl.WebTextBox
    Friend WithEvents txt_BookAbiotoAetoCTL As WebControl.WebTextBox
    Friend WithEvents txt_BookAbiotoAtoEBATCTL As WebControl.WebTextBox
    Friend WithEvents txt_BookAbiotoAFPSWEBTCTL As WebControl.WebTextBox
    Friend WithEvents txt_BookAbiotoAtoSETSICCTL As WebControl.WebTextBox
    Friend WithEvents txt_CapStruct_NumRatioShareIssued As WebControl.WebTextBox
    Friend WithEvents txt_CapStruct_AsValSharesOptionConverts As WebControl.WebTextBox
    Friend WithEvents UltraTextMember9 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember1 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember4 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember7 As WebControl.WebTextBox
    Friend WithEvents UcBorshoItemPressControl1 As System.Windows.Forms.TabControl
    Friend WithEvents UltraTextMember10 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember11 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember12 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember14 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember15 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember13 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember16 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember17 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember18 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember19 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember21 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember22 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember20 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember23 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember24 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember25 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember26 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember28 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember29 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember27 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember30 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember40 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember31 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember34 As WebControl.WebTextBox
    Friend WithEvents UltraTextMember37 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__2 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__2 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__3 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__3 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__4 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__4 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__5 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__5 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__6 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__6 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__7 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__7 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__8 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__8 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__9 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__9 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__10 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__10 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__11 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__11 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__12 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__12 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__13 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__13 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__14 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__14 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__15 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__15 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__16 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__16 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__17 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__17 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__18 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__18 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__19 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__19 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__20 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__20 As WebControl.WebTextBox
    Friend WithEvents E_r_c_a__21 As WebControl.WebTextBox
    Friend WithEvents G_r_c_a__21 As WebControl.WebTextBox
    Friend WithEvents __n2d8a2f07b3508ed650e91220 As WebControl.WebTextBox
    Friend WithEvents __ndffc5883aeb580c84ea339b2 As WebControl.WebTextBox
    Friend WithEvents __ndbc1b4c900ffe48d575b5da5 As WebControl.WebTextBox
    Friend WithEvents __n1f18d650d205d71d934c3646 As WebControl.WebTextBox
    Friend WithEvents __nffe679bb831c95b67dc17819 As WebControl.WebTextBox
    Friend WithEvents __na12871fee210fb8619291eae As WebControl.WebTextBox
    Friend WithEvents __nb7586d310e5efb1b7d10a917 As WebControl.WebTextBox
    Friend WithEvents __nf94d7226f46fe9ddfec9f135 As WebControl.WebTextBox
    Friend WithEvents __n7a53cc5deb60512f3dacacc7 As WebControl.WebTextBox
    Friend WithEvents __ne8546cc76760ca144478fd5a As WebControl.WebTextBox
    Friend WithEvents __nd2b626dae0c97499d0cc2bdc As WebControl.WebTextBox
    Friend WithEvents __n4a095b18e3bbcbddb68389e0 As WebControl.WebTextBox
    Friend WithEvents __ndc0e9c3658a1a3ed1ec94274 As WebControl.WebTextBox
    Friend WithEvents __n067dba1d4cb3765f24fcd163 As WebControl.WebTextBox
    Friend WithEvents __nbd3dd7a61e34584edd374ac1 As WebControl.WebTextBox
    Friend WithEvents __n14016934aaeb3931346dc771 As WebControl.WebTextBox
    Friend WithEvents __n2d37035d29adb13da1bc43a5 As WebControl.WebTextBox
    Friend WithEvents __nffd2b38b328fe2e10d03587f As WebControl.WebTextBox
    Friend WithEvents __n2f0fd1e89b8de1d57292742e As WebControl.WebTextBox
    Friend WithEvents __nae73cbf5ed35a09a919057d9 As WebControl.WebTextBox
    Friend WithEvents __na7f9045547466ec8dd4ae6db As WebControl.WebTextBox
End Class
