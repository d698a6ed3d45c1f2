Imports System
Imports System.Data.OleDb

''' <summary>
''' Marking the class serializable lets the runtime's formatters copy every private field
''' below, including _DeleteRow, which is never given a position in the three lookup
''' functions.
''' </summary>
<Serializable()> _
Public Class ShareAppMaster
Inherits EntityBaseNew
'Filed Correspondig to DB Columns
Private _Id As Integer
''' <summary>
''' Held as Long rather than Integer, so position 1 reports OleDbType.BigInt, the 64-bit OLE
''' DB type, instead of Integer.
''' </summary>
Private _ApplicantMasterId As Long
Private _IsShareAlloted As Integer
Private _SApl_RowSerial As Integer
Private _ApplicationNo As String
''' <summary>
''' A Long rather than a date type, so any date kept here is a number; position 5 reports
''' BigInt, and the constructor starts it at 0, not at an empty date.
''' </summary>
Private _ApplcationDate As Long
Private _Whethershareissued As String
Private _Occupation As String
Private _IsMOA As Integer
Private _Category As String
Private _CatPromoters As String
Private _CatpubSharehold As String
Private _CatIndian As String
Private _CatInstitutions As String
Private _CatForeign As String
Private _CatNonInstitutions As String
Private _SubCatBodiesCorp As String
Private _CategoryofADRorGDR As String
Private _SubcatIndividuals As String
Private _SubcatOthers As String
Private _CIN As String
Private _IncaseofIndividual As String
Private _Director As String
Private _FirstApplicantName As String
Private _FirstApplicantGurgian As String
Private _IsJointApplicant As Integer
Private _JointApplicantName As String
Private _Qualification As String
Private _Nationality As String
Private _MemberisMinor As Integer
Private _NameofMinorGuardian As String
''' <summary>
''' Like _ApplcationDate, this date is held as a Long and reported as BigInt, here at
''' position 31.
''' </summary>
Private _DateofNomination As Long
Private _NameofNominee As String
Private _AddressofNominee As String
''' <summary>
''' Numeric, unlike the string category fields above it, so position 34 reports
''' OleDbType.Integer rather than VarChar.
''' </summary>
Private _Categoryofshares As Integer
Private _ShareApplied As String
Private _Modeofshareheld As String
Private _DPNo As String
Private _CustomerId As String
''' <summary>
''' An Integer at position 39, while the four amount fields after it are Doubles at
''' positions 40 to 43, each reported as OleDbType.Double.
''' </summary>
Private _SAppl_Amt_PType As Integer
Private _SAppl_Amt_Premi As Double
Private _SAppl_Amt_Pable As Double
Private _SAppl_Amt_Paid As Double
Private _SAppl_Amt_Due As Double
''' <summary>
''' FlagN1 to FlagN4 are Doubles at positions 44 to 47, and FlagC1 to FlagC4 are strings at
''' positions 48 to 51; nothing in this class reads them apart from the position lookups.
''' </summary>
Private _FlagN1 As Double
Private _FlagN2 As Double
Private _FlagN3 As Double
Private _FlagN4 As Double
Private _FlagC1 As String
Private _FlagC2 As String
Private _FlagC3 As String
Private _FlagC4 As String
''' <summary>
''' Position 52, the last persisted column; GetDelFlag returns the literal "DelFlag", so
''' this field's column name and that string must stay identical.
''' </summary>
Private _DelFlag As Integer

'Physical Column Fields
Private _DeleteRow As Integer

''' <summary>
''' The 53 passed to the base constructor equals the number of positions, 0 through 52, that
''' CurrObjVal, GetObjName and CurrObjOleDataType each answer; adding a column means raising
''' this count and adding a matching case to all three.
''' </summary>
Public Sub New()
	MyBase.New(53)
	' Every value is set through its property; all strings start as "" rather than
	' Nothing, so a fresh object returns an empty string, not Nothing, for each VarChar
	' position.
	Id = 0
	ApplicantMasterId = 0
	IsShareAlloted = 0
	SApl_RowSerial = 0
	ApplicationNo = ""
	ApplcationDate = 0
	Whethershareissued = ""
	Occupation = ""
	IsMOA = 0
	Category = ""
	CatPromoters = ""
	CatpubSharehold = ""
	CatIndian = ""
	CatInstitutions = ""
	CatForeign = ""
	CatNonInstitutions = ""
	SubCatBodiesCorp = ""
	CategoryofADRorGDR = ""
	SubcatIndividuals = ""
	SubcatOthers = ""
	CIN = ""
	IncaseofIndividual = ""
	Director = ""
	FirstApplicantName = ""
	FirstApplicantGurgian = ""
	IsJointApplicant = 0
	JointApplicantName = ""
	Qualification = ""
	Nationality = ""
	MemberisMinor = 0
	NameofMinorGuardian = ""
	DateofNomination = 0
	NameofNominee = ""
	AddressofNominee = ""
	Categoryofshares = 0
	ShareApplied = ""
	Modeofshareheld = ""
	DPNo = ""
	CustomerId = ""
	SAppl_Amt_PType = 0
	SAppl_Amt_Premi = 0
	SAppl_Amt_Pable = 0
	SAppl_Amt_Paid = 0
	SAppl_Amt_Due = 0
	FlagN1 = 0
	FlagN2 = 0
	FlagN3 = 0
	FlagN4 = 0
	FlagC1 = ""
	FlagC2 = ""
	FlagC3 = ""
	FlagC4 = ""
	' DelFlag is the persisted column at position 52, while DeleteRow on the next line has
	' no position and is only reported through IsDeleteRow; the two are set separately and
	' never copied into each other here.
	DelFlag = 0
	DeleteRow = 0
