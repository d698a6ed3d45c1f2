Imports System.Data.OleDb

''' <summary>
''' Holds one general-information value for a financial year and describes it column by column.
''' CurrObjVal, CurrObjOleDataType and GetObjName each take the current Position and answer for the
''' same column. At Position 3, for example, they return Elementname, VarChar and
''' Enum_Name.ElementName. All three Select blocks must therefore keep the same 0 to 7 order, and a
''' field added to one must be added to the other two at the same index.
''' </summary>
<Serializable()> _
Public Class GeneralInformationNew

    Inherits EntityBaseNew

    ''' <summary>
    ''' Key value: it is column position 0 under Enum_Name.Pri_Id, and GetId also returns it,
    ''' widened to Long.
    ''' </summary>
    Private _ID As Integer = 0
    Private _Data As String = ""
    ''' <summary>
    ''' Sent at position 2 as Numeric, under the column name Enum_Name.MCAFyear rather than a name
    ''' matching the property.
    ''' </summary>
    Private _Fyear As Integer = 0
    Private _Elementname As String = ""
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagN1 As Integer = 0
    Private _FlagN2 As Integer = 0
    ''' <summary>
    ''' Positions 0 to 7 do not include this field, so it is never returned as a column value; it
    ''' reaches callers only through IsDeleteRow, and it stays 0 unless a caller sets it.
    ''' </summary>
    Private _DeleteRow As Integer = 0

    ''' <summary>
    ''' The only thing handed to EntityBaseNew is adtmca_14; everything per column comes from the
    ''' overrides below.
    ''' </summary>
    Public Sub New()
		MyBase.New(adtmca_14)
    End Sub
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal Value As Integer)
            _ID = Value
        End Set
    End Property
    Public Property Data() As String
        Get
            Return _Data
        End Get
        Set(ByVal Value As String)
            _Data = Value
        End Set
    End Property
    Public Property Fyear() As Integer
        Get
            Return _Fyear
        End Get
        Set(ByVal Value As Integer)
            _Fyear = Value
        End Set
    End Property
    Public Property Elementname() As String
        Get
            Return _Elementname
        End Get
        Set(ByVal Value As String)
            _Elementname = Value
        End Set
    End Property
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal Value As String)
            _FlagC2 = Value
        End Set
    End Property
    Public Property FlagN1() As Integer
        Get
            Return _FlagN1
        End Get
        Set(ByVal Value As Integer)
            _FlagN1 = Value
        End Set
    End Property
    Public Property FlagN2() As Integer
        Get
            Return _FlagN2
        End Get
        Set(ByVal Value As Integer)
            _FlagN2 = Value
        End Set
    End Property
    Public Property DeleteRow() As Integer
        Get
            Return _DeleteRow
        End Get
        Set(ByVal Value As Integer)
            _DeleteRow = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the property value for the current Position, boxed as Object. Position 0 gives ID
    ''' and position 7 gives FlagN2. Any other position, including 8 and negatives, matches no Case,
    ''' so the function ends without a Return and yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return ID
            Case 1
                Return Data
            Case 2
                Return Fyear
            Case 3
                Return Elementname
            Case 4
                Return FlagC1
            Case 5
                Return FlagC2
            Case 6
                Return FlagN1
            Case 7
                Return FlagN2
        End Select
    End Function

    ''' <summary>
    ''' Gives the OleDb type for the same Position used by CurrObjVal. ID and Fyear at positions 0
    ''' and 2 are Numeric and the rest are VarChar. A position with no Case returns the enum's
    ''' default value, 0, rather than raising an error.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position
            Case 0
                Return OleDbType.Numeric
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.Numeric
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
        End Select
    End Function

    ''' <summary>
    ''' Has no As clause, so it returns Object. For positions 0 to 7 it returns the Enum_Name member
    ''' naming the column; any other position returns Nothing.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Position
            Case 0
                Return Enum_Name.Pri_Id
            Case 1
                Return Enum_Name.Data
            Case 2
                Return Enum_Name.MCAFyear
            Case 3
                Return Enum_Name.ElementName
            Case 4
                Return Enum_Name.Flagc1
            Case 5
                Return Enum_Name.Flagc2
            Case 6
                Return Enum_Name.FlagN1
            Case 7
                Return Enum_Name.FlagN2
        End Select
    End Function

    ''' <summary>
    ''' Every GeneralInformationNew instance names the same table, whatever its field values.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return Enum_Name.GeneralInformationNewTbl
    End Function

    ''' <summary>
    ''' ID is an Integer, so an ID of 42 is returned unchanged as the Long 42.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return ID
    End Function

    ''' <summary>
    ''' Returns DeleteRow exactly as set, so a fresh instance reports 0.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Integer
        Return DeleteRow
    End Function

    ''' <summary>
    ''' Returns Enum_Name.Del_Flg, the same value that every class in this namespace with a
    ''' GetDelFlag override returns.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return Enum_Name.Del_Flg
    End Function
End Class

''' <summary>
''' Describes one promoter shareholding row across fifteen positions, 0 to 14. Unlike
''' GeneralInformationNew, it uses public fields instead of properties, so callers read and write
''' them directly. Its three mapping methods must stay aligned index by index, just as in the other
''' classes.
''' </summary>
Public Class Tbl_PromoterMGT9

    Inherits EntityBaseNew

    ''' <summary>
    ''' Long key, sent at position 0 as Numeric under Enum_Name.Pri_Id and also returned by GetId.
    ''' </summary>
    Public Id As Long = 0
    Public ShareholderName As String = ""
    ''' <summary>
    ''' The Big and End share figures and ChanInShareHold, positions 2 to 8, are held as String and
    ''' typed VarChar. Whatever text a caller puts here is passed on without numeric parsing or
    ''' formatting.
    ''' </summary>
    Public BigNoofShare As String = ""
    Public BigperTotShareComp As String = ""
    Public BigofSharePledged As String = ""
    Public EndNoofShare As String = ""
    Public EndperTotShareComp As String = ""
    Public EndofSharePledged As String = ""
    Public ChanInShareHold As String = ""
    ''' <summary>
    ''' FlagC1 to FlagC3 fill positions 9 to 11 as VarChar under Enum_Name.Flagc1 to Flagc3. Note
    ''' the lower-case c in those enum member names.
    ''' </summary>
    Public FlagC1 As String = ""
    Public FlagC2 As String = ""
    Public FlagC3 As String = ""
    ''' <summary>
    ''' Double flags at positions 12 to 14, the only Numeric columns besides Id at position 0.
    ''' </summary>
    Public FlagN1 As Double = 0.0
    Public FlagN2 As Double = 0.0
    Public FlagN3 As Double = 0.0

    ''' <summary>
    ''' Has no column position; it is reported only by IsDeleteRow, and it defaults to 0.
    ''' </summary>
    Public DeleteRow As Integer = 0


    ''' <summary>
    ''' Passes Tbl_PromoterMGT9_21 to EntityBaseNew; the column list itself is built from the
    ''' overrides below.
    ''' </summary>
    Public Sub New()

        MyBase.New(Tbl_PromoterMGT9_21)

    End Sub

    ''' <summary>
    ''' Returns the field for the current Position. Position 8, for example, gives ChanInShareHold
    ''' and position 14 gives FlagN3. A position outside 0 to 14 falls through every Case and
    ''' returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position

            Case 0

                Return Id

            Case 1

                Return ShareholderName

            Case 2

                Return BigNoofShare

            Case 3

                Return BigperTotShareComp

            Case 4

                Return BigofSharePledged

            Case 5

                Return EndNoofShare

            Case 6

                Return EndperTotShareComp

            Case 7

                Return EndofSharePledged

            Case 8

                Return ChanInShareHold

            Case 9

                Return FlagC1

            Case 10

                Return FlagC2

            Case 11

                Return FlagC3

            Case 12

                Return FlagN1

            Case 13

                Return FlagN2

            Case 14

                Return FlagN3

        End Select
    End Function

    ''' <summary>
    ''' Has no As clause, so it returns Object. The names follow the CurrObjVal order exactly, so
    ''' Position 5 yields Enum_Name.EndNoofShare for the value EndNoofShare.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Position

            Case 0

                Return Enum_Name.Pri_Id

            Case 1

                Return Enum_Name.ShareholderName

            Case 2

                Return Enum_Name.BigNoofShare

            Case 3

                Return Enum_Name.BigperTotShareComp

            Case 4

                Return Enum_Name.BigofSharePledged

            Case 5

                Return Enum_Name.EndNoofShare

            Case 6

                Return Enum_Name.EndperTotShareComp

            Case 7

                Return Enum_Name.EndofSharePledged

            Case 8

                Return Enum_Name.ChanInShareHold

            Case 9

                Return Enum_Name.Flagc1

            Case 10

                Return Enum_Name.Flagc2

            Case 11

                Return Enum_Name.Flagc3

            Case 12

                Return Enum_Name.FlagN1

            Case 13

                Return Enum_Name.FlagN2

            Case 14

                Return Enum_Name.FlagN3

        End Select
    End Function

    ''' <summary>
    ''' Types follow the same fifteen positions. Only 0 and 12 to 14 are Numeric, and any position
    ''' without a Case returns the enum default, 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position

            Case 0

                Return OleDbType.Numeric

            Case 1

                Return OleDbType.VarChar

            Case 2

                Return OleDbType.VarChar

            Case 3

                Return OleDbType.VarChar

            Case 4

                Return OleDbType.VarChar

            Case 5

                Return OleDbType.VarChar

            Case 6

                Return OleDbType.VarChar

            Case 7

                Return OleDbType.VarChar

            Case 8

                Return OleDbType.VarChar

            Case 9

                Return OleDbType.VarChar

            Case 10

                Return OleDbType.VarChar

            Case 11

                Return OleDbType.VarChar

            Case 12

                Return OleDbType.Numeric

            Case 13

                Return OleDbType.Numeric

            Case 14

                Return OleDbType.Numeric

        End Select
    End Function

    ''' <summary>
    ''' Returns Enum_Name.Tbl_PromoterMGT9, which has the same spelling as the class name.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return Enum_Name.Tbl_PromoterMGT9

    End Function
    ''' <summary>
    ''' Returns the Id field directly, with no widening, since it is already Long.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return Id
    End Function

    ''' <summary>
    ''' Returns the public DeleteRow field as it stands.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Integer

        Return DeleteRow

    End Function

    ''' <summary>
    ''' Uses the same Enum_Name.Del_Flg as GeneralInformationNew.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String

        Return Enum_Name.Del_Flg
    End Function


End Class

'Class for Adding the details of Director Address
<Serializable()> _
Public Class DirecorAddDetail

    Inherits Entity_BaseClass


    ''' <summary>
    ''' DirecorAddDetail derives from Entity_BaseClass and selects columns by Pvt_Position rather
    ''' than Position. Its sixteen positions, 0 to 15, follow the declaration order of these public
    ''' fields, so a field inserted here must get the same index in all three mapping methods.
    ''' </summary>
    Public Id As Long = 0
    ''' <summary>
    ''' Numeric at position 1, under Enum_Name.MasterId.
    ''' </summary>
    Public MasterId As Long = 0
    ''' <summary>
    ''' Integer sent as Numeric at position 2, under Enum_Name.Citizen.
    ''' </summary>
    Public Citizen As Integer = 0
    Public BirthPlace As String = ""
    Public FlagC1 As String = ""
    Public FlagC2 As String = ""
    Public FlagC3 As String = ""
    ''' <summary>
    ''' Double flags FlagN1 to FlagN3 sit at positions 7 to 9 as Numeric, between the character
    ''' flags and wether.
    ''' </summary>
    Public FlagN1 As Double = 0.0
    Public FlagN2 As Double = 0.0
    Public FlagN3 As Double = 0.0
    ''' <summary>
    ''' Name kept as written: it maps to Enum_Name.wether at position 10 as VarChar, so renaming the
    ''' field alone would not change the column.
    ''' </summary>
    Public wether As String = ""
    ''' <summary>
    ''' Integer sent as Numeric at position 11.
    ''' </summary>
    Public ResidentalAdd As Integer = 0
    ''' <summary>
    ''' The three name parts sit at positions 12, 13 and 14 in the order FName, LName, MidName, not
    ''' first, middle, last, and all are VarChar.
    ''' </summary>
    Public Fath_FName As String = ""
    Public Fath_LName As String = ""
    Public Fath_MidName As String = ""
    ''' <summary>
    ''' Last position, 15, typed Numeric under Enum_Name.CertificateMasterId.
    ''' </summary>
    Public CertificateMasterId As Integer = 0

    ''' <summary>
    ''' Hands Tbl_Well23DirectorAdd to Entity_BaseClass; the column layout comes from the overrides
    ''' that follow.
    ''' </summary>
    Public Sub New()

        MyBase.New(Tbl_Well23DirectorAdd)

    End Sub


    ''' <summary>
    ''' Returns the field at Pvt_Position. Position 11 gives ResidentalAdd and position 15 gives
    ''' CertificateMasterId. Any value outside 0 to 15 matches no Case and returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position

            Case 0

                Return Id

            Case 1

                Return MasterId

            Case 2

                Return Citizen

            Case 3

                Return BirthPlace

            Case 4

                Return FlagC1

            Case 5

                Return FlagC2

            Case 6

                Return FlagC3

            Case 7

                Return FlagN1

            Case 8

                Return FlagN2

            Case 9

                Return FlagN3

            Case 10

                Return wether

            Case 11

                Return ResidentalAdd

            Case 12
                Return Fath_FName
            Case 13
                Return Fath_LName
            Case 14
                Return Fath_MidName
            Case 15
                Return CertificateMasterId

        End Select
    End Function

    ''' <summary>
    ''' Numeric positions are 0 to 2, 7 to 9, 11 and 15; the rest are VarChar. An unmatched position
    ''' returns the enum default, 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position

            Case 0

                Return OleDbType.Numeric

            Case 1

                Return OleDbType.Numeric

            Case 2

                Return OleDbType.Numeric

            Case 3

                Return OleDbType.VarChar

            Case 4

                Return OleDbType.VarChar

            Case 5

                Return OleDbType.VarChar

            Case 6

                Return OleDbType.VarChar

            Case 7

                Return OleDbType.Numeric

            Case 8

                Return OleDbType.Numeric

            Case 9

                Return OleDbType.Numeric

            Case 10

                Return OleDbType.VarChar

            Case 11

                Return OleDbType.Numeric

            Case 12

                Return OleDbType.VarChar
            Case 13

                Return OleDbType.VarChar
            Case 14

                Return OleDbType.VarChar
            Case 15

                Return OleDbType.Numeric
        End Select
    End Function


    ''' <summary>
    ''' Returns Object because there is no As clause. Position 10 yields Enum_Name.wether and
    ''' position 12 yields Enum_Name.Fath_FName, matching CurrObjVal index for index.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Pvt_Position

            Case 0

                Return Enum_Name.Pri_Id

            Case 1

                Return Enum_Name.MasterId

            Case 2

                Return Enum_Name.Citizen

            Case 3

                Return Enum_Name.BirthPlace

            Case 4

                Return Enum_Name.Flagc1

            Case 5

                Return Enum_Name.Flagc2

            Case 6

                Return Enum_Name.Flagc3

            Case 7

                Return Enum_Name.FlagN1

            Case 8

                Return Enum_Name.FlagN2

            Case 9
                Return Enum_Name.FlagN3

            Case 10

                Return Enum_Name.wether

            Case 11

                Return Enum_Name.ResidentalAdd

            Case 12
                Return Enum_Name.Fath_FName
            Case 13
                Return Enum_Name.Fath_LName
            Case 14
                Return Enum_Name.Fath_MidName
            Case 15
                Return Enum_Name.CertificateMasterId
        End Select
    End Function
End Class
''' <summary>
''' Links a director master record to an address record by their two ids. It has three positions, 0
''' to 2, read through Pvt_Position, and the same three-column pattern as SubscriberAddress and
''' SubscriberoffAddress.
''' </summary>
<Serializable()> _
Public Class DirCorrespAdd
    Inherits Entity_BaseClass
    Private _Id As Integer = 0
    Private _DirectorMasterId As Integer = 0
    Private _AddressId As Integer = 0

    ''' <summary>
    ''' Passes adtmca_32 to Entity_BaseClass; the three columns come from the overrides below.
    ''' </summary>
    Public Sub New()
        MyBase.New(adtmca_32)
    End Sub
    Public Property Id As Integer
        Set(value As Integer)
            _Id = value
        End Set
        Get
            Return _Id
        End Get
    End Property

    ''' <summary>
    ''' Integer id at position 1, named by Enum_Name.DirectorMasterId.
    ''' </summary>
    Public Property DirectorMasterId As Integer
        Set(value As Integer)
            _DirectorMasterId = value
        End Set
        Get
            Return _DirectorMasterId
        End Get
    End Property

    Public Property AddressId As Integer
        Set(value As Integer)
            _AddressId = value
        End Set
        Get
            Return _AddressId
        End Get
    End Property

    ''' <summary>
    ''' Position 0 gives Id, 1 gives DirectorMasterId and 2 gives AddressId. Any other Pvt_Position
    ''' returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return DirectorMasterId
            Case 2
                Return AddressId
        End Select
    End Function

    ''' <summary>
    ''' Each of the three positions is typed VarChar. A position outside 0 to 2 returns the enum
    ''' default, 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.VarChar
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
        End Select
    End Function

    ''' <summary>
    ''' Returns Object. The names line up with CurrObjVal, so Position 2 pairs AddressId with
    ''' Enum_Name.AddressId.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Pvt_Position
            Case 0
                Return Enum_Name.Pri_Id
            Case 1
                Return Enum_Name.DirectorMasterId
            Case 2
                Return Enum_Name.AddressId
        End Select
    End Function

End Class
''' <summary>
''' Describes one subscriber across thirty positions, 0 to 29, read through Pvt_Position. The order
''' runs: identity and company fields, three sets of three name parts, personal details, four share
''' figures, then four character and four numeric flags. Each of the three mapping methods repeats
''' that order, and they must change together.
''' </summary>
<Serializable()> _
Public Class Tbl_patiSubscriber
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Long id at position 0, named Enum_Name.Pri_Id.
    ''' </summary>
    Private _Id As Long = 0
    Private _Category As String = ""
    Private _CIN As String = ""
    Private _bodycorporate As String = ""
    Private _FirstName As String = ""
    Private _MiddleName As String = ""
    Private _SurName As String = ""
    ''' <summary>
    ''' FName, MName and SName fill positions 7 to 9, after the subscriber's own FirstName,
    ''' MiddleName and SurName at 4 to 6.
    ''' </summary>
    Private _FName As String = ""
    Private _MName As String = ""
    Private _SName As String = ""
    Private _Gender As String = ""
    ''' <summary>
    ''' Held as Long and typed Numeric at position 11, the only Numeric column before the share
    ''' figures. Its content is whatever Long the caller stores.
    ''' </summary>
    Private _DOB As Long = 0
    Private _Nationlity As String = ""
    Private _OcupationType As String = ""
    Private _OcupationArea As String = ""
    Private _Placebirth As String = ""
    Private _PAN As String = ""
    Private _Qualification As String = ""
    ''' <summary>
    ''' The four share figures occupy positions 18 to 21 as Doubles typed Numeric, in the order
    ''' EquitySubShare, EquityAmtShare, PrefanceNumShare, PrefanceAmtShare.
    ''' </summary>
    Private _EquitySubShare As Double = 0.0
    Private _EquityAmtShare As Double = 0.0
    Private _PrefanceNumShare As Double = 0.0
    Private _PrefanceAmtShare As Double = 0.0
    ''' <summary>
    ''' Character flags FlagC1 to FlagC4 take positions 22 to 25, and the Double flags FlagN1 to
    ''' FlagN4 take 26 to 29.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    Private _FlagN4 As Double = 0.0

    ''' <summary>
    ''' Hands Tbl_patiSubscriber_26 to Entity_BaseClass; the thirty columns are defined by the
    ''' overrides further down.
    ''' </summary>
    Public Sub New()
        MyBase.New(Tbl_patiSubscriber_26)
    End Sub
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal Value As Long)
            _Id = Value
        End Set
    End Property
    Public Property Category() As String
        Get
            Return _Category
        End Get
        Set(ByVal Value As String)
            _Category = Value
        End Set
    End Property
    Public Property CIN() As String
        Get
            Return _CIN
        End Get
        Set(ByVal Value As String)
            _CIN = Value
        End Set
    End Property
    Public Property bodycorporate() As String
        Get
            Return _bodycorporate
        End Get
        Set(ByVal Value As String)
            _bodycorporate = Value
        End Set
    End Property
    Public Property FirstName() As String
        Get
            Return _FirstName
        End Get
        Set(ByVal Value As String)
            _FirstName = Value
        End Set
    End Property
    Public Property MiddleName() As String
        Get
            Return _MiddleName
        End Get
        Set(ByVal Value As String)
            _MiddleName = Value
        End Set
    End Property
    Public Property SurName() As String
        Get
            Return _SurName
        End Get
        Set(ByVal Value As String)
            _SurName = Value
        End Set
    End Property
    Public Property FName() As String
        Get
            Return _FName
        End Get
        Set(ByVal Value As String)
            _FName = Value
        End Set
    End Property
    Public Property MName() As String
        Get
            Return _MName
        End Get
        Set(ByVal Value As String)
            _MName = Value
        End Set
    End Property
    Public Property SName() As String
        Get
            Return _SName
        End Get
        Set(ByVal Value As String)
            _SName = Value
        End Set
    End Property
    Public Property Gender() As String
        Get
            Return _Gender
        End Get
        Set(ByVal Value As String)
            _Gender = Value
        End Set
    End Property
    Public Property DOB() As Long
        Get
            Return _DOB
        End Get
        Set(ByVal Value As Long)
            _DOB = Value
        End Set
    End Property
    Public Property Nationlity() As String
        Get
            Return _Nationlity
        End Get
        Set(ByVal Value As String)
            _Nationlity = Value
        End Set
    End Property
    Public Property OcupationType() As String
        Get
            Return _OcupationType
        End Get
        Set(ByVal Value As String)
            _OcupationType = Value
        End Set
    End Property
    Public Property OcupationArea() As String
        Get
            Return _OcupationArea
        End Get
        Set(ByVal Value As String)
            _OcupationArea = Value
        End Set
    End Property
    Public Property Placebirth() As String
        Get
            Return _Placebirth
        End Get
        Set(ByVal Value As String)
            _Placebirth = Value
        End Set
    End Property
    Public Property PAN() As String
        Get
            Return _PAN
        End Get
        Set(ByVal Value As String)
            _PAN = Value
        End Set
    End Property
    Public Property Qualification() As String
        Get
            Return _Qualification
        End Get
        Set(ByVal Value As String)
            _Qualification = Value
        End Set
    End Property
    Public Property EquitySubShare() As Double
        Get
            Return _EquitySubShare
        End Get
        Set(ByVal Value As Double)
            _EquitySubShare = Value
        End Set
    End Property
    Public Property EquityAmtShare() As Double
        Get
            Return _EquityAmtShare
        End Get
        Set(ByVal Value As Double)
            _EquityAmtShare = Value
        End Set
    End Property
    Public Property PrefanceNumShare() As Double
        Get
            Return _PrefanceNumShare
        End Get
        Set(ByVal Value As Double)
            _PrefanceNumShare = Value
        End Set
    End Property
    Public Property PrefanceAmtShare() As Double
        Get
            Return _PrefanceAmtShare
        End Get
        Set(ByVal Value As Double)
            _PrefanceAmtShare = Value
        End Set
    End Property
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal Value As String)
            _FlagC2 = Value
        End Set
    End Property
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal Value As String)
            _FlagC3 = Value
        End Set
    End Property
    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal Value As String)
            _FlagC4 = Value
        End Set
    End Property
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal Value As Double)
            _FlagN3 = Value
        End Set
    End Property
    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal Value As Double)
            _FlagN4 = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the property at Pvt_Position. Position 11 gives DOB and position 21 gives
    ''' PrefanceAmtShare. A value outside 0 to 29 matches no Case and returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return Category
            Case 2
                Return CIN
            Case 3
                Return bodycorporate
            Case 4
                Return FirstName
            Case 5
                Return MiddleName
            Case 6
                Return SurName
            Case 7
                Return FName
            Case 8
                Return MName
            Case 9
                Return SName
            Case 10
                Return Gender
            Case 11
                Return DOB
            Case 12
                Return Nationlity
            Case 13
                Return OcupationType
            Case 14
                Return OcupationArea
            Case 15
                Return Placebirth
            Case 16
                Return PAN
            Case 17
                Return Qualification
            Case 18
                Return EquitySubShare
            Case 19
                Return EquityAmtShare
            Case 20
                Return PrefanceNumShare
            Case 21
                Return PrefanceAmtShare
            Case 22
                Return FlagC1
            Case 23
                Return FlagC2
            Case 24
                Return FlagC3
            Case 25
                Return FlagC4
            Case 26
                Return FlagN1
            Case 27
                Return FlagN2
            Case 28
                Return FlagN3
            Case 29
                Return FlagN4

        End Select
    End Function

    ''' <summary>
    ''' Numeric positions are 11, 18 to 21 and 26 to 29; every other position is VarChar. An
    ''' unmatched position returns the enum default, 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.VarChar
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.VarChar
            Case 10
                Return OleDbType.VarChar
            Case 11
                Return OleDbType.Numeric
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
                Return OleDbType.Numeric
            Case 19
                Return OleDbType.Numeric
            Case 20
                Return OleDbType.Numeric
            Case 21
                Return OleDbType.Numeric
            Case 22
                Return OleDbType.VarChar
            Case 23
                Return OleDbType.VarChar
            Case 24
                Return OleDbType.VarChar
            Case 25
                Return OleDbType.VarChar
            Case 26
                Return OleDbType.Numeric
            Case 27
                Return OleDbType.Numeric
            Case 28
                Return OleDbType.Numeric
            Case 29
                Return OleDbType.Numeric

        End Select
    End Function

    ''' <summary>
    ''' Some column names differ from the property names. Category maps to Enum_Name.Categary and
    ''' FirstName to Enum_Name.PromiterFirstName, so a property rename leaves the column name
    ''' unchanged. The function returns Object, or Nothing for an unmatched position.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Pvt_Position
            Case 0
                Return Enum_Name.Pri_Id
            Case 1
                Return Enum_Name.Categary
            Case 2
                Return Enum_Name.CIN
            Case 3
                Return Enum_Name.bodycorporate
            Case 4
                Return Enum_Name.PromiterFirstName
            Case 5
                Return Enum_Name.MiddleName
            Case 6
                Return Enum_Name.SurName
            Case 7
                Return Enum_Name.FName
            Case 8
                Return Enum_Name.MName
            Case 9
                Return Enum_Name.SName
            Case 10
                Return Enum_Name.Gender
            Case 11
                Return Enum_Name.DOB
            Case 12
                Return Enum_Name.Nationlity
            Case 13
                Return Enum_Name.OcupationType
            Case 14
                Return Enum_Name.OcupationArea
            Case 15
                Return Enum_Name.Placebirth
            Case 16
                Return Enum_Name.PAN
            Case 17
                Return Enum_Name.Qualification
            Case 18
                Return Enum_Name.EquitySubShare
            Case 19
                Return Enum_Name.EquityAmtShare
            Case 20
                Return Enum_Name.PrefanceNumShare
            Case 21
                Return Enum_Name.PrefanceAmtShare
            Case 22
                Return Enum_Name.Flagc1
            Case 23
                Return Enum_Name.Flagc2
            Case 24
                Return Enum_Name.Flagc3
            Case 25
                Return Enum_Name.Flagc4
            Case 26
                Return Enum_Name.FlagN1
            Case 27
                Return Enum_Name.FlagN2
            Case 28
                Return Enum_Name.FlagN3
            Case 29
                Return Enum_Name.FlagN4
        End Select
    End Function

End Class
''' <summary>
''' Links a subscriber master record to an address record through three id columns, 0 to 2. It
''' follows the same pattern as DirCorrespAdd, with SubscriberMasterId in place of DirectorMasterId.
''' </summary>
<Serializable()> _
Public Class SubscriberAddress
    Inherits Entity_BaseClass
    Private _Id As Integer = 0
    Private _SubscriberMasterId As Integer = 0
    Private _AddressId As Integer = 0

    ''' <summary>
    ''' Passes adtmca_38 to Entity_BaseClass; the three columns come from the overrides below.
    ''' </summary>
    Public Sub New()
        MyBase.New(adtmca_38)
    End Sub
    Public Property Id As Integer
        Set(value As Integer)
            _Id = value
        End Set
        Get
            Return _Id
        End Get
    End Property

    Public Property SubscriberMasterId As Integer
        Set(value As Integer)
            _SubscriberMasterId = value
        End Set
        Get
            Return _SubscriberMasterId
        End Get
    End Property

    Public Property AddressId As Integer
        Set(value As Integer)
            _AddressId = value
        End Set
        Get
            Return _AddressId
        End Get
    End Property

    ''' <summary>
    ''' Position 0 gives Id, 1 gives SubscriberMasterId and 2 gives AddressId. Other values return
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return SubscriberMasterId
            Case 2
                Return AddressId
        End Select
    End Function

    ''' <summary>
    ''' All three positions report VarChar. Anything outside 0 to 2 returns the enum default, 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.VarChar
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
        End Select
    End Function

    ''' <summary>
    ''' Returns Object, naming position 1 Enum_Name.SubscriberMasterId in step with CurrObjVal.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Pvt_Position
            Case 0
                Return Enum_Name.Pri_Id
            Case 1
                Return Enum_Name.SubscriberMasterId
            Case 2
                Return Enum_Name.AddressId
        End Select
    End Function

