-- Schema of DataBase/CompositionLayer.mdb as SQLite SQL. The OleDb stand-in (stubs/OleDb) creates the
-- database file from this script the first time the program opens a missing CompositionLayer.mdb.
-- Tables and columns: what the entity classes (W23ACEntity: table name, GetObjName, OleDbType)
-- and the SQL of the data-access code read and write. Dates are stored as text
-- 'yyyy-MM-dd HH:mm:ss'; Yes/No as -1/0; text compares without regard to case, as in Access.
-- Every connection the code makes opens DatabaseSetup.DBPath (this file), so every table is here.

CREATE TABLE [A20AC_DETD] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DateOfApp] TEXT COLLATE NOCASE,
  [Num_EShare] TEXT COLLATE NOCASE,
  [Per_Cent] TEXT COLLATE NOCASE,
  [WhthrSigned] TEXT COLLATE NOCASE,
  [DateOfsigning] TEXT COLLATE NOCASE,
  [Fyear] TEXT COLLATE NOCASE,
  [Detail_Type] TEXT COLLATE NOCASE,
  [DirectorMasterId] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [ID_GENM] TEXT COLLATE NOCASE
);

CREATE TABLE [A20AC_GENM] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Data] TEXT COLLATE NOCASE,
  [Fyear] TEXT COLLATE NOCASE,
  [Elementname] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FLG_N2] TEXT COLLATE NOCASE,
  [flag_n1] INT
);

CREATE TABLE [Address] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [MasterId] INT,
  [Line1] TEXT COLLATE NOCASE,
  [Line2] TEXT COLLATE NOCASE,
  [City] TEXT COLLATE NOCASE,
  [Pin] TEXT COLLATE NOCASE,
  [CountryID] INT,
  [StateId] INT,
  [StateDetail] TEXT COLLATE NOCASE,
  [District] TEXT COLLATE NOCASE,
  [delFlag] INT,
  [Fax] TEXT COLLATE NOCASE,
  [email] TEXT COLLATE NOCASE,
  [PhoneCode] TEXT COLLATE NOCASE,
  [Phone] TEXT COLLATE NOCASE,
  [Mobile] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagN5] DOUBLE,
  [CompanyId] INT,
  [DirectorID] INT,
  [DirectorMasterId] INT,
  [LinkedTable] TEXT COLLATE NOCASE,
  [auditor_id] INT
);

CREATE TABLE [AdminCCPromoterHoldingInd] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [regid] INT
);

CREATE TABLE [AdminGroupHoldingInd] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [regid] INT
);

CREATE TABLE [AdminSignInfo] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [regid] INT
);

CREATE TABLE [ADT1_AuditorDetails] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AuditorId] CURRENCY,
  [PeriodForm] DATETIME,
  [PeriodTo] DATETIME,
  [NoofFYear] DATETIME,
  [auditorsection3g] CURRENCY,
  [MasterID] INT,
  [FlagN1] CURRENCY,
  [FlagN2] CURRENCY,
  [FlagN3] CURRENCY,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE
);

CREATE TABLE [AltS_NextPayment] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ShareAllotmentId] INT,
  [AuthcapialMasterId] INT,
  [ApplicantMasterId] INT,
  [NPay_ICSlb_Serial] INT,
  [ModeofPayment] INT,
  [NextPayment_PayAmt] DOUBLE,
  [NP_ICSL_PayDate] INT,
  [NextPayment_PayDetails] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [Delflag] INT
);

CREATE TABLE [AltS_PaidStatus] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ShareAllotmentId] INT,
  [AuthcapMastId] INT,
  [ShareApplicantMastId] INT,
  [ICSlb_IsPaid] INT,
  [ICSlb_Serial] INT,
  [ICSlb_Atpr_PayRate] INT,
  [ICSlb_Prmi_PayRate] INT,
  [ICSlb_AtPr_PableAmt] DOUBLE,
  [ICSlb_Prmi_PableAmt] DOUBLE,
  [ICSlb_Sum_PableAmt] DOUBLE,
  [ICSlb_PaidAmt] DOUBLE,
  [ICSlb_DueAmt] DOUBLE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [Delflag] INT
);

CREATE TABLE [Aoc4Party] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [PartyName] TEXT COLLATE NOCASE,
  [Relationship] TEXT COLLATE NOCASE,
  [contract] TEXT COLLATE NOCASE,
  [Duration] TEXT COLLATE NOCASE,
  [DateApprobal] TEXT COLLATE NOCASE,
  [Amountpaid] DOUBLE,
  [specialdate] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [EAocFyear] TEXT COLLATE NOCASE,
  [EAocId] INT,
  [EPartyCode] TEXT COLLATE NOCASE
);

CREATE TABLE [AocPartyTras] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [PartyName] TEXT COLLATE NOCASE,
  [Relationship] TEXT COLLATE NOCASE,
  [contract] TEXT COLLATE NOCASE,
  [Duration] TEXT COLLATE NOCASE,
  [DateApprobal] TEXT COLLATE NOCASE,
  [Amountpaid] DOUBLE,
  [specialdate] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [TAocFyear] TEXT COLLATE NOCASE,
  [TAocId] INT
);

CREATE TABLE [ApplcantFolio] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ApplicantMasterId] INT,
  [ShareLedgerFolioId] INT,
  [AuthcapmastId] INT,
  [ShrfolioNo] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [Flagc3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE
);

CREATE TABLE [ApplicantMaster] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CategoryOfApplicant] TEXT COLLATE NOCASE,
  [IncaseofDirectorOrOthr] INT,
  [DirectorMasId] INT,
  [IncaseofApplCatOther] TEXT COLLATE NOCASE,
  [CIN] TEXT COLLATE NOCASE,
  [UniqueIdentNo] TEXT COLLATE NOCASE,
  [FirstApplicantName] TEXT COLLATE NOCASE,
  [ApplicantGurdName] TEXT COLLATE NOCASE,
  [Occupation] TEXT COLLATE NOCASE,
  [Qualification] TEXT COLLATE NOCASE,
  [Nationality] TEXT COLLATE NOCASE,
  [MemberisMinor] INT,
  [NameofMinorGuard] TEXT COLLATE NOCASE,
  [PANNo] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [DelFlag] INT
);

CREATE TABLE [Application] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ApplicationName] TEXT COLLATE NOCASE,
  [Code] INT
);

CREATE TABLE [AsseesseeLogin] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Assesse] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Assessee] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DisplayName] TEXT COLLATE NOCASE
);

CREATE TABLE [AuditorAddress] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AuditorMasterId] INT,
  [AddressID] INT
);

CREATE TABLE [AuditorComment] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [comments] TEXT COLLATE NOCASE,
  [TagName] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [Fyear] INT,
  [DelFlag] INT,
  [frmtype] TEXT COLLATE NOCASE,
  [awas_year] TEXT COLLATE NOCASE,
  [fm_type] TEXT COLLATE NOCASE
);

CREATE TABLE [AuditorMaster] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [display_name] TEXT COLLATE NOCASE
);

CREATE TABLE [AudTenureDetaisADT1] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [PersonAppointedAuditor] TEXT COLLATE NOCASE,
  [FYear] CURRENCY,
  [EndFYear] CURRENCY,
  [FlagN1] CURRENCY,
  [FlagN2] CURRENCY,
  [FlagN3] INT,
  [MasterID] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [ID0AudTenureDetaisADT1] TEXT COLLATE NOCASE
);

CREATE TABLE [AuthCapitalMaster] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [shrclassname] TEXT COLLATE NOCASE,
  [shrtype] INT,
  [equshrsubtype] INT,
  [prefshrsubtype] INT,
  [prefshrotherspecify] TEXT COLLATE NOCASE,
  [NoofShare] DOUBLE,
  [Nomvaluepershr] DOUBLE,
  [totalamount] DOUBLE,
  [Meetingdate] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE
);

CREATE TABLE [AuthorisedCapital] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Autofill] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [LabelCol] INT,
  [AfterRow] INT,
  [AfterCol] INT,
  [AutoFillFlag] INT
);

CREATE TABLE [Board_Board] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [IsActive] TEXT COLLATE NOCASE,
  [MasterId] INT
);

CREATE TABLE [Board_Master] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [IsActive] TEXT COLLATE NOCASE
);

CREATE TABLE [BOARD_MEETING_WORD] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CompanyCode] TEXT COLLATE NOCASE
);

CREATE TABLE [BoardMaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AGM_Date] DATETIME,
  [ActiveOnUpToDate] DATETIME,
  [IsActive] TEXT COLLATE NOCASE,
  [IsNewEntry] TEXT COLLATE NOCASE,
  [SubBoardId] INT,
  [fyear] INT,
  [fyear0] TEXT COLLATE NOCASE,
  [srno] INT
);

CREATE TABLE [BoardMeetingFolio] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [BusinessActivity_Master] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [BusinessActivityCode] TEXT COLLATE NOCASE,
  [BusinessActivityDescription] TEXT COLLATE NOCASE
);

CREATE TABLE [CapitalStructure] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Fyear] TEXT COLLATE NOCASE,
  [FrmType] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE
);

CREATE TABLE [Cert] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Cert_DataId] INT,
  [data] TEXT COLLATE NOCASE,
  [info_Cert] TEXT COLLATE NOCASE
);

CREATE TABLE [Cert_time] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Cert_Id] INT,
  [Cert_time] TEXT COLLATE NOCASE
);

CREATE TABLE [CertData] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CertFile] TEXT COLLATE NOCASE,
  [CertObj] TEXT COLLATE NOCASE,
  [CertPwd] TEXT COLLATE NOCASE,
  [FileName] TEXT COLLATE NOCASE,
  [DelFlag] INT,
  [UserID] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [Cert_Id] INT,
  [Comp_Id] INT,
  [CompanyMaster] TEXT COLLATE NOCASE,
  [DIN] TEXT COLLATE NOCASE,
  [DName] TEXT COLLATE NOCASE,
  [Dir_Name] TEXT COLLATE NOCASE
);

CREATE TABLE [CertInfo] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Name] TEXT COLLATE NOCASE,
  [SerialNo] TEXT COLLATE NOCASE,
  [IssuerName] TEXT COLLATE NOCASE,
  [ValidFrom] DOUBLE,
  [ValidTo] DOUBLE,
  [email] TEXT COLLATE NOCASE,
  [RowData] TEXT COLLATE NOCASE,
  [CertID] INT,
  [DelFlag] INT,
  [UserID] INT,
  [CertPwd] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [Cert_Id] INT,
  [Serial_no] INT
);