End Sub


''' <summary>
''' Position 0 of the column lookups; GetId also returns this value, widened to Long.
''' </summary>
Public Property Id() As Integer
	Get
		Return _Id
	End Get
	Set(ByVal value As Integer)
		_Id = value
	End Set
End Property

''' <summary>
''' The only Long-typed identifier property; its value reaches CurrObjVal boxed as a Long at
''' position 1.
''' </summary>
Public Property ApplicantMasterId() As Long
	Get
		Return _ApplicantMasterId
	End Get
	Set(ByVal value As Long)
		_ApplicantMasterId = value
	End Set
End Property

Public Property IsShareAlloted() As Integer
	Get
		Return _IsShareAlloted
	End Get
	Set(ByVal value As Integer)
		_IsShareAlloted = value
	End Set
End Property

Public Property SApl_RowSerial() As Integer
	Get
		Return _SApl_RowSerial
	End Get
	Set(ByVal value As Integer)
		_SApl_RowSerial = value
	End Set
End Property

Public Property ApplicationNo() As String
	Get
		Return _ApplicationNo
	End Get
	Set(ByVal value As String)
		_ApplicationNo = value
	End Set
End Property

''' <summary>
''' The property name, the field and the string returned for position 5 all use this exact
''' spelling, so renaming one without the others breaks the name-to-value match.
''' </summary>
Public Property ApplcationDate() As Long
	Get
		Return _ApplcationDate
	End Get
	Set(ByVal value As Long)
		_ApplcationDate = value
	End Set
End Property

Public Property Whethershareissued() As String
	Get
		Return _Whethershareissued
	End Get
	Set(ByVal value As String)
		_Whethershareissued = value
	End Set
End Property

Public Property Occupation() As String
	Get
		Return _Occupation
	End Get
	Set(ByVal value As String)
		_Occupation = value
	End Set
End Property

Public Property IsMOA() As Integer
	Get
		Return _IsMOA
	End Get
	Set(ByVal value As Integer)
		_IsMOA = value
	End Set
End Property

Public Property Category() As String
	Get
		Return _Category
	End Get
	Set(ByVal value As String)
		_Category = value
	End Set
End Property

Public Property CatPromoters() As String
	Get
		Return _CatPromoters
	End Get
	Set(ByVal value As String)
		_CatPromoters = value
	End Set
End Property

Public Property CatpubSharehold() As String
	Get
		Return _CatpubSharehold
	End Get
	Set(ByVal value As String)
		_CatpubSharehold = value
	End Set
End Property

Public Property CatIndian() As String
	Get
		Return _CatIndian
	End Get
	Set(ByVal value As String)
		_CatIndian = value
	End Set
End Property

Public Property CatInstitutions() As String
	Get
		Return _CatInstitutions
	End Get
	Set(ByVal value As String)
		_CatInstitutions = value
	End Set
End Property

Public Property CatForeign() As String
	Get
		Return _CatForeign
	End Get
	Set(ByVal value As String)
		_CatForeign = value
	End Set
End Property

Public Property CatNonInstitutions() As String
	Get
		Return _CatNonInstitutions
	End Get
	Set(ByVal value As String)
		_CatNonInstitutions = value
	End Set
End Property

Public Property SubCatBodiesCorp() As String
	Get
		Return _SubCatBodiesCorp
	End Get
	Set(ByVal value As String)
		_SubCatBodiesCorp = value
	End Set
End Property

Public Property CategoryofADRorGDR() As String
	Get
		Return _CategoryofADRorGDR
	End Get
	Set(ByVal value As String)
		_CategoryofADRorGDR = value
	End Set
End Property

Public Property SubcatIndividuals() As String
	Get
		Return _SubcatIndividuals
	End Get
	Set(ByVal value As String)
		_SubcatIndividuals = value
	End Set
End Property

Public Property SubcatOthers() As String
	Get
		Return _SubcatOthers
	End Get
	Set(ByVal value As String)
		_SubcatOthers = value
	End Set
End Property

Public Property CIN() As String
	Get
		Return _CIN
	End Get
	Set(ByVal value As String)
		_CIN = value
	End Set
End Property

Public Property IncaseofIndividual() As String
	Get
		Return _IncaseofIndividual
	End Get
	Set(ByVal value As String)
		_IncaseofIndividual = value
	End Set
End Property

Public Property Director() As String
	Get
		Return _Director
	End Get
	Set(ByVal value As String)
		_Director = value
	End Set
End Property

Public Property FirstApplicantName() As String
	Get
		Return _FirstApplicantName
	End Get
	Set(ByVal value As String)
		_FirstApplicantName = value
	End Set
End Property

''' <summary>
''' Same spelling rule as ApplcationDate: position 24 returns "FirstApplicantGurgian" as its
''' name, so the property and that string must change together.
''' </summary>
Public Property FirstApplicantGurgian() As String
	Get
		Return _FirstApplicantGurgian
	End Get
	Set(ByVal value As String)
		_FirstApplicantGurgian = value
	End Set
End Property

''' <summary>
''' An Integer at position 25, like MemberisMinor at 29, rather than a Boolean, so it
''' reports OleDbType.Integer.
''' </summary>
Public Property IsJointApplicant() As Integer
	Get
		Return _IsJointApplicant
	End Get
	Set(ByVal value As Integer)
		_IsJointApplicant = value
	End Set
End Property

Public Property JointApplicantName() As String
	Get
		Return _JointApplicantName
	End Get
	Set(ByVal value As String)
		_JointApplicantName = value
	End Set
End Property

Public Property Qualification() As String
	Get
		Return _Qualification
	End Get
	Set(ByVal value As String)
		_Qualification = value
	End Set
End Property

Public Property Nationality() As String
	Get
		Return _Nationality
	End Get
	Set(ByVal value As String)
		_Nationality = value
	End Set
End Property

Public Property MemberisMinor() As Integer
	Get
		Return _MemberisMinor
	End Get
	Set(ByVal value As Integer)
		_MemberisMinor = value
	End Set
End Property

Public Property NameofMinorGuardian() As String
	Get
		Return _NameofMinorGuardian
	End Get
	Set(ByVal value As String)
		_NameofMinorGuardian = value
	End Set
End Property

Public Property DateofNomination() As Long
	Get
		Return _DateofNomination
	End Get
	Set(ByVal value As Long)
		_DateofNomination = value
	End Set
End Property

Public Property NameofNominee() As String
	Get
		Return _NameofNominee
	End Get
	Set(ByVal value As String)
		_NameofNominee = value
	End Set
End Property

Public Property AddressofNominee() As String
	Get
		Return _AddressofNominee
	End Get
	Set(ByVal value As String)
		_AddressofNominee = value
	End Set
End Property

Public Property Categoryofshares() As Integer
	Get
		Return _Categoryofshares
	End Get
	Set(ByVal value As Integer)
		_Categoryofshares = value
	End Set
End Property

Public Property ShareApplied() As String
	Get
		Return _ShareApplied
	End Get
	Set(ByVal value As String)
		_ShareApplied = value
	End Set
End Property

Public Property Modeofshareheld() As String
	Get
		Return _Modeofshareheld
	End Get
	Set(ByVal value As String)
		_Modeofshareheld = value
	End Set
End Property

Public Property DPNo() As String
	Get
		Return _DPNo
	End Get
	Set(ByVal value As String)
		_DPNo = value
	End Set
End Property

Public Property CustomerId() As String
	Get
		Return _CustomerId
	End Get
	Set(ByVal value As String)
		_CustomerId = value
	End Set
End Property

Public Property SAppl_Amt_PType() As Integer
	Get
		Return _SAppl_Amt_PType
	End Get
	Set(ByVal value As Integer)
		_SAppl_Amt_PType = value
	End Set
End Property

''' <summary>
''' The four SAppl_Amt amount properties are plain Doubles with no rounding or cross-check,
''' so nothing here keeps paid plus due equal to payable.
''' </summary>
Public Property SAppl_Amt_Premi() As Double
	Get
		Return _SAppl_Amt_Premi
	End Get
	Set(ByVal value As Double)
		_SAppl_Amt_Premi = value
	End Set
End Property

Public Property SAppl_Amt_Pable() As Double
	Get
		Return _SAppl_Amt_Pable
	End Get
	Set(ByVal value As Double)
		_SAppl_Amt_Pable = value
	End Set
End Property

Public Property SAppl_Amt_Paid() As Double
	Get
		Return _SAppl_Amt_Paid
	End Get
	Set(ByVal value As Double)
		_SAppl_Amt_Paid = value
	End Set
End Property

Public Property SAppl_Amt_Due() As Double
	Get
		Return _SAppl_Amt_Due
	End Get
	Set(ByVal value As Double)
		_SAppl_Amt_Due = value
	End Set
End Property

Public Property FlagN1() As Double
	Get
		Return _FlagN1
	End Get
	Set(ByVal value As Double)
		_FlagN1 = value
	End Set
End Property

Public Property FlagN2() As Double
	Get
		Return _FlagN2
	End Get
	Set(ByVal value As Double)
		_FlagN2 = value
	End Set
End Property

Public Property FlagN3() As Double
	Get
		Return _FlagN3
	End Get
	Set(ByVal value As Double)
		_FlagN3 = value
	End Set
End Property

Public Property FlagN4() As Double
	Get
		Return _FlagN4
	End Get
	Set(ByVal value As Double)
		_FlagN4 = value
	End Set
End Property

Public Property FlagC1() As String
	Get
		Return _FlagC1
	End Get
	Set(ByVal value As String)
		_FlagC1 = value
	End Set
End Property

Public Property FlagC2() As String
	Get
		Return _FlagC2
	End Get
	Set(ByVal value As String)
		_FlagC2 = value
	End Set
End Property

Public Property FlagC3() As String
	Get
		Return _FlagC3
	End Get
	Set(ByVal value As String)
		_FlagC3 = value
	End Set
End Property

Public Property FlagC4() As String
	Get
		Return _FlagC4
	End Get
	Set(ByVal value As String)
		_FlagC4 = value
	End Set
End Property

''' <summary>
''' Stored and returned as given; the class neither reads nor changes it.
''' </summary>
Public Property DelFlag() As Integer
	Get
		Return _DelFlag
	End Get
	Set(ByVal value As Integer)
		_DelFlag = value
	End Set
