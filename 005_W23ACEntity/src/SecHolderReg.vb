Imports System.Data.OleDb
''' <summary>
''' Section 1
''' </summary>
'''<ClassFields begin>
<Serializable()> _
Public Class RegisterSH_3

   Inherits Entity_BaseClass

#Region "Class Attributes"
   Private PVT_Id As Long = 0
   Private PVT_RefernceEntry As String = ""
   Private PVT_AlotteName As String = ""
   Private PVT_StatusAlotte As String = ""
   ''' <summary>
   ''' The date fields here and the two below are Long, not Date, and go to the database as BigInt;
   ''' nothing in this class converts or checks them, so a caller must supply the stored value
   ''' itself, and zero stays the unset default.
   ''' </summary>
   Private PVT_DatePassresoulation As Long = 0
   Private PVT_DateSpacialReso As Long = 0
   Private PVT_DateIssue As Long = 0
   ''' <summary>
   ''' The share count is a Long, and Long and OleDbType.BigInt are both 64-bit, so any value this
   ''' field can hold fits its column type unchanged; no check rejects zero or negative counts.
   ''' </summary>
   Private PVT_NumberEquity As Long = 0
   Private PVT_CertifictaeNo As String = ""
   ''' <summary>
   ''' Money and price amounts here and below are Double and go out as OleDbType.Double, so they
   ''' keep binary floating-point values with no rounding to a fixed number of decimals.
   ''' </summary>
   Private PVT_FaceValue As Double = 0
   Private PVT_PriceShare As Double = 0
   Private PVT_AmountPaidUp As Double = 0
   Private PVT_RecivedCash As Double = 0
   ''' <summary>
   ''' Unlike RecivedCash above, the non-cash amount is a String and goes out as VarChar, so any
   ''' text is accepted and no numeric check is made.
   ''' </summary>
   Private PVT_OtherCash As String = ""
   Private PVT_LockPeriod As String = ""
   Private PVT_DateOfExpary As Long = 0
   Private PVT_Remarks As String = ""
   Private PVT_Datejoning As Long = 0
   Private PVT_FairValue As Double = 0
   Private PVT_BasicValution As String = ""
   Private PVT_NameValuer As String = ""
   ''' <summary>
   ''' FYear is a Long mapped to BigInt, and the class puts no range on it; it is the last field
   ''' inside the GenCode block.
   ''' </summary>
   Private PVT_FYear As Long = 0

   ''' <summary>
   ''' The six Flag fields sit outside the GenCode block: three String fields sent as VarChar and
   ''' three Double fields sent as Double, with the same empty-string and zero defaults as the
   ''' fields above.
   ''' </summary>
   Private PVT_FlagC1 As String = ""
   Private PVT_FlagC2 As String = ""
   Private PVT_FlagC3 As String = ""
   Private PVT_FlagN1 As Double = 0
   Private PVT_FlagN2 As Double = 0
   Private PVT_FlagN3 As Double = 0
#End Region
#Region "Constants"
   '''<GenCode Begin>
   Public Const Const_Id As Byte = 0
   ''' <summary>
   ''' There is one position constant per field, numbered in a row from 0 in the order the fields
   ''' are declared; CurrObjOleDataType, CurrObjVal and GetObjName each switch on Pvt_Position
   ''' against these, so a field's type, value and caption always share one index.
   ''' </summary>
   Public Const Const_RefernceEntry As Byte = 1
   Public Const Const_AlotteName As Byte = 2
   Public Const Const_StatusAlotte As Byte = 3
   Public Const Const_DatePassresoulation As Byte = 4
   Public Const Const_DateSpacialReso As Byte = 5
   Public Const Const_DateIssue As Byte = 6
   Public Const Const_NumberEquity As Byte = 7
   Public Const Const_CertifictaeNo As Byte = 8
   Public Const Const_FaceValue As Byte = 9
   Public Const Const_PriceShare As Byte = 10
   Public Const Const_AmountPaidUp As Byte = 11
   Public Const Const_RecivedCash As Byte = 12
   Public Const Const_OtherCash As Byte = 13
   Public Const Const_LockPeriod As Byte = 14
   Public Const Const_DateOfExpary As Byte = 15
   Public Const Const_Remarks As Byte = 16
   Public Const Const_Datejoning As Byte = 17
   Public Const Const_FairValue As Byte = 18
   Public Const Const_BasicValution As Byte = 19
   Public Const Const_NameValuer As Byte = 20
   Public Const Const_FYear As Byte = 21
   '<GenCode End>
   Public Const Const_FlagC1 As Byte = 22
   ''' <summary>
   ''' The Flag positions carry on at 22 to 27, directly after FYear at 21, so a new GenCode field
   ''' added before them means renumbering these; the Byte type caps any position at 255.
   ''' </summary>
   Public Const Const_FlagC2 As Byte = 23
   Public Const Const_FlagC3 As Byte = 24
   Public Const Const_FlagN1 As Byte = 25
   Public Const Const_FlagN2 As Byte = 26
   Public Const Const_FlagN3 As Byte = 27
