Imports System.Data.OleDb

''' <summary>
''' Marked Serializable, so the private fields below go through binary serialization by name.
''' </summary>
<Serializable()> _
Public Class AocPartyTras

Inherits Entity_BaseClass
    ''' <summary>
    ''' Same twelve fields, positions and column types as Aoc4Party; only the base constructor
    ''' argument differs.
    ''' </summary>
    Private _Id As Int64
    ''' <summary>
    ''' Text fields default to "", so a fresh record yields empty strings rather than Nothing.
    ''' </summary>
    Private _PartyName As String = ""
    Private _Relationship As String = ""
    Private _contract As String = ""
    Private _Duration As String = ""
    ''' <summary>
    ''' DateApprobal and specialdate are free text at positions 5 and 7, so any date layout is
    ''' stored as typed.
    ''' </summary>
    Private _DateApprobal As String = ""
    ''' <summary>
    ''' Amountpaid is a Double at position 6; a value such as 980.25 is stored and reported with its
    ''' fraction.
    ''' </summary>
    Private _Amountpaid As Double
    Private _specialdate As String = ""
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    ''' <summary>
    ''' FlagN1 and FlagN2 are Doubles at positions 10 and 11, both 0 until set.
    ''' </summary>
    Private _FlagN1 As Double
    Private _FlagN2 As Double

    Public Sub New()
        ' Passes a fixed integer to the Entity_BaseClass constructor, the same for every instance.
        MyBase.New(152)
        'Constructor
    End Sub
    Public Property Id() As Int64
        Get
            Return _Id
        End Get
        Set(ByVal value As Int64)
            _Id = value
        End Set
    End Property
    Public Property PartyName() As String
        Get
            Return _PartyName
        End Get
        Set(ByVal value As String)
            _PartyName = value
        End Set
    End Property
    Public Property Relationship() As String
        Get
            Return _Relationship
        End Get
        Set(ByVal value As String)
            _Relationship = value
        End Set
    End Property
    Public Property contract() As String
        Get
            Return _contract
        End Get
        Set(ByVal value As String)
            _contract = value
        End Set
    End Property
    Public Property Duration() As String
        Get
            Return _Duration
        End Get
        Set(ByVal value As String)
            _Duration = value
        End Set
    End Property
    Public Property DateApprobal() As String
        Get
            Return _DateApprobal
        End Get
        Set(ByVal value As String)
            _DateApprobal = value
        End Set
    End Property
    ''' <summary>
    ''' The setter keeps the Double unchanged, including zero or negative amounts.
    ''' </summary>
    Public Property Amountpaid() As Double
        Get
            Return _Amountpaid
        End Get
        Set(ByVal value As Double)
            _Amountpaid = value
        End Set
    End Property
    Public Property specialdate() As String
        Get
            Return _specialdate
        End Get
        Set(ByVal value As String)
            _specialdate = value
        End Set
    End Property
    ''' <summary>
    ''' The flag setters accept any string, Nothing included, which CurrObjVal then returns at
    ''' positions 8 or 9.
    ''' </summary>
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
    ''' <summary>
    ''' Returns, for the inherited Pvt_Position, the value from the matching property getter, boxed
    ''' when numeric; the getters add no conversion.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return PartyName
            Case 2
                Return Relationship
            Case 3
                Return contract
            Case 4
                Return Duration
            Case 5
                Return DateApprobal
            Case 6
                Return Amountpaid
            Case 7
                Return specialdate
            Case 8
                Return FlagC1
            Case 9
                Return FlagC2
            Case 10
                Return FlagN1
            Case 11
                Return FlagN2
            Case Else
                ' Any position outside 0 to 11 gives Nothing.
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Column types per position; keep these twelve cases aligned with CurrObjVal and GetObjName,
    ''' or a value would be paired with the wrong type and name.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.VarWChar
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.VarWChar
            Case 4
                Return OleDbType.VarWChar
            Case 5
                Return OleDbType.VarWChar
            Case 6
                ' Position 6 reports Double to match Amountpaid; positions 1 to 5 and 7 to 9 are
                ' VarWChar.
                Return OleDbType.Double
            Case 7
                Return OleDbType.VarWChar
            Case 8
                Return OleDbType.VarWChar
            Case 9
                Return OleDbType.VarWChar
            Case 10
                Return OleDbType.Double
            Case 11
                Return OleDbType.Double
            Case Else
                ' Nothing becomes OleDbType.Empty, the enum's zero value, in this function.
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Names follow the property spelling, e.g. position 5 gives "DateApprobal" and position 11
    ''' "FlagN2".
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "PartyName"
            Case 2
                Return "Relationship"
            Case 3
                Return "contract"
            Case 4
                Return "Duration"
            Case 5
                Return "DateApprobal"
            Case 6
                Return "Amountpaid"
            Case 7
                Return "specialdate"
            Case 8
                Return "FlagC1"
            Case 9
                Return "FlagC2"
            Case 10
                Return "FlagN1"
            Case 11
                Return "FlagN2"
            Case Else
                Return Nothing
        End Select
    End Function
End Class