End Class
''' <summary>
''' Another three-column link between a master id and an address id, built like SubscriberAddress.
''' Its master column is SubscrieroffMasterId.
''' </summary>
<Serializable()> _
Public Class SubscriberoffAddress
    Inherits Entity_BaseClass
    Private _Id As Integer = 0
    ''' <summary>
    ''' Spelled as it stands, to match Enum_Name.SubscrieroffMasterId at position 1. Renaming the
    ''' property does not rename that column.
    ''' </summary>
    Private _SubscrieroffMasterId As Integer = 0
    Private _AddressId As Integer = 0

    ''' <summary>
    ''' Passes adtmca_39 to Entity_BaseClass; the column layout comes from the overrides that
    ''' follow.
    ''' </summary>
    Public Sub New()
        MyBase.New(adtmca_39)
    End Sub
    Public Property Id As Integer
        Set(value As Integer)
            _Id = value
        End Set
        Get
            Return _Id
        End Get
    End Property
    Public Property SubscrieroffMasterId As Integer
        Set(value As Integer)
            _SubscrieroffMasterId = value
        End Set
        Get
            Return _SubscrieroffMasterId
        End Get
    End Property
    Public Property AddressId As Integer
        Set(value As Integer)
            _AddressId = value
        End Set
        Get
            Return _AddressId
        End Get
    End Property
    ''' <summary>
    ''' Position 0 gives Id, 1 gives SubscrieroffMasterId and 2 gives AddressId. Any other
    ''' Pvt_Position returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return SubscrieroffMasterId
            Case 2
                Return AddressId
        End Select
    End Function
    ''' <summary>
    ''' VarChar for each of the three positions, and the enum default, 0, for any other position.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.VarChar
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
        End Select
    End Function
    ''' <summary>
    ''' Returns Object, pairing each position with the Enum_Name member of the same index used in
    ''' CurrObjVal.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Pvt_Position
            Case 0
                Return Enum_Name.Pri_Id
            Case 1
                Return Enum_Name.SubscrieroffMasterId
            Case 2
                Return Enum_Name.AddressId
        End Select
    End Function

End Class
