''' <summary>
''' Marking the class Serializable makes .NET serialization copy every private field below by name
''' and type, so renaming or retyping a field changes which serialized data an instance can be read
''' back from.
''' </summary>
<Serializable()> _
Public Class Form32 '--Change 1 : Classname
    Inherits Entity_BaseClass


    ''' <summary>
    ''' VB runs the field initializers below only after MyBase.New returns. The base constructor
    ''' gets only the integer looked up from ConstantStore.Numbers by key 9404, so it would see zero
    ''' or Nothing for every column if it called CurrObjVal during construction.
    ''' </summary>
    Public Sub New()
        MyBase.New(ConstantStore.Numbers.GetInteger(9404))
    End Sub
    ''' <summary>
    ''' Position 0 in all three positional methods. The default comes from
    ''' ConstantStore.Numbers.GetInteger and is widened from Integer to Long on assignment, so that
    ''' assignment cannot overflow.
    ''' </summary>
    Private _ID As Long = ConstantStore.Numbers.GetInteger(9408)                                                                                'Change 3     '1 appln
    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal value As Long)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Position 1. Its default is read through GetDouble, so unlike ID it does not pass through an
    ''' Integer first.
    ''' </summary>
    Private _Amount As Double = ConstantStore.Numbers.GetDouble(9412)                                                                                'Change 3     '1 appln
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property

    ''' <summary>
    ''' Position 2. Starting as an empty string rather than Nothing means CurrObjVal returns a
    ''' String for a new instance. Nothing is what it returns only for an unknown position.
    ''' </summary>
    Private _ElementName As String = ""                                                                                'Change 3     '1 appln
    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal value As String)
            _ElementName = value
        End Set
    End Property
    ''' <summary>
    ''' Position 3, stored as Long like ID and defaulted the same way, by widening an Integer from
    ''' ConstantStore.Numbers.
    ''' </summary>
    Private _FYear As Long = ConstantStore.Numbers.GetInteger(9420)                                                                                'Change 3     '1 appln
    Public Property FYear() As Long
        Get
            Return _FYear
        End Get
        Set(ByVal value As Long)
            _FYear = value
        End Set
    End Property
    ''' <summary>
    ''' Position 4. This is the only string column in this class with a looked-up default
    ''' (ConstantStore.Texts key 4717) instead of an empty string. Form32_DirDtls starts its FrmType
    ''' empty, so the two classes begin with different FrmType values.
    ''' </summary>
    Private _FrmType As String = ConstantStore.Texts.GetText(4717)                                                                                'Change 3     '1 appln
    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal value As String)
            _FrmType = value
        End Set
    End Property
    ''' <summary>
    ''' Positions 5 to 9 (FormFor through CertifiedBy) are plain strings. Their column names come
    ''' from text keys 10737 to 10817, which no column of Form32_DirDtls uses.
    ''' </summary>
    Private _FormFor As String = ""                                                                                'Change 3     '1 appln
    Public Property FormFor() As String
        Get
            Return _FormFor
        End Get
        Set(ByVal value As String)
            _FormFor = value
        End Set
    End Property
    Private _ResoNum As String = ""                                                                                'Change 3     '1 appln
    Public Property ResoNum() As String
        Get
            Return _ResoNum
        End Get
        Set(ByVal value As String)
            _ResoNum = value
        End Set
    End Property
    ''' <summary>
    ''' Position 7. The date is held as text, so whatever format the caller writes is what reaches
    ''' the table. The column's OleDb type is set separately, by key 9352 in CurrObjOleDataType, not
    ''' by this declaration.
    ''' </summary>
    Private _DateOfFiling As String = ""                                                                                'Change 3     '1 appln
    Public Property DateOfFiling() As String
        Get
            Return _DateOfFiling
        End Get
        Set(ByVal value As String)
            _DateOfFiling = value
        End Set
    End Property
    ''' <summary>
    ''' Position 8. The setter stores the value as given, with no check on length or content.
    ''' </summary>
    Private _DigiSignedBy As String = ""                                                                                'Change 3     '1 appln
    Public Property DigiSignedBy() As String
        Get
            Return _DigiSignedBy
        End Get
        Set(ByVal value As String)
            _DigiSignedBy = value
        End Set
    End Property
    ''' <summary>
    ''' Position 9. Like the other string columns, it defaults to an empty string and its setter
    ''' does no validation.
    ''' </summary>
    Private _CertifiedBy As String = ""                                                                                'Change 3     '1 appln
    Public Property CertifiedBy() As String
        Get
            Return _CertifiedBy
        End Get
        Set(ByVal value As String)
            _CertifiedBy = value
        End Set
    End Property
    ''' <summary>
    ''' FlagC1 to FlagC5 occupy positions 10 to 14. They use the same name keys (52, 65, 1696, 2832,
    ''' 2926) as the FlagC columns of Form32_DirDtls, which sit at positions 22 to 26 there.
    ''' </summary>
    Private _FlagC1 As String = ""                                                                                'Change 3     '1 appln
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property

    Private _FlagC2 As String = ""                                                                                'Change 3     '1 appln
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property

    Private _FlagC3 As String = ""                                                                                'Change 3     '1 appln
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property

    Private _FlagC4 As String = ""                                                                                'Change 3     '1 appln
    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal value As String)
            _FlagC4 = value
        End Set
    End Property

    Private _FlagC5 As String = ""                                                                                'Change 3     '1 appln
    Public Property FlagC5() As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal value As String)
            _FlagC5 = value
        End Set
    End Property
    ''' <summary>
    ''' FlagN1 to FlagN5 occupy positions 15 to 19, the last five. Each takes its own Double default
    ''' from ConstantStore.Numbers, keys 9424 to 9456.
    ''' </summary>
    Private _FlagN1 As Double = ConstantStore.Numbers.GetDouble(9424)                                                                                'Change 3     '1 appln
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Double)
            _FlagN1 = value
        End Set
    End Property
    Private _FlagN2 As Double = ConstantStore.Numbers.GetDouble(9432)                                                                                'Change 3     '1 appln
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Double)
            _FlagN2 = value
        End Set
    End Property
    Private _FlagN3 As Double = ConstantStore.Numbers.GetDouble(9440)                                                                                'Change 3     '1 appln
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Double)
            _FlagN3 = value
        End Set
    End Property
    Private _FlagN4 As Double = ConstantStore.Numbers.GetDouble(9448)                                                                                'Change 3     '1 appln
    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal value As Double)
            _FlagN4 = value
        End Set
    End Property
    Private _FlagN5 As Double = ConstantStore.Numbers.GetDouble(9456)                                                                                'Change 3     '1 appln
    Public Property FlagN5() As Double
        Get
            Return _FlagN5
        End Get
        Set(ByVal value As Double)
            _FlagN5 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the value of the column at the base class's current Pvt_Position, boxed as Object so
    ''' Long, Double and String fields share one return type. Each case number must match its
    ''' counterpart in CurrObjOleDataType and GetObjName, because one position selects a column's
    ''' value, type and name. For example, with Pvt_Position at 7 the three methods give
    ''' _DateOfFiling, the type stored under key 9352 and the name under text key 10767.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position                                                                              'Intellisense helps
            Case 0
                Return _ID  '--Change 5 : Add case
            Case 1
                Return _Amount  '--Change 5 : Add case
            Case 2
                Return _ElementName  '--Change 5 : Add case
            Case 3
                Return _FYear  '--Change 5 : Add case
            Case 4
                Return _FrmType  '--Change 5 : Add case
            Case 5
                Return _FormFor  '--Change 5 : Add case
            Case 6
                Return _ResoNum  '--Change 5 : Add case
            Case 7
                Return _DateOfFiling  '--Change 5 : Add case
            Case 8
                Return _DigiSignedBy  '--Change 5 : Add case
            Case 9
                Return _CertifiedBy  '--Change 5 : Add case
            Case 10
                Return _FlagC1  '--Change 5 : Add case
            Case 11
                Return _FlagC2  '--Change 5 : Add case

            Case 12
                Return _FlagC3  '--Change 5 : Add case

            Case 13
                Return _FlagC4  '--Change 5 : Add case
            Case 14
                Return _FlagC5  '--Change 5 : Add case
            Case 15
                Return _FlagN1  '--Change 5 : Add case
            Case 16
                Return _FlagN2  '--Change 5 : Add case
            Case 17
                Return _FlagN3  '--Change 5 : Add case
            Case 18
                Return _FlagN4  '--Change 5 : Add case
            Case 19
                Return _FlagN5  '--Change 5 : Add case
        End Select
        ' Reached for any position outside 0 to 19, including negative ones. It returns Nothing
        ' rather than throwing.
        Return Nothing                                                                                      'Intellisense helps
    End Function

    ''' <summary>
    ''' Reports the OleDb type for the column at Pvt_Position by converting an integer stored in
    ''' ConstantStore.Numbers to OleDbType (keys 9324 to 9400, in position order). The type is not
    ''' derived from the field's own .NET type, so changing a field's type means changing the stored
    ''' value for its key as well.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType '--Change 6 : Related to OleDb Parameter
        Select Case Pvt_Position                                                                              'Intellisense helps
            Case 0
                ' Position 0 pairs with _ID. The trailing name comment on each case is the only
                ' link in this method between a key and its field, so keep it in step whenever
                ' positions move.
                Return ConstantStore.Numbers.GetInteger(9324) '_ID  '--Change 6B : Add case
            Case 1
                Return ConstantStore.Numbers.GetInteger(9328) '_Amount  '--Change 6B : Add case
            Case 2
                Return ConstantStore.Numbers.GetInteger(9332) '_ElementName  '--Change 6B : Add case
            Case 3
                Return ConstantStore.Numbers.GetInteger(9336) '_FYear  '--Change 6B : Add case
            Case 4
                Return ConstantStore.Numbers.GetInteger(9340) '_FrmType  '--Change 6B : Add case
            Case 5
                Return ConstantStore.Numbers.GetInteger(9344) '_FormFor  '--Change 6B : Add case
            Case 6
                Return ConstantStore.Numbers.GetInteger(9348) '_ResoNum  '--Change 6B : Add case
            Case 7
                Return ConstantStore.Numbers.GetInteger(9352) '_DateOfFiling  '--Change 6B : Add case
            Case 8
                Return ConstantStore.Numbers.GetInteger(9356) '_DigiSignedBy  '--Change 6B : Add case
            Case 9
                Return ConstantStore.Numbers.GetInteger(9360) '_CertifiedBy  '--Change 6B : Add case
            Case 10
                Return ConstantStore.Numbers.GetInteger(9364) '_FlagC1  '--Change 6B : Add case
            Case 11
                Return ConstantStore.Numbers.GetInteger(9368) '_FlagC2  '--Change 6B : Add case

            Case 12
                Return ConstantStore.Numbers.GetInteger(9372) '_FlagC3  '--Change 6B : Add case

            Case 13
                Return ConstantStore.Numbers.GetInteger(9376) '_FlagC4  '--Change 6B : Add case
            Case 14
                Return ConstantStore.Numbers.GetInteger(9380) '_FlagC5  '--Change 6B : Add case
            Case 15
                Return ConstantStore.Numbers.GetInteger(9384) '_FlagN1  '--Change 6B : Add case
            Case 16
                Return ConstantStore.Numbers.GetInteger(9388) '_FlagN2  '--Change 6B : Add case
            Case 17
                Return ConstantStore.Numbers.GetInteger(9392) '_FlagN3  '--Change 6B : Add case
            Case 18
                Return ConstantStore.Numbers.GetInteger(9396) '_FlagN4  '--Change 6B : Add case
            Case 19
                Return ConstantStore.Numbers.GetInteger(9400) '_FlagN5  '--Change 6B : Add case
        End Select
        ' Returning Nothing from a function typed OleDbType yields the enum's zero value,
        ' OleDbType.Empty. An unknown position therefore produces a type value rather than a null
        ' reference.
        Return Nothing                                                                                      'Intellisense helps
    End Function

    ''' <summary>
    ''' Returns the column name for Pvt_Position as text from ConstantStore.Texts. Positions 0 to 4
    ''' and 10 to 19 use the same keys as the matching properties of Form32_DirDtls, so those
    ''' columns carry the same names in both classes.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position                                                                              'Intellisense helps
            Case 0
                Return ConstantStore.Texts.GetText(216) '--Change 7 : Add case
            Case 1
                Return ConstantStore.Texts.GetText(2420) '--Change 7 : Add case
            Case 2
                Return ConstantStore.Texts.GetText(1830) '--Change 7 : Add case
            Case 3
                Return ConstantStore.Texts.GetText(1685) '--Change 7 : Add case
            Case 4
                Return ConstantStore.Texts.GetText(3400) '--Change 7 : Add case
            Case 5
                Return ConstantStore.Texts.GetText(10737) '--Change 7 : Add case
            Case 6
                Return ConstantStore.Texts.GetText(10752) '--Change 7 : Add case
            Case 7
                Return ConstantStore.Texts.GetText(10767) '--Change 7 : Add case
            Case 8
                Return ConstantStore.Texts.GetText(10792) '--Change 7 : Add case
            Case 9
                Return ConstantStore.Texts.GetText(10817) '--Change 7 : Add case
            Case 10
                Return ConstantStore.Texts.GetText(52) '--Change 7 : Add case
            Case 11
                Return ConstantStore.Texts.GetText(65) '--Change 7 : Add case
            Case 12
                Return ConstantStore.Texts.GetText(1696) '--Change 7 : Add case
            Case 13
                Return ConstantStore.Texts.GetText(2832) '--Change 7 : Add case
            Case 14
                Return ConstantStore.Texts.GetText(2926) '--Change 7 : Add case
            Case 15
                Return ConstantStore.Texts.GetText(78) '--Change 7 : Add case
            Case 16
                Return ConstantStore.Texts.GetText(91) '--Change 7 : Add case
            Case 17
                Return ConstantStore.Texts.GetText(1709) '--Change 7 : Add case
            Case 18
                Return ConstantStore.Texts.GetText(2345) '--Change 7 : Add case
            Case 19
                Return ConstantStore.Texts.GetText(2845) '--Change 7 : Add case
        End Select
        ' Positions outside 0 to 19 have no name and give Nothing.
        Return Nothing                                                                                      'Intellisense helps
    End Function
   
End Class
