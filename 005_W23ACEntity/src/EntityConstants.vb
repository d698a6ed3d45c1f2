' Holds the column names, table names, OleDb column types, ordinal positions and zero or empty
' start values that the entity classes refer to, all under the EntityNames namespace. Most classes
' are plain lists of string constants whose value is the constant's own name, so Enum_Name.CIN is
' simply the text "CIN". A few entries differ from their names, and those are marked where they
' sit. Cls_ColNames with QBMasterClass turns enum members into column names, and the m_ enums give
' columns a fixed index. The EntityConstants module adds type, default and count constants that
' code in the namespace can use without a prefix. Every type is Friend, so only this assembly sees
' them.
Imports System.Data.OleDb
' Names, types and defaults that the entity classes refer to and no file held: column names
' (the member's own name), table names, column types and the blank start values.

' Constants in the entity files stands for ColumnNames (a project-level alias).
Namespace EntityNames

''' <summary>
''' These are column names for the entity classes. Each value equals its member name except Del_Flg
''' and Pri_Id. A value here is the exact text the entity reads and writes, so changing it changes
''' the column used.
''' </summary>
Friend NotInheritable Class Enum_Name
    Public Const AddressId As String = "AddressId"
    Public Const BigNoofShare As String = "BigNoofShare"
    Public Const BigofSharePledged As String = "BigofSharePledged"
    Public Const BigperTotShareComp As String = "BigperTotShareComp"
    Public Const BirthPlace As String = "BirthPlace"
    Public Const CIN As String = "CIN"
    Public Const Categary As String = "Categary"
    Public Const CertificateMasterId As String = "CertificateMasterId"
    Public Const ChanInShareHold As String = "ChanInShareHold"
    Public Const Citizen As String = "Citizen"
    Public Const DOB As String = "DOB"
    Public Const Data As String = "Data"
    ''' <summary>
    ''' The value "DelFlag" is not the member name. When tracing where this column is used, search
    ''' by the text "DelFlag" as well as by Del_Flg.
    ''' </summary>
    Public Const Del_Flg As String = "DelFlag"
    Public Const DirectorMasterId As String = "DirectorMasterId"
    Public Const ElementName As String = "ElementName"
    Public Const EndNoofShare As String = "EndNoofShare"
    Public Const EndofSharePledged As String = "EndofSharePledged"
    Public Const EndperTotShareComp As String = "EndperTotShareComp"
    Public Const EquityAmtShare As String = "EquityAmtShare"
    Public Const EquitySubShare As String = "EquitySubShare"
    Public Const FName As String = "FName"
    Public Const Fath_FName As String = "Fath_FName"
    Public Const Fath_LName As String = "Fath_LName"
    Public Const Fath_MidName As String = "Fath_MidName"
    Public Const FlagN1 As String = "FlagN1"
    Public Const FlagN2 As String = "FlagN2"
    Public Const FlagN3 As String = "FlagN3"
    Public Const FlagN4 As String = "FlagN4"
    Public Const Flagc1 As String = "Flagc1"
    Public Const Flagc2 As String = "Flagc2"
    Public Const Flagc3 As String = "Flagc3"
    Public Const Flagc4 As String = "Flagc4"
    Public Const Gender As String = "Gender"
    Public Const GeneralInformationNewTbl As String = "GeneralInformationNewTbl"
    Public Const MCAFyear As String = "MCAFyear"
    Public Const MName As String = "MName"
    Public Const MasterId As String = "MasterId"
    Public Const MiddleName As String = "MiddleName"
    Public Const Nationlity As String = "Nationlity"
    Public Const OcupationArea As String = "OcupationArea"
    Public Const OcupationType As String = "OcupationType"
    Public Const PAN As String = "PAN"
    Public Const Placebirth As String = "Placebirth"
    Public Const PrefanceAmtShare As String = "PrefanceAmtShare"
    Public Const PrefanceNumShare As String = "PrefanceNumShare"
    ''' <summary>
    ''' Pri_Id gives "Id", the same text as AppConst.Id and SharedStrings.Id, under a different
    ''' member name.
    ''' </summary>
    Public Const Pri_Id As String = "Id"
    Public Const PromiterFirstName As String = "PromiterFirstName"
    Public Const Qualification As String = "Qualification"
    Public Const ResidentalAdd As String = "ResidentalAdd"
    Public Const SName As String = "SName"
    Public Const ShareholderName As String = "ShareholderName"
    Public Const SubscriberMasterId As String = "SubscriberMasterId"
    Public Const SubscrieroffMasterId As String = "SubscrieroffMasterId"
    Public Const SurName As String = "SurName"
    ''' <summary>
    ''' This table name sits among column names. The module's Tbl_PromoterMGT9_21 is a separate
    ''' Integer count and does not give this text.
    ''' </summary>
    Public Const Tbl_PromoterMGT9 As String = "Tbl_PromoterMGT9"
    Public Const bodycorporate As String = "bodycorporate"
    Public Const wether As String = "wether"
End Class

''' <summary>
''' Each numbered group here is the unnumbered base name plus eight numbered names, nine columns per
''' group in all. The groups are Debentures, EqShrWithDiffRights, EqShrWithoutDiffRights and
''' PrefShr. The _Desc and _Value pairs below give two columns for each item.
''' </summary>
Friend NotInheritable Class clsEntityName
    Public Const AgreementExecuted As String = "AgreementExecuted"
    Public Const Amount As String = "Amount"
    Public Const DateOfAllotment As String = "DateOfAllotment"
    Public Const DateOfPassingShrHldrReso As String = "DateOfPassingShrHldrReso"
    Public Const Debentures As String = "Debentures"
    Public Const Debentures1 As String = "Debentures1"
    Public Const Debentures2 As String = "Debentures2"
    Public Const Debentures3 As String = "Debentures3"
    Public Const Debentures4 As String = "Debentures4"
    Public Const Debentures5 As String = "Debentures5"
    Public Const Debentures6 As String = "Debentures6"
    Public Const Debentures7 As String = "Debentures7"
    Public Const Debentures8 As String = "Debentures8"
    Public Const Debentures_Desc As String = "Debentures_Desc"
    Public Const Debentures_Value As String = "Debentures_Value"
    Public Const ElementName As String = "ElementName"
    Public Const EqShrWithDiffRights As String = "EqShrWithDiffRights"
    Public Const EqShrWithDiffRights1 As String = "EqShrWithDiffRights1"
    Public Const EqShrWithDiffRights2 As String = "EqShrWithDiffRights2"
    Public Const EqShrWithDiffRights3 As String = "EqShrWithDiffRights3"
    Public Const EqShrWithDiffRights4 As String = "EqShrWithDiffRights4"
    Public Const EqShrWithDiffRights5 As String = "EqShrWithDiffRights5"
    Public Const EqShrWithDiffRights6 As String = "EqShrWithDiffRights6"
    Public Const EqShrWithDiffRights7 As String = "EqShrWithDiffRights7"
    Public Const EqShrWithDiffRights8 As String = "EqShrWithDiffRights8"
    Public Const EqShrWithoutDiffRights As String = "EqShrWithoutDiffRights"
    Public Const EqShrWithoutDiffRights1 As String = "EqShrWithoutDiffRights1"
    Public Const EqShrWithoutDiffRights2 As String = "EqShrWithoutDiffRights2"
    Public Const EqShrWithoutDiffRights3 As String = "EqShrWithoutDiffRights3"
    Public Const EqShrWithoutDiffRights4 As String = "EqShrWithoutDiffRights4"
    Public Const EqShrWithoutDiffRights5 As String = "EqShrWithoutDiffRights5"
    Public Const EqShrWithoutDiffRights6 As String = "EqShrWithoutDiffRights6"
    Public Const EqShrWithoutDiffRights7 As String = "EqShrWithoutDiffRights7"
    Public Const EqShrWithoutDiffRights8 As String = "EqShrWithoutDiffRights8"
    Public Const FYear As String = "FYear"
    Public Const FlagC1 As String = "FlagC1"
    Public Const FlagC2 As String = "FlagC2"
    Public Const FlagC3 As String = "FlagC3"
    Public Const FlagC4 As String = "FlagC4"
    Public Const FlagC5 As String = "FlagC5"
    Public Const FlagN1 As String = "FlagN1"
    Public Const FlagN2 As String = "FlagN2"
    Public Const FlagN3 As String = "FlagN3"
    Public Const FlagN4 As String = "FlagN4"
    Public Const FlagN5 As String = "FlagN5"
    ''' <summary>
    ''' FrmType here gives "FrmType", while OrdinalCol.Frm_Type gives "Frm_Type". They are two
    ''' different texts, so one cannot stand in for the other.
    ''' </summary>
    Public Const FrmType As String = "FrmType"
    Public Const Goodwill_Desc As String = "Goodwill_Desc"
    Public Const Goodwill_Value As String = "Goodwill_Value"
    Public Const ID As String = "ID"
    Public Const Loans_Desc As String = "Loans_Desc"
    Public Const Loans_Value As String = "Loans_Value"
    Public Const OtherItems_Desc As String = "OtherItems_Desc"
    Public Const OtherItems_Value As String = "OtherItems_Value"
    Public Const PrefShr As String = "PrefShr"
    Public Const PrefShr1 As String = "PrefShr1"
    Public Const PrefShr2 As String = "PrefShr2"
    Public Const PrefShr3 As String = "PrefShr3"
    Public Const PrefShr4 As String = "PrefShr4"
    Public Const PrefShr5 As String = "PrefShr5"
    Public Const PrefShr6 As String = "PrefShr6"
    Public Const PrefShr7 As String = "PrefShr7"
    Public Const PrefShr8 As String = "PrefShr8"
    Public Const PropAcquird_Desc As String = "PropAcquird_Desc"
    Public Const PropAcquird_Value As String = "PropAcquird_Value"
    Public Const SRNOfFormMGT_14 As String = "SRNOfFormMGT_14"
    Public Const Services_Desc As String = "Services_Desc"
    Public Const Services_Value As String = "Services_Value"
    Public Const ValuationReport As String = "ValuationReport"