CREATE TABLE [CHG_7] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [<li field='Id'><input type='Hidden' id='_li_Id' /> </li>] INT,
  [<li field='S_No'><label id='_lbl_S_No'>Sr.No</label> <input type='text' id='_txt_S_No' /></li>] INT,
  [<li field='ChargeId'><label id='_lbl_ChargeId'>Charge Id</label> <input type='text' id='_txt_ChargeId' /></li>] TEXT COLLATE NOCASE,
  [<li field='Date_Creation'> <label id='_lbl_Date_Creation'>Date of Creation</label><input type='text' id='_txt_Date_Creation' /></li>] DOUBLE,
  [<li field='Date_Ragistrion'><label id='_lbl_Date_Ragistrion'>Date of Registration</label> <input type='text' id='_txt_Date_Ragistrion' /></li>] DOUBLE,
  [<li field='Short_Dec_pro_Chrg'><label id='_lbl_Short_Dec_pro_Chrg'>Short Description of Prop Charge</label> <input type='text' id='_txt_Short_Dec_pro_Chrg' /></li>] TEXT COLLATE NOCASE,
  [<li field='Period'><label id='_lbl_Period'>Period</label> <input type='text' id='_txt_Period' /></li>] TEXT COLLATE NOCASE,
  [<li field='Amount'> <label id='_lbl_Amount'>Amount Secured by Cahrge</label> <input type='text' id='_txt_Amount' /></li>] DOUBLE,
  [<li field='Name'> <label id='_lbl_Name'>Name of Secured</label> <input type='text' id='_txt_Name' /></li>] TEXT COLLATE NOCASE,
  [<li field='Address'> <label id='_lbl_Address'>Credit Address</label><input type='text' id='_txt_Address' /></li>] TEXT COLLATE NOCASE,
  [<li field='Term_Condition'> <label id='_lbl_Term_Condition'>Term and Codition</label> <input type='text' id='_txt_Term_Condition' /></li>] TEXT COLLATE NOCASE,
  [<li field='Deciprition'><label id='_lbl_Deciprition'>Decription</label> <input type='text' id='_txt_Deciprition' /></li>] TEXT COLLATE NOCASE,
  [<li field='Date_Modification'><label id='_lbl_Date_Modification'> Date of Modification</label> <input type='text' id='_txt_Date_Modification' /></li>] DOUBLE,
  [<li field='Date_Modification_reg'> <label id='_lbl_Date_Modification_reg'>Date of Modification regis</label><input type='text' id='_txt_Date_Modification_reg' /></li>] DOUBLE,
  [<li field='Desciprition_Modify'> <label id='_lbl_Desciprition_Modify'>Description of Modif </label><input type='text' id='_txt_Desciprition_Modify' /></li>] TEXT COLLATE NOCASE,
  [<li field='Particular_Modify'><label id='_lbl_Particular_Modify'>Particular of Modifi</label> <input type='text' id='_txt_Particular_Modify' /></li>] TEXT COLLATE NOCASE,
  [<li field='Date_Satisfication'><label id='_lbl_Date_Satisfication'>Date of Satisfication </label><input type='text' id='_txt_Date_Satisfication' /></li>] DOUBLE,
  [<li field='Date_reg_Satisfication'> <label id='_lbl_Date_reg_Satisfication'>Date of registration Satisf</label> <input type='text' id='_txt_Date_reg_Satisfication' /></li>] DOUBLE,
  [<li field='Delay_Date'> <label id='_lbl_Delay_Date'>Delay in Filling </label> <input type='text' id='_txt_Delay_Date' /></li>] DOUBLE,
  [<li field='Delay_Fact'> <label id='_lbl_Delay_Fact'>Factor of Delay </label><input type='text' id='_txt_Delay_Fact' /></li>] TEXT COLLATE NOCASE,
  [<li field='Reasion_Delay'> <label id='_lbl_Reasion_Delay'>Reason For delay of Filling </label><input type='text' id='_txt_Reasion_Delay' /></li>] TEXT COLLATE NOCASE,
  [<li field='Fyear'><label id='_lbl_Fyear'> F.Year</label> <input type='text' id='_txt_Fyear' /></li>] INT,
  [<li field='FlagC1'><label id='_lbl_FlagC1'>Flag C1</label> <input type='text' id='_txt_FlagC1' /></li>] TEXT COLLATE NOCASE,
  [<li field='FlagC2'><label id='_lbl_FlagC2'>Flag C2</label> <input type='text' id='_txt_FlagC2' /></li>] TEXT COLLATE NOCASE,
  [<li field='FlagC3'><label id='_lbl_FlagC3'>Flag C3</label> <input type='text' id='_txt_FlagC3' /></li>] TEXT COLLATE NOCASE,
  [<li field='FlagN1'><label id='_lbl_FlagN1'>Flag N1</label><input type='text' id='_txt_FlagN1' /></li>] DOUBLE,
  [<li field='FlagN2'><label id='_lbl_FlagN2'>Flag N2</label> <input type='text' id='_txt_FlagN2' /></li>] DOUBLE,
  [<li field='FlagN3'><label id='_lbl_FlagN3'>Flag N3</label> <input type='text' id='_txt_FlagN3' /></li>] DOUBLE
);

CREATE TABLE [City] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CityId] INT,
  [CityName] TEXT COLLATE NOCASE
);

CREATE TABLE [ClassCategories] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CATEGORY_CODE] TEXT COLLATE NOCASE
);

CREATE TABLE [CLASSTABLE] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CLASS_CODE] TEXT COLLATE NOCASE
);

CREATE TABLE [CmDocMaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DOCID] INT,
  [DOCNAME] TEXT COLLATE NOCASE,
  [DOCORDER] TEXT COLLATE NOCASE,
  [DOCPATH] TEXT COLLATE NOCASE,
  [FORMCODE] TEXT COLLATE NOCASE,
  [FORMNO] INT,
  [FYEAR] INT,
  [TXDFORMNAME] TEXT COLLATE NOCASE
);

CREATE TABLE [CmTxDo] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DocFullPath] TEXT COLLATE NOCASE,
  [DocName] TEXT COLLATE NOCASE,
  [Document] BLOB,
  [Extention] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FYear] INT,
  [DOCID] INT
);

CREATE TABLE [Code_Detail_Tbl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CodeId] INT,
  [MasterCode] TEXT COLLATE NOCASE,
  [MasterTable] TEXT COLLATE NOCASE,
  [NewColumnName] TEXT COLLATE NOCASE
);

CREATE TABLE [Code_Tbl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ColumnName] TEXT COLLATE NOCASE,
  [FieldLength] TEXT COLLATE NOCASE,
  [MasterName] TEXT COLLATE NOCASE,
  [Status] INT
);

CREATE TABLE [ComapnyDataTable] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [COMP_CODE] TEXT COLLATE NOCASE,
  [DB_FILENAME] TEXT COLLATE NOCASE
);

CREATE TABLE [comaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [CommiteeMember] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Company] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Status] INT
);

CREATE TABLE [Company_Profile] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [CompanyList] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [CompanyMast] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AddressId] INT,
  [CompFY] TEXT COLLATE NOCASE,
  [CompanyName] TEXT COLLATE NOCASE
);

CREATE TABLE [CompanyMaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Country_Code_Master] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [CountryMaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [DepositAmount_Form_DPT3] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [MasterId] TEXT COLLATE NOCASE,
  [Particulars] TEXT COLLATE NOCASE,
  [DepositDate] TEXT COLLATE NOCASE,
  [InterestRate] TEXT COLLATE NOCASE,
  [RepayableDate] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FlagN3] TEXT COLLATE NOCASE
);

CREATE TABLE [DesignationMas] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [D] TEXT COLLATE NOCASE,
  [Designation] TEXT COLLATE NOCASE,
  [IsActive] TEXT COLLATE NOCASE
);

CREATE TABLE [Designer_Mas] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Rev_No] INT
);

CREATE TABLE [DesignerMas] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Position] TEXT COLLATE NOCASE
);

CREATE TABLE [DetlSpecBnkNotes] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [SpecBnkNote] DOUBLE,
  [OtherDenoNote] DOUBLE,
  [TotAmt] DOUBLE,
  [TagName] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [Fyear] INT,
  [Delflag] INT,
  [frmtype] TEXT COLLATE NOCASE
);

CREATE TABLE [DirCorrespAdd] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DirectorMasterId] TEXT COLLATE NOCASE,
  [AddressId] TEXT COLLATE NOCASE
);

CREATE TABLE [DirecorAddDetail] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [MasterId] DOUBLE,
  [Citizen] DOUBLE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [ResidentalAdd] DOUBLE,
  [CertificateMasterId] DOUBLE
);

CREATE TABLE [DirectorAddress] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DirectorMasterId] INT,
  [AddressId] INT
);

CREATE TABLE [DirectorMast] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DIN] TEXT COLLATE NOCASE,
  [FName] TEXT COLLATE NOCASE,
  [MName] TEXT COLLATE NOCASE,
  [LName] TEXT COLLATE NOCASE,
  [DesignationID] INT,
  [PAN] TEXT COLLATE NOCASE,
  [PassPortNo] TEXT COLLATE NOCASE,
  [DOB] INT,
  [Gender] INT,
  [Flag_N1] INT,
  [Flag_N2] INT,
  [Flag_N3] INT,
  [Flag_C1] TEXT COLLATE NOCASE,
  [Flag_C2] TEXT COLLATE NOCASE,
  [Flag_C3] TEXT COLLATE NOCASE,
  [Flag_C4] TEXT COLLATE NOCASE,
  [Flag_C5] TEXT COLLATE NOCASE,
  [Flag_C6] TEXT COLLATE NOCASE,
  [Flag_N4] DOUBLE,
  [Flag_C7] TEXT COLLATE NOCASE,
  [Flag_C8] TEXT COLLATE NOCASE,
  [OcupationArea] TEXT COLLATE NOCASE,
  [DLNO] TEXT COLLATE NOCASE,
  [FlagC9] TEXT COLLATE NOCASE,
  [FlagC10] TEXT COLLATE NOCASE,
  [FlagC11] TEXT COLLATE NOCASE,
  [FlagC12] TEXT COLLATE NOCASE,
  [FlagC13] TEXT COLLATE NOCASE,
  [FlagC14] TEXT COLLATE NOCASE,
  [FlagC15] TEXT COLLATE NOCASE,
  [DateCessation] DOUBLE,
  [DateResignation] DOUBLE,
  [DateChangeDesignation] DOUBLE,
  [AddressID] INT,
  [DirectorID] INT,
  [ResignationDate] DATETIME,
  [Name] TEXT COLLATE NOCASE
);

CREATE TABLE [Dirpresent_Word] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [District_Master] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DistrictCode] TEXT COLLATE NOCASE
);

CREATE TABLE [DocumentSummary_CHG4] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [FixedValue] DOUBLE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [Tooltip] TEXT COLLATE NOCASE
);

CREATE TABLE [DocumentSummary_INC1] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [FixedValue] DOUBLE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [Tooltip] TEXT COLLATE NOCASE
);

CREATE TABLE [DocumentSummary_MGT14] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [FixedValue] DOUBLE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [Tooltip] TEXT COLLATE NOCASE
);

CREATE TABLE [DocumentSummaryfyear] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Employee] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Empid] INT,
  [active] TEXT COLLATE NOCASE
);

CREATE TABLE [EmployeeReg] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CompanyId] INT
);

CREATE TABLE [EquityShareBreakup] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Fyear] TEXT COLLATE NOCASE,
  [FrmType] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE
);

CREATE TABLE [Errormessage_Tbl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Application] TEXT COLLATE NOCASE,
  [Code] INT,
  [ErrorID] INT,
  [ErrorId_Type] TEXT COLLATE NOCASE,
  [ErrorMessage] TEXT COLLATE NOCASE,
  [Errortype] TEXT COLLATE NOCASE,
  [SolutionMessage] TEXT COLLATE NOCASE
);

CREATE TABLE [ErrorType] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Code] INT,
  [Description] TEXT COLLATE NOCASE
);

CREATE TABLE [FIIdetailMGT7] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Inve_Name] TEXT COLLATE NOCASE,
  [Address] TEXT COLLATE NOCASE,
  [DateOfIncrop] INT,
  [CountryofIncrop] TEXT COLLATE NOCASE,
  [Noofshare] DOUBLE,
  [Persentofshare] DOUBLE,
  [Fyear] INT,
  [IsDeleted] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE
);

CREATE TABLE [FinacialPosition] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Units] TEXT COLLATE NOCASE,
  [CurrYear] DOUBLE,
  [PreYear_1] DOUBLE,
  [PreYear_2] DOUBLE,
  [Fyear] INT,
  [LabelName] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE
);

CREATE TABLE [Financial_Parameters] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] DOUBLE,
  [TagName] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [Fyear] INT,
  [Delflag] INT,
  [SupplementType] TEXT COLLATE NOCASE
);

CREATE TABLE [FinancialTag] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AccountName] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [ParentElementName] TEXT COLLATE NOCASE,
  [RoleName] TEXT COLLATE NOCASE,
  [Amount] DOUBLE,
  [FYear] INT,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FrmType] TEXT COLLATE NOCASE
);

CREATE TABLE [Form1] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [FYear] INT,
  [FrmType] TEXT COLLATE NOCASE,
  [DataInput] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagN5] DOUBLE,
  [Form1_id] INT
);

CREATE TABLE [Form10B] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Data] TEXT COLLATE NOCASE,
  [Fyear] TEXT COLLATE NOCASE,
  [Elementname] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE
);

CREATE TABLE [Form18] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FlagN1] INT
);

CREATE TABLE [Form18_2] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [form1_2] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [form1_dir_Compdetails] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Cityid] INT,
  [SectorId] INT,
  [Stateid] INT
);

CREATE TABLE [Form1_Director] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CIN] TEXT COLLATE NOCASE,
  [CompanyName] TEXT COLLATE NOCASE,
  [IsDirector] INT,
  [IsParmoter] INT,
  [IsShowDetails] INT,
  [DirectorId] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT,
  [FlagN4] INT,
  [FlagN5] INT,
  [Form1_Parmoterdetail_Id] INT
);

CREATE TABLE [Form1_DtlsOfArticles] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] TEXT COLLATE NOCASE,
  [FYear] TEXT COLLATE NOCASE,
  [ArticleNum] TEXT COLLATE NOCASE,
  [Content] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FlagN3] TEXT COLLATE NOCASE,
  [FlagN4] TEXT COLLATE NOCASE,
  [FlagN5] TEXT COLLATE NOCASE,
  [Form1_2_Id] INT,
  [MasterId] INT
);