#End Region
#Region "Constructors"
   ''' <summary>
   ''' The constructor takes no arguments and only passes TableNames.Tbl_SHReg3 to the base
   ''' constructor; every field default comes from the initialisers above, so nothing else runs
   ''' here.
   ''' </summary>
   Public Sub New()
      MyBase.New(TableNames.Tbl_SHReg3)
   End Sub
#End Region
#Region "Properties"
   ''' <summary>
   ''' Each property below is a plain get and set over its PVT_ field with no validation or
   ''' conversion, so a value set here is exactly the value CurrObjVal later returns for the
   ''' matching position.
   ''' </summary>
   Public Property Id() As Long
      Get
         Return PVT_Id
      End Get
      Set(ByVal Value As Long)
         PVT_Id = Value
      End Set
   End Property
   Public Property RefernceEntry() As String
      Get
         Return PVT_RefernceEntry
      End Get
      Set(ByVal Value As String)
         PVT_RefernceEntry = Value
      End Set
   End Property
   Public Property AlotteName() As String
      Get
         Return PVT_AlotteName
      End Get
      Set(ByVal Value As String)
         PVT_AlotteName = Value
      End Set
   End Property
   Public Property StatusAlotte() As String
      Get
         Return PVT_StatusAlotte
      End Get
      Set(ByVal Value As String)
         PVT_StatusAlotte = Value
      End Set
   End Property
   Public Property DatePassresoulation() As Long
      Get
         Return PVT_DatePassresoulation
      End Get
      Set(ByVal Value As Long)
         PVT_DatePassresoulation = Value
      End Set
   End Property
   Public Property DateSpacialReso() As Long
      Get
         Return PVT_DateSpacialReso
      End Get
      Set(ByVal Value As Long)
         PVT_DateSpacialReso = Value
      End Set
   End Property
   Public Property DateIssue() As Long
      Get
         Return PVT_DateIssue
      End Get
      Set(ByVal Value As Long)
         PVT_DateIssue = Value
      End Set
   End Property
   Public Property NumberEquity() As Long
      Get
         Return PVT_NumberEquity
      End Get
      Set(ByVal Value As Long)
         PVT_NumberEquity = Value
      End Set
   End Property
   Public Property CertifictaeNo() As String
      Get
         Return PVT_CertifictaeNo
      End Get
      Set(ByVal Value As String)
         PVT_CertifictaeNo = Value
      End Set
   End Property
   Public Property FaceValue() As Double
      Get
         Return PVT_FaceValue
      End Get
      Set(ByVal Value As Double)
         PVT_FaceValue = Value
      End Set
   End Property
   Public Property PriceShare() As Double
      Get
         Return PVT_PriceShare
      End Get
      Set(ByVal Value As Double)
         PVT_PriceShare = Value
      End Set
   End Property
   Public Property AmountPaidUp() As Double
      Get
         Return PVT_AmountPaidUp
      End Get
      Set(ByVal Value As Double)
         PVT_AmountPaidUp = Value
      End Set
   End Property
   Public Property RecivedCash() As Double
      Get
         Return PVT_RecivedCash
      End Get
      Set(ByVal Value As Double)
         PVT_RecivedCash = Value
      End Set
   End Property
   Public Property OtherCash() As String
      Get
         Return PVT_OtherCash
      End Get
      Set(ByVal Value As String)
         PVT_OtherCash = Value
      End Set
   End Property
   Public Property LockPeriod() As String
      Get
         Return PVT_LockPeriod
      End Get
      Set(ByVal Value As String)
         PVT_LockPeriod = Value
      End Set
   End Property
   Public Property DateOfExpary() As Long
      Get
         Return PVT_DateOfExpary
      End Get
      Set(ByVal Value As Long)
         PVT_DateOfExpary = Value
      End Set
   End Property
   Public Property Remarks() As String
      Get
         Return PVT_Remarks
      End Get
      Set(ByVal Value As String)
         PVT_Remarks = Value
      End Set
   End Property
   Public Property Datejoning() As Long
      Get
         Return PVT_Datejoning
      End Get
      Set(ByVal Value As Long)
         PVT_Datejoning = Value
      End Set
   End Property
   Public Property FairValue() As Double
      Get
         Return PVT_FairValue
      End Get
      Set(ByVal Value As Double)
         PVT_FairValue = Value
      End Set
   End Property
   Public Property BasicValution() As String
      Get
         Return PVT_BasicValution
      End Get
      Set(ByVal Value As String)
         PVT_BasicValution = Value
      End Set
   End Property
   Public Property NameValuer() As String
      Get
         Return PVT_NameValuer
      End Get
      Set(ByVal Value As String)
         PVT_NameValuer = Value
      End Set
   End Property
   Public Property FYear() As Long
      Get
         Return PVT_FYear
      End Get
      Set(ByVal Value As Long)
         PVT_FYear = Value
      End Set
   End Property
   '<GenCode End>

   Public Property FlagC1() As String
      Get
         Return PVT_FlagC1
      End Get
      Set(ByVal Value As String)
         PVT_FlagC1 = Value
      End Set
   End Property
   Public Property FlagC2() As String
      Get
         Return PVT_FlagC2
      End Get
      Set(ByVal Value As String)
         PVT_FlagC2 = Value
      End Set
   End Property
   Public Property FlagC3() As String
      Get
         Return PVT_FlagC3
      End Get
      Set(ByVal Value As String)
         PVT_FlagC3 = Value
      End Set
   End Property
   Public Property FlagN1() As Double
      Get
         Return PVT_FlagN1
      End Get
      Set(ByVal Value As Double)
         PVT_FlagN1 = Value
      End Set
   End Property
   Public Property FlagN2() As Double
      Get
         Return PVT_FlagN2
      End Get
      Set(ByVal Value As Double)
         PVT_FlagN2 = Value
      End Set
   End Property
   Public Property FlagN3() As Double
      Get
         Return PVT_FlagN3
      End Get
      Set(ByVal Value As Double)
         PVT_FlagN3 = Value
      End Set
   End Property