End Class

''' <summary>
''' FlagC1 to FlagC5 and FlagN1 to FlagN5 recur across these classes with the same text, so choosing
''' one class over another for a flag changes nothing in the text produced. ID, ID_Main and
''' ID_MainRcrd are three distinct names.
''' </summary>
Friend NotInheritable Class FldNames
    Public Const Amount As String = "Amount"
    Public Const Amt As String = "Amt"
    Public Const Appntmnt_Cessation As String = "Appntmnt_Cessation"
    Public Const CIN As String = "CIN"
    Public Const ChkBox1 As String = "ChkBox1"
    Public Const ChkBox2 As String = "ChkBox2"
    Public Const DIN As String = "DIN"
    Public Const DataInput As String = "DataInput"
    Public Const DateOfAppntmntOrCessation As String = "DateOfAppntmntOrCessation"
    Public Const DepositDate As String = "DepositDate"
    Public Const Designation As String = "Designation"
    Public Const ElementName As String = "ElementName"
    Public Const FYear As String = "FYear"
    Public Const FlagC1 As String = "FlagC1"
    Public Const FlagC2 As String = "FlagC2"
    Public Const FlagC3 As String = "FlagC3"
    Public Const FlagC4 As String = "FlagC4"
    Public Const FlagC5 As String = "FlagC5"
    Public Const FlagN1 As String = "FlagN1"
    Public Const FlagN2 As String = "FlagN2"
    Public Const FlagN3 As String = "FlagN3"
    Public Const FlagN4 As String = "FlagN4"
    Public Const FlagN5 As String = "FlagN5"
    Public Const FrmType As String = "FrmType"
    Public Const ID As String = "ID"
    Public Const ID_Main As String = "ID_Main"
    Public Const ID_MainRcrd As String = "ID_MainRcrd"
    Public Const InterestRate As String = "InterestRate"
    Public Const MasterId As String = "MasterId"
    Public Const NameOfCmpny As String = "NameOfCmpny"
    Public Const NameOfDir As String = "NameOfDir"
    Public Const Others As String = "Others"
    Public Const PAN As String = "PAN"
    Public Const Particulars As String = "Particulars"
    Public Const RepayableDate As String = "RepayableDate"
    Public Const Shareholding As String = "Shareholding"
End Class

''' <summary>
''' Every value is used exactly as spelt, including the Tansfree, Trans and Trns prefixes. Editing a
''' value here alone changes which column the entity reads and writes.
''' </summary>
Friend NotInheritable Class AppConst
    Public Const AmtPaid As String = "AmtPaid"
    Public Const Amtdue As String = "Amtdue"
    Public Const Amtpayble As String = "Amtpayble"
    Public Const ApplicantMasterId As String = "ApplicantMasterId"
    Public Const ApplicationMasterId As String = "ApplicationMasterId"
    Public Const ApplicationMasterIdTo As String = "ApplicationMasterIdTo"
    Public Const AuthcapialMasterId As String = "AuthcapialMasterId"
    Public Const CertificNo As String = "CertificNo"
    Public Const Certific_Details As String = "Certific_Details"
    Public Const DateofCertificIssued As String = "DateofCertificIssued"
    ''' <summary>
    ''' Delflag here has a lower-case f. It differs from OrdinalCol.DelFlag and from the "DelFlag"
    ''' text of Enum_Name.Del_Flg only in letter case.
    ''' </summary>
    Public Const Delflag As String = "Delflag"
    Public Const DistinctiveNoFrom As String = "DistinctiveNoFrom"
    Public Const DistinctiveNoTo As String = "DistinctiveNoTo"
    Public Const FlagC1 As String = "FlagC1"
    Public Const FlagC2 As String = "FlagC2"
    Public Const FlagC3 As String = "FlagC3"
    Public Const FlagC4 As String = "FlagC4"
    Public Const FlagN1 As String = "FlagN1"
    Public Const FlagN2 As String = "FlagN2"
    Public Const FlagN3 As String = "FlagN3"
    Public Const FlagN4 As String = "FlagN4"
    Public Const FolioNo As String = "FolioNo"
    Public Const Id As String = "Id"
    Public Const IsCertificAlloted As String = "IsCertificAlloted"
    Public Const LadgerfolioId As String = "LadgerfolioId"
    Public Const MemberId As String = "MemberId"
    Public Const Memtype As String = "Memtype"
    Public Const NoofShareInCertific As String = "NoofShareInCertific"
    Public Const SLf_RowSerial As String = "SLf_RowSerial"
    Public Const ShareAllotmentId As String = "ShareAllotmentId"
    Public Const ShareLedgerFolio As String = "ShareLedgerFolio"
    Public Const TansfreeCate As String = "TansfreeCate"
    Public Const TansfreeDate As String = "TansfreeDate"
    Public Const TansfreeMemName As String = "TansfreeMemName"
    Public Const TansfreeMode As String = "TansfreeMode"
    Public Const TansfreeModeshreHeld As String = "TansfreeModeshreHeld"
    Public Const TansfreeNoshParchage As String = "TansfreeNoshParchage"
    Public Const TansfreeNoshreprchage As String = "TansfreeNoshreprchage"
    Public Const TansfreebalcesherHeld As String = "TansfreebalcesherHeld"
    Public Const TansfreecerticateNo As String = "TansfreecerticateNo"
    Public Const Tansfreedatechange As String = "Tansfreedatechange"
    Public Const TansfreeshrHeld As String = "TansfreeshrHeld"
    Public Const TransShareheld As String = "TransShareheld"
    Public Const TranscateId As String = "TranscateId"
    Public Const TranscrfiNo As String = "TranscrfiNo"
    Public Const Transdatechange As String = "Transdatechange"
    Public Const TransofShare As String = "TransofShare"
    Public Const Transofshrheld As String = "Transofshrheld"
    Public Const TrasNoshre As String = "TrasNoshre"
    Public Const TrnsbalanceHeld As String = "TrnsbalanceHeld"
    Public Const allotmentId As String = "allotmentId"
    Public Const chngModeHeld As String = "chngModeHeld"
    Public Const dateofTans As String = "dateofTans"
    Public Const disnoTransTo As String = "disnoTransTo"
    Public Const disnoTransfrm As String = "disnoTransfrm"
    Public Const modeTrans As String = "modeTrans"
End Class

''' <summary>
''' These column names use underscores between words, and each value again equals its member name,
''' including the long ones.
''' </summary>
Friend NotInheritable Class SharedStrings
    Public Const Allottee_Name As String = "Allottee_Name"
    Public Const Amount_Paid_up As String = "Amount_Paid_up"
    Public Const Amount_Received_in_Cash As String = "Amount_Received_in_Cash"
    Public Const Amount_Received_other_than_Cash As String = "Amount_Received_other_than_Cash"
    Public Const Amount_forfeited As String = "Amount_forfeited"
    Public Const Any_variation_in_the_actual_number_of_shares_allotted As String = "Any_variation_in_the_actual_number_of_shares_allotted"
    Public Const Basis_of_Valuation As String = "Basis_of_Valuation"
    Public Const Certificate_Number As String = "Certificate_Number"
    Public Const Date_Passing_Board_Resolustion As String = "Date_Passing_Board_Resolustion"
    Public Const Date_SpeciaL_Resolustion As String = "Date_SpeciaL_Resolustion"
    Public Const Date_of_Expiry_Lock_In_Period As String = "Date_of_Expiry_Lock_In_Period"
    Public Const Date_of_Joining As String = "Date_of_Joining"
    Public Const Date_on_which_the_Option_Vested As String = "Date_on_which_the_Option_Vested"
    Public Const Date_on_which_the_Option_was_Exercised As String = "Date_on_which_the_Option_was_Exercised"
    Public Const Exercise_Period As String = "Exercise_Period"
    Public Const Exercise_Price As String = "Exercise_Price"
    Public Const Face_Value As String = "Face_Value"
    Public Const Fair_Value_of_the_share_at_the_time_of_Joining As String = "Fair_Value_of_the_share_at_the_time_of_Joining"
    Public Const Financial_Year_End As String = "Financial_Year_End"
    Public Const FlagC1 As String = "FlagC1"
    Public Const FlagC2 As String = "FlagC2"
    Public Const FlagC3 As String = "FlagC3"
    Public Const FlagN1 As String = "FlagN1"
    Public Const FlagN2 As String = "FlagN2"
    Public Const FlagN3 As String = "FlagN3"
    Public Const Folio_Number_in_the_Register_of_Shareholders As String = "Folio_Number_in_the_Register_of_Shareholders"
    Public Const Id As String = "Id"
    Public Const Issue_Date As String = "Issue_Date"
    Public Const Lock_In_Period As String = "Lock_In_Period"
    Public Const Name_of_the_Grant As String = "Name_of_the_Grant"
    Public Const Name_of_the_Valuer As String = "Name_of_the_Valuer"
    Public Const Number_of_Option_Lapsed As String = "Number_of_Option_Lapsed"
    Public Const Number_of_Options_Exercised As String = "Number_of_Options_Exercised"
    Public Const Number_of_Options_granted_to_the_Transferee As String = "Number_of_Options_granted_to_the_Transferee"
    Public Const Number_of_Shares_Arising_as_a_Result_of_Exercise_of_Options As String = "Number_of_Shares_Arising_as_a_Result_of_Exercise_of_Options"
    Public Const Number_of_shares_of_Securities_of_Equity_Held_by_the_Allottee As String = "Number_of_shares_of_Securities_of_Equity_Held_by_the_Allottee"
    Public Const Price_of_Share As String = "Price_of_Share"
    Public Const ReMarks As String = "ReMarks"
    Public Const Refernce_Contract_Entry As String = "Refernce_Contract_Entry"
    Public Const Signature As String = "Signature"
    Public Const Status_of_the_Allottee As String = "Status_of_the_Allottee"
    Public Const Total_Number_of_Options_in_Force As String = "Total_Number_of_Options_in_Force"
End Class

''' <summary>
''' DataInput and DataInput1 to DataInput4 are five separate columns. IsDeleted and DelFlag are two
''' different names in the same class.
''' </summary>
Friend NotInheritable Class OrdinalCol
    Public Const Amount As String = "Amount"
    Public Const DataInput As String = "DataInput"
    Public Const DataInput1 As String = "DataInput1"
    Public Const DataInput2 As String = "DataInput2"
    Public Const DataInput3 As String = "DataInput3"
    Public Const DataInput4 As String = "DataInput4"
    Public Const DelFlag As String = "DelFlag"
    Public Const DirMasterID As String = "DirMasterID"
    Public Const ElementName As String = "ElementName"
    Public Const FYear As String = "FYear"
    Public Const FlagC1 As String = "FlagC1"
    Public Const FlagC2 As String = "FlagC2"
    Public Const FlagC3 As String = "FlagC3"
    Public Const FlagC4 As String = "FlagC4"
    Public Const FlagC5 As String = "FlagC5"
    Public Const FlagN1 As String = "FlagN1"
    Public Const FlagN2 As String = "FlagN2"
    Public Const FlagN3 As String = "FlagN3"
    Public Const FlagN4 As String = "FlagN4"
    Public Const FlagN5 As String = "FlagN5"
    Public Const Frm_Type As String = "Frm_Type"
    Public Const ID As String = "ID"
    Public Const IsDeleted As String = "IsDeleted"
End Class

''' <summary>
''' CurrYear and CurrYearVal, and PreYear_1, PreYear_2 and PrevYearVal, are all distinct names. Unit
''' and Units are two separate entries as well.
''' </summary>
Friend NotInheritable Class ColumnNames
    Public Const CurrYear As String = "CurrYear"
    Public Const CurrYearVal As String = "CurrYearVal"
    Public Const Delflag As String = "Delflag"
    Public Const DetailType As String = "DetailType"
    Public Const FYear As String = "FYear"
    Public Const FlagC1 As String = "FlagC1"
    Public Const FlagC2 As String = "FlagC2"
    Public Const FlagN1 As String = "FlagN1"
    Public Const FlagN2 As String = "FlagN2"
    Public Const FlagN3 As String = "FlagN3"
    Public Const Id As String = "Id"
    Public Const LabelName As String = "LabelName"
    Public Const NetSales As String = "NetSales"
    Public Const Pariculars As String = "Pariculars"
    Public Const PreYear_1 As String = "PreYear_1"
    Public Const PreYear_2 As String = "PreYear_2"
    Public Const PrevYearVal As String = "PrevYearVal"
    Public Const ProductGroupDetailsId As String = "ProductGroupDetailsId"
    Public Const ProductId As String = "ProductId"
    Public Const ProductName As String = "ProductName"
    Public Const Unit As String = "Unit"
    Public Const Units As String = "Units"
    Public Const covered As String = "covered"
End Class

''' <summary>
''' TableName and TableNames differ only by the final s but hold different entries, so the class
''' must be named exactly.
''' </summary>
Friend NotInheritable Class TableName
    Public Const Frm1AProposedDirector As String = "Frm1AProposedDirector"
    Public Const GNL2 As String = "GNL2"
    Public Const GNL2_2 As String = "GNL2_2"
    Public Const GNL3 As String = "GNL3"
    Public Const GNL3_2 As String = "GNL3_2"
End Class

''' <summary>
''' Both entries here are table names whose text equals the member name.
''' </summary>
Friend NotInheritable Class TableNames
    Public Const Tbl_SHReg3 As String = "Tbl_SHReg3"
    Public Const Tbl_SHReg6 As String = "Tbl_SHReg6"