CREATE TABLE [Form1_DtlsOfPromoters] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [FYear] TEXT COLLATE NOCASE,
  [FrmType] TEXT COLLATE NOCASE,
  [Category] TEXT COLLATE NOCASE,
  [DIN_PAN] TEXT COLLATE NOCASE,
  [FirstName] TEXT COLLATE NOCASE,
  [MiddleName] TEXT COLLATE NOCASE,
  [Surname] TEXT COLLATE NOCASE,
  [FamilyName] TEXT COLLATE NOCASE,
  [FathrOrMothrOrSpouse] TEXT COLLATE NOCASE,
  [FathrOrMothrOrSpouseName] TEXT COLLATE NOCASE,
  [Nationality] TEXT COLLATE NOCASE,
  [DOB] TEXT COLLATE NOCASE,
  [Gender] TEXT COLLATE NOCASE,
  [POB_District] TEXT COLLATE NOCASE,
  [POB_State] TEXT COLLATE NOCASE,
  [OccupatnType] TEXT COLLATE NOCASE,
  [AreaOfOccupatn] TEXT COLLATE NOCASE,
  [EduQual] TEXT COLLATE NOCASE,
  [NameOfEntity] TEXT COLLATE NOCASE,
  [IncomeTaxPAN] TEXT COLLATE NOCASE,
  [PermAddrs_LineI] TEXT COLLATE NOCASE,
  [PermAddrs_LineII] TEXT COLLATE NOCASE,
  [PermAddrs_City] TEXT COLLATE NOCASE,
  [PermAddrs_State] TEXT COLLATE NOCASE,
  [PermAddrs_PinCode] TEXT COLLATE NOCASE,
  [PermAddrs_Country] TEXT COLLATE NOCASE,
  [PermAddrs_Email] TEXT COLLATE NOCASE,
  [PermAddrs_Fax] TEXT COLLATE NOCASE,
  [PermAddrs_PhnCode] TEXT COLLATE NOCASE,
  [PermAddrs_Phn] TEXT COLLATE NOCASE,
  [PermAddrs_MblCode] TEXT COLLATE NOCASE,
  [PermAddrs_Mbl] TEXT COLLATE NOCASE,
  [PrsntAddrsSame] TEXT COLLATE NOCASE,
  [PrsntAddrs_LineI] TEXT COLLATE NOCASE,
  [PrsntAddrs_LineII] TEXT COLLATE NOCASE,
  [PrsntAddrs_City] TEXT COLLATE NOCASE,
  [PrsntAddrs_State] TEXT COLLATE NOCASE,
  [PrsntAddrs_PinCode] TEXT COLLATE NOCASE,
  [PrsntAddrs_Country] TEXT COLLATE NOCASE,
  [PrsntAddrs_Email] TEXT COLLATE NOCASE,
  [PrsntAddrs_Fax] TEXT COLLATE NOCASE,
  [PrsntAddrs_PhnCode] TEXT COLLATE NOCASE,
  [PrsntAddrs_Phn] TEXT COLLATE NOCASE,
  [PrsntAddrs_MblCode] TEXT COLLATE NOCASE,
  [PrsntAddrs_Mbl] TEXT COLLATE NOCASE,
  [DurtnAtPrsntAddrs_Years] TEXT COLLATE NOCASE,
  [DurtnAtPrsntAddrs_Months] TEXT COLLATE NOCASE,
  [PrevResiAddrs] TEXT COLLATE NOCASE,
  [IDProof] TEXT COLLATE NOCASE,
  [ResiProof] TEXT COLLATE NOCASE,
  [Dir1] TEXT COLLATE NOCASE,
  [Promoter1] TEXT COLLATE NOCASE,
  [Dir2] TEXT COLLATE NOCASE,
  [Promoter2] TEXT COLLATE NOCASE,
  [Dir3] TEXT COLLATE NOCASE,
  [Promoter3] TEXT COLLATE NOCASE,
  [NumOfShrs] TEXT COLLATE NOCASE,
  [TotalAmtOfShrs] TEXT COLLATE NOCASE,
  [NameOfAuthPrsn] TEXT COLLATE NOCASE,
  [AuthPrsn_FathrOrMothrOrSpouse] TEXT COLLATE NOCASE,
  [AuthPrsn_FathrOrMothrOrSpouseName] TEXT COLLATE NOCASE,
  [AuthPrsn_Gender] TEXT COLLATE NOCASE,
  [AuthPrsn_Nationality] TEXT COLLATE NOCASE,
  [AuthPrsn_DOB] TEXT COLLATE NOCASE,
  [AuthPrsn_Email] TEXT COLLATE NOCASE,
  [AuthPrsn_PhnCode] TEXT COLLATE NOCASE,
  [AuthPrsn_Phn] TEXT COLLATE NOCASE,
  [CIN1] TEXT COLLATE NOCASE,
  [NameOfCmpny1] TEXT COLLATE NOCASE,
  [CIN2] TEXT COLLATE NOCASE,
  [NameOfCmpny2] TEXT COLLATE NOCASE,
  [CIN3] TEXT COLLATE NOCASE,
  [NameOfCmpny3] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FlagN3] TEXT COLLATE NOCASE,
  [FlagN4] TEXT COLLATE NOCASE,
  [FlagN5] TEXT COLLATE NOCASE,
  [Form1_2_Id] INT,
  [MasterId] INT
);

CREATE TABLE [Form1_tbl2] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FrmType] TEXT COLLATE NOCASE,
  [DataInput1] TEXT COLLATE NOCASE,
  [DataInput2] TEXT COLLATE NOCASE,
  [DataInput3] TEXT COLLATE NOCASE,
  [DataInput4] TEXT COLLATE NOCASE,
  [DataInput5] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [DelFlag] DOUBLE,
  [Formid] INT
);

CREATE TABLE [Form1A] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [FYear] INT,
  [FrmType] TEXT COLLATE NOCASE,
  [DataInput] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagN5] DOUBLE
);

CREATE TABLE [Form1A_Promoters] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [FYear] INT,
  [FrmType] TEXT COLLATE NOCASE,
  [Category] TEXT COLLATE NOCASE,
  [DIN_PAN] TEXT COLLATE NOCASE,
  [NameOfPromoter] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FlagN3] TEXT COLLATE NOCASE,
  [FlagN4] TEXT COLLATE NOCASE,
  [FlagN5] TEXT COLLATE NOCASE
);

CREATE TABLE [Form2] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [FYear] TEXT COLLATE NOCASE,
  [FrmType] TEXT COLLATE NOCASE,
  [DataInput] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FlagN3] TEXT COLLATE NOCASE,
  [FlagN4] TEXT COLLATE NOCASE,
  [FlagN5] TEXT COLLATE NOCASE
);

CREATE TABLE [Form23_Liquidator] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [FYear] INT,
  [FrmType] TEXT COLLATE NOCASE,
  [DataInput1] TEXT COLLATE NOCASE,
  [DataInput2] TEXT COLLATE NOCASE,
  [DataInput3] TEXT COLLATE NOCASE,
  [DataInput4] TEXT COLLATE NOCASE,
  [DataInput5] TEXT COLLATE NOCASE,
  [DataInput6] TEXT COLLATE NOCASE,
  [DataInput7] TEXT COLLATE NOCASE,
  [DataInput8] TEXT COLLATE NOCASE,
  [DataInput9] TEXT COLLATE NOCASE,
  [Type] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [DELETED] TEXT COLLATE NOCASE,
  [Data_Form23_ID] INT
);

CREATE TABLE [Form2_Cash] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [FYear] DOUBLE,
  [FrmType] DOUBLE,
  [DateOfAllotment] TEXT COLLATE NOCASE,
  [DateOfPassingShrHldrReso] TEXT COLLATE NOCASE,
  [SRNOfFormMGT_14] TEXT COLLATE NOCASE,
  [PrefShr] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights] TEXT COLLATE NOCASE,
  [Debentures] TEXT COLLATE NOCASE,
  [PrefShr1] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights1] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights1] TEXT COLLATE NOCASE,
  [Debentures1] TEXT COLLATE NOCASE,
  [PrefShr2] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights2] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights2] TEXT COLLATE NOCASE,
  [Debentures2] TEXT COLLATE NOCASE,
  [PrefShr3] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights3] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights3] TEXT COLLATE NOCASE,
  [Debentures3] TEXT COLLATE NOCASE,
  [PrefShr4] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights4] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights4] TEXT COLLATE NOCASE,
  [Debentures4] TEXT COLLATE NOCASE,
  [PrefShr5] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights5] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights5] TEXT COLLATE NOCASE,
  [Debentures5] TEXT COLLATE NOCASE,
  [PrefShr6] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights6] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights6] TEXT COLLATE NOCASE,
  [Debentures6] TEXT COLLATE NOCASE,
  [PrefShr7] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights7] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights7] TEXT COLLATE NOCASE,
  [Debentures7] TEXT COLLATE NOCASE,
  [PrefShr8] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights8] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights8] TEXT COLLATE NOCASE,
  [Debentures8] TEXT COLLATE NOCASE,
  [PrefShr9] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights9] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights9] TEXT COLLATE NOCASE,
  [Debentures9] TEXT COLLATE NOCASE,
  [PrefShr10] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights10] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights10] TEXT COLLATE NOCASE,
  [Debentures10] TEXT COLLATE NOCASE,
  [PrefShr11] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights11] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights11] TEXT COLLATE NOCASE,
  [Debentures11] TEXT COLLATE NOCASE,
  [PrefShr12] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights12] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights12] TEXT COLLATE NOCASE,
  [Debentures12] TEXT COLLATE NOCASE,
  [PrefShr13] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights13] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights13] TEXT COLLATE NOCASE,
  [Debentures13] TEXT COLLATE NOCASE,
  [PrefShr14] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights14] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights14] TEXT COLLATE NOCASE,
  [Debentures14] TEXT COLLATE NOCASE,
  [PrefShr15] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights15] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights15] TEXT COLLATE NOCASE,
  [Debentures15] TEXT COLLATE NOCASE,
  [PrefShr16] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights16] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights16] TEXT COLLATE NOCASE,
  [Debentures16] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagN5] DOUBLE
);

CREATE TABLE [Form2_NonCash] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [fyear] TEXT COLLATE NOCASE,
  [FrmType] TEXT COLLATE NOCASE,
  [DateOfAllotment] TEXT COLLATE NOCASE,
  [DateOfPassingShrHldrReso] TEXT COLLATE NOCASE,
  [SRNOfFormMGT_14] TEXT COLLATE NOCASE,
  [PrefShr] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights] TEXT COLLATE NOCASE,
  [Debentures] TEXT COLLATE NOCASE,
  [PrefShr1] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights1] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights1] TEXT COLLATE NOCASE,
  [Debentures1] TEXT COLLATE NOCASE,
  [PrefShr2] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights2] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights2] TEXT COLLATE NOCASE,
  [Debentures2] TEXT COLLATE NOCASE,
  [PrefShr3] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights3] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights3] TEXT COLLATE NOCASE,
  [Debentures3] TEXT COLLATE NOCASE,
  [PrefShr4] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights4] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights4] TEXT COLLATE NOCASE,
  [Debentures4] TEXT COLLATE NOCASE,
  [PrefShr5] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights5] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights5] TEXT COLLATE NOCASE,
  [Debentures5] TEXT COLLATE NOCASE,
  [PrefShr6] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights6] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights6] TEXT COLLATE NOCASE,
  [Debentures6] TEXT COLLATE NOCASE,
  [PrefShr7] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights7] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights7] TEXT COLLATE NOCASE,
  [Debentures7] TEXT COLLATE NOCASE,
  [PrefShr8] TEXT COLLATE NOCASE,
  [EqShrWithoutDiffRights8] TEXT COLLATE NOCASE,
  [EqShrWithDiffRights8] TEXT COLLATE NOCASE,
  [Debentures8] TEXT COLLATE NOCASE,
  [PropAcquird_Desc] TEXT COLLATE NOCASE,
  [PropAcquird_Value] TEXT COLLATE NOCASE,
  [Goodwill_Desc] TEXT COLLATE NOCASE,
  [Goodwill_Value] TEXT COLLATE NOCASE,
  [Services_Desc] TEXT COLLATE NOCASE,
  [Services_Value] TEXT COLLATE NOCASE,
  [Debentures_Desc] TEXT COLLATE NOCASE,
  [Debentures_Value] TEXT COLLATE NOCASE,
  [Loans_Desc] TEXT COLLATE NOCASE,
  [Loans_Value] TEXT COLLATE NOCASE,
  [OtherItems_Desc] TEXT COLLATE NOCASE,
  [OtherItems_Value] TEXT COLLATE NOCASE,
  [AgreementExecuted] TEXT COLLATE NOCASE,
  [ValuationReport] TEXT COLLATE NOCASE,
  [Flagc4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FlagN3] TEXT COLLATE NOCASE,
  [FlagN4] TEXT COLLATE NOCASE,
  [FlagN5] TEXT COLLATE NOCASE
);

