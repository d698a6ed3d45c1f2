Partial Class FrmNonIndividual
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnlContact As UIComponents.GradientPanel
    Friend WithEvents btnContactElementSearch As System.Windows.Forms.Button
    Friend WithEvents lblContactElement As System.Windows.Forms.Label
    Friend WithEvents cboContactElement As WebControl.WebCombo
    Friend WithEvents lblcontacttitle As System.Windows.Forms.Label
    Friend WithEvents lblContactFname As System.Windows.Forms.Label
    Friend WithEvents btnContactNameSearch As System.Windows.Forms.Button
    Friend WithEvents TxtContFirstname As WebControl.WebTextBox
    Friend WithEvents lblContactSname As System.Windows.Forms.Label
    Friend WithEvents txtContSname As WebControl.WebTextBox
    Friend WithEvents LblContactson As System.Windows.Forms.Label
    Friend WithEvents GbxaddressContact As System.Windows.Forms.GroupBox
    Friend WithEvents lblContactPobox As System.Windows.Forms.Label
    Friend WithEvents TxtContactPOBOX As WebControl.WebTextBox
    Friend WithEvents LblContactStreet As System.Windows.Forms.Label
    Friend WithEvents LblContactOthers As System.Windows.Forms.Label
    Friend WithEvents LblContactCity As System.Windows.Forms.Label
    Friend WithEvents txtcontactStreet As WebControl.WebTextBox
    Friend WithEvents txtContactOthers As WebControl.WebTextBox
    Friend WithEvents LblContactState As System.Windows.Forms.Label
    Friend WithEvents LblContactpostCode As System.Windows.Forms.Label
    Friend WithEvents LblContactcountry As System.Windows.Forms.Label
    Friend WithEvents LblcontactNationality As System.Windows.Forms.Label
    Friend WithEvents txtcontactcity As WebControl.WebTextBox
    Friend WithEvents cboContactregistered As WebControl.WebCombo
    Friend WithEvents LblContactPosition As System.Windows.Forms.Label
    Friend WithEvents LblcontactOccupation As System.Windows.Forms.Label
    Friend WithEvents TxtContactPostcode As WebControl.WebTextBox
    Friend WithEvents LblContactRank As System.Windows.Forms.Label
    Friend WithEvents LblContactBusinessActivity As System.Windows.Forms.Label
    Friend WithEvents TxtContactCountry As WebControl.WebTextBox
    Friend WithEvents lblcontactdepartment As System.Windows.Forms.Label
    Friend WithEvents txtContactNationality As WebControl.WebTextBox
    Friend WithEvents LblContactRegisteredEmployer As System.Windows.Forms.Label
    Friend WithEvents cboContactEmployersClass As WebControl.WebCombo
    Friend WithEvents TxtContactPosition As WebControl.WebTextBox
    Friend WithEvents LblContactEmployerClass As System.Windows.Forms.Label
    Friend WithEvents lblContactDetail1 As System.Windows.Forms.Label
    Friend WithEvents lblContactDetail2 As System.Windows.Forms.Label
    Friend WithEvents txtcontactoccupation As WebControl.WebTextBox
    Friend WithEvents lblContactDetail3 As System.Windows.Forms.Label
    Friend WithEvents txtContactRank As WebControl.WebTextBox
    Friend WithEvents lblContactDetail4 As System.Windows.Forms.Label
    Friend WithEvents TxtContactBusinessactivity As WebControl.WebTextBox
    Friend WithEvents lblContactDetail5 As System.Windows.Forms.Label
    Friend WithEvents txtContactDepartment As WebControl.WebTextBox
    Friend WithEvents lblContactDetail6 As System.Windows.Forms.Label
    Friend WithEvents txtContactDetail1 As WebControl.WebTextBox
    Friend WithEvents lblContactDetail7 As System.Windows.Forms.Label
    Friend WithEvents txtContactDetail2 As WebControl.WebTextBox
    Friend WithEvents cboContactDepenent As WebControl.WebCombo
    Friend WithEvents cboContactFmonth As WebControl.WebCombo
    Friend WithEvents LblContactStartDate As System.Windows.Forms.Label
    Friend WithEvents dtpContactStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents Tab1 As System.Windows.Forms.TabPage
    Friend WithEvents tbp2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblContactSexta As System.Windows.Forms.Label
    Friend WithEvents TxtContactSextaName As WebControl.WebTextBox
    Friend WithEvents LblContactFmonth As System.Windows.Forms.Label
    Friend WithEvents LblContactSextaOrig As System.Windows.Forms.Label
    Friend WithEvents TxtContactFmonthname As WebControl.WebTextBox
    Friend WithEvents TxtContactSextaOrig As WebControl.WebTextBox
    Friend WithEvents LblContactTINSextaOrig As System.Windows.Forms.Label
    Friend WithEvents LblContactDepInd As System.Windows.Forms.Label
    Friend WithEvents TxtContactSextaTINorig As WebControl.WebTextBox
    Friend WithEvents LblContactFmonth1 As System.Windows.Forms.Label
    Friend WithEvents LblContactSexta1 As System.Windows.Forms.Label
    Friend WithEvents TxtContactSextareative As WebControl.WebTextBox
    Friend WithEvents LblcontactsextaOrigation As System.Windows.Forms.Label
    Friend WithEvents TxtContactPfileNorig As WebControl.WebTextBox
    Friend WithEvents LblContactPfilenoorig As System.Windows.Forms.Label
    Friend WithEvents CboContactSextaRelativeOrig As WebControl.WebCombo
    Friend WithEvents LblCccCashin As System.Windows.Forms.Label
    Friend WithEvents LblCCCImarketvalue As System.Windows.Forms.Label
    Friend WithEvents lblCCCIvalueby As System.Windows.Forms.Label
    Friend WithEvents cboCCCimarginaccounts As WebControl.WebCombo
    Friend WithEvents lblCccIvaluationdate As System.Windows.Forms.Label
    Friend WithEvents LblCCCIValuator As System.Windows.Forms.Label
    Friend WithEvents TxtCCCIcashin As WebControl.WebTextBox
    Friend WithEvents lblcccAccountno As System.Windows.Forms.Label
    Friend WithEvents TxtCCCIaccountno As WebControl.WebTextBox
    Friend WithEvents cboContdiscretionaryprefix2 As WebControl.WebCombo
    Friend WithEvents LblCccInstitution As System.Windows.Forms.Label
    Friend WithEvents LblCCCIsecurity As System.Windows.Forms.Label
    Friend WithEvents lblcccMarginAccounts As System.Windows.Forms.Label
    Friend WithEvents cboContDiscretionaryregistered As WebControl.WebCombo
    Friend WithEvents LblContDiscretionaryValuation1 As System.Windows.Forms.Label
    Friend WithEvents LblContdiscretionarystartdate1 As System.Windows.Forms.Label
    Friend WithEvents TxtCCCInstitution As WebControl.WebTextBox
    Friend WithEvents LblContdiscretionaryenddate1 As System.Windows.Forms.Label
    Friend WithEvents TxtCCCIsecurity As WebControl.WebTextBox
    Friend WithEvents TxtContDiscretionaryamt1 As WebControl.WebTextBox
    Friend WithEvents lblDiscretionary1 As System.Windows.Forms.Label
    Friend WithEvents txtcontdiscretionarystartdate1 As WebControl.WebTextBox
    Friend WithEvents txtcontdiscretionaryendate1 As WebControl.WebTextBox
    Friend WithEvents TxtContDiscretionaryMarketValue As WebControl.WebTextBox
    Friend WithEvents TxtContDiscreationaryStartDate As WebControl.WebTextBox
    Friend WithEvents LblContDiscretionaryname3 As System.Windows.Forms.Label
    Friend WithEvents lblcontDiscretionaryprefix1 As System.Windows.Forms.Label
    Friend WithEvents lblContDiscretionaryMarketValue As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnCategory As System.Windows.Forms.Button
    Friend WithEvents cmbNomineeCategory As WebControl.WebCombo
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmbDematid As WebControl.WebCombo
    Friend WithEvents cmdUpdateAuth As System.Windows.Forms.Button
    Friend WithEvents ListView_Sub As System.Windows.Forms.ListView
    Friend WithEvents cmbPSC_Country As WebControl.WebCombo
    Friend WithEvents btnDeleteSubscr As System.Windows.Forms.Button
    Friend WithEvents btnGetCINDetails As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.TxtdirIndirSubscriber = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtdirIndirSubscriber)
        Me.lstNonInd = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lstNonInd)
        Me.txtSubShareNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtSubShareNo)
        Me.btnCreate1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCreate1)
        Me.btnCreate = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCreate)
        Me.TxtNomineeSnameofNon = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtNomineeSnameofNon)
        Me.btnCreate2 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCreate2)
        Me.cmbPhoneType = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbPhoneType)
        Me.txtAreaCode = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtAreaCode)
        Me.txtLocalNo = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtLocalNo)
        Me.txtExt = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtExt)
        Me.txtFromTime = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtFromTime)
        Me.cmbOwnershipValueAbs = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbOwnershipValueAbs)
        Me.txtOwner = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtOwner)
        Me.cmbOwnershipValueType = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbOwnershipValueType)
        Me.txtBuildingLandNumber = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtBuildingLandNumber)
        Me.txtFloor = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtFloor)
        Me.txtStreetName = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtStreetName)
        Me.txtStreetNumber = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtStreetNumber)
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtCity)
        Me.txtPOBox = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPOBox)
        Me.chkAddDocAttestationCorrect = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chkAddDocAttestationCorrect)
        Me.txtPlace = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPlace)
        Me.cmbCurrency = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCurrency)
        Me.cmbParent = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbParent)
        Me.cmbFromAr = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbFromAr)
        Me.cmbCountry = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbCountry)
        Me.txtPartnerShare = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPartnerShare)
        Me.txtShareValue = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtShareValue)
        Me.txtFPartnershipDurationInfinite = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtFPartnershipDurationInfinite)
        Me.DefaultData = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.DefaultData)
        Me.tabFootnote = New System.Windows.Forms.TabPage()
        Me.tabOwnership = New System.Windows.Forms.TabPage()
        Me.cmbOwnershipAbs = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbOwnershipAbs)
        Me.cmbOwnershipRes = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbOwnershipRes)
        Me.txtLegalType = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtLegalType)
        Me.txtAuthCapitalInfinite = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtAuthCapitalInfinite)
        Me.txtRegNo = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtRegNo)
        Me.txtNationality = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtNationality)
        Me.txtOwningRatio = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtOwningRatio)
        Me.txtPhoneArea = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPhoneArea)
        Me.btnOfficeNoCheck = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnOfficeNoCheck)
        Me.pnlContact = New UIComponents.GradientPanel()
        Me.btnContactElementSearch = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnContactElementSearch)
        Me.lblContactElement = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblContactElement)
        Me.cboContactElement = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboContactElement)
        Me.lblcontacttitle = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblcontacttitle)
        Me.lblContactFname = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblContactFname)
        Me.btnContactNameSearch = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnContactNameSearch)
        Me.TxtContFirstname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContFirstname)
        Me.lblContactSname = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblContactSname)
        Me.txtContSname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtContSname)
        Me.LblContactson = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactson)
        Me.GbxaddressContact = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GbxaddressContact)
        Me.lblContactPobox = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblContactPobox)
        Me.TxtContactPOBOX = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContactPOBOX)
        Me.LblContactStreet = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactStreet)
        Me.LblContactOthers = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactOthers)
        Me.LblContactCity = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactCity)
        Me.txtcontactStreet = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcontactStreet)
        Me.txtContactOthers = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtContactOthers)
        Me.LblContactState = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactState)
        Me.LblContactpostCode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactpostCode)
        Me.LblContactcountry = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactcountry)
        Me.LblcontactNationality = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblcontactNationality)
        Me.txtcontactcity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcontactcity)
        Me.cboContactregistered = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboContactregistered)
        Me.LblContactPosition = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactPosition)
        Me.LblcontactOccupation = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblcontactOccupation)
        Me.TxtContactPostcode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContactPostcode)
        Me.LblContactRank = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactRank)
        Me.LblContactBusinessActivity = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactBusinessActivity)
        Me.TxtContactCountry = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContactCountry)
        Me.lblcontactdepartment = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblcontactdepartment)
        Me.txtContactNationality = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtContactNationality)
        Me.LblContactRegisteredEmployer = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactRegisteredEmployer)
        Me.cboContactEmployersClass = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboContactEmployersClass)
        Me.TxtContactPosition = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContactPosition)
        Me.LblContactEmployerClass = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactEmployerClass)
        Me.lblContactDetail1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblContactDetail1)
        Me.lblContactDetail2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblContactDetail2)
        Me.txtcontactoccupation = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcontactoccupation)
        Me.lblContactDetail3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblContactDetail3)
        Me.txtContactRank = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtContactRank)
        Me.lblContactDetail4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblContactDetail4)
        Me.TxtContactBusinessactivity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContactBusinessactivity)
        Me.lblContactDetail5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblContactDetail5)
        Me.txtContactDepartment = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtContactDepartment)
        Me.lblContactDetail6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblContactDetail6)
        Me.txtContactDetail1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtContactDetail1)
        Me.lblContactDetail7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblContactDetail7)
        Me.txtContactDetail2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtContactDetail2)
        Me.cboContactDepenent = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboContactDepenent)
        Me.cboContactFmonth = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboContactFmonth)
        Me.LblContactStartDate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactStartDate)
        Me.dtpContactStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpContactStartDate)
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl2)
        Me.Tab1 = New System.Windows.Forms.TabPage()
        Me.tbp2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.LblContactSexta = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactSexta)
        Me.TxtContactSextaName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContactSextaName)
        Me.LblContactFmonth = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactFmonth)
        Me.LblContactSextaOrig = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactSextaOrig)
        Me.TxtContactFmonthname = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContactFmonthname)
        Me.TxtContactSextaOrig = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContactSextaOrig)
        Me.LblContactTINSextaOrig = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactTINSextaOrig)
        Me.LblContactDepInd = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactDepInd)
        Me.TxtContactSextaTINorig = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContactSextaTINorig)
        Me.LblContactFmonth1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactFmonth1)
        Me.LblContactSexta1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactSexta1)
        Me.TxtContactSextareative = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContactSextareative)
        Me.LblcontactsextaOrigation = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblcontactsextaOrigation)
        Me.TxtContactPfileNorig = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContactPfileNorig)
        Me.LblContactPfilenoorig = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContactPfilenoorig)
        Me.CboContactSextaRelativeOrig = New WebControl.WebCombo()
        Me.Controls.Add(Me.CboContactSextaRelativeOrig)
        Me.LblCccCashin = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblCccCashin)
        Me.LblCCCImarketvalue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblCCCImarketvalue)
        Me.lblCCCIvalueby = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCCCIvalueby)
        Me.cboCCCimarginaccounts = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboCCCimarginaccounts)
        Me.lblCccIvaluationdate = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCccIvaluationdate)
        Me.LblCCCIValuator = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblCCCIValuator)
        Me.TxtCCCIcashin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtCCCIcashin)
        Me.lblcccAccountno = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblcccAccountno)
        Me.TxtCCCIaccountno = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtCCCIaccountno)
        Me.cboContdiscretionaryprefix2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboContdiscretionaryprefix2)
        Me.LblCccInstitution = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblCccInstitution)
        Me.LblCCCIsecurity = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblCCCIsecurity)
        Me.lblcccMarginAccounts = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblcccMarginAccounts)
        Me.cboContDiscretionaryregistered = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboContDiscretionaryregistered)
        Me.LblContDiscretionaryValuation1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContDiscretionaryValuation1)
        Me.LblContdiscretionarystartdate1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContdiscretionarystartdate1)
        Me.TxtCCCInstitution = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtCCCInstitution)
        Me.LblContdiscretionaryenddate1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContdiscretionaryenddate1)
        Me.TxtCCCIsecurity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtCCCIsecurity)
        Me.TxtContDiscretionaryamt1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContDiscretionaryamt1)
        Me.lblDiscretionary1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblDiscretionary1)
        Me.txtcontdiscretionarystartdate1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcontdiscretionarystartdate1)
        Me.txtcontdiscretionaryendate1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtcontdiscretionaryendate1)
        Me.TxtContDiscretionaryMarketValue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContDiscretionaryMarketValue)
        Me.TxtContDiscreationaryStartDate = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtContDiscreationaryStartDate)
        Me.LblContDiscretionaryname3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.LblContDiscretionaryname3)
        Me.lblcontDiscretionaryprefix1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblcontDiscretionaryprefix1)
        Me.lblContDiscretionaryMarketValue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblContDiscretionaryMarketValue)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.cmb_Category = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Category)
        Me.lbl_nation = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_nation)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.btn_prefill = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_prefill)
        Me.txt_CIN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CIN)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Txt_Spacify = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Spacify)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.GrpsmaeAddd = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GrpsmaeAddd)
        Me.lbl_pincode = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_pincode)
        Me.Txt_Pincode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Pincode)
        Me.lbl_line12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_line12)
        Me.lbl_Phone12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Phone12)
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label134)
        Me.Txt_PhCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PhCode)
        Me.Txt_phone = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_phone)
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label132)
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label136)
        Me.lbl_FAx1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_FAx1)
        Me.lbl_counter12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_counter12)
        Me.Txt_Fax = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Fax)
        Me.cmb_state = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_state)
        Me.Txt_Email12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Txt_Email12)
        Me.lbl_State12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_State12)
        Me.Txt_Email = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Email)
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label139)
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label128)
        Me.Txt_City = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_City)
        Me.lbl_city12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_city12)
        Me.Txt_line1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_line1)
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label143)
        Me.Cmb_country = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_country)
        Me.Txt_line2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_line2)
        Me.lbl_Phone1234 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Phone1234)
        Me.lbl_line123 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_line123)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.Txt_fatherFLame = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_fatherFLame)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.Txt_fatherMName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_fatherMName)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.Txt_fatherFName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_fatherFName)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.Txt_SurName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_SurName)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.Txt_MiddleName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_MiddleName)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label25)
        Me.Txt_FirstName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_FirstName)
        Me.cmb_Eduction = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Eduction)
        Me.Cmb_Nationality = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_Nationality)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.dtp_dob = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_dob)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label41)
        Me.Txt_Pstpin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Pstpin)
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label43)
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label44)
        Me.Txt_PstPhCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PstPhCode)
        Me.Txt_PstPhNum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PstPhNum)
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label45)
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label46)
        Me.Txt_PstMob = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PstMob)
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label49)
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label50)
        Me.Txt_PstFax = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PstFax)
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label51)
        Me.Txt_PstEmailId = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PstEmailId)
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label54)
        Me.Cmb_AddCountry = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_AddCountry)
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label58)
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label60)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label39)
        Me.Cmb_occupation = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_occupation)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label37)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.Txt_PstCity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PstCity)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label38)
        Me.Txt_PAN = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PAN)
        Me.Cmb_Gender = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_Gender)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label40)
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label42)
        Me.Cmb_AddState = New WebControl.WebCombo()
        Me.Controls.Add(Me.Cmb_AddState)
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label52)
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label55)
        Me.Txt_Placebirth = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Placebirth)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label56)
        Me.Txt_PstLine1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PstLine1)
        Me.Txt_PstLine2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_PstLine2)
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label59)
        Me.Txt_preAmt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_preAmt)
        Me.Txt_Amtshare = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Amtshare)
        Me.Txt_prenum = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_prenum)
        Me.Txt_Equnun = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Equnun)
        Me.lbl_prrefance = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_prrefance)
        Me.lblEquity = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblEquity)
        Me.lbl_amtshare = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_amtshare)
        Me.lbl_Numshar = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Numshar)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Txt_Areaoupat = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Areaoupat)
        Me.lst_Indivisual = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lst_Indivisual)
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.txt_search = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_search)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSave)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox4)
        Me.btn_delete = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_delete)
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.Txt_Pass = New WebControl.WebTextBox()
        Me.Controls.Add(Me.Txt_Pass)
        Me.lbl_Pass = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Pass)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label22)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label47)
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_clear)
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnClose)
        Me.btnCategory = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnCategory)
        Me.cmbNomineeCategory = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbNomineeCategory)
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdSave)
        Me.cmbDematid = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbDematid)
        Me.cmdUpdateAuth = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.cmdUpdateAuth)
        Me.ListView_Sub = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.ListView_Sub)
        Me.cmbPSC_Country = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbPSC_Country)
        Me.btnDeleteSubscr = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnDeleteSubscr)
        Me.btnGetCINDetails = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnGetCINDetails)
        Me.lvi = New System.Windows.Forms.ListViewItem()
        Me.cmbQualification = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbQualification)
        Me.cmbRegState = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbRegState)
        Me.cmbNationlity = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbNationlity)
        Me.cmbAuthcountry = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbAuthcountry)
        Me.cmbAuthState = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbAuthState)
        Me.lvi = New System.Windows.Forms.ListViewItem()
        Me.cmbNomineeFunding = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbNomineeFunding)
        Me.txtCIN = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtCIN)
        Me.TxtBodyCorporateName = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtBodyCorporateName)
        Me.TxtFnameNonINC = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtFnameNonINC)
        Me.TxtMnameNonInc = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtMnameNonInc)
        Me.TxtLnameNonINC = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtLnameNonINC)
        Me.txtF1fniNon = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtF1fniNon)
        Me.txtM1MniNon = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtM1MniNon)
        Me.txtS1SNniNon = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtS1SNniNon)
        Me.cmbGenderNonINC = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbGenderNonINC)
        Me.txtPlaceOfBirth = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPlaceOfBirth)
        Me.cmbNomineeInsDOB = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.cmbNomineeInsDOB)
        Me.txtPanNumberNonInc = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPanNumberNonInc)
        Me.TxtEquitynomshareNonINC = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtEquitynomshareNonINC)
        Me.TxtEquityAmtNom = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtEquityAmtNom)
        Me.TxtPrefenancesNon = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtPrefenancesNon)
        Me.TxtPrefnceAmtNon = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtPrefnceAmtNon)
        Me.txtRegoffadd1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtRegoffadd1)
        Me.txtRegOffadd2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtRegOffadd2)
        Me.txtPhoneCode = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPhoneCode)
        Me.txtPhoneNonINC = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPhoneNonINC)
        Me.txtFaxNonInd = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtFaxNonInd)
        Me.TxtPincde = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtPincde)
        Me.txtEmailNonInd = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtEmailNonInd)
        Me.txtAuthrdPrsnNonINC1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtAuthrdPrsnNonINC1)
        Me.txtAuthrdPrsnNonINC2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtAuthrdPrsnNonINC2)
        Me.TxtAuthptrsnCode = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAuthptrsnCode)
        Me.txtPhoneauthPerson = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPhoneauthPerson)
        Me.txtAuthrizedCity = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtAuthrizedCity)
        Me.TxtAuthrdPrsnFax = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAuthrdPrsnFax)
        Me.TxtAuthrdEmail = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAuthrdEmail)
        Me.TxtMobileNon = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtMobileNon)
        Me.TxtauthrdPin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtauthrdPin)
        Me.txtRegisteEmail = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtRegisteEmail)
        Me.txtAuthPrsnLine1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtAuthPrsnLine1)
        Me.txtAuthPrsnLine2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtAuthPrsnLine2)
        Me.txtPhonecod = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPhonecod)
        Me.txtAuthPrsnPhone = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtAuthPrsnPhone)
        Me.TxtAuthPrsnCity = New WebControl.WebTextBox()
        Me.Controls.Add(Me.TxtAuthPrsnCity)
        Me.txtAuthPrsnFax = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtAuthPrsnFax)
        Me.txtAuthPrsnEmail = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtAuthPrsnEmail)
        Me.txtAuthPrsnMobile = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtAuthPrsnMobile)
        Me.txtnoindPin = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtnoindPin)
        Me.CmbCategory = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbCategory)
        Me.txtCompany_CIN = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtCompany_CIN)
        Me.txtBodyCorporate = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtBodyCorporate)
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtFirstName)
        Me.txtMiddleName = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtMiddleName)
        Me.txtSurName = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtSurName)
        Me.txtFFirstName = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtFFirstName)
        Me.txtFMiddleName = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtFMiddleName)
        Me.txtFSur = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtFSur)
        Me.CmbGender = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbGender)
        Me.DtpDoB = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DtpDoB)
        Me.CmbNationality = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbNationality)
        Me.txtPlacebirth = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPlacebirth)
        Me.CmbOccupationtype = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbOccupationtype)
        Me.txtOccupationArea = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtOccupationArea)
        Me.CmbQualicfation = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbQualicfation)
        Me.txtPan = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPan)
        Me.txtFlag2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtFlag2)
        Me.txtEquitySubShare = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtEquitySubShare)
        Me.txtEquityAmtShare = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtEquityAmtShare)
        Me.txtPrefanceNumShare = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPrefanceNumShare)
        Me.txtPrefanceAmtShare = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPrefanceAmtShare)
        Me.txtRegistAddLine1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtRegistAddLine1)
        Me.txtRegistAddLine2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtRegistAddLine2)
        Me.cmbRegisterCity = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbRegisterCity)
        Me.txtIndiPhoneRegister = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtIndiPhoneRegister)
        Me.txtRegisterPhone = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtRegisterPhone)
        Me.CmbRegisterCountry = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbRegisterCountry)
        Me.txtRegisterFax = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtRegisterFax)
        Me.txtNonRegisterPin = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtNonRegisterPin)
        Me.txtPSC_Add1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_Add1)
        Me.txtPSC_Add2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_Add2)
        Me.txtPSC_PosCity = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_PosCity)
        Me.txtPSC_Pin = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_Pin)
        Me.txtPSC_State = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_State)
        Me.txtPSC_Tel = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_Tel)
        Me.txtPSC_ptIdenNo = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_ptIdenNo)
        Me.txtPSC_PtAuth = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_PtAuth)
        Me.txtPSC_Fax = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_Fax)
        Me.txtPSC_Mobile = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_Mobile)
        Me.txtPSC_Email = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_Email)
        Me.cmbPsc_Desintigs = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbPsc_Desintigs)
        Me.ckPSC_IsIniTally = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.ckPSC_IsIniTally)
        Me.CmbTrans_Desigs_S = New WebControl.WebCombo()
        Me.Controls.Add(Me.CmbTrans_Desigs_S)
        Me.cmbTrans_DesigTo_Sub = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbTrans_DesigTo_Sub)
        Me.cmbTrans_Desig_Three = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbTrans_Desig_Three)
        Me.txtTrans_PAN_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_PAN_Three)
        Me.cmbTrans_Title_Three = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbTrans_Title_Three)
        Me.txtTrans_DIN_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_DIN_Three)
        Me.txtTrans_LastName_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_LastName_Three)
        Me.txtTrans_Gname_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_Gname_Three)
        Me.txtTrans_Mname_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_Mname_Three)
        Me.txtTrans_Add1sub_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_Add1sub_Three)
        Me.txtTrans_Add2Sub_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_Add2Sub_Three)
        Me.txtTrans_Pin_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_Pin_Three)
        Me.txtTrans_TelOrFax_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_TelOrFax_Three)
        Me.txtTrans_Mobile_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_Mobile_Three)
        Me.txtTrans_Email_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_Email_Three)
        Me.txtTrans_City_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_City_Three)
        Me.cmbTrans_Country_Three = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbTrans_Country_Three)
        Me.txtTrans_State_Three = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtTrans_State_Three)
        Me.btnAddSubscriber = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnAddSubscriber)
        Me.txtPSC_CosId = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_CosId)
        Me.txtPSC_CoLei = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_CoLei)
        Me.ClsEnvirnomentVariables = New WebControl.WebTextBox()
        Me.Controls.Add(Me.ClsEnvirnomentVariables)
        Me.txtPSC_CoCIN = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_CoCIN)
        Me.txtPSC_CoName = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_CoName)
        Me.cmbPSC_State = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbPSC_State)
        Me.Combo_PSC_PoModVot = New WebControl.WebCombo()
        Me.Controls.Add(Me.Combo_PSC_PoModVot)
        Me.txtPSC_LastName = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_LastName)
        Me.txtPSC_Gname = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_Gname)
        Me.txtPSC_Mname = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txtPSC_Mname)
        Me.cmbPSC_Title = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmbPSC_Title)
        PlaceSubscriber()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents cmbQualification As WebControl.WebCombo
    Friend WithEvents cmbRegState As WebControl.WebCombo
    Friend WithEvents cmbNationlity As WebControl.WebCombo
    Friend WithEvents cmbAuthcountry As WebControl.WebCombo
    Friend WithEvents cmbAuthState As WebControl.WebCombo
    Friend WithEvents lvi As System.Windows.Forms.ListViewItem
    Friend WithEvents cmbNomineeFunding As WebControl.WebCombo
    Friend WithEvents txtCIN As System.Windows.Forms.TextBox
    Friend WithEvents TxtBodyCorporateName As WebControl.WebTextBox
    Friend WithEvents TxtFnameNonINC As WebControl.WebTextBox
    Friend WithEvents TxtMnameNonInc As WebControl.WebTextBox
    Friend WithEvents TxtLnameNonINC As WebControl.WebTextBox
    Friend WithEvents txtF1fniNon As System.Windows.Forms.TextBox
    Friend WithEvents txtM1MniNon As System.Windows.Forms.TextBox
    Friend WithEvents txtS1SNniNon As System.Windows.Forms.TextBox
    Friend WithEvents cmbGenderNonINC As WebControl.WebCombo
    Friend WithEvents txtPlaceOfBirth As System.Windows.Forms.TextBox
    Friend WithEvents cmbNomineeInsDOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPanNumberNonInc As System.Windows.Forms.TextBox
    Friend WithEvents TxtEquitynomshareNonINC As WebControl.WebTextBox
    Friend WithEvents TxtEquityAmtNom As WebControl.WebTextBox
    Friend WithEvents TxtPrefenancesNon As WebControl.WebTextBox
    Friend WithEvents TxtPrefnceAmtNon As WebControl.WebTextBox
    Friend WithEvents txtRegoffadd1 As System.Windows.Forms.TextBox
    Friend WithEvents txtRegOffadd2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhoneCode As System.Windows.Forms.TextBox
    Friend WithEvents txtPhoneNonINC As System.Windows.Forms.TextBox
    Friend WithEvents txtFaxNonInd As System.Windows.Forms.TextBox
    Friend WithEvents TxtPincde As WebControl.WebTextBox
    Friend WithEvents txtEmailNonInd As System.Windows.Forms.TextBox
    Friend WithEvents txtAuthrdPrsnNonINC1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAuthrdPrsnNonINC2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAuthptrsnCode As WebControl.WebTextBox
    Friend WithEvents txtPhoneauthPerson As System.Windows.Forms.TextBox
    Friend WithEvents txtAuthrizedCity As System.Windows.Forms.TextBox
    Friend WithEvents TxtAuthrdPrsnFax As WebControl.WebTextBox
    Friend WithEvents TxtAuthrdEmail As WebControl.WebTextBox
    Friend WithEvents TxtMobileNon As WebControl.WebTextBox
    Friend WithEvents TxtauthrdPin As WebControl.WebTextBox
    Friend WithEvents txtRegisteEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtAuthPrsnLine1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAuthPrsnLine2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhonecod As System.Windows.Forms.TextBox
    Friend WithEvents txtAuthPrsnPhone As System.Windows.Forms.TextBox
    Friend WithEvents TxtAuthPrsnCity As WebControl.WebTextBox
    Friend WithEvents txtAuthPrsnFax As System.Windows.Forms.TextBox
    Friend WithEvents txtAuthPrsnEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtAuthPrsnMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtnoindPin As WebControl.WebTextBox
    Friend WithEvents CmbCategory As WebControl.WebCombo
    Friend WithEvents txtCompany_CIN As System.Windows.Forms.TextBox
    Friend WithEvents txtBodyCorporate As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtMiddleName As System.Windows.Forms.TextBox
    Friend WithEvents txtSurName As System.Windows.Forms.TextBox
    Friend WithEvents txtFFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtFMiddleName As System.Windows.Forms.TextBox
    Friend WithEvents txtFSur As System.Windows.Forms.TextBox
    Friend WithEvents CmbGender As WebControl.WebCombo
    Friend WithEvents DtpDoB As System.Windows.Forms.DateTimePicker
    Friend WithEvents CmbNationality As WebControl.WebCombo
    Friend WithEvents txtPlacebirth As System.Windows.Forms.TextBox
    Friend WithEvents CmbOccupationtype As WebControl.WebCombo
    Friend WithEvents txtOccupationArea As System.Windows.Forms.TextBox
    Friend WithEvents CmbQualicfation As WebControl.WebCombo
    Friend WithEvents txtPan As System.Windows.Forms.TextBox
    Friend WithEvents txtFlag2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEquitySubShare As System.Windows.Forms.TextBox
    Friend WithEvents txtEquityAmtShare As System.Windows.Forms.TextBox
    Friend WithEvents txtPrefanceNumShare As System.Windows.Forms.TextBox
    Friend WithEvents txtPrefanceAmtShare As System.Windows.Forms.TextBox
    Friend WithEvents txtRegistAddLine1 As System.Windows.Forms.TextBox
    Friend WithEvents txtRegistAddLine2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbRegisterCity As WebControl.WebCombo
    Friend WithEvents txtIndiPhoneRegister As System.Windows.Forms.TextBox
    Friend WithEvents txtRegisterPhone As System.Windows.Forms.TextBox
    Friend WithEvents CmbRegisterCountry As WebControl.WebCombo
    Friend WithEvents txtRegisterFax As System.Windows.Forms.TextBox
    Friend WithEvents txtNonRegisterPin As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_Add1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_Add2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_PosCity As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_Pin As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_State As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_Tel As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_ptIdenNo As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_PtAuth As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_Fax As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_Mobile As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_Email As System.Windows.Forms.TextBox
    Friend WithEvents cmbPsc_Desintigs As WebControl.WebCombo
    Friend WithEvents ckPSC_IsIniTally As WebControl.WebCheckBox
    Friend WithEvents CmbTrans_Desigs_S As WebControl.WebCombo
    Friend WithEvents cmbTrans_DesigTo_Sub As WebControl.WebCombo
    Friend WithEvents cmbTrans_Desig_Three As WebControl.WebCombo
    Friend WithEvents txtTrans_PAN_Three As System.Windows.Forms.TextBox
    Friend WithEvents cmbTrans_Title_Three As WebControl.WebCombo
    Friend WithEvents txtTrans_DIN_Three As System.Windows.Forms.TextBox
    Friend WithEvents txtTrans_LastName_Three As System.Windows.Forms.TextBox
    Friend WithEvents txtTrans_Gname_Three As System.Windows.Forms.TextBox
    Friend WithEvents txtTrans_Mname_Three As System.Windows.Forms.TextBox
    Friend WithEvents txtTrans_Add1sub_Three As System.Windows.Forms.TextBox
    Friend WithEvents txtTrans_Add2Sub_Three As System.Windows.Forms.TextBox
    Friend WithEvents txtTrans_Pin_Three As System.Windows.Forms.TextBox
    Friend WithEvents txtTrans_TelOrFax_Three As System.Windows.Forms.TextBox
    Friend WithEvents txtTrans_Mobile_Three As System.Windows.Forms.TextBox
    Friend WithEvents txtTrans_Email_Three As System.Windows.Forms.TextBox
    Friend WithEvents txtTrans_City_Three As System.Windows.Forms.TextBox
    Friend WithEvents cmbTrans_Country_Three As WebControl.WebCombo
    Friend WithEvents txtTrans_State_Three As System.Windows.Forms.TextBox
    Friend WithEvents btnAddSubscriber As System.Windows.Forms.Button
    Friend WithEvents txtPSC_CosId As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_CoLei As System.Windows.Forms.TextBox
    Friend WithEvents ClsEnvirnomentVariables As WebControl.WebTextBox
    Friend WithEvents txtPSC_CoCIN As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_CoName As System.Windows.Forms.TextBox
    Friend WithEvents cmbPSC_State As WebControl.WebCombo
    Friend WithEvents Combo_PSC_PoModVot As WebControl.WebCombo
    Friend WithEvents txtPSC_LastName As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_Gname As System.Windows.Forms.TextBox
    Friend WithEvents txtPSC_Mname As System.Windows.Forms.TextBox
    Friend WithEvents cmbPSC_Title As WebControl.WebCombo
End Class
