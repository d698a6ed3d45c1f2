Imports W23ACUtilities.W23BaseUtilities
Imports W23ACUtilities.W23ErrorLog
Imports System.Data.OleDb

''' <summary>
''' Serializable puts every private field below into the serialized state, including the ArrayList
''' held in _Alistparmoter. Binary serialization of an instance throws at run time if that list
''' holds an element whose type is not itself serializable. It also throws if Entity_BaseClass is
''' not marked serializable, because the base part of the object is serialized too.
''' </summary>
<Serializable()> _
Public Class Form1_DtlsOfPromoters
    Inherits Entity_BaseClass
#Region "Constructor"
    ''' <summary>
    ''' MyBase.New must be the first statement in a Visual Basic constructor, so the base class
    ''' receives A.g.ab(6868) before any field here is set. After that, every field is given a
    ''' starting value, so a freshly built record can be read through CurrObjVal at any position
    ''' from 0 to 85 without a String position returning Nothing.
    ''' </summary>
    Public Sub New()
        'Merge the code when the table is changed
        MyBase.New(A.g.ab(6868))
        ' ID and FYear start from A.g.ab results rather than from literal zeros. Whatever those
        ' calls return is what positions 0 and 3 report until a caller overwrites them.
        Me.ID = A.g.ab(6872)
        ' Amount and the FlagN fields below start from A.g.cj results, not A.g.ab results. If
        ' these start values ever change, change them here; no other method in this class resets
        ' them.
        Me.Amount = A.g.cj(6876)
        ' Every String field from here through FlagC5 starts as an empty string rather than
        ' Nothing. CurrObjVal therefore returns "" for any text position the form never filled,
        ' instead of a null reference.
        Me.ElementName = ""
        Me.FYear = A.g.ab(6884)
        Me.FrmType = ""
        Me.Category = ""
        Me.DIN_PAN = ""
        Me.FirstName = ""
        Me.MiddleName = ""
        Me.Surname = ""
        Me.FamilyName = ""
        Me.FathrOrMothrOrSpouse = ""
        Me.FathrOrMothrOrSpouseName = ""
        Me.Nationality = ""
        ' DOB is held as text, so no date parsing or format check happens in this class. Whatever
        ' the caller supplied reaches CurrObjVal at position 14 unchanged. AuthPrsn_DOB below
        ' behaves the same way.
        Me.DOB = ""
        Me.Gender = ""
        Me.POB_District = ""
        Me.POB_State = ""
        Me.OccupatnType = ""
        Me.AreaOfOccupatn = ""
        Me.EduQual = ""
        Me.NameOfEntity = ""
        Me.IncomeTaxPAN = ""
        Me.PermAddrs_LineI = ""
        Me.PermAddrs_LineII = ""
        Me.PermAddrs_City = ""
        Me.PermAddrs_State = ""
        Me.PermAddrs_PinCode = ""
        Me.PermAddrs_Country = ""
        Me.PermAddrs_Email = ""
        Me.PermAddrs_Fax = ""
        Me.PermAddrs_PhnCode = ""
        Me.PermAddrs_Phn = ""
        Me.PermAddrs_MblCode = ""
        Me.PermAddrs_Mbl = ""
        ' PrsntAddrsSame is stored on its own. Nothing in this class copies the permanent address
        ' fields into the present address fields when it is set, so code that relies on the two
        ' addresses matching must fill both blocks itself.
        Me.PrsntAddrsSame = ""
        Me.PrsntAddrs_LineI = ""
        Me.PrsntAddrs_LineII = ""
        Me.PrsntAddrs_City = ""
        Me.PrsntAddrs_State = ""
        Me.PrsntAddrs_PinCode = ""
        Me.PrsntAddrs_Country = ""
        Me.PrsntAddrs_Email = ""
        Me.PrsntAddrs_Fax = ""
        Me.PrsntAddrs_PhnCode = ""
        Me.PrsntAddrs_Phn = ""
        Me.PrsntAddrs_MblCode = ""
        Me.PrsntAddrs_Mbl = ""
        ' The duration at the present address is held as two strings, years and months. No
        ' arithmetic combines them here, and the empty default does not convert to a number with
        ' CDbl or Double.Parse, both of which throw on "".
        Me.DurtnAtPrsntAddrs_Years = ""
        Me.DurtnAtPrsntAddrs_Months = ""
        Me.PrevResiAddrs = ""
        Me.IDProof = ""
        Me.ResiProof = ""
        Me.Dir1 = ""
        Me.Promoter1 = ""
        Me.Dir2 = ""
        Me.Promoter2 = ""
        Me.Dir3 = ""
        Me.Promoter3 = ""
        ' The share count and the total amount are text, not numbers. Any sum or comparison of
        ' shareholdings must convert them first, and the empty default throws if passed to CDbl or
        ' Double.Parse.
        Me.NumOfShrs = ""
        Me.TotalAmtOfShrs = ""
        Me.NameOfAuthPrsn = ""
        Me.AuthPrsn_FathrOrMothrOrSpouse = ""
        Me.AuthPrsn_FathrOrMothrOrSpouseName = ""
        Me.AuthPrsn_Gender = ""
        Me.AuthPrsn_Nationality = ""
        Me.AuthPrsn_DOB = ""
        Me.AuthPrsn_Email = ""
        Me.AuthPrsn_PhnCode = ""
        Me.AuthPrsn_Phn = ""
        Me.CIN1 = ""
        Me.NameOfCmpny1 = ""
        Me.CIN2 = ""
        Me.NameOfCmpny2 = ""
        Me.CIN3 = ""
        Me.NameOfCmpny3 = ""
        ' FlagC1 to FlagC5 start empty, while FlagN1 to FlagN5 are Doubles started from A.g.cj.
        ' Together the ten flags fill positions 76 to 85, the last ten positions of the positional
        ' functions.
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.FlagC3 = ""
        Me.FlagC4 = ""
        Me.FlagC5 = ""
        Me.FlagN1 = A.g.cj(6888)
        Me.FlagN2 = A.g.cj(6896)
        Me.FlagN3 = A.g.cj(6904)
        Me.FlagN4 = A.g.cj(6912)
        Me.FlagN5 = A.g.cj(6920)
        ' Alistparmoter starts as Nothing and has no Case in CurrObjVal, CurrObjOleDataType or
        ' GetObjName, so it is never part of the positional read. Code that adds to it must first
        ' assign an ArrayList, or it gets a NullReferenceException.
        Me.Alistparmoter = Nothing
    End Sub