CREATE TABLE [Form2_tbl2] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FrmType] TEXT COLLATE NOCASE,
  [DataInput1] TEXT COLLATE NOCASE,
  [DataInput2] TEXT COLLATE NOCASE,
  [DataInput3] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [DelFlag] TEXT COLLATE NOCASE,
  [DataInput4] TEXT COLLATE NOCASE
);

CREATE TABLE [Form32] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [_ID] TEXT COLLATE NOCASE,
  [_Amount] TEXT COLLATE NOCASE,
  [_ElementName] TEXT COLLATE NOCASE,
  [_FYear] TEXT COLLATE NOCASE,
  [_FrmType] TEXT COLLATE NOCASE,
  [_FormFor] TEXT COLLATE NOCASE,
  [_ResoNum] TEXT COLLATE NOCASE,
  [_DateOfFiling] TEXT COLLATE NOCASE,
  [_DigiSignedBy] TEXT COLLATE NOCASE,
  [_CertifiedBy] TEXT COLLATE NOCASE,
  [_FlagC1] TEXT COLLATE NOCASE,
  [_FlagC2] TEXT COLLATE NOCASE,
  [_FlagC3] TEXT COLLATE NOCASE,
  [_FlagC4] TEXT COLLATE NOCASE,
  [_FlagC5] TEXT COLLATE NOCASE,
  [_FlagN1] TEXT COLLATE NOCASE,
  [_FlagN2] TEXT COLLATE NOCASE,
  [_FlagN3] TEXT COLLATE NOCASE,
  [_FlagN4] TEXT COLLATE NOCASE,
  [_FlagN5] TEXT COLLATE NOCASE,
  [B_ID] INT,
  [FYear] INT
);

CREATE TABLE [Form32_DirDtls] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [_ID] TEXT COLLATE NOCASE,
  [_Amount] TEXT COLLATE NOCASE,
  [_ElementName] TEXT COLLATE NOCASE,
  [_FYear] TEXT COLLATE NOCASE,
  [_FrmType] TEXT COLLATE NOCASE,
  [_Appntmnt_Cess_ChngInDesig] TEXT COLLATE NOCASE,
  [_DateOfAppntmntOrChngInDesig] TEXT COLLATE NOCASE,
  [_Appntmnt_Desig] TEXT COLLATE NOCASE,
  [_Appntmnt_Category] TEXT COLLATE NOCASE,
  [_Chairman] TEXT COLLATE NOCASE,
  [_ExecDirector] TEXT COLLATE NOCASE,
  [_NonExecDirector] TEXT COLLATE NOCASE,
  [_AltDir_Name] TEXT COLLATE NOCASE,
  [_AltDir_DIN] TEXT COLLATE NOCASE,
  [_NomDir_Name] TEXT COLLATE NOCASE,
  [_EmailID] TEXT COLLATE NOCASE,
  [_Cess_DirOrMD] TEXT COLLATE NOCASE,
  [_CessDate_From] TEXT COLLATE NOCASE,
  [_ReasonForCess] TEXT COLLATE NOCASE,
  [_NameOfDir_Main] TEXT COLLATE NOCASE,
  [_DINOfDir_Main] TEXT COLLATE NOCASE,
  [_ID_MainRecord] TEXT COLLATE NOCASE,
  [_FlagC1] TEXT COLLATE NOCASE,
  [_FlagC2] TEXT COLLATE NOCASE,
  [_FlagC3] TEXT COLLATE NOCASE,
  [_FlagC4] TEXT COLLATE NOCASE,
  [_FlagC5] TEXT COLLATE NOCASE,
  [_FlagN1] TEXT COLLATE NOCASE,
  [_FlagN2] TEXT COLLATE NOCASE,
  [_FlagN3] TEXT COLLATE NOCASE,
  [_FlagN4] TEXT COLLATE NOCASE,
  [_FlagN5] TEXT COLLATE NOCASE,
  [Designation] TEXT COLLATE NOCASE,
  [ID_tbl2] TEXT COLLATE NOCASE
);

CREATE TABLE [Form32_NonDirDtls] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [fyear] TEXT COLLATE NOCASE,
  [FrmType] TEXT COLLATE NOCASE,
  [DIN] TEXT COLLATE NOCASE,
  [Company_Profile] TEXT COLLATE NOCASE,
  [NameOfDir] TEXT COLLATE NOCASE,
  [Appntmnt_Cessation] TEXT COLLATE NOCASE,
  [DateOfAppntmntOrCessation] TEXT COLLATE NOCASE,
  [ID_MainRcrd] TEXT COLLATE NOCASE,
  [Flagc4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FlagN3] TEXT COLLATE NOCASE,
  [FlagN4] TEXT COLLATE NOCASE,
  [FlagN5] TEXT COLLATE NOCASE,
  [ID_tbl2] TEXT COLLATE NOCASE
);

CREATE TABLE [Form32_OthrEntities] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [fyear] TEXT COLLATE NOCASE,
  [FrmType] TEXT COLLATE NOCASE,
  [CIN] TEXT COLLATE NOCASE,
  [NameOfCmpny] TEXT COLLATE NOCASE,
  [Designation] TEXT COLLATE NOCASE,
  [Shareholding] TEXT COLLATE NOCASE,
  [Amt] TEXT COLLATE NOCASE,
  [Others] TEXT COLLATE NOCASE,
  [ChkBox1] TEXT COLLATE NOCASE,
  [ChkBox2] TEXT COLLATE NOCASE,
  [ID_Main] TEXT COLLATE NOCASE,
  [Flagc4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FlagN3] TEXT COLLATE NOCASE,
  [FlagN4] TEXT COLLATE NOCASE,
  [FlagN5] TEXT COLLATE NOCASE,
  [ID_tbl2] TEXT COLLATE NOCASE
);

CREATE TABLE [Form5] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ParentForm] TEXT COLLATE NOCASE
);

CREATE TABLE [Form5_2] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Form8] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ACCRED] TEXT COLLATE NOCASE,
  [FLAGN1] INT
);

CREATE TABLE [Form8_2] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CERTDATE] DATETIME,
  [FILEPATH] TEXT COLLATE NOCASE,
  [FLAGN4] INT,
  [FORMTYPE] TEXT COLLATE NOCASE,
  [FYEAR] INT
);

CREATE TABLE [Form_AOC4] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FYear] INT,
  [DataInput] TEXT COLLATE NOCASE,
  [DataInput1] TEXT COLLATE NOCASE,
  [DataInput2] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT,
  [AocFyear] TEXT COLLATE NOCASE,
  [FAocId] INT
);

CREATE TABLE [Form_MGT_15] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ElementName] TEXT COLLATE NOCASE,
  [FYear] INT,
  [FrmType] TEXT COLLATE NOCASE,
  [DataInput] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT
);

CREATE TABLE [Form_SH7] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FlagN1] INT,
  [Notes] TEXT COLLATE NOCASE,
  [date] DATETIME
);

CREATE TABLE [FormADT_1] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Fyear] CURRENCY,
  [DataInput1] TEXT COLLATE NOCASE,
  [DataInput2] TEXT COLLATE NOCASE,
  [DataInput3] TEXT COLLATE NOCASE,
  [Delflag] INT,
  [MasterRecID] INT,
  [TagId] TEXT COLLATE NOCASE,
  [DataInput4] TEXT COLLATE NOCASE,
  [FlagN1] CURRENCY,
  [FlagN2] CURRENCY,
  [FlagN3] CURRENCY
);

CREATE TABLE [FormatSetting] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [dateformat] TEXT COLLATE NOCASE,
  [timeformat] TEXT COLLATE NOCASE,
  [txtformat] TEXT COLLATE NOCASE,
  [CompanyId] DOUBLE,
  [Flag_C1] TEXT COLLATE NOCASE,
  [Flag_C2] TEXT COLLATE NOCASE,
  [Flag_C3] TEXT COLLATE NOCASE,
  [Flag_C4] TEXT COLLATE NOCASE
);

CREATE TABLE [FormOfShares] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Frm1AProposedDirector] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Frm_Type] TEXT COLLATE NOCASE,
  [DirMasterID] INT,
  [IsDeleted] TEXT COLLATE NOCASE,
  [Flagc4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagN5] DOUBLE
);

CREATE TABLE [Frm_AOC4Ex] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Fyear] INT,
  [CsrProject] TEXT COLLATE NOCASE,
  [FType] INT,
  [Sector] TEXT COLLATE NOCASE,
  [LocalArea] TEXT COLLATE NOCASE,
  [Amount] DOUBLE,
  [AmountSpent] DOUBLE,
  [camulativereport] TEXT COLLATE NOCASE,
  [ModeAmount] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FrmAocFyear] TEXT COLLATE NOCASE,
  [FrmAocId] INT
);

CREATE TABLE [frmMGT7] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Fyear] INT,
  [DataInput] TEXT COLLATE NOCASE,
  [TagId] TEXT COLLATE NOCASE,
  [IsDeleted] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE
);

CREATE TABLE [From_DPT3] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ElementName] TEXT COLLATE NOCASE,
  [MasterId] TEXT COLLATE NOCASE,
  [DataInput] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FlagN3] TEXT COLLATE NOCASE
);

CREATE TABLE [GeneralInformationNewTbl] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Data] TEXT COLLATE NOCASE,
  [MCAFyear] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE
);

CREATE TABLE [GroupDetailAudit] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [NetSales] DOUBLE,
  [covered] INT,
  [Delflag] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FYear] INT,
  [ProductId] INT
);

CREATE TABLE [GroupMaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [IncomeTaxNo] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [IndustrialActivity_Master] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [IndustrialActivity_Code] TEXT COLLATE NOCASE
);

CREATE TABLE [INV_BMOV] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FLG_N2] TEXT COLLATE NOCASE
);

CREATE TABLE [IssuedCapitalMaster] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AuthcapID] INT,
  [shrIssuedate] INT,
  [totalshrIssued] DOUBLE,
  [totalshrissueothcash] DOUBLE,
  [SIssuedCap_PType] INT,
  [fullpaidup_atpar] DOUBLE,
  [fullpaidup_prm] DOUBLE,
  [applamount_atpar] DOUBLE,
  [applamount_prm] DOUBLE,
  [allotamount_atpar] DOUBLE,
  [allotamount_prm] DOUBLE,
  [Istcallamt_atpar] DOUBLE,
  [IIndcallamt_prm] DOUBLE,
  [IIndcallamt_atpar] DOUBLE,
  [Istcallamt_prm] DOUBLE,
  [IIIcallamt_prm] DOUBLE,
  [IIIcallamt_atpar] DOUBLE,
  [SIssuedCap_IssueDetails] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE
);

CREATE TABLE [Login] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [LoginPWSetting] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [PWSetting] INT,
  [PWStrength] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [DelFlag] INT
);

CREATE TABLE [M20AC_LEDGER] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FLG_N1] TEXT COLLATE NOCASE,
  [fyear] INT
);

CREATE TABLE [Master_Form_DPT3] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DataInput] TEXT COLLATE NOCASE,
  [DataInput1] TEXT COLLATE NOCASE,
  [DataInput2] TEXT COLLATE NOCASE,
  [DataInput3] TEXT COLLATE NOCASE,
  [Fyear] INT,
  [FrmType] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] CURRENCY,
  [FlagN2] CURRENCY,
  [FlagN3] CURRENCY
);

CREATE TABLE [MasterDetail1_23] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SrNo] INT
);

CREATE TABLE [MasterDetail2_CHG1] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_20B] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_23AC] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_23AC_fyear] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_23B] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_66] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_ADT1] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_CHG1] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_CHG4] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_DIR12] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_DIR3] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_DIR3KYC] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_DPT3] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_fyear] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [Elementname] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [Templatetype] TEXT COLLATE NOCASE,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_GNL2] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_GNL3] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_INC29] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_INC_1] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_INC_22] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_MGT14] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_MGT15] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_PAS3] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetail_SH7] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [Tooltip] TEXT COLLATE NOCASE,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetailIFSC_INC_22] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetailName_CHG4] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterDetailSHA_GNL2] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE,
  [SrNo] INT,
  [WidthPattern] TEXT COLLATE NOCASE
);

CREATE TABLE [MasterFormADT_1] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DataInput] TEXT COLLATE NOCASE,
  [DataInput1] TEXT COLLATE NOCASE,
  [DataInput2] TEXT COLLATE NOCASE,
  [DataInput3] TEXT COLLATE NOCASE,
  [FYear] INT,
  [FlagN1] CURRENCY,
  [FlagN2] CURRENCY,
  [FlagN3] CURRENCY,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [Financial_Year] TEXT COLLATE NOCASE
);