#End Region
#Region "Public Methods"
   ''' <summary>
   ''' Reports the OLE DB column type for the field at Pvt_Position, the index inherited from
   ''' Entity_BaseClass; each arm must agree with the CLR type CurrObjVal returns for the same
   ''' constant: Long with BigInt, Double with Double, String with VarChar.
   ''' </summary>
   Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
      ' If Pvt_Position matches no constant, no arm runs and the function ends without a Return,
      ' so Visual Basic returns the enum's default, 0, which is OleDbType.Empty.
      Select Case Pvt_Position
         Case Const_Id : Return OleDbType.BigInt
         Case Const_RefernceEntry : Return OleDbType.VarChar
         Case Const_AlotteName : Return OleDbType.VarChar
         Case Const_StatusAlotte : Return OleDbType.VarChar
         ' The board-resolution date is a Long field, so it is typed BigInt like Id rather than as
         ' a date column.
         Case Const_DatePassresoulation : Return OleDbType.BigInt
         Case Const_DateSpacialReso : Return OleDbType.BigInt
         Case Const_DateIssue : Return OleDbType.BigInt
         Case Const_NumberEquity : Return OleDbType.BigInt
         Case Const_CertifictaeNo : Return OleDbType.VarChar
         ' Worked example: with Pvt_Position at 9 this arm returns OleDbType.Double, CurrObjVal
         ' returns PVT_FaceValue boxed as a Double, and GetObjName returns
         ' SharedStrings.Face_Value, which together describe one column in full.
         Case Const_FaceValue : Return OleDbType.Double
         Case Const_PriceShare : Return OleDbType.Double
         Case Const_AmountPaidUp : Return OleDbType.Double
         Case Const_RecivedCash : Return OleDbType.Double
         Case Const_OtherCash : Return OleDbType.VarChar
         Case Const_LockPeriod : Return OleDbType.VarChar
         Case Const_DateOfExpary : Return OleDbType.BigInt
         Case Const_Remarks : Return OleDbType.VarChar
         Case Const_Datejoning : Return OleDbType.BigInt
         Case Const_FairValue : Return OleDbType.Double
         Case Const_BasicValution : Return OleDbType.VarChar
         Case Const_NameValuer : Return OleDbType.VarChar
         Case Const_FYear : Return OleDbType.BigInt

         ' These arms cover the Flag positions 22 to 27: the C flags are VarChar and the N flags
         ' are Double, matching their field types.
         Case Const_FlagC1 : Return OleDbType.VarChar
         Case Const_FlagC2 : Return OleDbType.VarChar
         Case Const_FlagC3 : Return OleDbType.VarChar
         Case Const_FlagN1 : Return OleDbType.Double
         Case Const_FlagN2 : Return OleDbType.Double
         Case Const_FlagN3 : Return OleDbType.Double
      End Select
   End Function
   ''' <summary>
   ''' Returns the current field's value as Object, so Long and Double values come back boxed;
   ''' String fields return the field itself, which starts as an empty string rather than Nothing.
   ''' </summary>
   Public Overrides Function CurrObjVal() As Object
      ' An unmatched Pvt_Position falls through to the end and returns Nothing, in contrast to the
      ' typed default 0 from CurrObjOleDataType.
      Select Case Pvt_Position
         ' Reads the private fields directly, not the properties; the properties only get and set,
         ' so the result is the same today, but logic added to a property would not reach this
         ' path.
         Case Const_Id : Return PVT_Id
         Case Const_RefernceEntry : Return PVT_RefernceEntry
         Case Const_AlotteName : Return PVT_AlotteName
         Case Const_StatusAlotte : Return PVT_StatusAlotte
         Case Const_DatePassresoulation : Return PVT_DatePassresoulation
         Case Const_DateSpacialReso : Return PVT_DateSpacialReso
         Case Const_DateIssue : Return PVT_DateIssue
         Case Const_NumberEquity : Return PVT_NumberEquity
         Case Const_CertifictaeNo : Return PVT_CertifictaeNo
         Case Const_FaceValue : Return PVT_FaceValue
         Case Const_PriceShare : Return PVT_PriceShare
         Case Const_AmountPaidUp : Return PVT_AmountPaidUp
         Case Const_RecivedCash : Return PVT_RecivedCash
         Case Const_OtherCash : Return PVT_OtherCash
         Case Const_LockPeriod : Return PVT_LockPeriod
         Case Const_DateOfExpary : Return PVT_DateOfExpary
         Case Const_Remarks : Return PVT_Remarks
         Case Const_Datejoning : Return PVT_Datejoning
         Case Const_FairValue : Return PVT_FairValue
         Case Const_BasicValution : Return PVT_BasicValution
         Case Const_NameValuer : Return PVT_NameValuer
         ' The order of the arms does not change any result because every constant is distinct; if
         ' two constants ever shared a number, only the first matching arm would run.
         Case Const_FYear : Return PVT_FYear

         Case Const_FlagC1 : Return PVT_FlagC1
         Case Const_FlagC2 : Return PVT_FlagC2
         Case Const_FlagC3 : Return PVT_FlagC3
         Case Const_FlagN1 : Return PVT_FlagN1
         Case Const_FlagN2 : Return PVT_FlagN2
         Case Const_FlagN3 : Return PVT_FlagN3
      End Select
   End Function
   ''' <summary>
   ''' Returns the display caption for the field at Pvt_Position from SharedStrings, typed as
   ''' Object; an unmatched position returns Nothing.
   ''' </summary>
   Public Overrides Function GetObjName() As Object
      Select Case Pvt_Position
         ' Each arm must name the caption for its own constant; giving a constant a neighbour's
         ' caption would label a value wrongly with no compile error.
         Case Const_Id : Return SharedStrings.Id
         Case Const_RefernceEntry : Return SharedStrings.Refernce_Contract_Entry
         Case Const_AlotteName : Return SharedStrings.Allottee_Name
         Case Const_StatusAlotte : Return SharedStrings.Status_of_the_Allottee
         Case Const_DatePassresoulation : Return SharedStrings.Date_Passing_Board_Resolustion
         Case Const_DateSpacialReso : Return SharedStrings.Date_SpeciaL_Resolustion
         Case Const_DateIssue : Return SharedStrings.Issue_Date
         Case Const_NumberEquity : Return SharedStrings.Number_of_shares_of_Securities_of_Equity_Held_by_the_Allottee
         Case Const_CertifictaeNo : Return SharedStrings.Certificate_Number
         Case Const_FaceValue : Return SharedStrings.Face_Value
         Case Const_PriceShare : Return SharedStrings.Price_of_Share
         Case Const_AmountPaidUp : Return SharedStrings.Amount_Paid_up
         Case Const_RecivedCash : Return SharedStrings.Amount_Received_in_Cash
         Case Const_OtherCash : Return SharedStrings.Amount_Received_other_than_Cash
         Case Const_LockPeriod : Return SharedStrings.Lock_In_Period
         Case Const_DateOfExpary : Return SharedStrings.Date_of_Expiry_Lock_In_Period
         Case Const_Remarks : Return SharedStrings.ReMarks
         Case Const_Datejoning : Return SharedStrings.Date_of_Joining
         Case Const_FairValue : Return SharedStrings.Fair_Value_of_the_share_at_the_time_of_Joining
         Case Const_BasicValution : Return SharedStrings.Basis_of_Valuation
         Case Const_NameValuer : Return SharedStrings.Name_of_the_Valuer
         Case Const_FYear : Return SharedStrings.Financial_Year_End

         ' The Flag captions are SharedStrings members named like the fields, at the same
         ' positions 22 to 27.
         Case Const_FlagC1 : Return SharedStrings.FlagC1
         Case Const_FlagC2 : Return SharedStrings.FlagC2
         Case Const_FlagC3 : Return SharedStrings.FlagC3
         Case Const_FlagN1 : Return SharedStrings.FlagN1
         Case Const_FlagN2 : Return SharedStrings.FlagN2
         Case Const_FlagN3 : Return SharedStrings.FlagN3
      End Select
   End Function
#End Region
End Class

''' <summary>
''' Section 2
''' </summary>
'''<ClassFields begin>
<Serializable()> _
Public Class RegisterSH_6
   Inherits Entity_BaseClass
#Region "Class Attributes"
   ''' <summary>
   ''' These fields have no initialisers; the constructor sets each one through its property, so
   ''' String fields start as empty strings rather than Nothing only while that list stays complete.
   ''' </summary>
   Private _Id As Long
   Private _NameGarantee As String
   ''' <summary>
   ''' Option counts here and in optionExersised and Optionlapesed are Long and go out as BigInt;
   ''' nothing checks that the exercised and lapsed counts stay within the number granted.
   ''' </summary>
   Private _NumberOption As Long
   Private _DateOptionVisted As Long
   Private _ExcerisedPeriod As String
   Private _DateonExcersised As Long
   Private _optionExersised As Long
   Private _ExcerisePrice As Double
   Private _NumberOfshare As Long
   Private _FollionoReg As String
   Private _LockInPeriod As String
   Private _Optionlapesed As Long
   ''' <summary>
   ''' Although GetObjName captions it as the total number of options in force, this field is a
   ''' String sent as VarChar, so it is free text and not worked out from the count fields.
   ''' </summary>
   Private _TotalNumoption As String
   ''' <summary>
   ''' The amount is a Double sent as OleDbType.Double, like the money fields of RegisterSH_3.
   ''' </summary>
   Private _AmountFofited As Double
   Private _AnyVariationterm As String
   Private _Signature As String
   Private _Remarks As String
   Private _FlagC1 As String
   Private _FlagC2 As String
   Private _FlagC3 As String
   Private _FlagN1 As Double
   Private _FlagN2 As Double
   Private _FlagN3 As Double