#End Region

#Region "Attribute"


    ''' <summary>
    ''' The declaration order of these backing fields matches the position numbers used by the three
    ''' Select Case functions: _ID is 0, _Amount is 1, and so on through _FlagN5 at 85. The only
    ''' exception is _Alistparmoter, which has no position. Keeping this order makes a missing or
    ''' misplaced Case easy to spot.
    ''' </summary>
    Private _ID As Int32
    ''' <summary>
    ''' Apart from _ID, _FYear and the _FlagN group, _Amount is the only typed numeric field.
    ''' Everything else is held as String, including counts, share amounts and residence years and
    ''' months.
    ''' </summary>
    Private _Amount As Double
    Private _ElementName As String
    Private _FYear As Int32
    Private _FrmType As String
    Private _Category As String
    Private _DIN_PAN As String
    Private _FirstName As String
    Private _MiddleName As String
    Private _Surname As String
    Private _FamilyName As String
    Private _FathrOrMothrOrSpouse As String
    Private _FathrOrMothrOrSpouseName As String
    Private _Nationality As String
    Private _DOB As String
    Private _Gender As String
    Private _POB_District As String
    Private _POB_State As String
    Private _OccupatnType As String
    Private _AreaOfOccupatn As String
    Private _EduQual As String
    Private _NameOfEntity As String
    Private _IncomeTaxPAN As String
    ''' <summary>
    ''' The permanent address occupies positions 23 to 34. It runs from LineI through Mbl, with the
    ''' landline and the mobile each split into a code field and a number field.
    ''' </summary>
    Private _PermAddrs_LineI As String
    Private _PermAddrs_LineII As String
    Private _PermAddrs_City As String
    Private _PermAddrs_State As String
    Private _PermAddrs_PinCode As String
    Private _PermAddrs_Country As String
    Private _PermAddrs_Email As String
    Private _PermAddrs_Fax As String
    Private _PermAddrs_PhnCode As String
    Private _PermAddrs_Phn As String
    Private _PermAddrs_MblCode As String
    Private _PermAddrs_Mbl As String
    ''' <summary>
    ''' _PrsntAddrsSame sits between the two address blocks at position 35. The present address that
    ''' follows mirrors the permanent one field for field, at positions 36 to 47.
    ''' </summary>
    Private _PrsntAddrsSame As String
    Private _PrsntAddrs_LineI As String
    Private _PrsntAddrs_LineII As String
    Private _PrsntAddrs_City As String
    Private _PrsntAddrs_State As String
    Private _PrsntAddrs_PinCode As String
    Private _PrsntAddrs_Country As String
    Private _PrsntAddrs_Email As String
    Private _PrsntAddrs_Fax As String
    Private _PrsntAddrs_PhnCode As String
    Private _PrsntAddrs_Phn As String
    Private _PrsntAddrs_MblCode As String
    Private _PrsntAddrs_Mbl As String
    ''' <summary>
    ''' The residence duration is at positions 48 and 49. The previous address and the two proof
    ''' fields follow at positions 50 to 52.
    ''' </summary>
    Private _DurtnAtPrsntAddrs_Years As String
    Private _DurtnAtPrsntAddrs_Months As String
    Private _PrevResiAddrs As String
    Private _IDProof As String
    Private _ResiProof As String
    ''' <summary>
    ''' The director and promoter entries are interleaved in pairs at positions 53 to 58, in the
    ''' order Dir1, Promoter1, Dir2, Promoter2, Dir3, Promoter3. A new pair has to keep this
    ''' interleaving in all three positional functions.
    ''' </summary>
    Private _Dir1 As String
    Private _Promoter1 As String
    Private _Dir2 As String
    Private _Promoter2 As String
    Private _Dir3 As String
    Private _Promoter3 As String
    Private _NumOfShrs As String
    Private _TotalAmtOfShrs As String
    ''' <summary>
    ''' The authorised person block runs from NameOfAuthPrsn at position 61 through AuthPrsn_Phn at
    ''' position 69.
    ''' </summary>
    Private _NameOfAuthPrsn As String
    Private _AuthPrsn_FathrOrMothrOrSpouse As String
    Private _AuthPrsn_FathrOrMothrOrSpouseName As String
    Private _AuthPrsn_Gender As String
    Private _AuthPrsn_Nationality As String
    Private _AuthPrsn_DOB As String
    Private _AuthPrsn_Email As String
    Private _AuthPrsn_PhnCode As String
    Private _AuthPrsn_Phn As String
    ''' <summary>
    ''' The linked companies are three CIN and company-name pairs at positions 70 to 75, each CIN
    ''' directly before its name.
    ''' </summary>
    Private _CIN1 As String
    Private _NameOfCmpny1 As String
    Private _CIN2 As String
    Private _NameOfCmpny2 As String
    Private _CIN3 As String
    Private _NameOfCmpny3 As String
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagC4 As String
    Private _FlagC5 As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    Private _FlagN4 As Double
    Private _FlagN5 As Double
    ''' <summary>
    ''' An untyped ArrayList holds its elements as Object, so every read from it needs a cast, and
    ''' nothing here limits what may be added.
    ''' </summary>
    Private _Alistparmoter As ArrayList
    ''' <summary>
    ''' Like every property in this region, ID stores and returns its value with no validation. For
    ''' String properties this means a caller can assign Nothing, and CurrObjVal will then return
    ''' Nothing for that position despite the constructor's empty-string defaults.
    ''' </summary>
    Public Property ID() As Int32
        Get
            Return Me._ID
        End Get
        Set(ByVal Value As Int32)
            Me._ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Amount is position 1. Its Double value is boxed when CurrObjVal returns it as Object.
    ''' </summary>
    Public Property Amount() As Double
        Get
            Return Me._Amount
        End Get
        Set(ByVal Value As Double)
            Me._Amount = Value
        End Set
    End Property

    Public Property ElementName() As String
        Get
            Return Me._ElementName
        End Get
        Set(ByVal Value As String)
            Me._ElementName = Value
        End Set
    End Property

    ''' <summary>
    ''' FYear is position 3. As an Int32 it cannot hold a fractional value; a Double assigned to it
    ''' is rounded by Visual Basic's conversion rules, or rejected at compile time under Option
    ''' Strict On.
    ''' </summary>
    Public Property FYear() As Int32
        Get
            Return Me._FYear
        End Get
        Set(ByVal Value As Int32)
            Me._FYear = Value
        End Set
    End Property

    Public Property FrmType() As String
        Get
            Return Me._FrmType
        End Get
        Set(ByVal Value As String)
            Me._FrmType = Value
        End Set
    End Property

    Public Property Category() As String
        Get
            Return Me._Category
        End Get
        Set(ByVal Value As String)
            Me._Category = Value
        End Set
    End Property

    ''' <summary>
    ''' DIN_PAN is position 6, and the personal name fields that follow take positions 7 to 10.
    ''' </summary>
    Public Property DIN_PAN() As String
        Get
            Return Me._DIN_PAN
        End Get
        Set(ByVal Value As String)
            Me._DIN_PAN = Value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return Me._FirstName
        End Get
        Set(ByVal Value As String)
            Me._FirstName = Value
        End Set
    End Property

    Public Property MiddleName() As String
        Get
            Return Me._MiddleName
        End Get
        Set(ByVal Value As String)
            Me._MiddleName = Value
        End Set
    End Property

    Public Property Surname() As String
        Get
            Return Me._Surname
        End Get
        Set(ByVal Value As String)
            Me._Surname = Value
        End Set
    End Property

    Public Property FamilyName() As String
        Get
            Return Me._FamilyName
        End Get
        Set(ByVal Value As String)
            Me._FamilyName = Value
        End Set
    End Property

    Public Property FathrOrMothrOrSpouse() As String
        Get
            Return Me._FathrOrMothrOrSpouse
        End Get
        Set(ByVal Value As String)
            Me._FathrOrMothrOrSpouse = Value
        End Set
    End Property

    Public Property FathrOrMothrOrSpouseName() As String
        Get
            Return Me._FathrOrMothrOrSpouseName
        End Get
        Set(ByVal Value As String)
            Me._FathrOrMothrOrSpouseName = Value
        End Set
    End Property

    Public Property Nationality() As String
        Get
            Return Me._Nationality
        End Get
        Set(ByVal Value As String)
            Me._Nationality = Value
        End Set
    End Property

    ''' <summary>
    ''' DOB is position 14 and Gender is position 15. Both are free text with no allowed-value
    ''' check.
    ''' </summary>
    Public Property DOB() As String
        Get
            Return Me._DOB
        End Get
        Set(ByVal Value As String)
            Me._DOB = Value
        End Set
    End Property

    Public Property Gender() As String
        Get
            Return Me._Gender
        End Get
        Set(ByVal Value As String)
            Me._Gender = Value
        End Set
    End Property

    Public Property POB_District() As String
        Get
            Return Me._POB_District
        End Get
        Set(ByVal Value As String)
            Me._POB_District = Value
        End Set
    End Property

    Public Property POB_State() As String
        Get
            Return Me._POB_State
        End Get
        Set(ByVal Value As String)
            Me._POB_State = Value
        End Set
    End Property

    Public Property OccupatnType() As String
        Get
            Return Me._OccupatnType
        End Get
        Set(ByVal Value As String)
            Me._OccupatnType = Value
        End Set
    End Property

    Public Property AreaOfOccupatn() As String
        Get
            Return Me._AreaOfOccupatn
        End Get
        Set(ByVal Value As String)
            Me._AreaOfOccupatn = Value
        End Set
    End Property

    Public Property EduQual() As String
        Get
            Return Me._EduQual
        End Get
        Set(ByVal Value As String)
            Me._EduQual = Value
        End Set
    End Property

    Public Property NameOfEntity() As String
        Get
            Return Me._NameOfEntity
        End Get
        Set(ByVal Value As String)
            Me._NameOfEntity = Value
        End Set
    End Property

    Public Property IncomeTaxPAN() As String
        Get
            Return Me._IncomeTaxPAN
        End Get
        Set(ByVal Value As String)
            Me._IncomeTaxPAN = Value
        End Set
    End Property

    ''' <summary>
    ''' PermAddrs_LineI is the first permanent address position, 23, and PermAddrs_Mbl closes the
    ''' block at 34.
    ''' </summary>
    Public Property PermAddrs_LineI() As String
        Get
            Return Me._PermAddrs_LineI
        End Get
        Set(ByVal Value As String)
            Me._PermAddrs_LineI = Value
        End Set
    End Property

    Public Property PermAddrs_LineII() As String
        Get
            Return Me._PermAddrs_LineII
        End Get
        Set(ByVal Value As String)
            Me._PermAddrs_LineII = Value
        End Set
    End Property

    Public Property PermAddrs_City() As String
        Get
            Return Me._PermAddrs_City
        End Get
        Set(ByVal Value As String)
            Me._PermAddrs_City = Value
        End Set
    End Property

    Public Property PermAddrs_State() As String
        Get
            Return Me._PermAddrs_State
        End Get
        Set(ByVal Value As String)
            Me._PermAddrs_State = Value
        End Set
    End Property

    Public Property PermAddrs_PinCode() As String
        Get
            Return Me._PermAddrs_PinCode
        End Get
        Set(ByVal Value As String)
            Me._PermAddrs_PinCode = Value
        End Set
    End Property

    Public Property PermAddrs_Country() As String
        Get
            Return Me._PermAddrs_Country
        End Get
        Set(ByVal Value As String)
            Me._PermAddrs_Country = Value
        End Set
    End Property

    Public Property PermAddrs_Email() As String
        Get
            Return Me._PermAddrs_Email
        End Get
        Set(ByVal Value As String)
            Me._PermAddrs_Email = Value
        End Set
    End Property

    Public Property PermAddrs_Fax() As String
        Get
            Return Me._PermAddrs_Fax
        End Get
        Set(ByVal Value As String)
            Me._PermAddrs_Fax = Value
        End Set
    End Property

    Public Property PermAddrs_PhnCode() As String
        Get
            Return Me._PermAddrs_PhnCode
        End Get
        Set(ByVal Value As String)
            Me._PermAddrs_PhnCode = Value
        End Set
    End Property

    Public Property PermAddrs_Phn() As String
        Get
            Return Me._PermAddrs_Phn
        End Get
        Set(ByVal Value As String)
            Me._PermAddrs_Phn = Value
        End Set
    End Property

    Public Property PermAddrs_MblCode() As String
        Get
            Return Me._PermAddrs_MblCode
        End Get
        Set(ByVal Value As String)
            Me._PermAddrs_MblCode = Value
        End Set
    End Property

    Public Property PermAddrs_Mbl() As String
        Get
            Return Me._PermAddrs_Mbl
        End Get
        Set(ByVal Value As String)
            Me._PermAddrs_Mbl = Value
        End Set
    End Property

    ''' <summary>
    ''' PrsntAddrsSame is position 35 and takes any string. The class attaches no meaning to its
    ''' value.
    ''' </summary>
    Public Property PrsntAddrsSame() As String
        Get
            Return Me._PrsntAddrsSame
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrsSame = Value
        End Set
    End Property

    Public Property PrsntAddrs_LineI() As String
        Get
            Return Me._PrsntAddrs_LineI
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrs_LineI = Value
        End Set
    End Property

    Public Property PrsntAddrs_LineII() As String
        Get
            Return Me._PrsntAddrs_LineII
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrs_LineII = Value
        End Set
    End Property

    Public Property PrsntAddrs_City() As String
        Get
            Return Me._PrsntAddrs_City
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrs_City = Value
        End Set
    End Property

    Public Property PrsntAddrs_State() As String
        Get
            Return Me._PrsntAddrs_State
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrs_State = Value
        End Set
    End Property

    Public Property PrsntAddrs_PinCode() As String
        Get
            Return Me._PrsntAddrs_PinCode
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrs_PinCode = Value
        End Set
    End Property

    Public Property PrsntAddrs_Country() As String
        Get
            Return Me._PrsntAddrs_Country
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrs_Country = Value
        End Set
    End Property

    Public Property PrsntAddrs_Email() As String
        Get
            Return Me._PrsntAddrs_Email
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrs_Email = Value
        End Set
    End Property

    Public Property PrsntAddrs_Fax() As String
        Get
            Return Me._PrsntAddrs_Fax
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrs_Fax = Value
        End Set
    End Property

    Public Property PrsntAddrs_PhnCode() As String
        Get
            Return Me._PrsntAddrs_PhnCode
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrs_PhnCode = Value
        End Set
    End Property

    Public Property PrsntAddrs_Phn() As String
        Get
            Return Me._PrsntAddrs_Phn
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrs_Phn = Value
        End Set
    End Property

    Public Property PrsntAddrs_MblCode() As String
        Get
            Return Me._PrsntAddrs_MblCode
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrs_MblCode = Value
        End Set
    End Property

    Public Property PrsntAddrs_Mbl() As String
        Get
            Return Me._PrsntAddrs_Mbl
        End Get
        Set(ByVal Value As String)
            Me._PrsntAddrs_Mbl = Value
        End Set
    End Property

    ''' <summary>
    ''' DurtnAtPrsntAddrs_Years is position 48 and DurtnAtPrsntAddrs_Months is 49. The two are
    ''' independent, so a months value of 12 or more is not carried into years.
    ''' </summary>
    Public Property DurtnAtPrsntAddrs_Years() As String
        Get
            Return Me._DurtnAtPrsntAddrs_Years
        End Get
        Set(ByVal Value As String)
            Me._DurtnAtPrsntAddrs_Years = Value
        End Set
    End Property

    Public Property DurtnAtPrsntAddrs_Months() As String
        Get
            Return Me._DurtnAtPrsntAddrs_Months
        End Get
        Set(ByVal Value As String)
            Me._DurtnAtPrsntAddrs_Months = Value
        End Set
    End Property

    Public Property PrevResiAddrs() As String
        Get
            Return Me._PrevResiAddrs
        End Get
        Set(ByVal Value As String)
            Me._PrevResiAddrs = Value
        End Set
    End Property

    Public Property IDProof() As String
        Get
            Return Me._IDProof
        End Get
        Set(ByVal Value As String)
            Me._IDProof = Value
        End Set
    End Property

    Public Property ResiProof() As String
        Get
            Return Me._ResiProof
        End Get
        Set(ByVal Value As String)
            Me._ResiProof = Value
        End Set
    End Property

    ''' <summary>
    ''' Dir1 is position 53, the first of the interleaved director and promoter pairs.
    ''' </summary>
    Public Property Dir1() As String
        Get
            Return Me._Dir1
        End Get
        Set(ByVal Value As String)
            Me._Dir1 = Value
        End Set
    End Property

    Public Property Promoter1() As String
        Get
            Return Me._Promoter1
        End Get
        Set(ByVal Value As String)
            Me._Promoter1 = Value
        End Set
    End Property

    Public Property Dir2() As String
        Get
            Return Me._Dir2
        End Get
        Set(ByVal Value As String)
            Me._Dir2 = Value
        End Set
    End Property

    Public Property Promoter2() As String
        Get
            Return Me._Promoter2
        End Get
        Set(ByVal Value As String)
            Me._Promoter2 = Value
        End Set
    End Property

    Public Property Dir3() As String
        Get
            Return Me._Dir3
        End Get
        Set(ByVal Value As String)
            Me._Dir3 = Value
        End Set
    End Property

    Public Property Promoter3() As String
        Get
            Return Me._Promoter3
        End Get
        Set(ByVal Value As String)
            Me._Promoter3 = Value
        End Set
    End Property

    ''' <summary>
    ''' NumOfShrs is position 59 and TotalAmtOfShrs is 60. Their consistency with each other is not
    ''' checked here.
    ''' </summary>
    Public Property NumOfShrs() As String
        Get
            Return Me._NumOfShrs
        End Get
        Set(ByVal Value As String)
            Me._NumOfShrs = Value
        End Set
    End Property

    Public Property TotalAmtOfShrs() As String
        Get
            Return Me._TotalAmtOfShrs
        End Get
        Set(ByVal Value As String)
            Me._TotalAmtOfShrs = Value
        End Set
    End Property

    ''' <summary>
    ''' NameOfAuthPrsn opens the authorised person block at position 61.
    ''' </summary>
    Public Property NameOfAuthPrsn() As String
        Get
            Return Me._NameOfAuthPrsn
        End Get
        Set(ByVal Value As String)
            Me._NameOfAuthPrsn = Value
        End Set
    End Property

    Public Property AuthPrsn_FathrOrMothrOrSpouse() As String
        Get
            Return Me._AuthPrsn_FathrOrMothrOrSpouse
        End Get
        Set(ByVal Value As String)
            Me._AuthPrsn_FathrOrMothrOrSpouse = Value
        End Set
    End Property

    Public Property AuthPrsn_FathrOrMothrOrSpouseName() As String
        Get
            Return Me._AuthPrsn_FathrOrMothrOrSpouseName
        End Get
        Set(ByVal Value As String)
            Me._AuthPrsn_FathrOrMothrOrSpouseName = Value
        End Set
    End Property

    Public Property AuthPrsn_Gender() As String
        Get
            Return Me._AuthPrsn_Gender
        End Get
        Set(ByVal Value As String)
            Me._AuthPrsn_Gender = Value
        End Set
    End Property

    Public Property AuthPrsn_Nationality() As String
        Get
            Return Me._AuthPrsn_Nationality
        End Get
        Set(ByVal Value As String)
            Me._AuthPrsn_Nationality = Value
        End Set
    End Property

    Public Property AuthPrsn_DOB() As String
        Get
            Return Me._AuthPrsn_DOB
        End Get
        Set(ByVal Value As String)
            Me._AuthPrsn_DOB = Value
        End Set
    End Property

    Public Property AuthPrsn_Email() As String
        Get
            Return Me._AuthPrsn_Email
        End Get
        Set(ByVal Value As String)
            Me._AuthPrsn_Email = Value
        End Set
    End Property

    Public Property AuthPrsn_PhnCode() As String
        Get
            Return Me._AuthPrsn_PhnCode
        End Get
        Set(ByVal Value As String)
            Me._AuthPrsn_PhnCode = Value
        End Set
    End Property

    Public Property AuthPrsn_Phn() As String
        Get
            Return Me._AuthPrsn_Phn
        End Get
        Set(ByVal Value As String)
            Me._AuthPrsn_Phn = Value
        End Set
    End Property

    ''' <summary>
    ''' CIN1 is position 70. Each CIN is stored apart from its company name, so the two can be set
    ''' inconsistently.
    ''' </summary>
    Public Property CIN1() As String
        Get
            Return Me._CIN1
        End Get
        Set(ByVal Value As String)
            Me._CIN1 = Value
        End Set
    End Property

    Public Property NameOfCmpny1() As String
        Get
            Return Me._NameOfCmpny1
        End Get
        Set(ByVal Value As String)
            Me._NameOfCmpny1 = Value
        End Set
    End Property

    Public Property CIN2() As String
        Get
            Return Me._CIN2
        End Get
        Set(ByVal Value As String)
            Me._CIN2 = Value
        End Set
    End Property

    Public Property NameOfCmpny2() As String
        Get
            Return Me._NameOfCmpny2
        End Get
        Set(ByVal Value As String)
            Me._NameOfCmpny2 = Value
        End Set
    End Property

    Public Property CIN3() As String
        Get
            Return Me._CIN3
        End Get
        Set(ByVal Value As String)
            Me._CIN3 = Value
        End Set
    End Property

    Public Property NameOfCmpny3() As String
        Get
            Return Me._NameOfCmpny3
        End Get
        Set(ByVal Value As String)
            Me._NameOfCmpny3 = Value
        End Set
    End Property

    ''' <summary>
    ''' FlagC1 is position 76, and the five text flags run through FlagC5 at 80.
    ''' </summary>
    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal Value As String)
            Me._FlagC1 = Value
        End Set
    End Property

    Public Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal Value As String)
            Me._FlagC2 = Value
        End Set
    End Property

    Public Property FlagC3() As String
        Get
            Return Me._FlagC3
        End Get
        Set(ByVal Value As String)
            Me._FlagC3 = Value
        End Set
    End Property

    Public Property FlagC4() As String
        Get
            Return Me._FlagC4
        End Get
        Set(ByVal Value As String)
            Me._FlagC4 = Value
        End Set
    End Property

    Public Property FlagC5() As String
        Get
            Return Me._FlagC5
        End Get
        Set(ByVal Value As String)
            Me._FlagC5 = Value
        End Set
    End Property

    ''' <summary>
    ''' FlagN1 is position 81. The five numeric flags are Doubles, boxed when returned by
    ''' CurrObjVal.
    ''' </summary>
    Public Property FlagN1() As Double
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal Value As Double)
            Me._FlagN1 = Value
        End Set
    End Property

    Public Property FlagN2() As Double
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal Value As Double)
            Me._FlagN2 = Value
        End Set
    End Property

    Public Property FlagN3() As Double
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal Value As Double)
            Me._FlagN3 = Value
        End Set
    End Property

    Public Property FlagN4() As Double
        Get
            Return Me._FlagN4
        End Get
        Set(ByVal Value As Double)
            Me._FlagN4 = Value
        End Set
    End Property

    Public Property FlagN5() As Double
        Get
            Return Me._FlagN5
        End Get
        Set(ByVal Value As Double)
            Me._FlagN5 = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the caller's reference without copying it. The caller and this record then
    ''' share one ArrayList, and changes made through either are seen by both.
    ''' </summary>
    Public Property Alistparmoter() As ArrayList
        Get
            Return Me._Alistparmoter
        End Get
        Set(ByVal Value As ArrayList)
            Me._Alistparmoter = Value
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Reads the inherited Pvt_Position and returns the value of the field at that position. Int32
    ''' and Double values are boxed into Object, and strings come back as they are. For example,
    ''' with Pvt_Position at 14 the result is the DOB string. A position outside 0 to 85 matches no
    ''' Case, so the function ends without a Return and yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        'Merge the code when the table is changed
        Select Case Pvt_Position
            ' Position 0 must stay ID here, in CurrObjOleDataType and in GetObjName. All three are
            ' keyed by the same Pvt_Position, so a field's value, type and name match only if each
            ' function maps the position to the same field.
            Case 0
                Return Me.ID
            Case 1
                Return Me.Amount
            Case 2
                Return Me.ElementName
            Case 3
                Return Me.FYear
            Case 4
                Return Me.FrmType
            Case 5
                Return Me.Category
            Case 6
                Return Me.DIN_PAN
            Case 7
                Return Me.FirstName
            Case 8
                Return Me.MiddleName
            Case 9
                Return Me.Surname
            Case 10
                Return Me.FamilyName
            Case 11
                Return Me.FathrOrMothrOrSpouse
            Case 12
                Return Me.FathrOrMothrOrSpouseName
            Case 13
                Return Me.Nationality
            Case 14
                Return Me.DOB
            Case 15
                Return Me.Gender
            Case 16
                Return Me.POB_District
            Case 17
                Return Me.POB_State
            Case 18
                Return Me.OccupatnType
            Case 19
                Return Me.AreaOfOccupatn
            Case 20
                Return Me.EduQual
            Case 21
                Return Me.NameOfEntity
            Case 22
                Return Me.IncomeTaxPAN
            ' Positions 23 to 34 return the permanent address block, in the same order as its
            ' backing fields.
            Case 23
                Return Me.PermAddrs_LineI
            Case 24
                Return Me.PermAddrs_LineII
            Case 25
                Return Me.PermAddrs_City
            Case 26
                Return Me.PermAddrs_State
            Case 27
                Return Me.PermAddrs_PinCode
            Case 28
                Return Me.PermAddrs_Country
            Case 29
                Return Me.PermAddrs_Email
            Case 30
                Return Me.PermAddrs_Fax
            Case 31
                Return Me.PermAddrs_PhnCode
            Case 32
                Return Me.PermAddrs_Phn
            Case 33
                Return Me.PermAddrs_MblCode
            Case 34
                Return Me.PermAddrs_Mbl
            ' Position 35 returns the flag saying whether the present address matches the
            ' permanent one; positions 36 to 47 return the present address.
            Case 35
                Return Me.PrsntAddrsSame
            Case 36
                Return Me.PrsntAddrs_LineI
            Case 37
                Return Me.PrsntAddrs_LineII
            Case 38
                Return Me.PrsntAddrs_City
            Case 39
                Return Me.PrsntAddrs_State
            Case 40
                Return Me.PrsntAddrs_PinCode
            Case 41
                Return Me.PrsntAddrs_Country
            Case 42
                Return Me.PrsntAddrs_Email
            Case 43
                Return Me.PrsntAddrs_Fax
            Case 44
                Return Me.PrsntAddrs_PhnCode
            Case 45
                Return Me.PrsntAddrs_Phn
            Case 46
                Return Me.PrsntAddrs_MblCode
            Case 47
                Return Me.PrsntAddrs_Mbl
            Case 48
                Return Me.DurtnAtPrsntAddrs_Years
            Case 49
                Return Me.DurtnAtPrsntAddrs_Months
            Case 50
                Return Me.PrevResiAddrs
            Case 51
                Return Me.IDProof
            Case 52
                Return Me.ResiProof
            ' Positions 53 to 58 alternate director and promoter, matching the interleaved field
            ' order.
            Case 53
                Return Me.Dir1
            Case 54
                Return Me.Promoter1
            Case 55
                Return Me.Dir2
            Case 56
                Return Me.Promoter2
            Case 57
                Return Me.Dir3
            Case 58
                Return Me.Promoter3
            Case 59
                Return Me.NumOfShrs
            Case 60
                Return Me.TotalAmtOfShrs
            ' Positions 61 to 69 return the authorised person's details.
            Case 61
                Return Me.NameOfAuthPrsn
            Case 62
                Return Me.AuthPrsn_FathrOrMothrOrSpouse
            Case 63
                Return Me.AuthPrsn_FathrOrMothrOrSpouseName
            Case 64
                Return Me.AuthPrsn_Gender
            Case 65
                Return Me.AuthPrsn_Nationality
            Case 66
                Return Me.AuthPrsn_DOB
            Case 67
                Return Me.AuthPrsn_Email
            Case 68
                Return Me.AuthPrsn_PhnCode
            Case 69
                Return Me.AuthPrsn_Phn
            ' Positions 70 to 75 return the linked companies, each CIN directly before its company
            ' name.
            Case 70
                Return Me.CIN1
            Case 71
                Return Me.NameOfCmpny1
            Case 72
                Return Me.CIN2
            Case 73
                Return Me.NameOfCmpny2
            Case 74
                Return Me.CIN3
            Case 75
                Return Me.NameOfCmpny3
            ' Positions 76 to 80 return the text flags, which default to empty strings.
            Case 76
                Return Me.FlagC1
            Case 77
                Return Me.FlagC2
            Case 78
                Return Me.FlagC3
            Case 79
                Return Me.FlagC4
            Case 80
                Return Me.FlagC5
            ' Positions 81 to 85 return the numeric flags as boxed Doubles.
            Case 81
                Return Me.FlagN1
            Case 82
                Return Me.FlagN2
            Case 83
                Return Me.FlagN3
            Case 84
                Return Me.FlagN4
            Case 85
                ' Position 85 is the last one. A new field needs the next number added here and in
                ' both functions below; otherwise the positional read returns Nothing for it, or
                ' pairs it with the wrong type or name.
                Return Me.FlagN5
        End Select
    End Function

    ''' <summary>
    ''' For the current Pvt_Position, returns A.g.ab's result as an OleDbType. The argument rises by
    ''' 4 per position, following argument = 6524 + 4 × position; for example, position 10 uses 6564
    ''' and position 85 uses 6864. A position outside 0 to 85 matches no Case and returns the enum's
    ''' default value, zero.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        'Merge the code when the table is changed
        Select Case Pvt_Position
            Case 0
                ' Position 0 pairs with ID. Moving a field to another position means moving its
                ' Case argument here too, or its value will be reported with another field's type.
                Return A.g.ab(6524)
            Case 1
                ' Position 1 pairs with Amount, using 6524 + 4 × 1 = 6528.
                Return A.g.ab(6528)
            Case 2
                Return A.g.ab(6532)
            Case 3
                Return A.g.ab(6536)
            Case 4
                Return A.g.ab(6540)
            Case 5
                Return A.g.ab(6544)
            Case 6
                Return A.g.ab(6548)
            Case 7
                Return A.g.ab(6552)
            Case 8
                Return A.g.ab(6556)
            Case 9
                Return A.g.ab(6560)
            Case 10
                Return A.g.ab(6564)
            Case 11
                Return A.g.ab(6568)
            Case 12
                Return A.g.ab(6572)
            Case 13
                Return A.g.ab(6576)
            Case 14
                Return A.g.ab(6580)
            Case 15
                Return A.g.ab(6584)
            Case 16
                Return A.g.ab(6588)
            Case 17
                Return A.g.ab(6592)
            Case 18
                Return A.g.ab(6596)
            Case 19
                Return A.g.ab(6600)
            Case 20
                Return A.g.ab(6604)
            Case 21
                Return A.g.ab(6608)
            Case 22
                Return A.g.ab(6612)
            Case 23
                ' Position 23, the first permanent address field, uses 6524 + 4 × 23 = 6616. The
                ' stride of 4 holds unbroken across all cases.
                Return A.g.ab(6616)
            Case 24
                Return A.g.ab(6620)
            Case 25
                Return A.g.ab(6624)
            Case 26
                Return A.g.ab(6628)
            Case 27
                Return A.g.ab(6632)
            Case 28
                Return A.g.ab(6636)
            Case 29
                Return A.g.ab(6640)
            Case 30
                Return A.g.ab(6644)
            Case 31
                Return A.g.ab(6648)
            Case 32
                Return A.g.ab(6652)
            Case 33
                Return A.g.ab(6656)
            Case 34
                Return A.g.ab(6660)
            Case 35
                Return A.g.ab(6664)
            Case 36
                Return A.g.ab(6668)
            Case 37
                Return A.g.ab(6672)
            Case 38
                Return A.g.ab(6676)
            Case 39
                Return A.g.ab(6680)
            Case 40
                Return A.g.ab(6684)
            Case 41
                Return A.g.ab(6688)
            Case 42
                Return A.g.ab(6692)
            Case 43
                Return A.g.ab(6696)
            Case 44
                Return A.g.ab(6700)
            Case 45
                Return A.g.ab(6704)
            Case 46
                Return A.g.ab(6708)
            Case 47
                Return A.g.ab(6712)
            Case 48
                Return A.g.ab(6716)
            Case 49
                Return A.g.ab(6720)
            Case 50
                Return A.g.ab(6724)
            Case 51
                Return A.g.ab(6728)
            Case 52
                Return A.g.ab(6732)
            Case 53
                ' Position 53, Dir1, uses 6524 + 4 × 53 = 6736, continuing the same stride through
                ' the director and promoter pairs.
                Return A.g.ab(6736)
            Case 54
                Return A.g.ab(6740)
            Case 55
                Return A.g.ab(6744)
            Case 56
                Return A.g.ab(6748)
            Case 57
                Return A.g.ab(6752)
            Case 58
                Return A.g.ab(6756)
            Case 59
                Return A.g.ab(6760)
            Case 60
                Return A.g.ab(6764)
            Case 61
                Return A.g.ab(6768)
            Case 62
                Return A.g.ab(6772)
            Case 63
                Return A.g.ab(6776)
            Case 64
                Return A.g.ab(6780)
            Case 65
                Return A.g.ab(6784)
            Case 66
                Return A.g.ab(6788)
            Case 67
                Return A.g.ab(6792)
            Case 68
                Return A.g.ab(6796)
            Case 69
                Return A.g.ab(6800)
            Case 70
                Return A.g.ab(6804)
            Case 71
                Return A.g.ab(6808)
            Case 72
                Return A.g.ab(6812)
            Case 73
                Return A.g.ab(6816)
            Case 74
                Return A.g.ab(6820)
            Case 75
                Return A.g.ab(6824)
            Case 76
                Return A.g.ab(6828)
            Case 77
                Return A.g.ab(6832)
            Case 78
                Return A.g.ab(6836)
            Case 79
                Return A.g.ab(6840)
            Case 80
                Return A.g.ab(6844)
            Case 81
                ' Position 81, FlagN1, uses 6524 + 4 × 81 = 6848. The numeric flags take no
                ' special branch; the stride alone sets each argument.
                Return A.g.ab(6848)
            Case 82
                Return A.g.ab(6852)
            Case 83
                Return A.g.ab(6856)
            Case 84
                Return A.g.ab(6860)
            Case 85
                ' Position 85 uses 6864, the last value in the stride. The constructor's first
                ' argument, 6868, is the next step of 4 after it.
                Return A.g.ab(6864)
        End Select
    End Function


    ''' <summary>
    ''' For the current Pvt_Position, returns the A.h.ad result that goes with that field. It is
    ''' returned as Object even though it is paired with the field's value and type. Unlike
    ''' CurrObjOleDataType, the arguments follow no fixed stride, so each must be checked one by one
    ''' when positions are reordered. A position outside 0 to 85 yields Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        'Merge the code when the table is changed
        Select Case Pvt_Position
            Case 0
                ' Position 0 pairs with ID. The three functions read the same Pvt_Position, and
                ' this pairing is what ties a value and its type to a name.
                Return A.h.ad(216)
            Case 1
                Return A.h.ad(2420)
            Case 2
                Return A.h.ad(1830)
            Case 3
                Return A.h.ad(1685)
            Case 4
                Return A.h.ad(3400)
            Case 5
                Return A.h.ad(5578)
            Case 6
                Return A.h.ad(5595)
            Case 7
                Return A.h.ad(5610)
            Case 8
                Return A.h.ad(5629)
            Case 9
                Return A.h.ad(5650)
            Case 10
                Return A.h.ad(5665)
            Case 11
                Return A.h.ad(5686)
            Case 12
                Return A.h.ad(5727)
            Case 13
                Return A.h.ad(5776)
            Case 14
                ' Positions 14 and 15, DOB and Gender, use much smaller arguments than their
                ' neighbours. The order of arguments here does not follow the order of positions.
                Return A.h.ad(827)
            Case 15
                Return A.h.ad(834)
            Case 16
                Return A.h.ad(5799)
            Case 17
                Return A.h.ad(5824)
            Case 18
                Return A.h.ad(5843)
            Case 19
                Return A.h.ad(5868)
            Case 20
                Return A.h.ad(5897)
            Case 21
                Return A.h.ad(5912)
            Case 22
                Return A.h.ad(5937)
            Case 23
                ' Positions 23 to 34, the permanent address, use increasing but unevenly spaced
                ' arguments, so no argument here can be worked out from its position.
                Return A.h.ad(5962)
            Case 24
                Return A.h.ad(5993)
            Case 25
                Return A.h.ad(6026)
            Case 26
                Return A.h.ad(6055)
            Case 27
                Return A.h.ad(6086)
            Case 28
                Return A.h.ad(6121)
            Case 29
                Return A.h.ad(6156)
            Case 30
                Return A.h.ad(6187)
            Case 31
                Return A.h.ad(6214)
            Case 32
                Return A.h.ad(6249)
            Case 33
                Return A.h.ad(6276)
            Case 34
                Return A.h.ad(6311)
            Case 35
                Return A.h.ad(6338)
            Case 36
                Return A.h.ad(6367)
            Case 37
                Return A.h.ad(6400)
            Case 38
                Return A.h.ad(6435)
            Case 39
                Return A.h.ad(6466)
            Case 40
                Return A.h.ad(6499)
            Case 41
                Return A.h.ad(6536)
            Case 42
                Return A.h.ad(6573)
            Case 43
                Return A.h.ad(6606)
            Case 44
                Return A.h.ad(6635)
            Case 45
                Return A.h.ad(6672)
            Case 46
                Return A.h.ad(6701)
            Case 47
                Return A.h.ad(6738)
            Case 48
                Return A.h.ad(6767)
            Case 49
                Return A.h.ad(6814)
            Case 50
                Return A.h.ad(6863)
            Case 51
                Return A.h.ad(6890)
            Case 52
                Return A.h.ad(6905)
            Case 53
                ' Positions 53 to 58 follow the interleaved director and promoter order, the same
                ' as in CurrObjVal.
                Return A.h.ad(6924)
            Case 54
                Return A.h.ad(6933)
            Case 55
                Return A.h.ad(6952)
            Case 56
                Return A.h.ad(6961)
            Case 57
                Return A.h.ad(6980)
            Case 58
                Return A.h.ad(6989)
            Case 59
                Return A.h.ad(7008)
            Case 60
                Return A.h.ad(7027)
            Case 61
                Return A.h.ad(7056)
            Case 62
                Return A.h.ad(7085)
            Case 63
                Return A.h.ad(7144)
            Case 64
                Return A.h.ad(7211)
            Case 65
                Return A.h.ad(7242)
            Case 66
                Return A.h.ad(7283)
            Case 67
                Return A.h.ad(7308)
            Case 68
                Return A.h.ad(7337)
            Case 69
                Return A.h.ad(7370)
            Case 70
                ' Positions 70 to 75 alternate CIN and company name, in the same order as the
                ' fields.
                Return A.h.ad(7395)
            Case 71
                Return A.h.ad(7404)
            Case 72
                Return A.h.ad(7429)
            Case 73
                Return A.h.ad(7438)
            Case 74
                Return A.h.ad(7463)
            Case 75
                Return A.h.ad(7472)
            Case 76
                ' Positions 76 to 85, the flags, use small arguments that are reused nowhere else
                ' in this class.
                Return A.h.ad(52)
            Case 77
                Return A.h.ad(65)
            Case 78
                Return A.h.ad(1696)
            Case 79
                Return A.h.ad(2832)
            Case 80
                Return A.h.ad(2926)
            Case 81
                Return A.h.ad(78)
            Case 82
                Return A.h.ad(91)
            Case 83
                Return A.h.ad(1709)
            Case 84
                Return A.h.ad(2345)
            Case 85
                ' Position 85 is the last name. A new position added to the other two functions
                ' needs its own Case here as well.
                Return A.h.ad(2845)
        End Select
    End Function

End Class
