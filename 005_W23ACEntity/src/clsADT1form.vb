Imports System.Data.SqlClient
Imports System.Data.OleDb

<Serializable()> _
Public Class MasterFormADT1
    Inherits Entity_BaseClass

#Region "Constructor"
    Public Sub New()
        ' The code string goes to the Entity_BaseClass constructor, and each class in these files
        ' passes a different one, so a class copied from this one needs its own value here.
        MyBase.New("I000225")


    End Sub


#End Region
#Region " Properties "
    ''' <summary>
    ''' The nonzero starting values on Id, FYear and the FlagN fields are what CurrObjVal hands to
    ''' the database layer for any property left unset. The string fields start as empty strings, so
    ''' positions 1 to 4 and 9 to 12 return an empty string, not Nothing, unless a caller assigns
    ''' Nothing.
    ''' </summary>
    Private _Id As Long = -65841
    Private _DataInput As String = ""
    Private _DataInput1 As String = ""
    Private _DataInput2 As String = ""
    Private _DataInput3 As String = ""
    Private _FYear As Integer = -65837

    ''' <summary>
    ''' FlagN1 to FlagN3 hold Doubles and are reported at positions 6 to 8 as OleDbType.Currency
    ''' with column names "FlagN1" to "FlagN3".
    ''' </summary>
    Private _FlagN1 As Double = 5.37328322820984E-311
    Private _FlagN2 As Double = 5.3732837403071E-311
    Private _FlagN3 As Double = 5.37328425240436E-311
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""


    ''' <summary>
    ''' Every property here only reads or writes its backing field. CurrObjVal reads the fields
    ''' directly, so a value set through a property reaches the database layer unchanged.
    ''' </summary>
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property

    Public Property DataInput() As String
        Get
            Return _DataInput
        End Get
        Set(ByVal value As String)
            _DataInput = value
        End Set
    End Property


    Public Property DataInput1() As String
        Get
            Return _DataInput1
        End Get
        Set(ByVal value As String)
            _DataInput1 = value
        End Set
    End Property
    Public Property DataInput2() As String
        Get
            Return _DataInput2
        End Get
        Set(ByVal value As String)
            _DataInput2 = value
        End Set
    End Property
    Public Property DataInput3() As String
        Get
            Return _DataInput3
        End Get
        Set(ByVal value As String)
            _DataInput3 = value
        End Set
    End Property

    ''' <summary>
    ''' FYear is an Integer here, reported at position 5 as OleDbType.Integer under the column name
    ''' "FYear".
    ''' </summary>
    Public Property FYear() As Integer
        Get
            Return _FYear
        End Get
        Set(ByVal value As Integer)
            _FYear = value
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

#End Region
#Region "Functions"
    ''' <summary>
    ''' The database layer reads thirteen fields by position. It sets the inherited Pvt_Position,
    ''' then calls CurrObjVal, CurrObjOleDataType and GetObjName to get the value, the OleDb type
    ''' and the column name of that one field. The three Select Case blocks must name the same field
    ''' at the same position, so adding, removing or reordering a field means editing all three. For
    ''' example, with Pvt_Position = 5 this returns _FYear boxed as an Integer. Outside 0 to 12 no
    ''' Case matches and the function returns Nothing rather than raising an error.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me._Id
            Case 1
                Return Me._DataInput
            Case 2
                Return Me._DataInput1
            Case 3
                Return Me._DataInput2
            Case 4
                Return Me._DataInput3
            Case 5
                Return Me._FYear
            Case 6
                Return Me._FlagN1
            Case 7
                Return Me._FlagN2
            Case 8
                Return Me._FlagN3
            Case 9
                Return Me._FlagC1
            Case 10
                Return Me._FlagC2
            Case 11
                Return Me._FlagC3
            Case 12
                Return Me._FlagC4
        End Select
    End Function

    ''' <summary>
    ''' String fields are reported as WChar, the FlagN fields as Currency, and Id and FYear as
    ''' Integer. A position outside 0 to 12 matches no Case, so the function returns the enum's zero
    ''' value, OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType


        Select Case Pvt_Position

            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.WChar
            Case 2
                Return OleDbType.WChar
            Case 3
                Return OleDbType.WChar
            Case 4
                Return OleDbType.WChar
            Case 5
                Return OleDbType.Integer
            Case 6
                Return OleDbType.Currency
            Case 7
                Return OleDbType.Currency
            Case 8
                Return OleDbType.Currency
            Case 9
                Return OleDbType.WChar
            Case 10
                Return OleDbType.WChar
            Case 11
                Return OleDbType.WChar
            Case 12
                Return OleDbType.WChar

        End Select
    End Function

    ''' <summary>
    ''' The column names are literal strings spelled like the properties, so renaming a property
    ''' leaves its column name unchanged until this string is edited too. For example, position 9
    ''' yields "FlagC1", which pairs with _FlagC1 from CurrObjVal and WChar from CurrObjOleDataType.
    ''' Outside 0 to 12 the result is Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "DataInput"
            Case 2
                Return "DataInput1"
            Case 3
                Return "DataInput2"
            Case 4
                Return "DataInput3"
            Case 5
                Return "FYear"
            Case 6
                Return "FlagN1"
            Case 7
                Return "FlagN2"
            Case 8
                Return "FlagN3"
            Case 9
                Return "FlagC1"
            Case 10
                Return "FlagC2"
            Case 11
                Return "FlagC3"
            Case 12
                Return "FlagC4"

        End Select
    End Function


#End Region

End Class