CREATE TABLE [Meetmain_Word] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [MeetResollist] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ResolutionID] CURRENCY,
  [MeetmasterId] CURRENCY,
  [Fyear] CURRENCY,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] CURRENCY,
  [FlagN2] CURRENCY,
  [FlagN3] CURRENCY
);

CREATE TABLE [Mode_of_Disposal_Master] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ModeCode] TEXT COLLATE NOCASE
);

CREATE TABLE [NameOfChargeHolder_Master] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [NameOfChargeHolder_Code] TEXT COLLATE NOCASE
);

CREATE TABLE [NodeData] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [TempNodeDataId] DOUBLE,
  [TagData] BLOB,
  [TagDesc] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [DelFlag] DOUBLE,
  [ParentTagID] INT
);

CREATE TABLE [NodeTagData] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [TempNodeDataId] DOUBLE,
  [TagData] BLOB,
  [TagDesc] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [DelFlag] DOUBLE,
  [ParentTagID] INT,
  [Position] TEXT COLLATE NOCASE,
  [TempNodeID] INT
);

CREATE TABLE [notes_tags] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AccountName] TEXT COLLATE NOCASE,
  [ElementName] TEXT COLLATE NOCASE,
  [ParentElementName] TEXT COLLATE NOCASE,
  [RoleName] TEXT COLLATE NOCASE,
  [Data] MEMO COLLATE NOCASE,
  [YYear] INT,
  [Flag_S1] BLOB,
  [Flag_S2] TEXT COLLATE NOCASE,
  [Flag_S3] TEXT COLLATE NOCASE,
  [Flag_N1] INT,
  [Flag_N2] INT,
  [Flag_N3] INT,
  [FYear] INT,
  [FrmType] TEXT COLLATE NOCASE
);

CREATE TABLE [OtherInvite] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DelegateName] TEXT COLLATE NOCASE,
  [DelegateDesing] TEXT COLLATE NOCASE,
  [Desgindate] CURRENCY,
  [FYear] CURRENCY,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] CURRENCY,
  [FlagN2] CURRENCY,
  [FlagN3] CURRENCY,
  [MeetmasterId] CURRENCY
);

CREATE TABLE [PaidUpShareCapital] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AuthcapialMasterID] INT,
  [PaidUpVal] DOUBLE,
  [PaidUpTotal] DOUBLE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [ShareType] INT,
  [NoofShared] DOUBLE
);

CREATE TABLE [PrefixMaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Presentation] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Fyear] INT,
  [TaxonomyType] TEXT COLLATE NOCASE
);

CREATE TABLE [product_group_details] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ProductId] INT,
  [ProductCategory] INT,
  [Delflag] INT,
  [flagC1] TEXT COLLATE NOCASE,
  [flagC2] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [tblPrdGrpId] INT
);

CREATE TABLE [ProductGroupMaster] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ProductName] TEXT COLLATE NOCASE,
  [productCode] TEXT COLLATE NOCASE
);

CREATE TABLE [ProductMaster] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ProductName] TEXT COLLATE NOCASE,
  [ProductGroupDetailsId] INT,
  [Delflag] INT,
  [Fyear] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [PrdGrpDetId] INT,
  [prodId] INT,
  [tblPrdGrpId] INT
);

CREATE TABLE [ProductQuantitativeInfo] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Unit] TEXT COLLATE NOCASE,
  [CurrYearVal] DOUBLE,
  [PrevYearVal] DOUBLE,
  [Fyear] INT,
  [ProductId] INT,
  [LabelName] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE
);

CREATE TABLE [ProductSchemeMaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [SchemeCode] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE
);

CREATE TABLE [ProductService_Master] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ProductServiceCode] TEXT COLLATE NOCASE,
  [ProductServiceDesc] TEXT COLLATE NOCASE
);

CREATE TABLE [PurposeOfResolution_Master] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [PurposeOfResolution_Code] TEXT COLLATE NOCASE
);

CREATE TABLE [ReconIndirectTax] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AssessableValue] DOUBLE,
  [ExciseDuty] DOUBLE,
  [ServiceTax] DOUBLE,
  [Cess] DOUBLE,
  [Vat] DOUBLE,
  [LabelName] TEXT COLLATE NOCASE,
  [Fyear] INT,
  [PreYear_1] DOUBLE,
  [PreYear_2] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE
);

CREATE TABLE [RegionTbl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [RegionName] TEXT COLLATE NOCASE,
  [regionid] INT
);

CREATE TABLE [Register] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [RegisterSH_6] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Registration] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [RegistrationInformation] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [UsageCount] INT,
  [UsersCount] INT
);

CREATE TABLE [Resolution_Mas] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ResName] TEXT COLLATE NOCASE,
  [Desc] TEXT COLLATE NOCASE,
  [TypeMasId] DOUBLE,
  [ResData] BLOB,
  [Delflag] DOUBLE,
  [Flag_C1] TEXT COLLATE NOCASE,
  [Flag_C2] TEXT COLLATE NOCASE,
  [Flag_C3] TEXT COLLATE NOCASE,
  [Flag_N1] DOUBLE,
  [Flag_N2] DOUBLE,
  [Flag_N3] DOUBLE,
  [Rev_No] INT
);

CREATE TABLE [Resolution_Type_Mas] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ResName] TEXT COLLATE NOCASE,
  [Desc] TEXT COLLATE NOCASE,
  [Delflag] DOUBLE,
  [Flag_C1] TEXT COLLATE NOCASE,
  [Flag_C2] TEXT COLLATE NOCASE,
  [Flag_C3] TEXT COLLATE NOCASE,
  [Flag_N1] DOUBLE,
  [Flag_N2] DOUBLE,
  [Flag_N3] DOUBLE,
  [Rev_No] INT
);

CREATE TABLE [ResolutionMas] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ResName] TEXT COLLATE NOCASE,
  [Desc] TEXT COLLATE NOCASE,
  [TypeMasId] DOUBLE,
  [ResData] BLOB,
  [Delflag] DOUBLE,
  [Flag_C1] TEXT COLLATE NOCASE,
  [Flag_C2] TEXT COLLATE NOCASE,
  [Flag_C3] TEXT COLLATE NOCASE,
  [Flag_N1] DOUBLE,
  [Flag_N2] DOUBLE,
  [Flag_N3] DOUBLE,
  [ResolutionTypeID] INT
);

CREATE TABLE [ResolutionTypeMas] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ResName] TEXT COLLATE NOCASE,
  [Desc] TEXT COLLATE NOCASE,
  [Delflag] DOUBLE,
  [Flag_C1] TEXT COLLATE NOCASE,
  [Flag_C2] TEXT COLLATE NOCASE,
  [Flag_C3] TEXT COLLATE NOCASE,
  [Flag_N1] DOUBLE,
  [Flag_N2] DOUBLE,
  [Flag_N3] DOUBLE
);

CREATE TABLE [ROC_Master_23] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [RoCCode] TEXT COLLATE NOCASE
);

CREATE TABLE [RTFTab] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [SBMeet] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AuthcapialMasterId] INT,
  [BoardMeetingNumber] TEXT COLLATE NOCASE,
  [DateofBoardMeeting] INT,
  [DateofAllotment] INT,
  [TotShrAllot] DOUBLE,
  [ActualShrAllot] DOUBLE,
  [SBMeet_CIsSingleMultpl] INT,
  [SBMeet_NoofSharePerCertif] INT,
  [SBMeet_Alt_Details] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [Delflag] INT
);

CREATE TABLE [Scheme_AOC_4] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [BSRCode] TEXT COLLATE NOCASE,
  [BenfName] TEXT COLLATE NOCASE,
  [Financialyear] TEXT COLLATE NOCASE,
  [IFSCCode] TEXT COLLATE NOCASE,
  [IFSCReg_Yes] TEXT COLLATE NOCASE,
  [IncomeTax] TEXT COLLATE NOCASE,
  [Quarter] TEXT COLLATE NOCASE,
  [USRCode] TEXT COLLATE NOCASE
);

CREATE TABLE [Scheme_mgt_7] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AGMNotHeldUDApplied] TEXT COLLATE NOCASE,
  [CompanyConductedGeneralMeeting] TEXT COLLATE NOCASE,
  [CopyOfAuditor] TEXT COLLATE NOCASE,
  [DidCompanyHoldAGM] TEXT COLLATE NOCASE,
  [FinancialYear] TEXT COLLATE NOCASE,
  [MemberAuditorRelated] TEXT COLLATE NOCASE,
  [PendAGMOrNot] TEXT COLLATE NOCASE,
  [Remarks] TEXT COLLATE NOCASE,
  [SeventhMailCC] TEXT COLLATE NOCASE
);

CREATE TABLE [Section_30A] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [SectorTbl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [SectorId] INT,
  [SectorName] TEXT COLLATE NOCASE
);

CREATE TABLE [SH7_MA_TableDetail] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [DefaultValue] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE
);

CREATE TABLE [SH7_MP_TableDetail] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [DefaultValue] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE
);

CREATE TABLE [SH7_SEBIMaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Attibutes] TEXT COLLATE NOCASE,
  [Children] TEXT COLLATE NOCASE,
  [DataType] TEXT COLLATE NOCASE,
  [DefaultValue] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [Mandatory] TEXT COLLATE NOCASE,
  [MasterNamespace] TEXT COLLATE NOCASE,
  [SchemeName] TEXT COLLATE NOCASE
);

CREATE TABLE [SH_10] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Month] TEXT COLLATE NOCASE
);

CREATE TABLE [SH_2] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DocumentNo] INT
);

CREATE TABLE [SH_3] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Share_Allotment] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ShareBoardMeetingId] INT,
  [AuthcapialMasterId] INT,
  [ShareAppMasterId] INT,
  [SAlt_RowSerial] INT,
  [IsShareAlloted] INT,
  [FolioNumber] TEXT COLLATE NOCASE,
  [DateofAllotment] INT,
  [ShareAllotted] DOUBLE,
  [DistintiveNoFrom] TEXT COLLATE NOCASE,
  [DistintiveNoTo] TEXT COLLATE NOCASE,
  [SAltd_CIsSingMultpl] INT,
  [SAltd_NoofCertific] INT,
  [SAltd_NoofSharePerCertific] INT,
  [SAltd_NoofShareInEndCertific] INT,
  [SAltd_Amt_PType] INT,
  [SAltd_Amt_Premi] DOUBLE,
  [SAltd_Amt_Pable] DOUBLE,
  [SAltd_Amt_Paid] DOUBLE,
  [SAltd_Amt_Due] DOUBLE,
  [SAltd_Amt_Adj_Cal] DOUBLE,
  [SAltd_Amt_IfRefund] DOUBLE,
  [SAltd_Amt_Premi_1Cal] DOUBLE,
  [SAltd_Amt_Pable_1Cal] DOUBLE,
  [SAltd_Amt_Premi_2Cal] DOUBLE,
  [SAltd_Amt_Pable_2Cal] DOUBLE,
  [SAltd_Amt_Premi_3Cal] DOUBLE,
  [SAltd_Amt_Pable_3Cal] DOUBLE,
  [SAltd_Amt_PaidDetails] TEXT COLLATE NOCASE,
  [SAltd_Amt_DueType] INT,
  [SAltd_Amt_SHeld] DOUBLE,
  [SAltd_Amt_PSHeld] DOUBLE,
  [SAltd_Amt_LockperiodIfAny] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [Delflag] INT
);

CREATE TABLE [ShareAllotment] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ShareCategoryId] INT,
  [cnt] TEXT COLLATE NOCASE,
  [recdshareauthid] INT
);

CREATE TABLE [ShareAllotment_recd] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ShareCategoryId] INT
);

CREATE TABLE [shareallotmentmaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [authcapitalno] INT
);