End Class

''' <summary>
''' Each of these small classes holds one name. Callers reach it through that class, so moving an
''' entry to another class means changing those callers too.
''' </summary>
Friend NotInheritable Class EntityObjClass
    Public Const Form2_Cash As String = "Form2_Cash"
End Class

Friend NotInheritable Class clsADOConstString
    Public Const FormII_tbStr As String = "FormII_tb"
End Class

Friend NotInheritable Class LanguageClass
    Friend NotInheritable Class LabelNames
        Public Const AfterCol As String = "AfterCol"
        Public Const AfterRow As String = "AfterRow"
        Public Const AuditorMasId As String = "AuditorMasId"
        Public Const Auditorquali As String = "Auditorquali"
        Public Const AutoFillFlag As String = "AutoFillFlag"
        Public Const CIN As String = "CIN"
        Public Const DataCurrYear As String = "DataCurrYear"
        Public Const DataPreYear As String = "DataPreYear"
        Public Const DelFlag As String = "DelFlag"
        Public Const Desc_Pro_Srvice As String = "Desc_Pro_Srvice"
        Public Const DirectorMasterID As String = "DirectorMasterID"
        Public Const Element_Name As String = "Element_Name"
        Public Const EndPeriod As String = "EndPeriod"
        Public Const Entity_ID As String = "ID"
        Public Const FlagC1 As String = "FlagC1"
        Public Const FlagC2 As String = "FlagC2"
        Public Const FlagN1 As String = "FlagN1"
        Public Const FlagN2 As String = "FlagN2"
        Public Const FlagN3 As String = "FlagN3"
        Public Const FootNoteData As String = "FootNoteData"
        Public Const FootNotePlainData As String = "FootNotePlainData"
        Public Const Fyear As String = "Fyear"
        Public Const Hghst_Trnovr_Pro_Srvc_Code As String = "Hghst_Trnovr_Pro_Srvc_Code"
        Public Const Id As String = "Id"
        Public Const LabelCol As String = "LabelCol"
        Public Const ParentElement_Name As String = "ParentElement_Name"
        Public Const PreYear_Flag As String = "PreYear_Flag"
        Public Const Pro_Cat_Desc As String = "Pro_Cat_Desc"
        Public Const ProductCode As String = "ProductCode"
        Public Const RoleName As String = "RoleName"
        Public Const SRN As String = "SRN"
        Public Const S_SName As String = "S_SName"
        Public Const S_Section As String = "S_Section"
        Public Const SigningDate As String = "SigningDate"
        Public Const StartPeriod As String = "StartPeriod"
        Public Const Trnovr_Hghst_Contributing_Pro_Srvc As String = "Trnovr_Hghst_Contributing_Pro_Srvc"
        Public Const Turnover_Pro_service_Cat As String = "Turnover_Pro_service_Cat"
        Public Const Type As String = "Type"
        Public Const WhetherAttatched As String = "WhetherAttatched"
        Public Const audMasterId As String = "audMasterId"
        Public Const dirbordreport As String = "dirbordreport"
    End Class

