''' <summary>
''' Holds one cash-allotment filing row as plain properties and exposes them through three overrides
''' that share one index map, all driven by the inherited Pvt_Position. For a position from 0 to 85,
''' CurrObjVal returns that slot's value, CurrObjOleDataType its OLE DB type and GetObjName its
''' column name, so a caller stepping the position through the range can pair each value with its
''' name and type. Slots 0 to 7 are header fields. Slots 8 to 75 are seventeen groups of four share
''' and debenture amounts. Slots 76 to 85 are five text flags and five numeric flags. The three
''' Select Case blocks must list slots in the same order, or a value is sent under another column's
''' name or type.
''' </summary>
<Serializable()> _
Public Class Form2_Cash : Inherits Entity_BaseClass
    ''' <summary>
    ''' Passes EntityObjClass.Form2_Cash to the base constructor and does nothing else, so every
    ''' property below starts at its field initializer: zero for the numbers and an empty string for
    ''' the text.
    ''' </summary>
    Sub New()
        MyBase.New(EntityObjClass.Form2_Cash)
    End Sub
#Region "Properties"
    ''' <summary>
    ''' Slot 0 in all three lookups, typed Numeric. It starts at 0, so a new record reports ID 0
    ''' until a caller assigns one; nothing in this class generates or checks it.
    ''' </summary>
    Private _ID As Integer = 0
    ''' <summary>
    ''' Serializable covers fields, not properties, so a formatter writes _ID rather than ID;
    ''' renaming a backing field here changes the serialized form of every instance.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 1, typed Numeric. Because it is a Double, fractional amounts are held as binary
    ''' floating point, and CurrObjVal hands it back boxed as a Double.
    ''' </summary>
    Private _Amount As Double = 0.0
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 2, typed VarChar. The setter stores whatever it receives, Nothing included, so the
    ''' empty-string default only holds until a caller assigns something.
    ''' </summary>
    Private _ElementName As String = ""
    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal value As String)
            _ElementName = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 3, typed Numeric. Any Integer is accepted; no range of years is enforced here.
    ''' </summary>
    Private _FYear As Integer = 0
    Public Property FYear() As Integer
        Get
            Return _FYear
        End Get
        Set(ByVal value As Integer)
            _FYear = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 4 in the lookups. Held as free text, and the setter does no checking.
    ''' </summary>
    Private _FrmType As String = ""
    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal value As String)
            _FrmType = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 5, typed VarChar. The date is kept as text rather than a Date, so its format is
    ''' whatever the caller supplies, and nothing in this class parses, validates or compares it.
    ''' </summary>
    Private _DateOfAllotment As String = ""
    Public Property DateOfAllotment() As String
        Get
            Return _DateOfAllotment
        End Get
        Set(ByVal value As String)
            _DateOfAllotment = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 6, typed VarChar. Like the allotment date, it is stored as unparsed text.
    ''' </summary>
    Private _DateOfPassingShrHldrReso As String = ""
    Public Property DateOfPassingShrHldrReso() As String
        Get
            Return _DateOfPassingShrHldrReso
        End Get
        Set(ByVal value As String)
            _DateOfPassingShrHldrReso = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 7, typed VarChar. It is the last header slot; the amount groups begin at 8.
    ''' </summary>
    Private _SRNOfFormMGT_14 As String = ""
    Public Property SRNOfFormMGT_14() As String
        Get
            Return _SRNOfFormMGT_14
        End Get
        Set(ByVal value As String)
            _SRNOfFormMGT_14 = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 8 opens the unsuffixed group: PrefShr, EqShrWithoutDiffRights, EqShrWithDiffRights and
    ''' Debentures at 8 to 11. Each numbered group k after it sits at 8 + 4k through 11 + 4k, so
    ''' group 3 gives PrefShr3 at 20 and Debentures3 at 23. All of them are strings typed VarChar,
    ''' so amounts travel as text and no arithmetic is done on them in this class.
    ''' </summary>
    Private _PrefShr As String = ""
    Public Property PrefShr() As String
        Get
            Return _PrefShr
        End Get
        Set(ByVal value As String)
            _PrefShr = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 9, the second member of the unsuffixed group.
    ''' </summary>
    Private _EqShrWithoutDiffRights As String = ""
    Public Property EqShrWithoutDiffRights() As String
        Get
            Return _EqShrWithoutDiffRights
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 10, the third member of the unsuffixed group.
    ''' </summary>
    Private _EqShrWithDiffRights As String = ""
    Public Property EqShrWithDiffRights() As String
        Get
            Return _EqShrWithDiffRights
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 11 closes the unsuffixed group; slot 12 begins group 1.
    ''' </summary>
    Private _Debentures As String = ""
    Public Property Debentures() As String
        Get
            Return _Debentures
        End Get
        Set(ByVal value As String)
            _Debentures = value
        End Set
    End Property

    ''' <summary>
    ''' Group 1 starts here at slot 12 (8 + 4 × 1) and runs through Debentures1 at 15.
    ''' </summary>
    Private _PrefShr1 As String = ""
    Public Property PrefShr1() As String
        Get
            Return _PrefShr1
        End Get
        Set(ByVal value As String)
            _PrefShr1 = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 13. The second member of each group is always at 9 + 4k.
    ''' </summary>
    Private _EqShrWithoutDiffRights1 As String = ""
    Public Property EqShrWithoutDiffRights1() As String
        Get
            Return _EqShrWithoutDiffRights1
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights1 = value
        End Set
    End Property

    Private _EqShrWithDiffRights1 As String = ""
    Public Property EqShrWithDiffRights1() As String
        Get
            Return _EqShrWithDiffRights1
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights1 = value
        End Set
    End Property

    Private _Debentures1 As String = ""
    Public Property Debentures1() As String
        Get
            Return _Debentures1
        End Get
        Set(ByVal value As String)
            _Debentures1 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 2 fills slots 16 to 19.
    ''' </summary>
    Private _PrefShr2 As String = ""
    Public Property PrefShr2() As String
        Get
            Return _PrefShr2
        End Get
        Set(ByVal value As String)
            _PrefShr2 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights2 As String = ""
    Public Property EqShrWithoutDiffRights2() As String
        Get
            Return _EqShrWithoutDiffRights2
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights2 = value
        End Set
    End Property

    Private _EqShrWithDiffRights2 As String = ""
    Public Property EqShrWithDiffRights2() As String
        Get
            Return _EqShrWithDiffRights2
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights2 = value
        End Set
    End Property

    Private _Debentures2 As String = ""
    Public Property Debentures2() As String
        Get
            Return _Debentures2
        End Get
        Set(ByVal value As String)
            _Debentures2 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 3 fills slots 20 to 23.
    ''' </summary>
    Private _PrefShr3 As String = ""
    Public Property PrefShr3() As String
        Get
            Return _PrefShr3
        End Get
        Set(ByVal value As String)
            _PrefShr3 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights3 As String = ""
    Public Property EqShrWithoutDiffRights3() As String
        Get
            Return _EqShrWithoutDiffRights3
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights3 = value
        End Set
    End Property

    Private _EqShrWithDiffRights3 As String = ""
    Public Property EqShrWithDiffRights3() As String
        Get
            Return _EqShrWithDiffRights3
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights3 = value
        End Set
    End Property

    Private _Debentures3 As String = ""
    Public Property Debentures3() As String
        Get
            Return _Debentures3
        End Get
        Set(ByVal value As String)
            _Debentures3 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 4 fills slots 24 to 27.
    ''' </summary>
    Private _PrefShr4 As String = ""
    Public Property PrefShr4() As String
        Get
            Return _PrefShr4
        End Get
        Set(ByVal value As String)
            _PrefShr4 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights4 As String = ""
    Public Property EqShrWithoutDiffRights4() As String
        Get
            Return _EqShrWithoutDiffRights4
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights4 = value
        End Set
    End Property

    Private _EqShrWithDiffRights4 As String = ""
    Public Property EqShrWithDiffRights4() As String
        Get
            Return _EqShrWithDiffRights4
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights4 = value
        End Set
    End Property

    Private _Debentures4 As String = ""
    Public Property Debentures4() As String
        Get
            Return _Debentures4
        End Get
        Set(ByVal value As String)
            _Debentures4 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 5 fills slots 28 to 31, so EqShrWithoutDiffRights5 sits at 29.
    ''' </summary>
    Private _PrefShr5 As String = ""
    Public Property PrefShr5() As String
        Get
            Return _PrefShr5
        End Get
        Set(ByVal value As String)
            _PrefShr5 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights5 As String = ""
    Public Property EqShrWithoutDiffRights5() As String
        Get
            Return _EqShrWithoutDiffRights5
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights5 = value
        End Set
    End Property

    Private _EqShrWithDiffRights5 As String = ""
    Public Property EqShrWithDiffRights5() As String
        Get
            Return _EqShrWithDiffRights5
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights5 = value
        End Set
    End Property

    Private _Debentures5 As String = ""
    Public Property Debentures5() As String
        Get
            Return _Debentures5
        End Get
        Set(ByVal value As String)
            _Debentures5 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 6 fills slots 32 to 35.
    ''' </summary>
    Private _PrefShr6 As String = ""
    Public Property PrefShr6() As String
        Get
            Return _PrefShr6
        End Get
        Set(ByVal value As String)
            _PrefShr6 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights6 As String = ""
    Public Property EqShrWithoutDiffRights6() As String
        Get
            Return _EqShrWithoutDiffRights6
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights6 = value
        End Set
    End Property

    Private _EqShrWithDiffRights6 As String = ""
    Public Property EqShrWithDiffRights6() As String
        Get
            Return _EqShrWithDiffRights6
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights6 = value
        End Set
    End Property

    Private _Debentures6 As String = ""
    Public Property Debentures6() As String
        Get
            Return _Debentures6
        End Get
        Set(ByVal value As String)
            _Debentures6 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 7 fills slots 36 to 39.
    ''' </summary>
    Private _PrefShr7 As String = ""
    Public Property PrefShr7() As String
        Get
            Return _PrefShr7
        End Get
        Set(ByVal value As String)
            _PrefShr7 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights7 As String = ""
    Public Property EqShrWithoutDiffRights7() As String
        Get
            Return _EqShrWithoutDiffRights7
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights7 = value
        End Set
    End Property

    Private _EqShrWithDiffRights7 As String = ""
    Public Property EqShrWithDiffRights7() As String
        Get
            Return _EqShrWithDiffRights7
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights7 = value
        End Set
    End Property

    Private _Debentures7 As String = ""
    Public Property Debentures7() As String
        Get
            Return _Debentures7
        End Get
        Set(ByVal value As String)
            _Debentures7 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 8 fills slots 40 to 43.
    ''' </summary>
    Private _PrefShr8 As String = ""
    Public Property PrefShr8() As String
        Get
            Return _PrefShr8
        End Get
        Set(ByVal value As String)
            _PrefShr8 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights8 As String = ""
    Public Property EqShrWithoutDiffRights8() As String
        Get
            Return _EqShrWithoutDiffRights8
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights8 = value
        End Set
    End Property

    Private _EqShrWithDiffRights8 As String = ""
    Public Property EqShrWithDiffRights8() As String
        Get
            Return _EqShrWithDiffRights8
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights8 = value
        End Set
    End Property

    Private _Debentures8 As String = ""
    Public Property Debentures8() As String
        Get
            Return _Debentures8
        End Get
        Set(ByVal value As String)
            _Debentures8 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 9 fills slots 44 to 47.
    ''' </summary>
    Private _PrefShr9 As String = ""
    Public Property PrefShr9() As String
        Get
            Return _PrefShr9
        End Get
        Set(ByVal value As String)
            _PrefShr9 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights9 As String = ""
    Public Property EqShrWithoutDiffRights9() As String
        Get
            Return _EqShrWithoutDiffRights9
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights9 = value
        End Set
    End Property

    Private _EqShrWithDiffRights9 As String = ""
    Public Property EqShrWithDiffRights9() As String
        Get
            Return _EqShrWithDiffRights9
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights9 = value
        End Set
    End Property

    Private _Debentures9 As String = ""
    Public Property Debentures9() As String
        Get
            Return _Debentures9
        End Get
        Set(ByVal value As String)
            _Debentures9 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 10 fills slots 48 to 51, the first group with a two-digit suffix in its column names.
    ''' </summary>
    Private _PrefShr10 As String = ""
    Public Property PrefShr10() As String
        Get
            Return _PrefShr10
        End Get
        Set(ByVal value As String)
            _PrefShr10 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights10 As String = ""
    Public Property EqShrWithoutDiffRights10() As String
        Get
            Return _EqShrWithoutDiffRights10
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights10 = value
        End Set
    End Property

    Private _EqShrWithDiffRights10 As String = ""
    Public Property EqShrWithDiffRights10() As String
        Get
            Return _EqShrWithDiffRights10
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights10 = value
        End Set
    End Property

    Private _Debentures10 As String = ""
    Public Property Debentures10() As String
        Get
            Return _Debentures10
        End Get
        Set(ByVal value As String)
            _Debentures10 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 11 fills slots 52 to 55.
    ''' </summary>
    Private _PrefShr11 As String = ""
    Public Property PrefShr11() As String
        Get
            Return _PrefShr11
        End Get
        Set(ByVal value As String)
            _PrefShr11 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights11 As String = ""
    Public Property EqShrWithoutDiffRights11() As String
        Get
            Return _EqShrWithoutDiffRights11
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights11 = value
        End Set
    End Property

    Private _EqShrWithDiffRights11 As String = ""
    Public Property EqShrWithDiffRights11() As String
        Get
            Return _EqShrWithDiffRights11
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights11 = value
        End Set
    End Property

    Private _Debentures11 As String = ""
    Public Property Debentures11() As String
        Get
            Return _Debentures11
        End Get
        Set(ByVal value As String)
            _Debentures11 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 12 fills slots 56 to 59.
    ''' </summary>
    Private _PrefShr12 As String = ""
    Public Property PrefShr12() As String
        Get
            Return _PrefShr12
        End Get
        Set(ByVal value As String)
            _PrefShr12 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights12 As String = ""
    Public Property EqShrWithoutDiffRights12() As String
        Get
            Return _EqShrWithoutDiffRights12
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights12 = value
        End Set
    End Property

    Private _EqShrWithDiffRights12 As String = ""
    Public Property EqShrWithDiffRights12() As String
        Get
            Return _EqShrWithDiffRights12
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights12 = value
        End Set
    End Property

    Private _Debentures12 As String = ""
    Public Property Debentures12() As String
        Get
            Return _Debentures12
        End Get
        Set(ByVal value As String)
            _Debentures12 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 13 fills slots 60 to 63.
    ''' </summary>
    Private _PrefShr13 As String = ""
    Public Property PrefShr13() As String
        Get
            Return _PrefShr13
        End Get
        Set(ByVal value As String)
            _PrefShr13 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights13 As String = ""
    Public Property EqShrWithoutDiffRights13() As String
        Get
            Return _EqShrWithoutDiffRights13
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights13 = value
        End Set
    End Property

    Private _EqShrWithDiffRights13 As String = ""
    Public Property EqShrWithDiffRights13() As String
        Get
            Return _EqShrWithDiffRights13
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights13 = value
        End Set
    End Property

    Private _Debentures13 As String = ""
    Public Property Debentures13() As String
        Get
            Return _Debentures13
        End Get
        Set(ByVal value As String)
            _Debentures13 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 14 fills slots 64 to 67.
    ''' </summary>
    Private _PrefShr14 As String = ""
    Public Property PrefShr14() As String
        Get
            Return _PrefShr14
        End Get
        Set(ByVal value As String)
            _PrefShr14 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights14 As String = ""
    Public Property EqShrWithoutDiffRights14() As String
        Get
            Return _EqShrWithoutDiffRights14
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights14 = value
        End Set
    End Property

    Private _EqShrWithDiffRights14 As String = ""
    Public Property EqShrWithDiffRights14() As String
        Get
            Return _EqShrWithDiffRights14
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights14 = value
        End Set
    End Property

    Private _Debentures14 As String = ""
    Public Property Debentures14() As String
        Get
            Return _Debentures14
        End Get
        Set(ByVal value As String)
            _Debentures14 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 15 fills slots 68 to 71.
    ''' </summary>
    Private _PrefShr15 As String = ""
    Public Property PrefShr15() As String
        Get
            Return _PrefShr15
        End Get
        Set(ByVal value As String)
            _PrefShr15 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights15 As String = ""
    Public Property EqShrWithoutDiffRights15() As String
        Get
            Return _EqShrWithoutDiffRights15
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights15 = value
        End Set
    End Property

    Private _EqShrWithDiffRights15 As String = ""
    Public Property EqShrWithDiffRights15() As String
        Get
            Return _EqShrWithDiffRights15
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights15 = value
        End Set
    End Property

    Private _Debentures15 As String = ""
    Public Property Debentures15() As String
        Get
            Return _Debentures15
        End Get
        Set(ByVal value As String)
            _Debentures15 = value
        End Set
    End Property

    ''' <summary>
    ''' Group 16, the last group, fills slots 72 to 75.
    ''' </summary>
    Private _PrefShr16 As String = ""
    Public Property PrefShr16() As String
        Get
            Return _PrefShr16
        End Get
        Set(ByVal value As String)
            _PrefShr16 = value
        End Set
    End Property

    Private _EqShrWithoutDiffRights16 As String = ""
    Public Property EqShrWithoutDiffRights16() As String
        Get
            Return _EqShrWithoutDiffRights16
        End Get
        Set(ByVal value As String)
            _EqShrWithoutDiffRights16 = value
        End Set
    End Property

    Private _EqShrWithDiffRights16 As String = ""
    Public Property EqShrWithDiffRights16() As String
        Get
            Return _EqShrWithDiffRights16
        End Get
        Set(ByVal value As String)
            _EqShrWithDiffRights16 = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 75 is the highest amount slot. Adding a group after this one would shift every flag
    ''' slot by four and needs matching Case lines in all three lookups.
    ''' </summary>
    Private _Debentures16 As String = ""
    Public Property Debentures16() As String
        Get
            Return _Debentures16
        End Get
        Set(ByVal value As String)
            _Debentures16 = value
        End Set
    End Property

    ''' <summary>
    ''' FlagC1 to FlagC5 take slots 76 to 80, are typed VarChar and start empty; nothing in this
    ''' class gives them a meaning or reads them except the lookups.
    ''' </summary>
    Private _FlagC1 As String = ""
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property
    ''' <summary>
    ''' Slot 77.
    ''' </summary>
    Private _FlagC2 As String = ""
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property
    ''' <summary>
    ''' Slot 78.
    ''' </summary>
    Private _FlagC3 As String = ""
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property
    ''' <summary>
    ''' Slot 79.
    ''' </summary>
    Private _FlagC4 As String = ""
    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal value As String)
            _FlagC4 = value
        End Set
    End Property
    ''' <summary>
    ''' Slot 80, the last text flag.
    ''' </summary>
    Private _FlagC5 As String = ""
    Public Property FlagC5() As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal value As String)
            _FlagC5 = value
        End Set
    End Property
    ''' <summary>
    ''' FlagN1 to FlagN5 take slots 81 to 85, the final slots. They are Doubles typed Numeric and
    ''' start at 0.0.
    ''' </summary>
    Private _FlagN1 As Double = 0.0
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Double)
            _FlagN1 = value
        End Set
    End Property
    ''' <summary>
    ''' Slot 82.
    ''' </summary>
    Private _FlagN2 As Double = 0.0
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Double)
            _FlagN2 = value
        End Set
    End Property
    ''' <summary>
    ''' Slot 83.
    ''' </summary>
    Private _FlagN3 As Double = 0.0
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Double)
            _FlagN3 = value
        End Set
    End Property
    ''' <summary>
    ''' Slot 84.
    ''' </summary>
    Private _FlagN4 As Double = 0.0
    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal value As Double)
            _FlagN4 = value
        End Set
    End Property
    ''' <summary>
    ''' Slot 85, the highest position any lookup matches.
    ''' </summary>
    Private _FlagN5 As Double = 0.0
    Public Property FlagN5() As Double
        Get
            Return _FlagN5
        End Get
        Set(ByVal value As Double)
            _FlagN5 = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Returns the current slot's property value as Object, boxing the Integer and Double slots.
    ''' The slot comes from the inherited Pvt_Position, so the caller must set that position first.
    ''' A position outside 0 to 85 matches no Case, and the function ends without a Return, giving
    ''' Nothing. Example: at position 29 this returns EqShrWithoutDiffRights5, because 29 = 8 + 4 ×
    ''' 5 + 1.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' Each Case reads through the property rather than the field, so any logic later added to
        ' a getter also reaches this path.
        Select Case Pvt_Position
            ' ID and FYear come back as boxed Integer, Amount and the FlagN slots as boxed Double,
            ' and every other slot as String.
            Case 0 : Return Me.ID
            Case 1 : Return Me.Amount
            Case 2 : Return Me.ElementName
            Case 3 : Return Me.FYear
            Case 4 : Return Me.FrmType
            Case 5 : Return Me.DateOfAllotment
            Case 6 : Return Me.DateOfPassingShrHldrReso
            Case 7 : Return Me.SRNOfFormMGT_14
            ' Slots 8 to 75 repeat the order PrefShr, EqShrWithoutDiffRights, EqShrWithDiffRights,
            ' Debentures once per group.
            Case 8 : Return Me.PrefShr
            Case 9 : Return Me.EqShrWithoutDiffRights
            Case 10 : Return Me.EqShrWithDiffRights
            Case 11 : Return Me.Debentures
            ' From group 1 on, each group's first slot is four past the previous group's first
            ' slot.
            Case 12 : Return Me.PrefShr1
            Case 13 : Return Me.EqShrWithoutDiffRights1
            Case 14 : Return Me.EqShrWithDiffRights1
            Case 15 : Return Me.Debentures1
            Case 16 : Return Me.PrefShr2
            Case 17 : Return Me.EqShrWithoutDiffRights2
            Case 18 : Return Me.EqShrWithDiffRights2
            Case 19 : Return Me.Debentures2
            Case 20 : Return Me.PrefShr3
            Case 21 : Return Me.EqShrWithoutDiffRights3
            Case 22 : Return Me.EqShrWithDiffRights3
            Case 23 : Return Me.Debentures3
            Case 24 : Return Me.PrefShr4
            Case 25 : Return Me.EqShrWithoutDiffRights4
            Case 26 : Return Me.EqShrWithDiffRights4
            Case 27 : Return Me.Debentures4
            Case 28 : Return Me.PrefShr5
            Case 29 : Return Me.EqShrWithoutDiffRights5
            Case 30 : Return Me.EqShrWithDiffRights5
            Case 31 : Return Me.Debentures5
            Case 32 : Return Me.PrefShr6
            Case 33 : Return Me.EqShrWithoutDiffRights6
            Case 34 : Return Me.EqShrWithDiffRights6
            Case 35 : Return Me.Debentures6
            Case 36 : Return Me.PrefShr7
            Case 37 : Return Me.EqShrWithoutDiffRights7
            Case 38 : Return Me.EqShrWithDiffRights7
            Case 39 : Return Me.Debentures7
            Case 40 : Return Me.PrefShr8
            Case 41 : Return Me.EqShrWithoutDiffRights8
            Case 42 : Return Me.EqShrWithDiffRights8
            Case 43 : Return Me.Debentures8
            Case 44 : Return Me.PrefShr9
            Case 45 : Return Me.EqShrWithoutDiffRights9
            Case 46 : Return Me.EqShrWithDiffRights9
            Case 47 : Return Me.Debentures9
            Case 48 : Return Me.PrefShr10
            Case 49 : Return Me.EqShrWithoutDiffRights10
            Case 50 : Return Me.EqShrWithDiffRights10
            Case 51 : Return Me.Debentures10
            Case 52 : Return Me.PrefShr11
            Case 53 : Return Me.EqShrWithoutDiffRights11
            Case 54 : Return Me.EqShrWithDiffRights11
            Case 55 : Return Me.Debentures11
            Case 56 : Return Me.PrefShr12
            Case 57 : Return Me.EqShrWithoutDiffRights12
            Case 58 : Return Me.EqShrWithDiffRights12
            Case 59 : Return Me.Debentures12
            Case 60 : Return Me.PrefShr13
            Case 61 : Return Me.EqShrWithoutDiffRights13
            Case 62 : Return Me.EqShrWithDiffRights13
            Case 63 : Return Me.Debentures13
            Case 64 : Return Me.PrefShr14
            Case 65 : Return Me.EqShrWithoutDiffRights14
            Case 66 : Return Me.EqShrWithDiffRights14
            Case 67 : Return Me.Debentures14
            Case 68 : Return Me.PrefShr15
            Case 69 : Return Me.EqShrWithoutDiffRights15
            Case 70 : Return Me.EqShrWithDiffRights15
            Case 71 : Return Me.Debentures15
            Case 72 : Return Me.PrefShr16
            Case 73 : Return Me.EqShrWithoutDiffRights16
            Case 74 : Return Me.EqShrWithDiffRights16
            ' Slot 75 ends the amount groups.
            Case 75 : Return Me.Debentures16
            ' Slots 76 to 80 are the text flags and 81 to 85 the numeric flags.
            Case 76 : Return Me.FlagC1
            Case 77 : Return Me.FlagC2
            Case 78 : Return Me.FlagC3
            Case 79 : Return Me.FlagC4
            Case 80 : Return Me.FlagC5
            Case 81 : Return Me.FlagN1
            Case 82 : Return Me.FlagN2
            Case 83 : Return Me.FlagN3
            Case 84 : Return Me.FlagN4
            Case 85 : Return Me.FlagN5
        End Select
    End Function

    ''' <summary>
    ''' Gives the OLE DB type for the current slot, paired with CurrObjVal at the same Pvt_Position.
    ''' Slots 0, 1, 3 and 81 to 85 report Numeric, and all others report VarChar. A position
    ''' outside 0 to 85 matches no Case, so the function returns the enum's default value of zero,
    ''' which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            ' The Integer and Double slots share the one Numeric type; no size, precision or scale
            ' is given here.
            Case 0 : Return OleDb.OleDbType.Numeric
            Case 1 : Return OleDb.OleDbType.Numeric
            Case 2 : Return OleDb.OleDbType.VarChar
            Case 3 : Return OleDb.OleDbType.Numeric
            Case 4 : Return OleDb.OleDbType.VarChar
            Case 5 : Return OleDb.OleDbType.VarChar
            Case 6 : Return OleDb.OleDbType.VarChar
            Case 7 : Return OleDb.OleDbType.VarChar
            ' Every amount slot from 8 to 75 is VarChar, matching its String property.
            Case 8 : Return OleDb.OleDbType.VarChar
            Case 9 : Return OleDb.OleDbType.VarChar
            Case 10 : Return OleDb.OleDbType.VarChar
            Case 11 : Return OleDb.OleDbType.VarChar
            Case 12 : Return OleDb.OleDbType.VarChar
            Case 13 : Return OleDb.OleDbType.VarChar
            Case 14 : Return OleDb.OleDbType.VarChar
            Case 15 : Return OleDb.OleDbType.VarChar
            Case 16 : Return OleDb.OleDbType.VarChar
            Case 17 : Return OleDb.OleDbType.VarChar
            Case 18 : Return OleDb.OleDbType.VarChar
            Case 19 : Return OleDb.OleDbType.VarChar
            Case 20 : Return OleDb.OleDbType.VarChar
            Case 21 : Return OleDb.OleDbType.VarChar
            Case 22 : Return OleDb.OleDbType.VarChar
            Case 23 : Return OleDb.OleDbType.VarChar
            Case 24 : Return OleDb.OleDbType.VarChar
            Case 25 : Return OleDb.OleDbType.VarChar
            Case 26 : Return OleDb.OleDbType.VarChar
            Case 27 : Return OleDb.OleDbType.VarChar
            Case 28 : Return OleDb.OleDbType.VarChar
            Case 29 : Return OleDb.OleDbType.VarChar
            Case 30 : Return OleDb.OleDbType.VarChar
            Case 31 : Return OleDb.OleDbType.VarChar
            Case 32 : Return OleDb.OleDbType.VarChar
            Case 33 : Return OleDb.OleDbType.VarChar
            Case 34 : Return OleDb.OleDbType.VarChar
            Case 35 : Return OleDb.OleDbType.VarChar
            Case 36 : Return OleDb.OleDbType.VarChar
            Case 37 : Return OleDb.OleDbType.VarChar
            Case 38 : Return OleDb.OleDbType.VarChar
            Case 39 : Return OleDb.OleDbType.VarChar
            Case 40 : Return OleDb.OleDbType.VarChar
            Case 41 : Return OleDb.OleDbType.VarChar
            Case 42 : Return OleDb.OleDbType.VarChar
            Case 43 : Return OleDb.OleDbType.VarChar
            Case 44 : Return OleDb.OleDbType.VarChar
            Case 45 : Return OleDb.OleDbType.VarChar
            Case 46 : Return OleDb.OleDbType.VarChar
            Case 47 : Return OleDb.OleDbType.VarChar
            Case 48 : Return OleDb.OleDbType.VarChar
            Case 49 : Return OleDb.OleDbType.VarChar
            Case 50 : Return OleDb.OleDbType.VarChar
            Case 51 : Return OleDb.OleDbType.VarChar
            Case 52 : Return OleDb.OleDbType.VarChar
            Case 53 : Return OleDb.OleDbType.VarChar
            Case 54 : Return OleDb.OleDbType.VarChar
            Case 55 : Return OleDb.OleDbType.VarChar
            Case 56 : Return OleDb.OleDbType.VarChar
            Case 57 : Return OleDb.OleDbType.VarChar
            Case 58 : Return OleDb.OleDbType.VarChar
            Case 59 : Return OleDb.OleDbType.VarChar
            Case 60 : Return OleDb.OleDbType.VarChar
            Case 61 : Return OleDb.OleDbType.VarChar
            Case 62 : Return OleDb.OleDbType.VarChar
            Case 63 : Return OleDb.OleDbType.VarChar
            Case 64 : Return OleDb.OleDbType.VarChar
            Case 65 : Return OleDb.OleDbType.VarChar
            Case 66 : Return OleDb.OleDbType.VarChar
            Case 67 : Return OleDb.OleDbType.VarChar
            Case 68 : Return OleDb.OleDbType.VarChar
            Case 69 : Return OleDb.OleDbType.VarChar
            Case 70 : Return OleDb.OleDbType.VarChar
            Case 71 : Return OleDb.OleDbType.VarChar
            Case 72 : Return OleDb.OleDbType.VarChar
            Case 73 : Return OleDb.OleDbType.VarChar
            Case 74 : Return OleDb.OleDbType.VarChar
            Case 75 : Return OleDb.OleDbType.VarChar
            Case 76 : Return OleDb.OleDbType.VarChar
            Case 77 : Return OleDb.OleDbType.VarChar
            Case 78 : Return OleDb.OleDbType.VarChar
            Case 79 : Return OleDb.OleDbType.VarChar
            Case 80 : Return OleDb.OleDbType.VarChar
            ' The numeric flags switch back to Numeric, matching their Double properties.
            Case 81 : Return OleDb.OleDbType.Numeric
            Case 82 : Return OleDb.OleDbType.Numeric
            Case 83 : Return OleDb.OleDbType.Numeric
            Case 84 : Return OleDb.OleDbType.Numeric
            Case 85 : Return OleDb.OleDbType.Numeric
        End Select
    End Function

    ''' <summary>
    ''' Returns the column name for the current slot. Each name is the property name spelled out as
    ''' a literal, so renaming a property without editing its string here leaves the column name as
    ''' it was. The function is declared As Object although every branch returns a String, and a
    ''' position outside 0 to 85 returns Nothing. Example: at position 85 this yields "FlagN5",
    ''' while CurrObjVal yields the FlagN5 Double and CurrObjOleDataType yields Numeric.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            ' The parentheses only group the literal; each Case returns a plain String.
            Case 0 : Return ("ID")
            Case 1 : Return ("Amount")
            Case 2 : Return ("ElementName")
            Case 3 : Return ("FYear")
            Case 4 : Return ("FrmType")
            Case 5 : Return ("DateOfAllotment")
            Case 6 : Return ("DateOfPassingShrHldrReso")
            Case 7 : Return ("SRNOfFormMGT_14")
            Case 8 : Return ("PrefShr")
            Case 9 : Return ("EqShrWithoutDiffRights")
            Case 10 : Return ("EqShrWithDiffRights")
            Case 11 : Return ("Debentures")
            ' From 12 onward, the suffix digit equals (position − 8) \ 4 and the remainder picks
            ' the member. For example, 61 gives 13 with remainder 1, hence
            ' "EqShrWithoutDiffRights13".
            Case 12 : Return ("PrefShr1")
            Case 13 : Return ("EqShrWithoutDiffRights1")
            Case 14 : Return ("EqShrWithDiffRights1")
            Case 15 : Return ("Debentures1")
            Case 16 : Return ("PrefShr2")
            Case 17 : Return ("EqShrWithoutDiffRights2")
            Case 18 : Return ("EqShrWithDiffRights2")
            Case 19 : Return ("Debentures2")
            Case 20 : Return ("PrefShr3")
            Case 21 : Return ("EqShrWithoutDiffRights3")
            Case 22 : Return ("EqShrWithDiffRights3")
            Case 23 : Return ("Debentures3")
            Case 24 : Return ("PrefShr4")
            Case 25 : Return ("EqShrWithoutDiffRights4")
            Case 26 : Return ("EqShrWithDiffRights4")
            Case 27 : Return ("Debentures4")
            Case 28 : Return ("PrefShr5")
            Case 29 : Return ("EqShrWithoutDiffRights5")
            Case 30 : Return ("EqShrWithDiffRights5")
            Case 31 : Return ("Debentures5")
            Case 32 : Return ("PrefShr6")
            Case 33 : Return ("EqShrWithoutDiffRights6")
            Case 34 : Return ("EqShrWithDiffRights6")
            Case 35 : Return ("Debentures6")
            Case 36 : Return ("PrefShr7")
            Case 37 : Return ("EqShrWithoutDiffRights7")
            Case 38 : Return ("EqShrWithDiffRights7")
            Case 39 : Return ("Debentures7")
            Case 40 : Return ("PrefShr8")
            Case 41 : Return ("EqShrWithoutDiffRights8")
            Case 42 : Return ("EqShrWithDiffRights8")
            Case 43 : Return ("Debentures8")
            Case 44 : Return ("PrefShr9")
            Case 45 : Return ("EqShrWithoutDiffRights9")
            Case 46 : Return ("EqShrWithDiffRights9")
            Case 47 : Return ("Debentures9")
            Case 48 : Return ("PrefShr10")
            Case 49 : Return ("EqShrWithoutDiffRights10")
            Case 50 : Return ("EqShrWithDiffRights10")
            Case 51 : Return ("Debentures10")
            Case 52 : Return ("PrefShr11")
            Case 53 : Return ("EqShrWithoutDiffRights11")
            Case 54 : Return ("EqShrWithDiffRights11")
            Case 55 : Return ("Debentures11")
            Case 56 : Return ("PrefShr12")
            Case 57 : Return ("EqShrWithoutDiffRights12")
            Case 58 : Return ("EqShrWithDiffRights12")
            Case 59 : Return ("Debentures12")
            Case 60 : Return ("PrefShr13")
            Case 61 : Return ("EqShrWithoutDiffRights13")
            Case 62 : Return ("EqShrWithDiffRights13")
            Case 63 : Return ("Debentures13")
            Case 64 : Return ("PrefShr14")
            Case 65 : Return ("EqShrWithoutDiffRights14")
            Case 66 : Return ("EqShrWithDiffRights14")
            Case 67 : Return ("Debentures14")
            Case 68 : Return ("PrefShr15")
            Case 69 : Return ("EqShrWithoutDiffRights15")
            Case 70 : Return ("EqShrWithDiffRights15")
            Case 71 : Return ("Debentures15")
            Case 72 : Return ("PrefShr16")
            Case 73 : Return ("EqShrWithoutDiffRights16")
            Case 74 : Return ("EqShrWithDiffRights16")
            Case 75 : Return ("Debentures16")
            ' The flag names follow the last group in the same order as CurrObjVal, where 76 is
            ' FlagC1 and 81 is FlagN1.
            Case 76 : Return ("FlagC1")
            Case 77 : Return ("FlagC2")
            Case 78 : Return ("FlagC3")
            Case 79 : Return ("FlagC4")
            Case 80 : Return ("FlagC5")
            Case 81 : Return ("FlagN1")
            Case 82 : Return ("FlagN2")
            Case 83 : Return ("FlagN3")
            Case 84 : Return ("FlagN4")
            Case 85 : Return ("FlagN5")
        End Select
    End Function

End Class