CREATE TABLE [ShareallotmentSR] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [ShareApplicationMaster] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ApplicantMasterId] INT,
  [IsShareAlloted] INT,
  [SApl_RowSerial] INT,
  [ApplicationNo] TEXT COLLATE NOCASE,
  [ApplcationDate] INT,
  [Whethershareissued] TEXT COLLATE NOCASE,
  [Occupation] TEXT COLLATE NOCASE,
  [IsMOA] INT,
  [Category] TEXT COLLATE NOCASE,
  [CatPromoters] TEXT COLLATE NOCASE,
  [CatpubSharehold] TEXT COLLATE NOCASE,
  [CatIndian] TEXT COLLATE NOCASE,
  [CatInstitutions] TEXT COLLATE NOCASE,
  [CatForeign] TEXT COLLATE NOCASE,
  [CatNonInstitutions] TEXT COLLATE NOCASE,
  [SubCatBodiesCorp] TEXT COLLATE NOCASE,
  [CategoryofADRorGDR] TEXT COLLATE NOCASE,
  [SubcatIndividuals] TEXT COLLATE NOCASE,
  [SubcatOthers] TEXT COLLATE NOCASE,
  [CIN] TEXT COLLATE NOCASE,
  [IncaseofIndividual] TEXT COLLATE NOCASE,
  [Director] TEXT COLLATE NOCASE,
  [FirstApplicantName] TEXT COLLATE NOCASE,
  [FirstApplicantGurgian] TEXT COLLATE NOCASE,
  [IsJointApplicant] INT,
  [JointApplicantName] TEXT COLLATE NOCASE,
  [Qualification] TEXT COLLATE NOCASE,
  [Nationality] TEXT COLLATE NOCASE,
  [MemberisMinor] INT,
  [NameofMinorGuardian] TEXT COLLATE NOCASE,
  [DateofNomination] INT,
  [NameofNominee] TEXT COLLATE NOCASE,
  [AddressofNominee] TEXT COLLATE NOCASE,
  [Categoryofshares] INT,
  [ShareApplied] TEXT COLLATE NOCASE,
  [Modeofshareheld] TEXT COLLATE NOCASE,
  [DPNo] TEXT COLLATE NOCASE,
  [CustomerId] TEXT COLLATE NOCASE,
  [SAppl_Amt_PType] INT,
  [SAppl_Amt_Premi] DOUBLE,
  [SAppl_Amt_Pable] DOUBLE,
  [SAppl_Amt_Paid] DOUBLE,
  [SAppl_Amt_Due] DOUBLE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [DelFlag] INT
);

CREATE TABLE [ShareCapitalDetail] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [equshares] DOUBLE,
  [prefshares] DOUBLE,
  [totalamt] DOUBLE,
  [TagName] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [Fyear] INT,
  [Delflag] INT,
  [frmtype] TEXT COLLATE NOCASE,
  [Fyearid] INT,
  [IncrDecr] TEXT COLLATE NOCASE,
  [formtype] TEXT COLLATE NOCASE
);

CREATE TABLE [ShareCaptlList_ShareAllotment] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [remainshare] DOUBLE
);

CREATE TABLE [ShareFolioSetting] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AuthcapialMasterId] INT,
  [SFS_Serial] INT,
  [MeetingDate] INT,
  [ShareFolioNo] TEXT COLLATE NOCASE,
  [ShareCertificNo] TEXT COLLATE NOCASE,
  [ShareDistinctNo] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [DelFlag] INT
);

CREATE TABLE [ShareFolioTransfer] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AuthCapitalId] INT
);

CREATE TABLE [ShareIncreaseDecrease] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AuthcapialMasterId] INT,
  [ShareValChangeType] INT,
  [MeetingDate] INT,
  [IncreaseOrDecreaseVal] DOUBLE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [DelFlag] INT,
  [Deptid] INT,
  [IncrDicrNo] INT,
  [UpTo] TEXT COLLATE NOCASE
);

CREATE TABLE [ShareLedgerFolio] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AuthcapialMasterId] DOUBLE,
  [ShareAllotmentId] DOUBLE,
  [ApplicantMasterId] DOUBLE,
  [SLf_RowSerial] DOUBLE,
  [IsCertificAlloted] DOUBLE,
  [CertificNo] TEXT COLLATE NOCASE,
  [NoofShareInCertific] TEXT COLLATE NOCASE,
  [DistinctiveNoFrom] TEXT COLLATE NOCASE,
  [DistinctiveNoTo] TEXT COLLATE NOCASE,
  [DateofCertificIssued] DATETIME,
  [Certific_Details] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [Flagc4] TEXT COLLATE NOCASE,
  [Delflag] DOUBLE,
  [Amtpayble] DOUBLE,
  [AmtPaid] DOUBLE,
  [Amtdue] DOUBLE,
  [ShareAuthCapitalId] INT
);

CREATE TABLE [ShareSchemeApp_Master] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [StyleMaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [SubsidiaryComp] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CIN] TEXT COLLATE NOCASE,
  [S_SName] TEXT COLLATE NOCASE,
  [S_Section] TEXT COLLATE NOCASE,
  [WhetherAttatched] INT,
  [StartPeriod] INT,
  [EndPeriod] INT,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] TEXT COLLATE NOCASE
);

CREATE TABLE [SubWorkType_Master] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [SWCode] TEXT COLLATE NOCASE,
  [SWDescription] TEXT COLLATE NOCASE
);

CREATE TABLE [TagData] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FIN_TAG_LEVEL] TEXT COLLATE NOCASE,
  [FYear] INT
);

CREATE TABLE [tbl1_tbl2] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [tbl1_tbl2_tbl3] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Tbl_27INC] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Tbl_27INCArtcls] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [Tbl_29INCDirector] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [MasterId] INT,
  [DirId] INT,
  [Wether] TEXT COLLATE NOCASE,
  [Nationality] TEXT COLLATE NOCASE,
  [RegNum] TEXT COLLATE NOCASE,
  [dirName] TEXT COLLATE NOCASE,
  [Address] TEXT COLLATE NOCASE,
  [Designation] TEXT COLLATE NOCASE,
  [PreShareAmt] INT,
  [Amount] DOUBLE,
  [Other] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT
);

CREATE TABLE [Tbl_Address] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Line1] TEXT COLLATE NOCASE,
  [Line2] TEXT COLLATE NOCASE,
  [City] TEXT COLLATE NOCASE,
  [Pin] TEXT COLLATE NOCASE,
  [StateId] INT,
  [delFlag] INT,
  [Fax] TEXT COLLATE NOCASE,
  [email] TEXT COLLATE NOCASE,
  [CountryID] INT,
  [Phone] TEXT COLLATE NOCASE,
  [District] TEXT COLLATE NOCASE,
  [StateDetail] TEXT COLLATE NOCASE,
  [Mobile] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [PhoneCode] TEXT COLLATE NOCASE
);

CREATE TABLE [tbl_Attachments] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FY] INT
);

CREATE TABLE [tbl_Auditor] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FY] INT
);

CREATE TABLE [tbl_CMP_Master] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [tbl_debenturetranfer] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Regdate] INT,
  [TransferType] TEXT COLLATE NOCASE,
  [Numofshare] TEXT COLLATE NOCASE,
  [Amount] TEXT COLLATE NOCASE,
  [LedgerfolioTransferor] TEXT COLLATE NOCASE,
  [TranferoeFName] TEXT COLLATE NOCASE,
  [TranferoeMName] TEXT COLLATE NOCASE,
  [TranferoeLName] TEXT COLLATE NOCASE,
  [TransfereeFName] TEXT COLLATE NOCASE,
  [TransfereeMName] TEXT COLLATE NOCASE,
  [TransfereeLName] TEXT COLLATE NOCASE,
  [LedgerfolioTransferee] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT
);

CREATE TABLE [tbl_Detail_Of_Material] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Description] TEXT COLLATE NOCASE,
  [Nature] TEXT COLLATE NOCASE,
  [Unit] TEXT COLLATE NOCASE,
  [Rate] DOUBLE,
  [Quantity] DOUBLE,
  [Amount] DOUBLE,
  [PreYear_1] DOUBLE,
  [PreYear_2] DOUBLE,
  [Product_Id] INT,
  [LabelName] TEXT COLLATE NOCASE,
  [Fyear] INT,
  [DetailType] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE
);

CREATE TABLE [tbl_detailsKMP] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DirId] INT,
  [WethAttendAGM] TEXT COLLATE NOCASE,
  [EquityNo] DOUBLE,
  [Fyear] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT
);

CREATE TABLE [tbl_DigiSignatureDtls] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [tbl_Directors_MBP1] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FY] INT
);

CREATE TABLE [Tbl_DirothInformation] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [MasteId] INT,
  [Fyear] INT,
  [Name] TEXT COLLATE NOCASE,
  [CIN] TEXT COLLATE NOCASE,
  [designation] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [SubscriberMasterId] INT
);

CREATE TABLE [Tbl_DirPsntAdd] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [MasteId] INT,
  [Years] INT,
  [Month] INT,
  [PreviousAdd] TEXT COLLATE NOCASE,
  [EqtNumSh] DOUBLE,
  [EqtAmtSh] DOUBLE,
  [PreNumSh] DOUBLE,
  [PreAmtSh] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE
);

CREATE TABLE [Tbl_docCompany] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ACCRED] TEXT COLLATE NOCASE,
  [ANNO] INT,
  [DOCNO] INT,
  [MASTERID] INT
);

CREATE TABLE [tbl_FootNotes] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Element_Name] TEXT COLLATE NOCASE,
  [ParentElement_Name] TEXT COLLATE NOCASE,
  [RoleName] TEXT COLLATE NOCASE,
  [FootNoteData] MEMO COLLATE NOCASE,
  [fyear] INT,
  [Delflag] DOUBLE,
  [DataCurrYear] DOUBLE,
  [DataPreYear] DOUBLE,
  [FootNotePlainData] MEMO COLLATE NOCASE,
  [PreYear_Flag] INT,
  [FlagN1] INT,
  [FlagN2] INT,
  [FromYear] TEXT COLLATE NOCASE,
  [TblID] INT,
  [ToYear] TEXT COLLATE NOCASE,
  [int] TEXT COLLATE NOCASE
);

CREATE TABLE [tbl_forgn_exchange] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [TagName] TEXT COLLATE NOCASE,
  [Curr_period] DOUBLE,
  [Pre_period] DOUBLE,
  [Fyear] INT,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [DelFlag] INT,
  [FrmType] TEXT COLLATE NOCASE
);

CREATE TABLE [tbl_Form17] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [FYear] DOUBLE,
  [FrmType] TEXT COLLATE NOCASE,
  [DataInput] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE
);

CREATE TABLE [tbl_Form17_2] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Frm17_title] TEXT COLLATE NOCASE,
  [FromYear] TEXT COLLATE NOCASE,
  [ToYear] TEXT COLLATE NOCASE,
  [fyear] INT,
  [int] TEXT COLLATE NOCASE
);

CREATE TABLE [Tbl_Form8] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FLAGN1] INT
);

CREATE TABLE [Tbl_FormGNL2] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [fyear] INT,
  [Frm_Type] TEXT COLLATE NOCASE,
  [DataInput] TEXT COLLATE NOCASE,
  [Flagc4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagN5] DOUBLE,
  [N1] TEXT COLLATE NOCASE
);

CREATE TABLE [Tbl_FormGNL2_2] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Frm_Type] TEXT COLLATE NOCASE,
  [DataInput1] TEXT COLLATE NOCASE,
  [DataInput2] TEXT COLLATE NOCASE,
  [DataInput3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [Delflag] INT,
  [DataInput4] TEXT COLLATE NOCASE,
  [A6] TEXT COLLATE NOCASE,
  [A7] TEXT COLLATE NOCASE,
  [fyear] INT
);

CREATE TABLE [tbl_FormMBP1] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [FYear] INT,
  [FrmType] TEXT COLLATE NOCASE,
  [NameOfCompany] TEXT COLLATE NOCASE,
  [NatureOfInterest] TEXT COLLATE NOCASE,
  [Shareholding] TEXT COLLATE NOCASE,
  [DateIntrstChanged] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FlagN3] TEXT COLLATE NOCASE,
  [FlagN4] DOUBLE,
  [FlagN5] DOUBLE
);

CREATE TABLE [tbl_FormMbp1_2] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FrmType] TEXT COLLATE NOCASE,
  [Place] TEXT COLLATE NOCASE,
  [DateOfForm] TEXT COLLATE NOCASE,
  [DirectorID] TEXT COLLATE NOCASE,
  [DataInput] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [DelFlag] DOUBLE,
  [FIa_S] TEXT COLLATE NOCASE,
  [Fie_S] TEXT COLLATE NOCASE,
  [Flag_n2] INT,
  [fyear] INT
);

CREATE TABLE [tbl_FormMGT7] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FY] INT
);

CREATE TABLE [tbl_FormMGT7_Debenture] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FY] INT,
  [fyear] INT
);

CREATE TABLE [tbl_FormMGT7_FIAdtl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FY] INT
);

CREATE TABLE [tbl_FormMGT7_FIIdtl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FY] INT
);

CREATE TABLE [tbl_FormMGT7_MD_Idtl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FY] INT
);

CREATE TABLE [tbl_FormMGT7_MG_Idtl] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FY] INT
);

CREATE TABLE [tbl_FormMGT7Gen] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FY] INT
);

CREATE TABLE [tbl_ManagingDirector] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FY] INT
);

