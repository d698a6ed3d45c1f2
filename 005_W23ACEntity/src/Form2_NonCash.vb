''' <summary>
''' Holds one row of the filing and hands it out one column at a time: the inherited Pvt_Position
''' picks an index from 0 to 67, and CurrObjVal, CurrObjOleDataType and GetObjName answer with that
''' column's value, OLE DB type and column name. The three Select blocks are parallel tables keyed
''' by the same index. A column that is added, removed or moved in one of them must change in the
''' other two at the same number, or values, types and names will no longer line up. Every private
''' field is an Integer, Double or String, which is what the Serializable attribute serializes.
''' </summary>
<Serializable()> Public Class Form2_NonCash
    Inherits Entity_BaseClass

    ''' <summary>
    ''' This is the only constructor, so every instance passes the same
    ''' clsADOConstString.FormII_tbStr value to the Entity_BaseClass constructor before any property
    ''' is set.
    ''' </summary>
    Public Sub New()
        MyBase.New(clsADOConstString.FormII_tbStr)

    End Sub

    ''' <summary>
    ''' Every backing field starts at 0 or an empty string, so a new record returns a non-Nothing
    ''' value at every position. A String position becomes Nothing only if a caller assigns Nothing,
    ''' because no setter checks its input.
    ''' </summary>
    Private _ID As Integer = 0
    ''' <summary>
    ''' _Amount is the only Double among the first columns and is read back at position 1.
    ''' </summary>
    Private _Amount As Double = 0
    ''' <summary>
    ''' _ElementName, _FYear and _FrmType fill positions 2, 3 and 4. No code in this class reads or
    ''' checks them, so any filtering by year or form type happens in the caller.
    ''' </summary>
    Private _ElementName As String = ""
    Private _FYear As Integer = 0
    Private _FrmType As String = ""
    ''' <summary>
    ''' Both dates are kept as plain text. Nothing here parses or validates them, so whatever format
    ''' the caller writes is passed through unchanged at positions 5 and 6.
    ''' </summary>
    Private _DateOfAllotment As String = ""
    Private _DateOfPassingShrHldrReso As String = ""
    ''' <summary>
    ''' Stored as text and read back at position 7.
    ''' </summary>
    Private _SRNOfFormMGT_14 As String = ""
    ''' <summary>
    ''' _PrefShr through _Debentures8 make nine groups of four: an unsuffixed group and groups 1 to
    ''' 8, each ordered PrefShr, EqShrWithoutDiffRights, EqShrWithDiffRights, Debentures. Group k
    ''' starts at position 8 + 4k, so group 0 covers 8 to 11 and group 8 covers 40 to 43. The counts
    ''' are strings, so this class does no numeric checks or sums on them.
    ''' </summary>
    Private _PrefShr As String = ""
    Private _EqShrWithoutDiffRights As String = ""
    Private _EqShrWithDiffRights As String = ""
    Private _Debentures As String = ""
    ''' <summary>
    ''' First suffixed group. Its four fields map to positions 12 to 15, which is 8 + 4 × 1 onward.
    ''' </summary>
    Private _PrefShr1 As String = ""
    Private _EqShrWithoutDiffRights1 As String = ""
    Private _EqShrWithDiffRights1 As String = ""
    Private _Debentures1 As String = ""
    Private _PrefShr2 As String = ""
    Private _EqShrWithoutDiffRights2 As String = ""
    Private _EqShrWithDiffRights2 As String = ""
    Private _Debentures2 As String = ""
    Private _PrefShr3 As String = ""
    Private _EqShrWithoutDiffRights3 As String = ""
    Private _EqShrWithDiffRights3 As String = ""
    Private _Debentures3 As String = ""
    ''' <summary>
    ''' Group 4 starts at 8 + 4 × 4 = 24, so _PrefShr4 to _Debentures4 are positions 24 to 27.
    ''' </summary>
    Private _PrefShr4 As String = ""
    Private _EqShrWithoutDiffRights4 As String = ""
    Private _EqShrWithDiffRights4 As String = ""
    Private _Debentures4 As String = ""
    Private _PrefShr5 As String = ""
    Private _EqShrWithoutDiffRights5 As String = ""
    Private _EqShrWithDiffRights5 As String = ""
    Private _Debentures5 As String = ""
    Private _PrefShr6 As String = ""
    Private _EqShrWithoutDiffRights6 As String = ""
    Private _EqShrWithDiffRights6 As String = ""
    Private _Debentures6 As String = ""
    Private _PrefShr7 As String = ""
    Private _EqShrWithoutDiffRights7 As String = ""
    Private _EqShrWithDiffRights7 As String = ""
    Private _Debentures7 As String = ""
    ''' <summary>
    ''' Last group. 8 + 4 × 8 = 40, so these four fields end at position 43, and the next free
    ''' index, 44, goes to _PropAcquird_Desc.
    ''' </summary>
    Private _PrefShr8 As String = ""
    Private _EqShrWithoutDiffRights8 As String = ""
    Private _EqShrWithDiffRights8 As String = ""
    Private _Debentures8 As String = ""
    ''' <summary>
    ''' Six Desc/Value pairs follow in positions 44 to 55, with the description at the even index
    ''' and its value at the odd one after it. The values are strings, so a blank or non-numeric
    ''' entry is stored as given.
    ''' </summary>
    Private _PropAcquird_Desc As String = ""
    Private _PropAcquird_Value As String = ""
    Private _Goodwill_Desc As String = ""
    Private _Goodwill_Value As String = ""
    Private _Services_Desc As String = ""
    Private _Services_Value As String = ""
    ''' <summary>
    ''' _Debentures_Desc and _Debentures_Value are separate from the per-group _Debentures fields.
    ''' They sit at positions 50 and 51, while the unsuffixed _Debentures count is at 11.
    ''' </summary>
    Private _Debentures_Desc As String = ""
    Private _Debentures_Value As String = ""
    Private _Loans_Desc As String = ""
    Private _Loans_Value As String = ""
    Private _OtherItems_Desc As String = ""
    Private _OtherItems_Value As String = ""
    ''' <summary>
    ''' Positions 56 and 57, stored as free text. Nothing here limits them to any particular set of
    ''' values.
    ''' </summary>
    Private _AgreementExecuted As String = ""
    Private _ValuationReport As String = ""


    ''' <summary>
    ''' Five spare text columns, at positions 58 to 62. This class gives them no meaning beyond
    ''' storing and returning them.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""
    Private _FlagC5 As String = ""

    ''' <summary>
    ''' Five spare numeric columns, at positions 63 to 67. They are the only fields after position 1
    ''' that are reported as Double.
    ''' </summary>
    Private _FlagN1 As Double = 0
    Private _FlagN2 As Double = 0
    Private _FlagN3 As Double = 0
    Private _FlagN4 As Double = 0
    Private _FlagN5 As Double = 0