#End Region
#Region "Constants"
   ''' <summary>
   ''' Positions run from 0 to 22 in field order; the index numbers differ from RegisterSH_3 even
   ''' where the names repeat, so each class's constants apply only to its own instances.
   ''' </summary>
   Public Const Const_Id As Byte = 0
   Public Const Const_NameGarantee As Byte = 1
   Public Const Const_NumberOption As Byte = 2
   Public Const Const_DateOptionVisted As Byte = 3
   Public Const Const_ExcerisedPeriod As Byte = 4
   Public Const Const_DateonExcersised As Byte = 5
   Public Const Const_optionExersised As Byte = 6
   Public Const Const_ExcerisePrice As Byte = 7
   Public Const Const_NumberOfshare As Byte = 8
   Public Const Const_FollionoReg As Byte = 9
   Public Const Const_LockInPeriod As Byte = 10
   Public Const Const_Optionlapesed As Byte = 11
   ''' <summary>
   ''' The constant is spelled Const_Totalnumoption while the property is TotalNumoption; Visual
   ''' Basic identifiers ignore case, so the two still line up.
   ''' </summary>
   Public Const Const_Totalnumoption As Byte = 12
   Public Const Const_AmountFofited As Byte = 13
   Public Const Const_AnyVariationterm As Byte = 14
   Public Const Const_Signature As Byte = 15
   Public Const Const_Remarks As Byte = 16
   ''' <summary>
   ''' The Flag constants here start at 17, not 22 as in RegisterSH_3, so code that uses a literal
   ''' number instead of the class's own constant would reach a different field in each class.
   ''' </summary>
   Public Const Const_FlagC1 As Byte = 17
   Public Const Const_FlagC2 As Byte = 18
   Public Const Const_FlagC3 As Byte = 19
   Public Const Const_FlagN1 As Byte = 20
   Public Const Const_FlagN2 As Byte = 21
   Public Const Const_FlagN3 As Byte = 22
