Imports System.Data.OleDb

''' <summary>
''' Because the class is serializable, binary serialization writes every private backing field below
''' under its field name. Renaming, removing or retyping one of them changes the serialized form of
''' every instance.
''' </summary>
<Serializable()> _
Public Class Form2_DtlsOfConsideration : Inherits Entity_BaseClass
    ''' <summary>
    ''' The constructor only hands a fixed name to Entity_BaseClass. Every field then starts from
    ''' its initialiser below, so a new record reads 0 for each number and an empty string, not
    ''' Nothing, for each text property until a caller assigns something else.
    ''' </summary>
    Public Sub New()
        MyBase.New("Form2_DtlsOfConsideration")
    End Sub

    ''' <summary>
    ''' ID and FYear are 32-bit Integers, yet CurrObjOleDataType reports both as BigInt. An Integer
    ''' widens into a 64-bit value without loss, so any value these properties can hold fits.
    ''' </summary>
    Private _ID As Integer = 0
    Private _Amount As Double = 0.0
    Private _ElementName As String = ""
    Private _FYear As Integer = 0
    Private _FrmType As String = ""
    Private _Desc1 As String = ""
    ''' <summary>
    ''' Amt1 to Amt4 are Strings, unlike Amount, which is a Double, and they are reported as VarChar
    ''' at positions 6, 8, 10 and 12. Nothing here parses or checks them, so text such as "1,500.00"
    ''' is passed on exactly as the caller set it.
    ''' </summary>
    Private _Amt1 As String = ""
    Private _Desc2 As String = ""
    Private _Amt2 As String = ""
    Private _Desc3 As String = ""
    Private _Amt3 As String = ""
    Private _Desc4 As String = ""
    Private _Amt4 As String = ""
    ''' <summary>
    ''' FlagC1 to FlagC5 hold text at positions 13 to 17, and FlagN1 to FlagN5 hold Doubles at
    ''' positions 18 to 22. Apart from their types and positions, nothing in this class gives them
    ''' any meaning.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""
    Private _FlagC5 As String = ""
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    Private _FlagN4 As Double = 0.0
    Private _FlagN5 As Double = 0.0

    ''' <summary>
    ''' Each property is a plain get and set over its backing field with no validation. Any value,
    ''' including Nothing for the String ones, is stored as given and later returned by CurrObjVal.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property
    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal value As String)
            _ElementName = value
        End Set
    End Property
    Public Property FYear() As Integer
        Get
            Return _FYear
        End Get
        Set(ByVal value As Integer)
            _FYear = value
        End Set
    End Property
    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal value As String)
            _FrmType = value
        End Set
    End Property
    Public Property Desc1() As String
        Get
            Return _Desc1
        End Get
        Set(ByVal value As String)
            _Desc1 = value
        End Set
    End Property
    Public Property Amt1() As String
        Get
            Return _Amt1
        End Get
        Set(ByVal value As String)
            _Amt1 = value
        End Set
    End Property
    Public Property Desc2() As String
        Get
            Return _Desc2
        End Get
        Set(ByVal value As String)
            _Desc2 = value
        End Set
    End Property
    Public Property Amt2() As String
        Get
            Return _Amt2
        End Get
        Set(ByVal value As String)
            _Amt2 = value
        End Set
    End Property
    Public Property Desc3() As String
        Get
            Return _Desc3
        End Get
        Set(ByVal value As String)
            _Desc3 = value
        End Set
    End Property
    Public Property Amt3() As String
        Get
            Return _Amt3
        End Get
        Set(ByVal value As String)
            _Amt3 = value
        End Set
    End Property
    Public Property Desc4() As String
        Get
            Return _Desc4
        End Get
        Set(ByVal value As String)
            _Desc4 = value
        End Set
    End Property
    Public Property Amt4() As String
        Get
            Return _Amt4
        End Get
        Set(ByVal value As String)
            _Amt4 = value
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
    Public Property FlagC5() As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal value As String)
            _FlagC5 = value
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
    Public Property FlagN5() As Double
        Get
            Return _FlagN5
        End Get
        Set(ByVal value As Double)
            _FlagN5 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the value of the field at the inherited Pvt_Position, counted from 0 in declaration
    ''' order up to 22. The function has no As clause, so the result is an Object and Integer or
    ''' Double values come back boxed. A position outside 0 to 22 matches no Case, so the function
    ''' reaches its end and returns Nothing. For example, position 8 returns Amt2's text and
    ''' position 19 returns FlagN2 as a boxed Double.
    ''' </summary>
    Public Overrides Function CurrObjVal()
        ' Pvt_Position is only read here. The same number must pick the same field in this Select,
        ' in CurrObjOleDataType and in GetObjName. A new field therefore needs a matching Case in
        ' all three, or its value, type and name fall out of step.
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return Amount
            Case 2
                Return ElementName
            Case 3
                Return FYear
            Case 4
                Return FrmType
            Case 5
                Return Desc1
            Case 6
                Return Amt1
            Case 7
                Return Desc2
            Case 8
                Return Amt2
            Case 9
                Return Desc3
            Case 10
                Return Amt3
            Case 11
                Return Desc4
            Case 12
                Return Amt4
            Case 13
                Return FlagC1
            Case 14
                Return FlagC2
            Case 15
                Return FlagC3
            Case 16
                Return FlagC4
            Case 17
                Return FlagC5
            Case 18
                Return FlagN1
            Case 19
                Return FlagN2
            Case 20
                Return FlagN3
            Case 21
                Return FlagN4
            Case 22
                Return FlagN5
        End Select
    End Function


    ''' <summary>
    ''' Gives the OleDbType for the field at Pvt_Position: BigInt for 0 and 3, Double for 1 and for
    ''' 18 to 22, and VarChar for 2 and for 4 to 17. The return type is the enum, so an out-of-range
    ''' position yields the enum's default of 0, which is OleDbType.Empty, not Nothing.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.BigInt
            Case 1
                Return OleDb.OleDbType.Double
            Case 2
                Return OleDb.OleDbType.VarChar
            Case 3
                Return OleDb.OleDbType.BigInt
            Case 4
                Return OleDb.OleDbType.VarChar
            Case 5
                Return OleDb.OleDbType.VarChar
            Case 6
                Return OleDb.OleDbType.VarChar
            Case 7
                Return OleDb.OleDbType.VarChar
            Case 8
                Return OleDb.OleDbType.VarChar
            Case 9
                Return OleDb.OleDbType.VarChar
            Case 10
                Return OleDb.OleDbType.VarChar
            Case 11
                Return OleDb.OleDbType.VarChar
            Case 12
                Return OleDb.OleDbType.VarChar
            Case 13
                Return OleDb.OleDbType.VarChar
            Case 14
                Return OleDb.OleDbType.VarChar
            Case 15
                Return OleDb.OleDbType.VarChar
            Case 16
                Return OleDb.OleDbType.VarChar
            Case 17
                Return OleDb.OleDbType.VarChar
            Case 18
                Return OleDb.OleDbType.Double
            Case 19
                Return OleDb.OleDbType.Double
            Case 20
                Return OleDb.OleDbType.Double
            Case 21
                Return OleDb.OleDbType.Double
            Case 22
                Return OleDb.OleDbType.Double
        End Select
    End Function

    ''' <summary>
    ''' Gives the column name for Pvt_Position, spelt exactly like the property that CurrObjVal
    ''' returns at the same number. Tracing position 13 through all three methods yields "FlagC1",
    ''' FlagC1's text and VarChar. A position outside 0 to 22 returns Nothing.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "Amount"
            Case 2
                Return "ElementName"
            Case 3
                Return "FYear"
            Case 4
                Return "FrmType"
            Case 5
                Return "Desc1"
            Case 6
                Return "Amt1"
            Case 7
                Return "Desc2"
            Case 8
                Return "Amt2"
            Case 9
                Return "Desc3"
            Case 10
                Return "Amt3"
            Case 11
                Return "Desc4"
            Case 12
                Return "Amt4"
            Case 13
                Return "FlagC1"
            Case 14
                Return "FlagC2"
            Case 15
                Return "FlagC3"
            Case 16
                Return "FlagC4"
            Case 17
                Return "FlagC5"
            Case 18
                Return "FlagN1"
            Case 19
                Return "FlagN2"
            Case 20
                Return "FlagN3"
            Case 21
                Return "FlagN4"
            Case 22
                Return "FlagN5"
        End Select
    End Function

End Class