End Property

''' <summary>
''' Left out of every Select Case below, so it is never returned as a column value, name or
''' type; it is reachable only through IsDeleteRow.
''' </summary>
Public Property DeleteRow() As Integer
	Get
		Return _DeleteRow
	End Get
	Set(ByVal value As Integer)
		_DeleteRow = value
	End Set
End Property

''' <summary>
''' Returns the current column's value, boxed as Object, for the inherited Position; it must
''' stay index-aligned with GetObjName and CurrObjOleDataType, for example Position 5 gives
''' the Long ApplcationDate, the name "ApplcationDate" and OleDbType.BigInt.
''' </summary>
Public Overrides Function CurrObjVal() As Object
	' Position comes from the base class; each case returns the property, so a value set
	' through a setter is read back as is.
	Select Case Position
		Case 0
			Return Id
		Case 1
			Return ApplicantMasterId
		Case 2
			Return IsShareAlloted
		Case 3
			Return SApl_RowSerial
		Case 4
			Return ApplicationNo
		Case 5
			Return ApplcationDate
		Case 6
			Return Whethershareissued
		Case 7
			Return Occupation
		Case 8
			Return IsMOA
		Case 9
			Return Category
		Case 10
			Return CatPromoters
		Case 11
			Return CatpubSharehold
		Case 12
			Return CatIndian
		Case 13
			Return CatInstitutions
		Case 14
			Return CatForeign
		Case 15
			Return CatNonInstitutions
		Case 16
			Return SubCatBodiesCorp
		Case 17
			Return CategoryofADRorGDR
		Case 18
			Return SubcatIndividuals
		Case 19
			Return SubcatOthers
		Case 20
			Return CIN
		Case 21
			Return IncaseofIndividual
		Case 22
			Return Director
		Case 23
			Return FirstApplicantName
		Case 24
			Return FirstApplicantGurgian
		Case 25
			Return IsJointApplicant
		Case 26
			Return JointApplicantName
		Case 27
			Return Qualification
		Case 28
			Return Nationality
		Case 29
			Return MemberisMinor
		Case 30
			Return NameofMinorGuardian
		Case 31
			Return DateofNomination
		Case 32
			Return NameofNominee
		Case 33
			Return AddressofNominee
		Case 34
			Return Categoryofshares
		Case 35
			Return ShareApplied
		Case 36
			Return Modeofshareheld
		Case 37
			Return DPNo
		Case 38
			Return CustomerId
		Case 39
			Return SAppl_Amt_PType
		Case 40
			Return SAppl_Amt_Premi
		Case 41
			Return SAppl_Amt_Pable
		Case 42
			Return SAppl_Amt_Paid
		Case 43
			Return SAppl_Amt_Due
		Case 44
			Return FlagN1
		Case 45
			Return FlagN2
		Case 46
			Return FlagN3
		Case 47
			Return FlagN4
		Case 48
			Return FlagC1
		Case 49
			Return FlagC2
		Case 50
			Return FlagC3
		Case 51
			Return FlagC4
		Case 52
			Return DelFlag
	End Select
	' Reached for any Position outside 0 to 52, including negatives, so such a column
	' yields Nothing instead of an error.
	Return Nothing
End Function

''' <summary>
''' Returns the column name string for the current Position; each literal equals the
''' property name at the same index in CurrObjVal, so renaming a property alone
''' desynchronises the two.
''' </summary>
Public Overrides Function GetObjName() As Object
	Select Case Position
		Case 0
			Return "Id"
		Case 1
			Return "ApplicantMasterId"
		Case 2
			Return "IsShareAlloted"
		Case 3
			Return "SApl_RowSerial"
		Case 4
			Return "ApplicationNo"
		Case 5
			' The exact column text for position 5, spelled like the property it is paired
			' with.
			Return "ApplcationDate"
		Case 6
			Return "Whethershareissued"
		Case 7
			Return "Occupation"
		Case 8
			Return "IsMOA"
		Case 9
			Return "Category"
		Case 10
			Return "CatPromoters"
		Case 11
			Return "CatpubSharehold"
		Case 12
			Return "CatIndian"
		Case 13
			Return "CatInstitutions"
		Case 14
			Return "CatForeign"
		Case 15
			Return "CatNonInstitutions"
		Case 16
			Return "SubCatBodiesCorp"
		Case 17
			Return "CategoryofADRorGDR"
		Case 18
			Return "SubcatIndividuals"
		Case 19
			Return "SubcatOthers"
		Case 20
			Return "CIN"
		Case 21
			Return "IncaseofIndividual"
		Case 22
			Return "Director"
		Case 23
			Return "FirstApplicantName"
		Case 24
			Return "FirstApplicantGurgian"
		Case 25
			Return "IsJointApplicant"
		Case 26
			Return "JointApplicantName"
		Case 27
			Return "Qualification"
		Case 28
			Return "Nationality"
		Case 29
			Return "MemberisMinor"
		Case 30
			Return "NameofMinorGuardian"
		Case 31
			Return "DateofNomination"
		Case 32
			Return "NameofNominee"
		Case 33
			Return "AddressofNominee"
		Case 34
			Return "Categoryofshares"
		Case 35
			Return "ShareApplied"
		Case 36
			Return "Modeofshareheld"
		Case 37
			Return "DPNo"
		Case 38
			Return "CustomerId"
		Case 39
			Return "SAppl_Amt_PType"
		Case 40
			Return "SAppl_Amt_Premi"
		Case 41
			Return "SAppl_Amt_Pable"
		Case 42
			Return "SAppl_Amt_Paid"
		Case 43
			Return "SAppl_Amt_Due"
		Case 44
			Return "FlagN1"
		Case 45
			Return "FlagN2"
		Case 46
			Return "FlagN3"
		Case 47
			Return "FlagN4"
		Case 48
			Return "FlagC1"
		Case 49
			Return "FlagC2"
		Case 50
			Return "FlagC3"
		Case 51
			Return "FlagC4"
		Case 52
			' Last name in the list, matching the string GetDelFlag returns.
			Return "DelFlag"
	End Select
	' For Position outside 0 to 52 the name is Nothing, mirroring CurrObjVal.
	Return Nothing