#End Region
#Region "Constructors"
   ''' <summary>
   ''' Passes TableNames.Tbl_SHReg6 to the base constructor first, then gives every field a starting
   ''' value; keep this list in step with the fields, because a String left out would start as
   ''' Nothing.
   ''' </summary>
   Public Sub New()
      MyBase.New(TableNames.Tbl_SHReg6)
      ' The assignments go through the properties, which store values unchanged, so the result
      ' equals setting the backing fields directly.
      Id = 0
      NameGarantee = ""
      NumberOption = 0
      DateOptionVisted = 0
      ExcerisedPeriod = ""
      DateonExcersised = 0
      optionExersised = 0
      ExcerisePrice = 0
      NumberOfshare = 0
      FollionoReg = ""
      LockInPeriod = ""
      Optionlapesed = 0
      ' TotalNumoption starts as an empty string, not zero, because it is declared String.
      TotalNumoption = ""
      AmountFofited = 0
      AnyVariationterm = ""
      Signature = ""
      Remarks = ""
      ' The Flag defaults match RegisterSH_3's initialisers: empty strings for the C flags and
      ' zero for the N flags.
      FlagC1 = ""
      FlagC2 = ""
      FlagC3 = ""
      FlagN1 = 0
      FlagN2 = 0
      FlagN3 = 0
   End Sub
#End Region
#Region "Properties"
   ''' <summary>
   ''' Plain get and set pairs over the underscore fields, with no validation; CurrObjVal reads
   ''' these properties, so logic added to a getter here would also change the value returned for
   ''' that position.
   ''' </summary>
   Public Property Id() As Long
      Get
         Return _Id
      End Get
      Set(ByVal Value As Long)
         _Id = Value
      End Set
   End Property
   Public Property NameGarantee() As String
      Get
         Return _NameGarantee
      End Get
      Set(ByVal Value As String)
         _NameGarantee = Value
      End Set
   End Property
   Public Property NumberOption() As Long
      Get
         Return _NumberOption
      End Get
      Set(ByVal Value As Long)
         _NumberOption = Value
      End Set
   End Property
   Public Property DateOptionVisted() As Long
      Get
         Return _DateOptionVisted
      End Get
      Set(ByVal Value As Long)
         _DateOptionVisted = Value
      End Set
   End Property
   Public Property ExcerisedPeriod() As String
      Get
         Return _ExcerisedPeriod
      End Get
      Set(ByVal Value As String)
         _ExcerisedPeriod = Value
      End Set
   End Property
   Public Property DateonExcersised() As Long
      Get
         Return _DateonExcersised
      End Get
      Set(ByVal Value As Long)
         _DateonExcersised = Value
      End Set
   End Property
   Public Property optionExersised() As Long
      Get
         Return _optionExersised
      End Get
      Set(ByVal Value As Long)
         _optionExersised = Value
      End Set
   End Property
   Public Property ExcerisePrice() As Double
      Get
         Return _ExcerisePrice
      End Get
      Set(ByVal Value As Double)
         _ExcerisePrice = Value
      End Set
   End Property
   Public Property NumberOfshare() As Long
      Get
         Return _NumberOfshare
      End Get
      Set(ByVal Value As Long)
         _NumberOfshare = Value
      End Set
   End Property
   Public Property FollionoReg() As String
      Get
         Return _FollionoReg
      End Get
      Set(ByVal Value As String)
         _FollionoReg = Value
      End Set
   End Property
   Public Property LockInPeriod() As String
      Get
         Return _LockInPeriod
      End Get
      Set(ByVal Value As String)
         _LockInPeriod = Value
      End Set
   End Property
   Public Property Optionlapesed() As Long
      Get
         Return _Optionlapesed
      End Get
      Set(ByVal Value As Long)
         _Optionlapesed = Value
      End Set
   End Property
   ''' <summary>
   ''' Accepts any string, including one that does not read as a number, and CurrObjVal returns it
   ''' as given.
   ''' </summary>
   Public Property TotalNumoption() As String
      Get
         Return _TotalNumoption
      End Get
      Set(ByVal Value As String)
         _TotalNumoption = Value
      End Set
   End Property
   Public Property AmountFofited() As Double
      Get
         Return _AmountFofited
      End Get
      Set(ByVal Value As Double)
         _AmountFofited = Value
      End Set
   End Property
   Public Property AnyVariationterm() As String
      Get
         Return _AnyVariationterm
      End Get
      Set(ByVal Value As String)
         _AnyVariationterm = Value
      End Set
   End Property
   Public Property Signature() As String
      Get
         Return _Signature
      End Get
      Set(ByVal Value As String)
         _Signature = Value
      End Set
   End Property
   Public Property Remarks() As String
      Get
         Return _Remarks
      End Get
      Set(ByVal Value As String)
         _Remarks = Value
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
#End Region
#Region "Public Methods"
   ''' <summary>
   ''' Same contract as in RegisterSH_3 but over this class's constants: Long maps to BigInt, Double
   ''' to Double and String to VarChar, and an unmatched Pvt_Position returns 0, OleDbType.Empty.
   ''' </summary>
   Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
      Select Case Pvt_Position
         Case Const_Id : Return OleDbType.BigInt
         Case Const_NameGarantee : Return OleDbType.VarChar
         Case Const_NumberOption : Return OleDbType.BigInt
         Case Const_DateOptionVisted : Return OleDbType.BigInt
         Case Const_ExcerisedPeriod : Return OleDbType.VarChar
         Case Const_DateonExcersised : Return OleDbType.BigInt
         Case Const_optionExersised : Return OleDbType.BigInt
         Case Const_ExcerisePrice : Return OleDbType.Double
         Case Const_NumberOfshare : Return OleDbType.BigInt
         Case Const_FollionoReg : Return OleDbType.VarChar
         Case Const_LockInPeriod : Return OleDbType.VarChar
         Case Const_Optionlapesed : Return OleDbType.BigInt
         ' TotalNumoption is declared String, so this arm uses VarChar, unlike the BigInt count
         ' fields around it.
         Case Const_Totalnumoption : Return OleDbType.VarChar
         Case Const_AmountFofited : Return OleDbType.Double
         Case Const_AnyVariationterm : Return OleDbType.VarChar
         Case Const_Signature : Return OleDbType.VarChar
         Case Const_Remarks : Return OleDbType.VarChar
         Case Const_FlagC1 : Return OleDbType.VarChar
         Case Const_FlagC2 : Return OleDbType.VarChar
         Case Const_FlagC3 : Return OleDbType.VarChar
         Case Const_FlagN1 : Return OleDbType.Double
         Case Const_FlagN2 : Return OleDbType.Double
         Case Const_FlagN3 : Return OleDbType.Double
      End Select
   End Function
   ''' <summary>
   ''' Returns values through the properties rather than the fields, boxed as Object for Long and
   ''' Double fields; an unmatched Pvt_Position returns Nothing.
   ''' </summary>
   Public Overrides Function CurrObjVal() As Object
      Select Case Pvt_Position
         Case Const_Id : Return Id
         Case Const_NameGarantee : Return NameGarantee
         Case Const_NumberOption : Return NumberOption
         Case Const_DateOptionVisted : Return DateOptionVisted
         Case Const_ExcerisedPeriod : Return ExcerisedPeriod
         Case Const_DateonExcersised : Return DateonExcersised
         Case Const_optionExersised : Return optionExersised
         Case Const_ExcerisePrice : Return ExcerisePrice
         Case Const_NumberOfshare : Return NumberOfshare
         Case Const_FollionoReg : Return FollionoReg
         Case Const_LockInPeriod : Return LockInPeriod
         Case Const_Optionlapesed : Return Optionlapesed
         ' Worked example: with Pvt_Position at 12 this returns the TotalNumoption string,
         ' CurrObjOleDataType gives VarChar, and GetObjName gives
         ' SharedStrings.Total_Number_of_Options_in_Force.
         Case Const_Totalnumoption : Return TotalNumoption
         Case Const_AmountFofited : Return AmountFofited
         Case Const_AnyVariationterm : Return AnyVariationterm
         Case Const_Signature : Return Signature
         Case Const_Remarks : Return Remarks
         Case Const_FlagC1 : Return FlagC1
         Case Const_FlagC2 : Return FlagC2
         Case Const_FlagC3 : Return FlagC3
         Case Const_FlagN1 : Return FlagN1
         Case Const_FlagN2 : Return FlagN2
         Case Const_FlagN3 : Return FlagN3
      End Select
   End Function
   ''' <summary>
   ''' Looks up the caption by position, and an unmatched position returns Nothing; Remarks here
   ''' uses SharedStrings.Remarks while RegisterSH_3 uses SharedStrings.ReMarks, which Visual Basic
   ''' treats as the same member because identifiers ignore case.
   ''' </summary>
   Public Overrides Function GetObjName() As Object
      Select Case Pvt_Position
         Case Const_Id : Return SharedStrings.Id
         Case Const_NameGarantee : Return SharedStrings.Name_of_the_Grant
         Case Const_NumberOption : Return SharedStrings.Number_of_Options_granted_to_the_Transferee
         Case Const_DateOptionVisted : Return SharedStrings.Date_on_which_the_Option_Vested
         Case Const_ExcerisedPeriod : Return SharedStrings.Exercise_Period
         Case Const_DateonExcersised : Return SharedStrings.Date_on_which_the_Option_was_Exercised
         Case Const_optionExersised : Return SharedStrings.Number_of_Options_Exercised
         Case Const_ExcerisePrice : Return SharedStrings.Exercise_Price
         Case Const_NumberOfshare : Return SharedStrings.Number_of_Shares_Arising_as_a_Result_of_Exercise_of_Options
         Case Const_FollionoReg : Return SharedStrings.Folio_Number_in_the_Register_of_Shareholders
         Case Const_LockInPeriod : Return SharedStrings.Lock_In_Period
         Case Const_Optionlapesed : Return SharedStrings.Number_of_Option_Lapsed
         Case Const_Totalnumoption : Return SharedStrings.Total_Number_of_Options_in_Force
         Case Const_AmountFofited : Return SharedStrings.Amount_forfeited
         Case Const_AnyVariationterm : Return SharedStrings.Any_variation_in_the_actual_number_of_shares_allotted
         Case Const_Signature : Return SharedStrings.Signature
         Case Const_Remarks : Return SharedStrings.Remarks
         ' The Flag captions reuse the same SharedStrings members as RegisterSH_3, so both
         ' registers show the same Flag labels, at positions 17 to 22 here and 22 to 27 there.
         Case Const_FlagC1 : Return SharedStrings.FlagC1
         Case Const_FlagC2 : Return SharedStrings.FlagC2
         Case Const_FlagC3 : Return SharedStrings.FlagC3
         Case Const_FlagN1 : Return SharedStrings.FlagN1
         Case Const_FlagN2 : Return SharedStrings.FlagN2
         Case Const_FlagN3 : Return SharedStrings.FlagN3
      End Select
   End Function
#End Region
End Class
'<ClassFields end>