''' <summary>
''' FormADT1 follows the same positional contract as MasterFormADT1, but with twelve fields
''' (positions 0 to 11) in a different order. Fyear sits at position 1 here and at 5 there, so a
''' position index means different fields in the two classes.
''' </summary>
<Serializable()> _
Public Class FormADT1
    Inherits Entity_BaseClass

#Region "Constructor"
    Public Sub New()
        ' This code string differs from the one MasterFormADT1 passes to the same base
        ' constructor.
        MyBase.New("I000259")

    End Sub


#End Region
#Region " Properties "
    Private _Id As Long = -65541

    ''' <summary>
    ''' Fyear is a Double here, reported as Currency at position 1, and its column name is spelled
    ''' "Fyear" with a lower-case y. Code that handles both form classes has to respect this
    ''' per-class spelling and type.
    ''' </summary>
    Private _Fyear As Double = 5.37328505949998E-311

    Private _DataInput1 As String = ""
    Private _DataInput2 As String = ""
    Private _DataInput3 As String = ""
    ''' <summary>
    ''' Delflag, MasterRecID and the three FlagN fields start at nonzero values, which reach the
    ''' database layer unchanged if the properties are never assigned.
    ''' </summary>
    Private _Delflag As Integer = -65529
    Private _MasterRecID As Long = -65525
    Private _TagId As String = ""
    ''' <summary>
    ''' DataInput4 is declared after TagId, and the positions follow that order: DataInput4 is
    ''' position 8, not next to DataInput1 to DataInput3.
    ''' </summary>
    Private _DataInput4 As String = ""

    Private _FlagN1 As Double = 5.37328522770523E-311
    Private _FlagN2 As Double = 5.37328556412573E-311
    Private _FlagN3 As Double = 5.37328590054622E-311
  
    ''' <summary>
    ''' Id and MasterRecID are both Longs, and CurrObjOleDataType reports both as BigInt, at
    ''' positions 0 and 6.
    ''' </summary>
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property

    Public Property Fyear() As Double
        Get
            Return _Fyear
        End Get
        Set(ByVal value As Double)
            _Fyear = value
        End Set
    End Property

    Public Property DataInput1() As String
        Get
            Return _DataInput1
        End Get
        Set(ByVal value As String)
            _DataInput1 = value
        End Set
    End Property
    Public Property DataInput2() As String
        Get
            Return _DataInput2
        End Get
        Set(ByVal value As String)
            _DataInput2 = value
        End Set
    End Property
    Public Property DataInput3() As String
        Get
            Return _DataInput3
        End Get
        Set(ByVal value As String)
            _DataInput3 = value
        End Set
    End Property

    Public Property Delflag() As Integer
        Get
            Return _Delflag
        End Get
        Set(ByVal value As Integer)
            _Delflag = value
        End Set
    End Property
    Public Property MasterRecID() As Long
        Get
            Return _MasterRecID
        End Get
        Set(ByVal value As Long)
            _MasterRecID = value
        End Set
    End Property


    Public Property TagId() As String
        Get
            Return _TagId
        End Get
        Set(ByVal value As String)
            _TagId = value
        End Set
    End Property
    Public Property DataInput4() As String
        Get
            Return _DataInput4
        End Get
        Set(ByVal value As String)
            _DataInput4 = value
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
 
#End Region
#Region "Functions"
    ''' <summary>
    ''' For example, Pvt_Position = 6 returns _MasterRecID boxed as a Long, which pairs with BigInt
    ''' and "MasterRecID" from the other two functions. Any position past 11 returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me._Id
            Case 1
                Return Me._Fyear
            Case 2
                Return Me._DataInput1
            Case 3
                Return Me._DataInput2
            Case 4
                Return Me._DataInput3
            Case 5
                Return Me._Delflag
            Case 6
                Return Me._MasterRecID
            Case 7
                Return Me._TagId
            Case 8
                Return Me._DataInput4
            Case 9
                Return Me._FlagN1
            Case 10
                Return Me._FlagN2
            Case 11
                Return Me._FlagN3

        End Select
    End Function

    ''' <summary>
    ''' The type for each position must line up with CurrObjVal above: Currency for Fyear and the
    ''' FlagN fields, WChar for the strings, SmallInt for Delflag, BigInt for the two ids. Positions
    ''' outside 0 to 11 return OleDbType.Empty, the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType

        Select Case Pvt_Position

            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.Currency
            Case 2
                Return OleDbType.WChar
            Case 3
                Return OleDbType.WChar
            Case 4
                Return OleDbType.WChar
            Case 5
                Return OleDbType.SmallInt
            Case 6
                Return OleDbType.BigInt
            Case 7
                Return OleDbType.WChar
            Case 8
                Return OleDbType.WChar
            Case 9
                Return OleDbType.Currency
            Case 10
                Return OleDbType.Currency
            Case 11
                Return OleDbType.Currency

        End Select
    End Function

    ''' <summary>
    ''' Names are returned in the same order CurrObjVal uses. For example, position 7 yields "TagId"
    ''' and position 8 yields "DataInput4", so inserting a field means shifting every later Case in
    ''' all three functions.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "Fyear"
            Case 2
                Return "DataInput1"
            Case 3
                Return "DataInput2"
            Case 4
                Return "DataInput3"
            Case 5
                Return "Delflag"
            Case 6
                Return "MasterRecID"
            Case 7
                Return "TagId"
            Case 8
                Return "DataInput4"
            Case 9
                Return "FlagN1"
            Case 10
                Return "FlagN2"
            Case 11
                Return "FlagN3"

        End Select
    End Function


#End Region


End Class