End Class

''' <summary>
''' Members take the values 0 upward in the order written. GetColName works from the member's name,
''' not its number, so inserting a member shifts the numbers after it but keeps every name.
''' </summary>
Friend Enum Cls_ColNames
    AccountName
    BalanceType
    Data
    DataType
    Definition
    Delflag
    DetailInfo
    DisplayName
    DocFullPath
    DocName
    Document
    ElementName
    Extention
    FYear
    FlagC1
    FlagC2
    FlagC3
    FlagN1
    FlagN2
    FlagN3
    Flag_C1
    Flag_C2
    Flag_N1
    Flag_N2
    Flag_N3
    Flag_S1
    Flag_S2
    Flag_S3
    FullPath
    ID
    IsAbstract
    IsRole
    ItemType
    LabelName
    NameSpacee
    OrderNo
    ParentElementName
    ParentName
    PeriodType
    Pid
    ProductCategory
    RoleName
    TagID
    TagWeight
    WhetherTrueFalse
    YYear
    productId
End Enum

Friend NotInheritable Class QBMasterClass
    ' The column name is the Cls_ColNames member's name.
    Public Shared Function GetColName(ByVal Col As Cls_ColNames) As String
        ' For example, GetColName(Cls_ColNames.DocName) gives "DocName". A value cast from a
        ' number that no member has gives Nothing, because Enum.GetName finds no name for it.
        Return [Enum].GetName(GetType(Cls_ColNames), Col)
    End Function