CREATE TABLE [Tbl_patiSubscriber] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [tbl_Production_COMPLIANCEQNTTYINFO] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Unit] TEXT COLLATE NOCASE,
  [AnnualPro] DOUBLE,
  [NetSaleQty] DOUBLE,
  [NetSaleValue] DOUBLE,
  [FYear] INT,
  [ProductId] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [DelFlag] INT
);

CREATE TABLE [tbl_Production_ProductRatioAnalysis] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Unit] TEXT COLLATE NOCASE,
  [Quantity] DOUBLE,
  [CurrYear] DOUBLE,
  [PreYear] DOUBLE,
  [Fyear] INT,
  [ProductID] INT,
  [LabelName] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE
);

CREATE TABLE [Tbl_PromoterMGT9] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE
);

CREATE TABLE [Tbl_Rank] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [BTYPE] TEXT COLLATE NOCASE,
  [ISDIV] TEXT COLLATE NOCASE,
  [ISSB] TEXT COLLATE NOCASE,
  [ISSHOP] TEXT COLLATE NOCASE,
  [MASTERID] INT,
  [TAXCOLN] TEXT COLLATE NOCASE,
  [TAXNO] INT,
  [TPNO] INT
);

CREATE TABLE [tbl_ReconcillationStatement] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Rupees] DOUBLE,
  [Fyear] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [LabelName] TEXT COLLATE NOCASE
);

CREATE TABLE [tbl_RegisterMBP] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Nature_Tras] TEXT COLLATE NOCASE,
  [Person_Name] TEXT COLLATE NOCASE,
  [Person_Add] TEXT COLLATE NOCASE,
  [Amount] DOUBLE,
  [Period] TEXT COLLATE NOCASE,
  [Porpose_Loan] TEXT COLLATE NOCASE,
  [Premium_Loan] DOUBLE,
  [date_Passing] DOUBLE,
  [Rate] DOUBLE,
  [Date_Mur] DOUBLE,
  [Number_Sec] DOUBLE,
  [Kind_Sec] DOUBLE,
  [Nominal_Value] DOUBLE,
  [Paid] DOUBLE,
  [cost] DOUBLE,
  [Date_Selling] DOUBLE,
  [Selling_price] DOUBLE,
  [Sing] TEXT COLLATE NOCASE,
  [Remark] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE
);

CREATE TABLE [tbl_RegisterMBP_3] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DateResoulation] DOUBLE,
  [DateInvestment] DOUBLE,
  [NamePerson] TEXT COLLATE NOCASE,
  [Address] TEXT COLLATE NOCASE,
  [EmailId] TEXT COLLATE NOCASE,
  [PurposeInvestment] TEXT COLLATE NOCASE,
  [NameCompany] TEXT COLLATE NOCASE,
  [ClassSecurity] TEXT COLLATE NOCASE,
  [NumberSecurity] DOUBLE,
  [ClientIdentification] TEXT COLLATE NOCASE,
  [Facevalue] DOUBLE,
  [PaidUpvalue] DOUBLE,
  [costAcusation] DOUBLE,
  [DateDisposal] DOUBLE,
  [NumDisSecurity] DOUBLE,
  [SaleConsidration] DOUBLE,
  [BalanceSecurity] DOUBLE,
  [Remarks] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE
);

CREATE TABLE [tbl_RegisterMBP_4] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Party_Name] TEXT COLLATE NOCASE,
  [dir_Name] TEXT COLLATE NOCASE,
  [Relcompany] TEXT COLLATE NOCASE,
  [Term_Condition] TEXT COLLATE NOCASE,
  [whethertran] TEXT COLLATE NOCASE,
  [Date_ofmeeting] DOUBLE,
  [No_ofdirector] DOUBLE,
  [dir_viotfavior] TEXT COLLATE NOCASE,
  [dir_viotingaginest] TEXT COLLATE NOCASE,
  [dir_remaningnature] TEXT COLLATE NOCASE,
  [date_ofNextmeeting] DOUBLE,
  [refernce_term] TEXT COLLATE NOCASE,
  [amount_Of_Contract] DOUBLE,
  [date_Of_share] DOUBLE,
  [Sing] TEXT COLLATE NOCASE,
  [Remarks] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [Dateofmeeting] DATETIME
);

CREATE TABLE [tbl_RegisterMBP_42] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [NameofCom] TEXT COLLATE NOCASE,
  [NameDirector] TEXT COLLATE NOCASE,
  [NatureConsern] TEXT COLLATE NOCASE,
  [Shareholding] TEXT COLLATE NOCASE,
  [dateofInterst] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [Dateofmeeting] DATETIME
);

CREATE TABLE [tbl_SecuPaymDetail] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Fyear] INT,
  [Type] TEXT COLLATE NOCASE,
  [SecurityNumber] DOUBLE,
  [NominalValue] DOUBLE,
  [TotNominalValue] DOUBLE,
  [PaidUpvalue] TEXT COLLATE NOCASE,
  [TotpaidUpvalue] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT,
  [SNo] INT
);

CREATE TABLE [tbl_ShareDetailMGT] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Type] TEXT COLLATE NOCASE,
  [ClassName] TEXT COLLATE NOCASE,
  [Fyear] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT
);

CREATE TABLE [Tbl_SubscrAddress] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [SubscriberMasterId] TEXT COLLATE NOCASE,
  [AddressId] TEXT COLLATE NOCASE
);

CREATE TABLE [Tbl_Subscriber] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Categary] TEXT COLLATE NOCASE,
  [CIN] TEXT COLLATE NOCASE,
  [bodycorporate] TEXT COLLATE NOCASE,
  [PromiterFirstName] TEXT COLLATE NOCASE,
  [MiddleName] TEXT COLLATE NOCASE,
  [SurName] TEXT COLLATE NOCASE,
  [FName] TEXT COLLATE NOCASE,
  [MName] TEXT COLLATE NOCASE,
  [SName] TEXT COLLATE NOCASE,
  [Gender] TEXT COLLATE NOCASE,
  [DOB] DOUBLE,
  [Nationlity] TEXT COLLATE NOCASE,
  [OcupationType] TEXT COLLATE NOCASE,
  [OcupationArea] TEXT COLLATE NOCASE,
  [Placebirth] TEXT COLLATE NOCASE,
  [Company_Profile] TEXT COLLATE NOCASE,
  [Qualification] TEXT COLLATE NOCASE,
  [EquitySubShare] DOUBLE,
  [EquityAmtShare] DOUBLE,
  [PrefanceNumShare] DOUBLE,
  [PrefanceAmtShare] DOUBLE,
  [Flagc4] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE
);

CREATE TABLE [Tbl_SubscriberAddress] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AddressId] INT,
  [SubscriberMasterId] INT
);

CREATE TABLE [Tbl_SubscroffAddress] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [SubscrieroffMasterId] TEXT COLLATE NOCASE,
  [AddressId] TEXT COLLATE NOCASE
);

CREATE TABLE [tblAddress] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Line1] TEXT COLLATE NOCASE,
  [Line2] TEXT COLLATE NOCASE,
  [City] TEXT COLLATE NOCASE,
  [Pin] TEXT COLLATE NOCASE,
  [StateId] INT,
  [delFlag] INT,
  [Fax] TEXT COLLATE NOCASE,
  [email] TEXT COLLATE NOCASE,
  [CountryID] INT,
  [Phone] TEXT COLLATE NOCASE,
  [District] TEXT COLLATE NOCASE,
  [StateDetail] TEXT COLLATE NOCASE,
  [Mobile] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [PhoneCode] TEXT COLLATE NOCASE
);

CREATE TABLE [tblallparticulars] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CompID] INT,
  [FK_ParticularsID] INT,
  [Fyear] INT,
  [particularsid] INT,
  [tag_section] TEXT COLLATE NOCASE
);

CREATE TABLE [tblApplicantMaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Applicantmasterid] INT
);

CREATE TABLE [tblApplicantTransaction] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Applicant] TEXT COLLATE NOCASE,
  [ApplicantMasterId] INT,
  [Applicantcode] TEXT COLLATE NOCASE,
  [Applicantname] TEXT COLLATE NOCASE,
  [Member] TEXT COLLATE NOCASE,
  [code] INT
);

CREATE TABLE [tblAuditor_report] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Auditorquali] TEXT COLLATE NOCASE,
  [dirbordreport] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [audMasterId] INT,
  [fyear] INT
);

CREATE TABLE [tblAuditorSRN] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AuditorMasId] INT,
  [SRN] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [Fyear] INT
);

CREATE TABLE [tblCommpoundingOff] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [NameDir] TEXT COLLATE NOCASE,
  [NameofcountAuth] TEXT COLLATE NOCASE,
  [OrderDate] INT,
  [NameAct] TEXT COLLATE NOCASE,
  [Particularoffice] TEXT COLLATE NOCASE,
  [AmountComm] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT,
  [FYearId] INT
);

CREATE TABLE [tblComp] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CompID] INT
);

CREATE TABLE [tblcomp_opt] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [tblCompanyCorpOffAdd] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CompanyMasterId] INT,
  [AddressID] INT
);

CREATE TABLE [tblCompanyMaster] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CompanyCIN] TEXT COLLATE NOCASE,
  [CompanyGLN] TEXT COLLATE NOCASE,
  [DelFlag] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagN3] TEXT COLLATE NOCASE,
  [FlagN4] TEXT COLLATE NOCASE,
  [FlagN5] TEXT COLLATE NOCASE,
  [SubsdiaryTotNo] TEXT COLLATE NOCASE,
  [FlagN6] TEXT COLLATE NOCASE,
  [FlagN7] TEXT COLLATE NOCASE,
  [FlagN8] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagC6] TEXT COLLATE NOCASE,
  [Auth_capital] TEXT COLLATE NOCASE,
  [NoOfMembr] TEXT COLLATE NOCASE,
  [TypeOfComp] TEXT COLLATE NOCASE,
  [FlagN9] TEXT COLLATE NOCASE,
  [FlagN10] TEXT COLLATE NOCASE,
  [FlagN11] TEXT COLLATE NOCASE,
  [FlagC7] TEXT COLLATE NOCASE,
  [FlagC8] TEXT COLLATE NOCASE,
  [FlagC9] TEXT COLLATE NOCASE,
  [TypeOfcomppany] TEXT COLLATE NOCASE,
  [Statepurofcomp] TEXT COLLATE NOCASE,
  [classofcomp] TEXT COLLATE NOCASE,
  [Subcatofcomp] TEXT COLLATE NOCASE,
  [FlagC10] TEXT COLLATE NOCASE,
  [FlagC11] TEXT COLLATE NOCASE,
  [FlagC12] TEXT COLLATE NOCASE,
  [FlagC13] TEXT COLLATE NOCASE,
  [FlagC14] TEXT COLLATE NOCASE,
  [FlagN12] TEXT COLLATE NOCASE,
  [FlagN13] TEXT COLLATE NOCASE,
  [FlagN14] TEXT COLLATE NOCASE,
  [FlagN15] TEXT COLLATE NOCASE
);

CREATE TABLE [tblCompanyRegOffAdd] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CompanyMasterId] INT,
  [AddressID] INT
);

CREATE TABLE [tblDetailsStock_Consump] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [StockName] TEXT COLLATE NOCASE,
  [Code] TEXT COLLATE NOCASE,
  [Fyear] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT,
  [FYId] INT
);

CREATE TABLE [tblForm1A] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [FrmType] TEXT COLLATE NOCASE,
  [DataInput1] TEXT COLLATE NOCASE,
  [DataInput2] TEXT COLLATE NOCASE,
  [DataInput3] TEXT COLLATE NOCASE,
  [DataInput4] TEXT COLLATE NOCASE,
  [DataInput5] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [DelFlag] DOUBLE,
  [FlagN4] INT
);

CREATE TABLE [tblForm23] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AMOUNT] CURRENCY,
  [ELEMENTNAME] TEXT COLLATE NOCASE,
  [fYEAR] INT,
  [FORMNUMBER] TEXT COLLATE NOCASE,
  [dataInput1] TEXT COLLATE NOCASE,
  [flagC1] TEXT COLLATE NOCASE,
  [flagC2] TEXT COLLATE NOCASE,
  [flagN1] DOUBLE,
  [flagN2] DOUBLE,
  [dataInput2] TEXT COLLATE NOCASE,
  [dataInput3] TEXT COLLATE NOCASE,
  [dataInput4] TEXT COLLATE NOCASE,
  [dataInput5] TEXT COLLATE NOCASE,
  [dataInput6] TEXT COLLATE NOCASE,
  [dataInput7] TEXT COLLATE NOCASE,
  [dataInput8] TEXT COLLATE NOCASE,
  [dataInput9] TEXT COLLATE NOCASE,
  [dataInput10] TEXT COLLATE NOCASE,
  [dataInput11] TEXT COLLATE NOCASE,
  [dataInput12] TEXT COLLATE NOCASE,
  [dataInput13] TEXT COLLATE NOCASE,
  [dataInput14] TEXT COLLATE NOCASE,
  [dataInput15] TEXT COLLATE NOCASE,
  [dataInput16] TEXT COLLATE NOCASE,
  [dataInput17] TEXT COLLATE NOCASE,
  [dataInput18] TEXT COLLATE NOCASE,
  [dataInput19] TEXT COLLATE NOCASE,
  [dataInput20] TEXT COLLATE NOCASE,
  [dataInput21] TEXT COLLATE NOCASE,
  [dataInput22] TEXT COLLATE NOCASE,
  [DELETED] TEXT COLLATE NOCASE,
  [FinYear] TEXT COLLATE NOCASE,
  [ID_tbl2] TEXT COLLATE NOCASE
);