End Function

''' <summary>
''' Maps each Position to an OLE DB type chosen by the field's .NET type: Integer becomes
''' OleDbType.Integer, Long becomes BigInt, Double becomes Double and String becomes
''' VarChar.
''' </summary>
Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
	Select Case Position
		Case 0
			Return OleDbType.Integer
		Case 1
			' Position 1 is a Long, hence BigInt; a mismatch here against CurrObjVal would
			' describe a 64-bit value as 32-bit.
			Return OleDbType.BigInt
		Case 2
			Return OleDbType.Integer
		Case 3
			Return OleDbType.Integer
		Case 4
			Return OleDbType.VarChar
		Case 5
			' ApplcationDate is a Long, so its date number goes out as BigInt; for
			' example, a value of 0 from the constructor is reported with type BigInt.
			Return OleDbType.BigInt
		Case 6
			Return OleDbType.VarChar
		Case 7
			Return OleDbType.VarChar
		Case 8
			Return OleDbType.Integer
		Case 9
			Return OleDbType.VarChar
		Case 10
			Return OleDbType.VarChar
		Case 11
			Return OleDbType.VarChar
		Case 12
			Return OleDbType.VarChar
		Case 13
			Return OleDbType.VarChar
		Case 14
			Return OleDbType.VarChar
		Case 15
			Return OleDbType.VarChar
		Case 16
			Return OleDbType.VarChar
		Case 17
			Return OleDbType.VarChar
		Case 18
			Return OleDbType.VarChar
		Case 19
			Return OleDbType.VarChar
		Case 20
			Return OleDbType.VarChar
		Case 21
			Return OleDbType.VarChar
		Case 22
			Return OleDbType.VarChar
		Case 23
			Return OleDbType.VarChar
		Case 24
			Return OleDbType.VarChar
		Case 25
			Return OleDbType.Integer
		Case 26
			Return OleDbType.VarChar
		Case 27
			Return OleDbType.VarChar
		Case 28
			Return OleDbType.VarChar
		Case 29
			Return OleDbType.Integer
		Case 30
			Return OleDbType.VarChar
		Case 31
			Return OleDbType.BigInt
		Case 32
			Return OleDbType.VarChar
		Case 33
			Return OleDbType.VarChar
		Case 34
			Return OleDbType.Integer
		Case 35
			Return OleDbType.VarChar
		Case 36
			Return OleDbType.VarChar
		Case 37
			Return OleDbType.VarChar
		Case 38
			Return OleDbType.VarChar
		Case 39
			' SAppl_Amt_PType is the one Integer inside the run of amount fields, so only
			' position 39 breaks the Double pattern of 40 to 47.
			Return OleDbType.Integer
		Case 40
			Return OleDbType.Double
		Case 41
			Return OleDbType.Double
		Case 42
			Return OleDbType.Double
		Case 43
			Return OleDbType.Double
		Case 44
			Return OleDbType.Double
		Case 45
			Return OleDbType.Double
		Case 46
			Return OleDbType.Double
		Case 47
			Return OleDbType.Double
		Case 48
			Return OleDbType.VarChar
		Case 49
			Return OleDbType.VarChar
		Case 50
			Return OleDbType.VarChar
		Case 51
			Return OleDbType.VarChar
		Case 52
			' DelFlag, the last position, is an Integer column.
			Return OleDbType.Integer
	End Select
	' The function returns an enum, so Nothing becomes its default value 0, which is
	' OleDbType.Empty, for any Position outside 0 to 52.
	Return Nothing
End Function

''' <summary>
''' The fixed table name for every instance; it does not depend on any field value.
''' </summary>
Public Overrides Function GetTableName() As String
	Return "ShareApplicationMaster"
End Function

''' <summary>
''' Id is an Integer, so this widens it to Long, for example Id 42 returns 42L; a new object
''' returns 0, the constructor's default.
''' </summary>
Public Overrides Function GetId() As Long
	Return Id
End Function

''' <summary>
''' Returns DeleteRow, which the constructor sets to 0 and only its setter changes.
''' </summary>
Public Overrides Function IsDeleteRow() As Integer
	Return DeleteRow
End Function
''' <summary>
''' Returns the deletion column's name, not its value; the value itself comes from
''' CurrObjVal at position 52.
''' </summary>
Public Overrides Function GetDelFlag() As String
	Return "DelFlag"
End Function

End Class