End Class

''' <summary>
''' Both functions take no argument and always give zero, one as Long and one as Double.
''' </summary>
Friend NotInheritable Class QBClass
    Public Shared Function GetNumberValue() As Long
        Return 0
    End Function
    Public Shared Function GetDoubleValue() As Double
        Return 0.0
    End Function
End Class

''' <summary>
''' These give non-Unicode VarChar and Double under named constants. Text columns in
''' CompanyListEntities use VarWChar instead, so these two are not interchangeable with those.
''' </summary>
Friend NotInheritable Class clsEntityOLEDataType
    Public Const VarChar As OleDbType = OleDbType.VarChar
    Public Const [Double] As OleDbType = OleDbType.Double
End Class

Namespace W23ACEntityUtility
    ''' <summary>
    ''' This class only holds the enum below.
    ''' </summary>
    Friend NotInheritable Class Utility_Data
        ''' <summary>
        ''' Each member carries the number of an OleDbType member (count is Integer, Str is VarChar,
        ''' Dbl is Double), so a cast of an OleDataType value to OleDbType gives that type directly.
        ''' </summary>
        Friend Enum OleDataType
            count = OleDbType.Integer
            Str = OleDbType.VarChar
            Dbl = OleDbType.Double
        End Enum
    End Class
End Namespace

''' <summary>
''' This is 0 under its own name, the same value as BlankValueL and CONS_Zero_Value.
''' </summary>
Friend NotInheritable Class E2WebCtlConst
    Public Const Not_Delete_Flag As Integer = 0
End Class

''' <summary>
''' It takes no argument and always returns an empty string.
''' </summary>
Friend NotInheritable Class cProjITOwnership
    Public Shared Function GetFormNumber() As String
        Return ""
    End Function
End Class

''' <summary>
''' The numbers are written out, so moving a line does not change a member's value. MasterId, at 9,
''' is the last of ten positions.
''' </summary>
Friend Enum m_Tbl_Rank
    Id = 0
    Rank = 1
    Charegeholder = 2
    FlagC1 = 3
    FlagC2 = 4
    FlagC3 = 5
    FlagN1 = 6
    FlagN2 = 7
    FlagN3 = 8
    MasterId = 9
End Enum

''' <summary>
''' There are fourteen positions, 0 to 13. IsReadOnly is at 7, FlagC1 to FlagC3 are at 8 to 10, and
''' FlagN1 to FlagN3 are at 11 to 13.
''' </summary>
Friend Enum m_DesignerMas
    Id = 0
    FName = 1
    FDisplaytxt = 2
    FBookmarkName = 3
    Delflag = 4
    FieldType = 5
    FieldCntrlType = 6
    IsReadOnly = 7
    FlagC1 = 8
    FlagC2 = 9
    FlagC3 = 10
    FlagN1 = 11
    FlagN2 = 12
    FlagN3 = 13
End Enum

''' <summary>
''' There are eleven positions, 0 to 10. DataInput1 to DataInput4 are at 2 to 5, and DelFlag comes
''' last at 10, after the flag columns.
''' </summary>
Friend Enum m_Form8_2
    ID = 0
    FrmType = 1
    DataInput1 = 2
    DataInput2 = 3
    DataInput3 = 4
    DataInput4 = 5
    FlagC1 = 6
    FlagC2 = 7
    FlagN1 = 8
    FlagN2 = 9
    DelFlag = 10
End Enum

''' <summary>
''' There are sixteen positions, 0 to 15. The members from sub_Reg at 3 to pin at 8 come before the
''' six flags, and MasterId is last at 15.
''' </summary>
Friend Enum m_Tbl_docCompany
    Id = 0
    DocType = 1
    DocNum = 2
    sub_Reg = 3
    Taluka = 4
    Disttrict = 5
    State = 6
    country = 7
    pin = 8
    FlagC1 = 9
    FlagC2 = 10
    FlagC3 = 11
    FlagN1 = 12
    FlagN2 = 13
    FlagN3 = 14
    MasterId = 15
End Enum

''' <summary>
''' Code in EntityNames can use the members of this module without the module name. A new member
''' must therefore not share a name with another type or member that the same code can see.
''' </summary>
Friend Module EntityConstants
    ''' <summary>
    ''' These are the blank start values: zero as Double, zero as Long under two names, and the
    ''' empty string.
    ''' </summary>
    Public Const BlankValueD As Double = 0.0
    Public Const BlankValueL As Long = 0
    Public Const CONS_Zero_Value As Long = 0
    Public Const CONS_blank_Value As String = ""
    ''' <summary>
    ''' Each CONS_obj_ constant gives the text after its prefix. For example, CONS_obj_Rate is
    ''' "Rate" and CONS_obj_Id is "Id".
    ''' </summary>
    Public Const CONS_obj_Address As String = "Address"
    Public Const CONS_obj_Amount As String = "Amount"
    Public Const CONS_obj_FlagC1 As String = "FlagC1"
    Public Const CONS_obj_FlagC2 As String = "FlagC2"
    Public Const CONS_obj_FlagC3 As String = "FlagC3"
    Public Const CONS_obj_FlagN1 As String = "FlagN1"
    Public Const CONS_obj_FlagN2 As String = "FlagN2"
    Public Const CONS_obj_FlagN3 As String = "FlagN3"
    Public Const CONS_obj_Id As String = "Id"
    Public Const CONS_obj_Period As String = "Period"
    Public Const CONS_obj_Rate As String = "Rate"
    Public Const CONS_obj_Remarks As String = "Remarks"
    Public Const CONS_obj_Sing As String = "Sing"
    ''' <summary>
    ''' Column types are named table_DT_column. Across these groups the id column is Numeric, Fyear
    ''' is Integer, amounts and FlagN columns are Double, and text and FlagC columns are VarChar.
    ''' </summary>
    Public Const CapitalStructure_DT_Amount As OleDbType = OleDbType.Double
    Public Const CapitalStructure_DT_ElementName As OleDbType = OleDbType.VarChar
    Public Const CapitalStructure_DT_FlagC1 As OleDbType = OleDbType.VarChar
    Public Const CapitalStructure_DT_FlagC2 As OleDbType = OleDbType.VarChar
    Public Const CapitalStructure_DT_FlagN1 As OleDbType = OleDbType.Double
    Public Const CapitalStructure_DT_FlagN2 As OleDbType = OleDbType.Double
    Public Const CapitalStructure_DT_FrmType As OleDbType = OleDbType.VarChar
    Public Const CapitalStructure_DT_Fyear As OleDbType = OleDbType.Integer
    Public Const CapitalStructure_DT_Id As OleDbType = OleDbType.Numeric
    Public Const CertificateMaster_DT_AccountType As OleDbType = OleDbType.VarChar
    Public Const CertificateMaster_DT_DisplayName As OleDbType = OleDbType.VarChar
    Public Const CertificateMaster_DT_FlagC1 As OleDbType = OleDbType.VarChar
    Public Const CertificateMaster_DT_FlagC2 As OleDbType = OleDbType.VarChar
    Public Const CertificateMaster_DT_FlagC3 As OleDbType = OleDbType.VarChar
    Public Const CertificateMaster_DT_FlagN1 As OleDbType = OleDbType.Double
    Public Const CertificateMaster_DT_FlagN2 As OleDbType = OleDbType.Double
    Public Const CertificateMaster_DT_FlagN3 As OleDbType = OleDbType.Double
    Public Const CertificateMaster_DT_FormName As OleDbType = OleDbType.VarChar
    Public Const CertificateMaster_DT_ID As OleDbType = OleDbType.Numeric
    Public Const CertificateMaster_DT_Membrshp_Num As OleDbType = OleDbType.VarChar
    Public Const CertificateMaster_DT_Whthr_Ass_Fw As OleDbType = OleDbType.VarChar
    ''' <summary>
    ''' These are column names for Summery, each equal to the text after that prefix.
    ''' </summary>
    Public Const Const_Table_Summery_Table_FlagC1 As String = "FlagC1"
    Public Const Const_Table_Summery_Table_FlagC2 As String = "FlagC2"
    Public Const Const_Table_Summery_Table_FlagC3 As String = "FlagC3"
    Public Const Const_Table_Summery_Table_FlagN1 As String = "FlagN1"
    Public Const Const_Table_Summery_Table_FlagN2 As String = "FlagN2"
    Public Const Const_Table_Summery_Table_FlagN3 As String = "FlagN3"
    Public Const Const_Table_Summery_Table_Id As String = "Id"
    ''' <summary>
    ''' Const_f_MeetResollist and Const_f_OtherInvite each hold a name, and the constants named
    ''' after them with a further suffix hold field names. MeetResollist_Fyear gives "Fyear", while
    ''' Otherinvite_FYear gives "FYear", which differ in case.
    ''' </summary>
    Public Const Const_f_MeetResollist As String = "MeetResollist"
    Public Const Const_f_MeetResollist_Fyear As String = "Fyear"
    Public Const Const_f_MeetResollist_MeetmasterId As String = "MeetmasterId"
    Public Const Const_f_MeetResollist_ResolutionID As String = "ResolutionID"
    Public Const Const_f_OtherInvite As String = "OtherInvite"
    Public Const Const_f_Otherinvite_DelegateDesing As String = "DelegateDesing"
    Public Const Const_f_Otherinvite_DelegateName As String = "DelegateName"
    Public Const Const_f_Otherinvite_Desgindate As String = "Desgindate"
    Public Const Const_f_Otherinvite_FYear As String = "FYear"
    ''' <summary>
    ''' Both date columns of this group are typed Integer, as are the director id, the share count
    ''' and WhthrSigned, while Per_Cent is VarChar.
    ''' </summary>
    Public Const Dir_Detail20B_DT_DateOfApp As OleDbType = OleDbType.Integer
    Public Const Dir_Detail20B_DT_DateOfsigning As OleDbType = OleDbType.Integer
    Public Const Dir_Detail20B_DT_Detail_Type As OleDbType = OleDbType.VarChar
    Public Const Dir_Detail20B_DT_DirectorMasterId As OleDbType = OleDbType.Integer
    Public Const Dir_Detail20B_DT_FlagC1 As OleDbType = OleDbType.VarChar
    Public Const Dir_Detail20B_DT_FlagC2 As OleDbType = OleDbType.VarChar
    Public Const Dir_Detail20B_DT_FlagN1 As OleDbType = OleDbType.Double
    Public Const Dir_Detail20B_DT_FlagN2 As OleDbType = OleDbType.Double
    Public Const Dir_Detail20B_DT_Fyear As OleDbType = OleDbType.Integer
    Public Const Dir_Detail20B_DT_ID As OleDbType = OleDbType.Numeric
    Public Const Dir_Detail20B_DT_Num_EShare As OleDbType = OleDbType.Integer
    Public Const Dir_Detail20B_DT_Per_Cent As OleDbType = OleDbType.VarChar
    Public Const Dir_Detail20B_DT_WhthrSigned As OleDbType = OleDbType.Integer
    Public Const EquityShareBreakup_DT_Amount As OleDbType = OleDbType.Double
    Public Const EquityShareBreakup_DT_ElementName As OleDbType = OleDbType.VarChar
    Public Const EquityShareBreakup_DT_FlagC1 As OleDbType = OleDbType.VarChar
    Public Const EquityShareBreakup_DT_FlagC2 As OleDbType = OleDbType.VarChar
    Public Const EquityShareBreakup_DT_FlagN1 As OleDbType = OleDbType.Double
    Public Const EquityShareBreakup_DT_FlagN2 As OleDbType = OleDbType.Double
    Public Const EquityShareBreakup_DT_FrmType As OleDbType = OleDbType.VarChar
    Public Const EquityShareBreakup_DT_Fyear As OleDbType = OleDbType.Integer
    Public Const EquityShareBreakup_DT_Id As OleDbType = OleDbType.Numeric
    ''' <summary>
    ''' F_ constants are zero start values for numeric fields, grouped by table. All of them are
    ''' typed Long, even where the DT_ type of the same column is Double, Numeric or VarChar.
    ''' </summary>
    Public Const F_20B_Dir_Detail_DateOfApp As Long = 0
    Public Const F_20B_Dir_Detail_DateOfsigning As Long = 0
    Public Const F_20B_Dir_Detail_DirectorMasterId As Long = 0
    Public Const F_20B_Dir_Detail_FlagN1 As Long = 0
    Public Const F_20B_Dir_Detail_FlagN2 As Long = 0
    Public Const F_20B_Dir_Detail_Fyear As Long = 0
    Public Const F_20B_Dir_Detail_ID As Long = 0
    Public Const F_20B_Dir_Detail_Num_EShare As Long = 0
    Public Const F_20B_Dir_Detail_Per_Cent As Long = 0
    Public Const F_20B_Dir_Detail_WhthrSigned As Long = 0
    Public Const F_CapitalStructure_Amount As Long = 0
    Public Const F_CapitalStructure_FlagN1 As Long = 0
    Public Const F_CapitalStructure_FlagN2 As Long = 0
    Public Const F_CapitalStructure_Fyear As Long = 0
    Public Const F_CapitalStructure_Id As Long = 0
    Public Const F_CertificateMaster_FlagN1 As Long = 0
    Public Const F_CertificateMaster_FlagN2 As Long = 0
    Public Const F_CertificateMaster_FlagN3 As Long = 0
    Public Const F_CertificateMaster_ID As Long = 0
    Public Const F_EquityShareBreakup_Amount As Long = 0
    Public Const F_EquityShareBreakup_FlagN1 As Long = 0
    Public Const F_EquityShareBreakup_FlagN2 As Long = 0
    Public Const F_EquityShareBreakup_Fyear As Long = 0
    Public Const F_EquityShareBreakup_Id As Long = 0
    ''' <summary>
    ''' This group uses the TemlateMaster spelling, as do its DT_ entries and T_TemlateMaster, so
    ''' all three must be searched with it.
    ''' </summary>
    Public Const F_TemlateMaster_DelFlag As Long = 0
    Public Const F_TemlateMaster_FlagN1 As Long = 0
    Public Const F_TemlateMaster_FlagN2 As Long = 0
    Public Const F_TemlateMaster_FlagN3 As Long = 0
    Public Const F_TemlateMaster_ID As Long = 0
    Public Const F_TemlateMaster_TempTypeN As Long = 0
    ' Column count handed to EntityBaseNew.
    Public Const G_TBLDEBENTURETRNSFER As Integer = 19
    ''' <summary>
    ''' This one is text, not a count. G_TBLDEBENTURETRNSFER and G_TBLOTHERDIRECTOR are Integers,
    ''' while this entry, G_TBLHOLDINGTABLE and G_TBLPRINCIPLEBUSS hold their own names as text.
    ''' </summary>
    Public Const G_TBLDTLOFStock As String = "TBLDTLOFStock"
    Public Const G_TBLHOLDINGTABLE As String = "TBLHOLDINGTABLE"
    ' Column count handed to EntityBaseNew.
    Public Const G_TBLOTHERDIRECTOR As Integer = 11
    Public Const G_TBLPRINCIPLEBUSS As String = "TBLPRINCIPLEBUSS"
    ''' <summary>
    ''' Lbl_ constants give the column names for the DT_ groups above. Each value equals the text
    ''' after the prefix, except Lbl_TemplateName.
    ''' </summary>
    Public Const Lbl_AccountType As String = "AccountType"
    Public Const Lbl_Amount As String = "Amount"
    Public Const Lbl_DateOfApp As String = "DateOfApp"
    Public Const Lbl_DateOfsigning As String = "DateOfsigning"
    Public Const Lbl_DelFlag As String = "DelFlag"
    Public Const Lbl_Detail_Type As String = "Detail_Type"
    Public Const Lbl_DirectorMasterId As String = "DirectorMasterId"
    Public Const Lbl_DisplayName As String = "DisplayName"
    Public Const Lbl_ElementName As String = "ElementName"
    Public Const Lbl_FlagC1 As String = "FlagC1"
    Public Const Lbl_FlagC2 As String = "FlagC2"
    Public Const Lbl_FlagC3 As String = "FlagC3"
    Public Const Lbl_FlagN1 As String = "FlagN1"
    Public Const Lbl_FlagN2 As String = "FlagN2"
    Public Const Lbl_FlagN3 As String = "FlagN3"
    Public Const Lbl_FormName As String = "FormName"
    Public Const Lbl_FrmType As String = "FrmType"
    Public Const Lbl_Fyear As String = "Fyear"
    Public Const Lbl_ID As String = "ID"
    Public Const Lbl_Membrshp_Num As String = "Membrshp_Num"
    Public Const Lbl_Num_EShare As String = "Num_EShare"
    Public Const Lbl_Per_Cent As String = "Per_Cent"
    Public Const Lbl_TempDesc As String = "TempDesc"
    Public Const Lbl_TempTypeN As String = "TempTypeN"
    Public Const Lbl_TempTypeS As String = "TempTypeS"
    ''' <summary>
    ''' This gives "TempName", the same text as WordUtility_BLL.DataThisTableinWord_COl_Name.
    ''' </summary>
    Public Const Lbl_TemplateName As String = "TempName"
    Public Const Lbl_WhthrSigned As String = "WhthrSigned"
    Public Const Lbl_Whthr_Ass_Fw As String = "Whthr_Ass_Fw"
    ''' <summary>
    ''' T_ constants are table names. The DT_ and F_ groups reuse the same table part in their
    ''' member names, as with T_CapitalStructure, CapitalStructure_DT_Amount and
    ''' F_CapitalStructure_Amount.
    ''' </summary>
    Public Const T_20B_Dir_Detail As String = "20B_Dir_Detail"
    Public Const T_20D_CertificateMaster As String = "20D_CertificateMaster"
    Public Const T_CapitalStructure As String = "CapitalStructure"
    Public Const T_EquityShareBreakup As String = "EquityShareBreakup"
    Public Const T_TemlateMaster As String = "TemlateMaster"
    ' Column count handed to EntityBaseNew.
    Public Const Tbl_PromoterMGT9_21 As Integer = 15
    Public Const Tbl_Well23DirectorAdd As String = "Tbl_Well23DirectorAdd"
    Public Const Tbl_patiSubscriber_26 As String = "Tbl_patiSubscriber_26"
    Public Const TemlateMaster_DT_DelFlag As OleDbType = OleDbType.Integer
    Public Const TemlateMaster_DT_FlagC1 As OleDbType = OleDbType.VarChar
    Public Const TemlateMaster_DT_FlagC2 As OleDbType = OleDbType.VarChar
    Public Const TemlateMaster_DT_FlagC3 As OleDbType = OleDbType.VarChar
    Public Const TemlateMaster_DT_FlagN1 As OleDbType = OleDbType.Double
    Public Const TemlateMaster_DT_FlagN2 As OleDbType = OleDbType.Double
    Public Const TemlateMaster_DT_FlagN3 As OleDbType = OleDbType.Double
    Public Const TemlateMaster_DT_ID As OleDbType = OleDbType.Numeric
    Public Const TemlateMaster_DT_TempDesc As OleDbType = OleDbType.VarChar
    Public Const TemlateMaster_DT_TempTypeN As OleDbType = OleDbType.Integer
    Public Const TemlateMaster_DT_TempTypeS As OleDbType = OleDbType.VarChar
    Public Const TemlateMaster_DT_TemplateName As OleDbType = OleDbType.VarChar
    ' Column count handed to EntityBaseNew.
    Public Const adtmca_14 As Integer = 8
    ''' <summary>
    ''' adtmca_32, adtmca_38 and adtmca_39 are text equal to their names, while adtmca_14 above is
    ''' the Integer 8.
    ''' </summary>
    Public Const adtmca_32 As String = "adtmca_32"
    Public Const adtmca_38 As String = "adtmca_38"
    Public Const adtmca_39 As String = "adtmca_39"
    ''' <summary>
    ''' The cdbc_ values keep the letter case they are written in, such as AMOUNT, fYEAR and flagC1.
    ''' dataInput1 to dataInput22 make twenty-two numbered columns, listed in text order rather than
    ''' number order.
    ''' </summary>
    Public Const cdbc_AMOUNT As String = "AMOUNT"
    Public Const cdbc_ELEMENTNAME As String = "ELEMENTNAME"
    Public Const cdbc_FORMNUMBER As String = "FORMNUMBER"
    Public Const cdbc_ID As String = "ID"
    Public Const cdbc_dataInput1 As String = "dataInput1"
    Public Const cdbc_dataInput10 As String = "dataInput10"
    Public Const cdbc_dataInput11 As String = "dataInput11"
    Public Const cdbc_dataInput12 As String = "dataInput12"
    Public Const cdbc_dataInput13 As String = "dataInput13"
    Public Const cdbc_dataInput14 As String = "dataInput14"
    Public Const cdbc_dataInput15 As String = "dataInput15"
    Public Const cdbc_dataInput16 As String = "dataInput16"
    Public Const cdbc_dataInput17 As String = "dataInput17"
    Public Const cdbc_dataInput18 As String = "dataInput18"
    Public Const cdbc_dataInput19 As String = "dataInput19"
    Public Const cdbc_dataInput2 As String = "dataInput2"
    Public Const cdbc_dataInput20 As String = "dataInput20"
    Public Const cdbc_dataInput21 As String = "dataInput21"
    Public Const cdbc_dataInput22 As String = "dataInput22"
    Public Const cdbc_dataInput3 As String = "dataInput3"
    Public Const cdbc_dataInput4 As String = "dataInput4"
    Public Const cdbc_dataInput5 As String = "dataInput5"
    Public Const cdbc_dataInput6 As String = "dataInput6"
    Public Const cdbc_dataInput7 As String = "dataInput7"
    Public Const cdbc_dataInput8 As String = "dataInput8"
    Public Const cdbc_dataInput9 As String = "dataInput9"
    Public Const cdbc_fYEAR As String = "fYEAR"
    Public Const cdbc_flagC1 As String = "flagC1"
    Public Const cdbc_flagC2 As String = "flagC2"
    Public Const cdbc_flagN1 As String = "flagN1"
    Public Const cdbc_flagN2 As String = "flagN2"
    ''' <summary>
    ''' This is the last cdbc_ name, and its value is the lower-case word type.
    ''' </summary>
    Public Const cdbc_type As String = "type"
End Module

End Namespace