CREATE TABLE [tblForm23ResoAgreement] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [AMOUNT] CURRENCY,
  [ELEMENTNAME] TEXT COLLATE NOCASE,
  [fYEAR] INT,
  [FORMNUMBER] TEXT COLLATE NOCASE,
  [dataInput1] TEXT COLLATE NOCASE,
  [dataInput2] TEXT COLLATE NOCASE,
  [dataInput3] TEXT COLLATE NOCASE,
  [dataInput4] TEXT COLLATE NOCASE,
  [dataInput5] TEXT COLLATE NOCASE,
  [dataInput6] TEXT COLLATE NOCASE,
  [dataInput7] TEXT COLLATE NOCASE,
  [dataInput8] TEXT COLLATE NOCASE,
  [dataInput9] TEXT COLLATE NOCASE,
  [dataInput10] TEXT COLLATE NOCASE,
  [dataInput11] TEXT COLLATE NOCASE,
  [dataInput12] TEXT COLLATE NOCASE,
  [dataInput13] TEXT COLLATE NOCASE,
  [dataInput14] TEXT COLLATE NOCASE,
  [dataInput15] TEXT COLLATE NOCASE,
  [dataInput16] TEXT COLLATE NOCASE,
  [dataInput17] TEXT COLLATE NOCASE,
  [dataInput18] TEXT COLLATE NOCASE,
  [type] TEXT COLLATE NOCASE,
  [flagC1] TEXT COLLATE NOCASE,
  [flagC2] TEXT COLLATE NOCASE,
  [flagN1] DOUBLE,
  [flagN2] DOUBLE,
  [DELETED] TEXT COLLATE NOCASE,
  [Data_Form23_ID] INT
);

CREATE TABLE [tblGeneralInfo] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Data] TEXT COLLATE NOCASE,
  [Fyear] TEXT COLLATE NOCASE,
  [Elementname] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [_frmtype] TEXT COLLATE NOCASE,
  [nRoundoff] TEXT COLLATE NOCASE
);

CREATE TABLE [tblHoliday] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [ComName] TEXT COLLATE NOCASE,
  [CIN] TEXT COLLATE NOCASE,
  [Holiding] TEXT COLLATE NOCASE,
  [Fyear] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] INT,
  [FlagN3] INT,
  [FYId] INT
);

CREATE TABLE [tblMeeting] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [tblMemberAttend] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DateMemberMeeting] INT,
  [TotNumEntiled] INT,
  [NoMemberattend] INT,
  [perShareheld] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT,
  [FYearId] INT
);

CREATE TABLE [tblMemberDetails] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CustId] INT
);

CREATE TABLE [tblPenality] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DirName] TEXT COLLATE NOCASE,
  [AuthName] TEXT COLLATE NOCASE,
  [Dateorder] INT,
  [NameofAct] TEXT COLLATE NOCASE,
  [DetailPanlity] TEXT COLLATE NOCASE,
  [DetailsofAppel] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT,
  [FYId] INT
);

CREATE TABLE [tblPGroupMaster] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [groupcode] TEXT COLLATE NOCASE,
  [GroupId] INT
);

CREATE TABLE [tblPrincipleBusiness] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [MainActivityCode] TEXT COLLATE NOCASE,
  [DescpritionCode] TEXT COLLATE NOCASE,
  [BusinessCode] TEXT COLLATE NOCASE,
  [TotalTurnover] DOUBLE,
  [Fyear] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT,
  [FYearId] INT
);

CREATE TABLE [tblSigningDate] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DirectorMasterId] INT,
  [SigningDate] TEXT COLLATE NOCASE,
  [Type] INT,
  [FlagN1] TEXT COLLATE NOCASE,
  [Fyear] INT
);

CREATE TABLE [tblTransactionChild] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Transid] INT
);

CREATE TABLE [tblTransactionMaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Category] TEXT COLLATE NOCASE,
  [Dated] DATETIME,
  [Lastmodified] TEXT COLLATE NOCASE,
  [Transid] INT,
  [Trantype] TEXT COLLATE NOCASE
);

CREATE TABLE [TemplateMas] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [TemplateName] TEXT COLLATE NOCASE,
  [TempDesc] TEXT COLLATE NOCASE,
  [DelFlag] TEXT COLLATE NOCASE,
  [TempTypeS] TEXT COLLATE NOCASE,
  [TempTypeN] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] TEXT COLLATE NOCASE,
  [FlagN2] TEXT COLLATE NOCASE,
  [FlagN3] TEXT COLLATE NOCASE,
  [CompID] INT,
  [CompanyMaster] TEXT COLLATE NOCASE,
  [ResolutionID] INT,
  [TempName] TEXT COLLATE NOCASE
);

CREATE TABLE [TemplateNode] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [TempMasterID] DOUBLE,
  [TagName] TEXT COLLATE NOCASE,
  [TagType] TEXT COLLATE NOCASE,
  [ParentID] DOUBLE,
  [OrderID] DOUBLE,
  [TagDesc] TEXT COLLATE NOCASE,
  [DelFlag] DOUBLE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [NodeText] TEXT COLLATE NOCASE,
  [Parent_ID] INT,
  [Position] TEXT COLLATE NOCASE,
  [TempNodeID] INT
);

CREATE TABLE [TransofShare] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [TranscateId] DOUBLE,
  [MemberId] DOUBLE,
  [dateofTans] DATETIME,
  [modeTrans] TEXT COLLATE NOCASE,
  [disnoTransfrm] DOUBLE,
  [disnoTransTo] DOUBLE,
  [TransShareheld] DOUBLE,
  [Transofshrheld] DOUBLE,
  [TranscrfiNo] DOUBLE,
  [TrasNoshre] DOUBLE,
  [Transdatechange] DATETIME,
  [chngModeHeld] TEXT COLLATE NOCASE,
  [TrnsbalanceHeld] DOUBLE,
  [Memtype] TEXT COLLATE NOCASE,
  [TansfreeCate] DOUBLE,
  [TansfreeMemName] DOUBLE,
  [TansfreeMode] TEXT COLLATE NOCASE,
  [TansfreeshrHeld] DOUBLE,
  [TansfreeDate] DATETIME,
  [TansfreeNoshreprchage] DOUBLE,
  [TansfreecerticateNo] DOUBLE,
  [TansfreeNoshParchage] DOUBLE,
  [Tansfreedatechange] DATETIME,
  [TansfreeModeshreHeld] DOUBLE,
  [TansfreebalcesherHeld] DOUBLE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [allotmentId] DOUBLE,
  [LadgerfolioId] DOUBLE,
  [ApplicationMasterId] DOUBLE,
  [ApplicationMasterIdTo] DOUBLE
);

CREATE TABLE [Trns_AdditionalDetails] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [catId] INT,
  [MemberId] INT,
  [Namegard] TEXT COLLATE NOCASE,
  [dobminor] INT,
  [datebcom] INT,
  [datecess] INT,
  [datedecsec] INT,
  [Nameowner] TEXT COLLATE NOCASE,
  [Addressowner] TEXT COLLATE NOCASE,
  [Noshrake] INT,
  [Recordline] TEXT COLLATE NOCASE,
  [consid] TEXT COLLATE NOCASE,
  [dateofissu] INT,
  [lock] TEXT COLLATE NOCASE,
  [remark] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT
);

CREATE TABLE [Ulogin] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [UserID] TEXT COLLATE NOCASE,
  [Pwd] TEXT COLLATE NOCASE,
  [PwdHelp] TEXT COLLATE NOCASE,
  [email] TEXT COLLATE NOCASE,
  [creationDate] INT,
  [DelFlag] INT,
  [UserType] INT,
  [Admin_Pwd] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagC4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE
);

CREATE TABLE [Uninstall_time] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Time_Days] TEXT COLLATE NOCASE
);

CREATE TABLE [UnitOfMeasureTable] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [REV_NO] INT,
  [TOKEN_NO] INT,
  [UNIT_CODE] TEXT COLLATE NOCASE,
  [UNIT_NAME] TEXT COLLATE NOCASE
);

CREATE TABLE [UOM] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [REV_NO] INT,
  [TOKEN_NO] INT,
  [UOM_CODE] TEXT COLLATE NOCASE,
  [UOM_NAME] TEXT COLLATE NOCASE
);

CREATE TABLE [Value_Addition_Master] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [CurrYear] DOUBLE,
  [PreYear_1] DOUBLE,
  [PreYear_2] DOUBLE,
  [Fyear] DOUBLE,
  [LabelName] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [Financial_Year_Id] INT
);

CREATE TABLE [W23AC_Class3_2] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT
);

CREATE TABLE [W23AC_Form2] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [LabelName] TEXT COLLATE NOCASE,
  [WhetherTrueFalse] INT,
  [DetailInfo] MEMO COLLATE NOCASE,
  [FYear] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [TagID] INT,
  [FrmType] TEXT COLLATE NOCASE,
  [ID_Tab2] TEXT COLLATE NOCASE
);

CREATE TABLE [W23AC_Form3] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [fyear] INT,
  [Frm_Type] TEXT COLLATE NOCASE,
  [DataInput] TEXT COLLATE NOCASE,
  [Flagc4] TEXT COLLATE NOCASE,
  [FlagC5] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE,
  [FlagN4] DOUBLE,
  [FlagN5] DOUBLE,
  [ID_Tab8] TEXT COLLATE NOCASE
);

CREATE TABLE [W23AC_FormGNL3] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Frm_Type] TEXT COLLATE NOCASE,
  [DataInput1] TEXT COLLATE NOCASE,
  [DataInput2] TEXT COLLATE NOCASE,
  [DataInput3] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [Delflag] INT,
  [DataInput4] TEXT COLLATE NOCASE,
  [ID_Tab2] TEXT COLLATE NOCASE,
  [fyear] INT
);

CREATE TABLE [W23AC_FormGNL3KMP] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Amount] DOUBLE,
  [ElementName] TEXT COLLATE NOCASE,
  [FYear] INT,
  [FrmType] TEXT COLLATE NOCASE,
  [Consent_AcceptanceWithdrawl] TEXT COLLATE NOCASE,
  [FNameOrHName] TEXT COLLATE NOCASE,
  [FNameOrHNameText] TEXT COLLATE NOCASE,
  [PrsntAddrsSame] TEXT COLLATE NOCASE,
  [PrsntAddrs_LineI] TEXT COLLATE NOCASE,
  [PrsntAddrs_LineII] TEXT COLLATE NOCASE,
  [PrsntAddrs_City] TEXT COLLATE NOCASE,
  [PrsntAddrs_PinCode] TEXT COLLATE NOCASE,
  [PrsntAddrs_State] TEXT COLLATE NOCASE,
  [PrsntAddrs_Country] TEXT COLLATE NOCASE,
  [PrsntAddrs_Phn] TEXT COLLATE NOCASE,
  [PrsntAddrs_Fax] TEXT COLLATE NOCASE,
  [DateOfConsent] TEXT COLLATE NOCASE,
  [Provision] TEXT COLLATE NOCASE,
  [Type] TEXT COLLATE NOCASE,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagN1] DOUBLE,
  [FlagN2] DOUBLE,
  [FlagN3] DOUBLE
);

CREATE TABLE [welcomeletters] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Applicantmasterid] INT,
  [CustId] INT
);

CREATE TABLE [word_doc] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [DocFullPath] TEXT COLLATE NOCASE,
  [DocName] TEXT COLLATE NOCASE,
  [Document] BLOB,
  [Extention] TEXT COLLATE NOCASE,
  [FlagN1] INT,
  [FlagN2] INT,
  [FlagN3] INT,
  [FlagC1] TEXT COLLATE NOCASE,
  [FlagC2] TEXT COLLATE NOCASE,
  [FlagC3] TEXT COLLATE NOCASE,
  [FYear] INT
);

CREATE TABLE [YearMaster] (
  [id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [fromdate] DATETIME
);