#Region "Properties"
    ''' <summary>
    ''' This property has no access modifier. In a VB class that makes it Public, like the rest. It
    ''' is read back at position 0.
    ''' </summary>
    Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal Value As Integer)
            _ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Reported at position 1 with an OLE DB type of Double, which matches its declared type.
    ''' </summary>
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal Value As Double)
            _Amount = Value
        End Set
    End Property

    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal Value As String)
            _ElementName = Value
        End Set
    End Property


    ''' <summary>
    ''' The Integer value is read back at position 3.
    ''' </summary>
    Public Property FYear() As Integer
        Get
            Return _FYear
        End Get
        Set(ByVal Value As Integer)
            _FYear = Value
        End Set
    End Property

    ''' <summary>
    ''' The text is returned unchanged at position 4.
    ''' </summary>
    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal Value As String)
            _FrmType = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores any string, including an empty one or Nothing. Date format is left
    ''' entirely to the caller, and the value comes back at position 5.
    ''' </summary>
    Public Property DateOfAllotment() As String
        Get
            Return _DateOfAllotment
        End Get
        Set(ByVal Value As String)
            _DateOfAllotment = Value
        End Set
    End Property

    ''' <summary>
    ''' Read back at position 6. No rule here links this date to DateOfAllotment.
    ''' </summary>
    Public Property DateOfPassingShrHldrReso() As String
        Get
            Return _DateOfPassingShrHldrReso
        End Get
        Set(ByVal Value As String)
            _DateOfPassingShrHldrReso = Value
        End Set
    End Property

    ''' <summary>
    ''' Read back at position 7, the last column before the share-count groups start at 8.
    ''' </summary>
    Public Property SRNOfFormMGT_14() As String
        Get
            Return _SRNOfFormMGT_14
        End Get
        Set(ByVal Value As String)
            _SRNOfFormMGT_14 = Value
        End Set
    End Property

    ''' <summary>
    ''' Opens the unsuffixed share group at position 8. The next three properties follow at 9, 10
    ''' and 11.
    ''' </summary>
    Public Property PrefShr() As String
        Get
            Return _PrefShr
        End Get
        Set(ByVal Value As String)
            _PrefShr = Value
        End Set
    End Property

    Public Property EqShrWithoutDiffRights() As String
        Get
            Return _EqShrWithoutDiffRights
        End Get
        Set(ByVal Value As String)
            _EqShrWithoutDiffRights = Value
        End Set
    End Property

    Public Property EqShrWithDiffRights() As String
        Get
            Return _EqShrWithDiffRights
        End Get
        Set(ByVal Value As String)
            _EqShrWithDiffRights = Value
        End Set
    End Property

    ''' <summary>
    ''' Unsuffixed debenture count, at position 11. Do not confuse it with Debentures_Desc and
    ''' Debentures_Value at 50 and 51.
    ''' </summary>
    Public Property Debentures() As String
        Get
            Return _Debentures
        End Get
        Set(ByVal Value As String)
            _Debentures = Value
        End Set
    End Property

    ''' <summary>
    ''' Group 1 begins here, at position 12.
    ''' </summary>
    Public Property PrefShr1() As String
        Get
            Return _PrefShr1
        End Get
        Set(ByVal Value As String)
            _PrefShr1 = Value
        End Set
    End Property

    Public Property EqShrWithoutDiffRights1() As String
        Get
            Return _EqShrWithoutDiffRights1
        End Get
        Set(ByVal Value As String)
            _EqShrWithoutDiffRights1 = Value
        End Set
    End Property

    Public Property EqShrWithDiffRights1() As String
        Get
            Return _EqShrWithDiffRights1
        End Get
        Set(ByVal Value As String)
            _EqShrWithDiffRights1 = Value
        End Set
    End Property

    Public Property Debentures1() As String
        Get
            Return _Debentures1
        End Get
        Set(ByVal Value As String)
            _Debentures1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Group 2: 8 + 4 × 2 = 16, so PrefShr2 is at 16 and Debentures2 at 19.
    ''' </summary>
    Public Property PrefShr2() As String
        Get
            Return _PrefShr2
        End Get
        Set(ByVal Value As String)
            _PrefShr2 = Value
        End Set
    End Property

    Public Property EqShrWithoutDiffRights2() As String
        Get
            Return _EqShrWithoutDiffRights2
        End Get
        Set(ByVal Value As String)
            _EqShrWithoutDiffRights2 = Value
        End Set
    End Property

    Public Property EqShrWithDiffRights2() As String
        Get
            Return _EqShrWithDiffRights2
        End Get
        Set(ByVal Value As String)
            _EqShrWithDiffRights2 = Value
        End Set
    End Property

    Public Property Debentures2() As String
        Get
            Return _Debentures2
        End Get
        Set(ByVal Value As String)
            _Debentures2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Group 3 starts at 20. For example, EqShrWithoutDiffRights3 is offset 1 in that group, giving
    ''' 21.
    ''' </summary>
    Public Property PrefShr3() As String
        Get
            Return _PrefShr3
        End Get
        Set(ByVal Value As String)
            _PrefShr3 = Value
        End Set
    End Property

    Public Property EqShrWithoutDiffRights3() As String
        Get
            Return _EqShrWithoutDiffRights3
        End Get
        Set(ByVal Value As String)
            _EqShrWithoutDiffRights3 = Value
        End Set
    End Property

    Public Property EqShrWithDiffRights3() As String
        Get
            Return _EqShrWithDiffRights3
        End Get
        Set(ByVal Value As String)
            _EqShrWithDiffRights3 = Value
        End Set
    End Property

    Public Property Debentures3() As String
        Get
            Return _Debentures3
        End Get
        Set(ByVal Value As String)
            _Debentures3 = Value
        End Set
    End Property

    Public Property PrefShr4() As String
        Get
            Return _PrefShr4
        End Get
        Set(ByVal Value As String)
            _PrefShr4 = Value
        End Set
    End Property

    Public Property EqShrWithoutDiffRights4() As String
        Get
            Return _EqShrWithoutDiffRights4
        End Get
        Set(ByVal Value As String)
            _EqShrWithoutDiffRights4 = Value
        End Set
    End Property

    Public Property EqShrWithDiffRights4() As String
        Get
            Return _EqShrWithDiffRights4
        End Get
        Set(ByVal Value As String)
            _EqShrWithDiffRights4 = Value
        End Set
    End Property

    Public Property Debentures4() As String
        Get
            Return _Debentures4
        End Get
        Set(ByVal Value As String)
            _Debentures4 = Value
        End Set
    End Property

    ''' <summary>
    ''' Group 5: 8 + 4 × 5 = 28, so PrefShr5 to Debentures5 cover 28 to 31.
    ''' </summary>
    Public Property PrefShr5() As String
        Get
            Return _PrefShr5
        End Get
        Set(ByVal Value As String)
            _PrefShr5 = Value
        End Set
    End Property

    Public Property EqShrWithoutDiffRights5() As String
        Get
            Return _EqShrWithoutDiffRights5
        End Get
        Set(ByVal Value As String)
            _EqShrWithoutDiffRights5 = Value
        End Set
    End Property

    Public Property EqShrWithDiffRights5() As String
        Get
            Return _EqShrWithDiffRights5
        End Get
        Set(ByVal Value As String)
            _EqShrWithDiffRights5 = Value
        End Set
    End Property

    Public Property Debentures5() As String
        Get
            Return _Debentures5
        End Get
        Set(ByVal Value As String)
            _Debentures5 = Value
        End Set
    End Property

    ''' <summary>
    ''' Group 6 covers 32 to 35.
    ''' </summary>
    Public Property PrefShr6() As String
        Get
            Return _PrefShr6
        End Get
        Set(ByVal Value As String)
            _PrefShr6 = Value
        End Set
    End Property

    Public Property EqShrWithoutDiffRights6() As String
        Get
            Return _EqShrWithoutDiffRights6
        End Get
        Set(ByVal Value As String)
            _EqShrWithoutDiffRights6 = Value
        End Set
    End Property

    Public Property EqShrWithDiffRights6() As String
        Get
            Return _EqShrWithDiffRights6
        End Get
        Set(ByVal Value As String)
            _EqShrWithDiffRights6 = Value
        End Set
    End Property

    Public Property Debentures6() As String
        Get
            Return _Debentures6
        End Get
        Set(ByVal Value As String)
            _Debentures6 = Value
        End Set
    End Property

    ''' <summary>
    ''' Group 7 covers 36 to 39.
    ''' </summary>
    Public Property PrefShr7() As String
        Get
            Return _PrefShr7
        End Get
        Set(ByVal Value As String)
            _PrefShr7 = Value
        End Set
    End Property

    Public Property EqShrWithoutDiffRights7() As String
        Get
            Return _EqShrWithoutDiffRights7
        End Get
        Set(ByVal Value As String)
            _EqShrWithoutDiffRights7 = Value
        End Set
    End Property

    Public Property EqShrWithDiffRights7() As String
        Get
            Return _EqShrWithDiffRights7
        End Get
        Set(ByVal Value As String)
            _EqShrWithDiffRights7 = Value
        End Set
    End Property

    Public Property Debentures7() As String
        Get
            Return _Debentures7
        End Get
        Set(ByVal Value As String)
            _Debentures7 = Value
        End Set
    End Property

    ''' <summary>
    ''' Group 8, the last share group, covers 40 to 43. There is no group 9, so adding one would
    ''' push every later position up by four in all three Select blocks.
    ''' </summary>
    Public Property PrefShr8() As String
        Get
            Return _PrefShr8
        End Get
        Set(ByVal Value As String)
            _PrefShr8 = Value
        End Set
    End Property

    Public Property EqShrWithoutDiffRights8() As String
        Get
            Return _EqShrWithoutDiffRights8
        End Get
        Set(ByVal Value As String)
            _EqShrWithoutDiffRights8 = Value
        End Set
    End Property

    Public Property EqShrWithDiffRights8() As String
        Get
            Return _EqShrWithDiffRights8
        End Get
        Set(ByVal Value As String)
            _EqShrWithDiffRights8 = Value
        End Set
    End Property

    Public Property Debentures8() As String
        Get
            Return _Debentures8
        End Get
        Set(ByVal Value As String)
            _Debentures8 = Value
        End Set
    End Property

    ''' <summary>
    ''' Start of the Desc/Value pairs at 44. PropAcquird_Value follows at 45.
    ''' </summary>
    Public Property PropAcquird_Desc() As String
        Get
            Return _PropAcquird_Desc
        End Get
        Set(ByVal Value As String)
            _PropAcquird_Desc = Value
        End Set
    End Property

    Public Property PropAcquird_Value() As String
        Get
            Return _PropAcquird_Value
        End Get
        Set(ByVal Value As String)
            _PropAcquird_Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Goodwill pair, at positions 46 and 47.
    ''' </summary>
    Public Property Goodwill_Desc() As String
        Get
            Return _Goodwill_Desc
        End Get
        Set(ByVal Value As String)
            _Goodwill_Desc = Value
        End Set
    End Property

    Public Property Goodwill_Value() As String
        Get
            Return _Goodwill_Value
        End Get
        Set(ByVal Value As String)
            _Goodwill_Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Services pair, at positions 48 and 49.
    ''' </summary>
    Public Property Services_Desc() As String
        Get
            Return _Services_Desc
        End Get
        Set(ByVal Value As String)
            _Services_Desc = Value
        End Set
    End Property

    Public Property Services_Value() As String
        Get
            Return _Services_Value
        End Get
        Set(ByVal Value As String)
            _Services_Value = Value
        End Set
    End Property

    ''' <summary>
    ''' This pair, at 50 and 51, is independent of the per-group Debentures properties. Writing one
    ''' never changes the other.
    ''' </summary>
    Public Property Debentures_Desc() As String
        Get
            Return _Debentures_Desc
        End Get
        Set(ByVal Value As String)
            _Debentures_Desc = Value
        End Set
    End Property

    Public Property Debentures_Value() As String
        Get
            Return _Debentures_Value
        End Get
        Set(ByVal Value As String)
            _Debentures_Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Loans pair, at positions 52 and 53.
    ''' </summary>
    Public Property Loans_Desc() As String
        Get
            Return _Loans_Desc
        End Get
        Set(ByVal Value As String)
            _Loans_Desc = Value
        End Set
    End Property

    Public Property Loans_Value() As String
        Get
            Return _Loans_Value
        End Get
        Set(ByVal Value As String)
            _Loans_Value = Value
        End Set
    End Property

    ''' <summary>
    ''' OtherItems pair, at 54 and 55, ends the Desc/Value block.
    ''' </summary>
    Public Property OtherItems_Desc() As String
        Get
            Return _OtherItems_Desc
        End Get
        Set(ByVal Value As String)
            _OtherItems_Desc = Value
        End Set
    End Property

    Public Property OtherItems_Value() As String
        Get
            Return _OtherItems_Value
        End Get
        Set(ByVal Value As String)
            _OtherItems_Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Read back at position 56, and ValuationReport at 57. Both hold free text.
    ''' </summary>
    Public Property AgreementExecuted() As String
        Get
            Return _AgreementExecuted
        End Get
        Set(ByVal Value As String)
            _AgreementExecuted = Value
        End Set
    End Property

    Public Property ValuationReport() As String
        Get
            Return _ValuationReport
        End Get
        Set(ByVal Value As String)
            _ValuationReport = Value
        End Set
    End Property

    ''' <summary>
    ''' FlagC1 to FlagC5 fill positions 58 to 62 and are the last columns typed VarChar.
    ''' </summary>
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

    Public Property FlagC5() As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal Value As String)
            _FlagC5 = Value
        End Set
    End Property

    ''' <summary>
    ''' FlagN1 to FlagN5 fill positions 63 to 67 and are the last entries in every Select block.
    ''' Position 67 is the highest index this class answers.
    ''' </summary>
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

    Public Property FlagN5() As Double
        Get
            Return _FlagN5
        End Get
        Set(ByVal Value As Double)
            _FlagN5 = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Returns the current column's value, boxed as Object, for the index held in Pvt_Position. It
    ''' reads through the public properties rather than the fields, so the value always matches what
    ''' a caller would see through that property.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' Pvt_Position is inherited and never assigned in this class, so the caller must set it
        ' first. Any value outside 0 to 67 matches no Case, and the function ends without a
        ' Return, which in VB yields Nothing.
        Select Case Pvt_Position
            Case 0
                ' ID is an Integer, so the Object returned here holds a boxed Integer.
                Return Me.ID
            Case 1
                ' Amount comes back as a boxed Double.
                Return Me.Amount
            Case 2
                Return Me.ElementName
            Case 3
                ' FYear comes back as a boxed Integer, the only Integer besides ID.
                Return Me.FYear
            Case 4
                Return Me.FrmType
            Case 5
                Return Me.DateOfAllotment
            Case 6
                Return Me.DateOfPassingShrHldrReso
            Case 7
                Return Me.SRNOfFormMGT_14
            Case 8
                ' Positions 8 to 43 follow the 8 + 4k rule. Position 8 is k = 0, offset 0, so
                ' PrefShr.
                Return Me.PrefShr
            Case 9
                Return Me.EqShrWithoutDiffRights
            Case 10
                Return Me.EqShrWithDiffRights
            Case 11
                Return Me.Debentures
            Case 12
                Return Me.PrefShr1
            Case 13
                Return Me.EqShrWithoutDiffRights1
            Case 14
                Return Me.EqShrWithDiffRights1
            Case 15
                Return Me.Debentures1
            Case 16
                Return Me.PrefShr2
            Case 17
                Return Me.EqShrWithoutDiffRights2
            Case 18
                Return Me.EqShrWithDiffRights2
            Case 19
                Return Me.Debentures2
            Case 20
                Return Me.PrefShr3
            Case 21
                ' Worked example: 21 − 8 = 13, and 13 = 4 × 3 + 1, so this is group 3, offset 1,
                ' which is EqShrWithoutDiffRights3.
                Return Me.EqShrWithoutDiffRights3
            Case 22
                Return Me.EqShrWithDiffRights3
            Case 23
                Return Me.Debentures3
            Case 24
                Return Me.PrefShr4
            Case 25
                Return Me.EqShrWithoutDiffRights4
            Case 26
                Return Me.EqShrWithDiffRights4
            Case 27
                Return Me.Debentures4
            Case 28
                Return Me.PrefShr5
            Case 29
                Return Me.EqShrWithoutDiffRights5
            Case 30
                Return Me.EqShrWithDiffRights5
            Case 31
                Return Me.Debentures5
            Case 32
                Return Me.PrefShr6
            Case 33
                Return Me.EqShrWithoutDiffRights6
            Case 34
                Return Me.EqShrWithDiffRights6
            Case 35
                Return Me.Debentures6
            Case 36
                Return Me.PrefShr7
            Case 37
                Return Me.EqShrWithoutDiffRights7
            Case 38
                Return Me.EqShrWithDiffRights7
            Case 39
                Return Me.Debentures7
            Case 40
                Return Me.PrefShr8
            Case 41
                Return Me.EqShrWithoutDiffRights8
            Case 42
                Return Me.EqShrWithDiffRights8
            Case 43
                ' 43 − 8 = 35 = 4 × 8 + 3, so this is group 8, offset 3, which is Debentures8, the
                ' last share-group column.
                Return Me.Debentures8
            Case 44
                ' From here to 55 the entries alternate: an even position returns a description
                ' and the next odd one its value. For example, 49 is odd and comes after 48, so it
                ' returns Services_Value.
                Return Me.PropAcquird_Desc
            Case 45
                Return Me.PropAcquird_Value
            Case 46
                Return Me.Goodwill_Desc
            Case 47
                Return Me.Goodwill_Value
            Case 48
                Return Me.Services_Desc
            Case 49
                Return Me.Services_Value
            Case 50
                Return Me.Debentures_Desc
            Case 51
                Return Me.Debentures_Value
            Case 52
                Return Me.Loans_Desc
            Case 53
                Return Me.Loans_Value
            Case 54
                Return Me.OtherItems_Desc
            Case 55
                Return Me.OtherItems_Value
            Case 56
                Return Me.AgreementExecuted
            Case 57
                Return Me.ValuationReport
            Case 58
                ' Spare text flags come back as strings, and as empty strings if never set.
                Return Me.FlagC1
            Case 59
                Return Me.FlagC2
            Case 60
                Return Me.FlagC3
            Case 61
                Return Me.FlagC4
            Case 62
                Return Me.FlagC5
            Case 63
                ' The numeric flags come back as boxed Doubles, 0 if never set.
                Return Me.FlagN1
            Case 64
                Return Me.FlagN2
            Case 65
                Return Me.FlagN3
            Case 66
                Return Me.FlagN4
            Case 67
                ' Last value case. Any position past 67 falls out of the Select and returns
                ' Nothing.
                Return Me.FlagN5

        End Select
    End Function

    ''' <summary>
    ''' Gives the OLE DB type for the current index, using the same 0 to 67 numbering as CurrObjVal.
    ''' Types come from clsEntityOLEDataType and fall into three runs: Double for 0 and 1, VarChar
    ''' for 2 through 62, and Double for 63 through 67.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        ' An index outside 0 to 67 matches no Case, so the function returns the zero value of
        ' OleDbType.
        Select Case Pvt_Position
            Case 0
                ' Positions 0 and 1 both report Double.
                Return clsEntityOLEDataType.Double
            Case 1
                Return clsEntityOLEDataType.Double

            Case 2
                ' From position 2 through 62 every column reports VarChar, covering the dates, the
                ' share-group counts, the Desc/Value pairs and the text flags.
                Return clsEntityOLEDataType.VarChar
            Case 3
                Return clsEntityOLEDataType.VarChar
            Case 4
                Return clsEntityOLEDataType.VarChar
            Case 5
                Return clsEntityOLEDataType.VarChar
            Case 6
                Return clsEntityOLEDataType.VarChar
            Case 7
                Return clsEntityOLEDataType.VarChar
            Case 8
                ' Position 8, the first share-group column. Like the other 35 group columns, it is
                ' reported as VarChar because the properties hold strings.
                Return clsEntityOLEDataType.VarChar
            Case 9
                Return clsEntityOLEDataType.VarChar
            Case 10
                Return clsEntityOLEDataType.VarChar
            Case 11
                Return clsEntityOLEDataType.VarChar
            Case 12
                Return clsEntityOLEDataType.VarChar
            Case 13
                Return clsEntityOLEDataType.VarChar
            Case 14
                Return clsEntityOLEDataType.VarChar
            Case 15
                Return clsEntityOLEDataType.VarChar
            Case 16
                Return clsEntityOLEDataType.VarChar
            Case 17
                Return clsEntityOLEDataType.VarChar
            Case 18
                Return clsEntityOLEDataType.VarChar
            Case 19
                Return clsEntityOLEDataType.VarChar
            Case 20
                Return clsEntityOLEDataType.VarChar
            Case 21
                Return clsEntityOLEDataType.VarChar
            Case 22
                Return clsEntityOLEDataType.VarChar
            Case 23
                Return clsEntityOLEDataType.VarChar
            Case 24
                Return clsEntityOLEDataType.VarChar
            Case 25
                Return clsEntityOLEDataType.VarChar
            Case 26
                Return clsEntityOLEDataType.VarChar
            Case 27
                Return clsEntityOLEDataType.VarChar
            Case 28
                Return clsEntityOLEDataType.VarChar
            Case 29
                Return clsEntityOLEDataType.VarChar
            Case 30
                Return clsEntityOLEDataType.VarChar
            Case 31
                Return clsEntityOLEDataType.VarChar
            Case 32
                Return clsEntityOLEDataType.VarChar
            Case 33
                Return clsEntityOLEDataType.VarChar
            Case 34
                Return clsEntityOLEDataType.VarChar
            Case 35
                Return clsEntityOLEDataType.VarChar
            Case 36
                Return clsEntityOLEDataType.VarChar
            Case 37
                Return clsEntityOLEDataType.VarChar
            Case 38
                Return clsEntityOLEDataType.VarChar
            Case 39
                Return clsEntityOLEDataType.VarChar
            Case 40
                Return clsEntityOLEDataType.VarChar
            Case 41
                Return clsEntityOLEDataType.VarChar
            Case 42
                Return clsEntityOLEDataType.VarChar
            Case 43
                Return clsEntityOLEDataType.VarChar
            Case 44
                ' Positions 44 to 55, the Desc/Value pairs, report VarChar for both description
                ' and value.
                Return clsEntityOLEDataType.VarChar
            Case 45
                Return clsEntityOLEDataType.VarChar
            Case 46
                Return clsEntityOLEDataType.VarChar
            Case 47
                Return clsEntityOLEDataType.VarChar
            Case 48
                Return clsEntityOLEDataType.VarChar
            Case 49
                Return clsEntityOLEDataType.VarChar
            Case 50
                Return clsEntityOLEDataType.VarChar
            Case 51
                Return clsEntityOLEDataType.VarChar
            Case 52
                Return clsEntityOLEDataType.VarChar
            Case 53
                Return clsEntityOLEDataType.VarChar
            Case 54
                Return clsEntityOLEDataType.VarChar
            Case 55
                Return clsEntityOLEDataType.VarChar
            Case 56
                Return clsEntityOLEDataType.VarChar
            Case 57
                Return clsEntityOLEDataType.VarChar
            Case 58
                ' Positions 58 to 62, the text flags, are the last VarChar entries.
                Return clsEntityOLEDataType.VarChar
            Case 59
                Return clsEntityOLEDataType.VarChar
            Case 60
                Return clsEntityOLEDataType.VarChar
            Case 61
                Return clsEntityOLEDataType.VarChar
            Case 62
                Return clsEntityOLEDataType.VarChar
            Case 63
                ' From 63 the type switches back to Double for the numeric flags FlagN1 to FlagN5.
                Return clsEntityOLEDataType.Double
            Case 64
                Return clsEntityOLEDataType.Double
            Case 65
                Return clsEntityOLEDataType.Double
            Case 66
                Return clsEntityOLEDataType.Double
            Case 67
                ' Last type case, for FlagN5. A column added after 67 needs a matching Case here
                ' as well as in the other two blocks.
                Return clsEntityOLEDataType.Double
        End Select
    End Function

    ''' <summary>
    ''' Returns the column name for the current index from clsEntityName, using the same numbering
    ''' as the value and type blocks. The declared return type is Object, and out-of-range positions
    ''' return Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        ' Each Case here must name the same column that CurrObjVal returns at that index. For
        ' example, 7 returns the name for SRNOfFormMGT_14 in both.
        Select Case Pvt_Position
            Case 0
                ' Position 0 pairs the ID column name with the value from the ID property.
                Return clsEntityName.ID
            Case 1
                Return clsEntityName.Amount
            Case 2
                Return clsEntityName.ElementName
            Case 3
                Return clsEntityName.FYear
            Case 4
                Return clsEntityName.FrmType
            Case 5
                Return clsEntityName.DateOfAllotment
            Case 6
                Return clsEntityName.DateOfPassingShrHldrReso
            Case 7
                Return clsEntityName.SRNOfFormMGT_14
            Case 8
                ' Position 8 names PrefShr, the first of the 36 share-group columns that run to
                ' 43.
                Return clsEntityName.PrefShr
            Case 9
                Return clsEntityName.EqShrWithoutDiffRights
            Case 10
                Return clsEntityName.EqShrWithDiffRights
            Case 11
                ' Position 11 names the unsuffixed Debentures column. Position 50 names
                ' Debentures_Desc, a different column.
                Return clsEntityName.Debentures
            Case 12
                Return clsEntityName.PrefShr1
            Case 13
                Return clsEntityName.EqShrWithoutDiffRights1
            Case 14
                Return clsEntityName.EqShrWithDiffRights1
            Case 15
                Return clsEntityName.Debentures1
            Case 16
                Return clsEntityName.PrefShr2
            Case 17
                Return clsEntityName.EqShrWithoutDiffRights2
            Case 18
                Return clsEntityName.EqShrWithDiffRights2
            Case 19
                Return clsEntityName.Debentures2
            Case 20
                Return clsEntityName.PrefShr3
            Case 21
                Return clsEntityName.EqShrWithoutDiffRights3
            Case 22
                ' Worked example: 22 − 8 = 14 = 4 × 3 + 2, so this is group 3, offset 2, which is
                ' EqShrWithDiffRights3, the same column CurrObjVal returns at 22.
                Return clsEntityName.EqShrWithDiffRights3
            Case 23
                Return clsEntityName.Debentures3
            Case 24
                Return clsEntityName.PrefShr4
            Case 25
                Return clsEntityName.EqShrWithoutDiffRights4
            Case 26
                Return clsEntityName.EqShrWithDiffRights4
            Case 27
                Return clsEntityName.Debentures4
            Case 28
                Return clsEntityName.PrefShr5
            Case 29
                Return clsEntityName.EqShrWithoutDiffRights5
            Case 30
                Return clsEntityName.EqShrWithDiffRights5
            Case 31
                Return clsEntityName.Debentures5
            Case 32
                Return clsEntityName.PrefShr6
            Case 33
                Return clsEntityName.EqShrWithoutDiffRights6
            Case 34
                Return clsEntityName.EqShrWithDiffRights6
            Case 35
                Return clsEntityName.Debentures6
            Case 36
                Return clsEntityName.PrefShr7
            Case 37
                Return clsEntityName.EqShrWithoutDiffRights7
            Case 38
                Return clsEntityName.EqShrWithDiffRights7
            Case 39
                Return clsEntityName.Debentures7
            Case 40
                Return clsEntityName.PrefShr8
            Case 41
                Return clsEntityName.EqShrWithoutDiffRights8
            Case 42
                Return clsEntityName.EqShrWithDiffRights8
            Case 43
                Return clsEntityName.Debentures8
            Case 44
                ' The description names start at 44 and stay on even positions. Each value name
                ' sits one position later.
                Return clsEntityName.PropAcquird_Desc
            Case 45
                Return clsEntityName.PropAcquird_Value
            Case 46
                Return clsEntityName.Goodwill_Desc
            Case 47
                Return clsEntityName.Goodwill_Value
            Case 48
                Return clsEntityName.Services_Desc
            Case 49
                Return clsEntityName.Services_Value
            Case 50
                ' Position 50 is the debenture description, separate from the share-group
                ' debenture names at 11, 15, 19 and onward in steps of 4 up to 43.
                Return clsEntityName.Debentures_Desc
            Case 51
                Return clsEntityName.Debentures_Value
            Case 52
                Return clsEntityName.Loans_Desc
            Case 53
                Return clsEntityName.Loans_Value
            Case 54
                Return clsEntityName.OtherItems_Desc
            Case 55
                Return clsEntityName.OtherItems_Value
            Case 56
                ' Positions 56 and 57 name AgreementExecuted and ValuationReport.
                Return clsEntityName.AgreementExecuted
            Case 57
                Return clsEntityName.ValuationReport
            Case 58
                ' The spare text flag names run from 58 to 62, and the numeric flag names from 63
                ' to 67.
                Return clsEntityName.FlagC1
            Case 59
                Return clsEntityName.FlagC2
            Case 60
                Return clsEntityName.FlagC3
            Case 61
                Return clsEntityName.FlagC4
            Case 62
                Return clsEntityName.FlagC5
            Case 63
                Return clsEntityName.FlagN1
            Case 64
                Return clsEntityName.FlagN2
            Case 65
                Return clsEntityName.FlagN3
            Case 66
                Return clsEntityName.FlagN4
            Case 67
                ' This is the highest named position. If the Case lists drift apart, for example
                ' one block gains a column at 68 and another does not, the caller will pair a name
                ' with the wrong value or type, or with Nothing.
                Return clsEntityName.FlagN5

        End Select
    End Function

End Class
