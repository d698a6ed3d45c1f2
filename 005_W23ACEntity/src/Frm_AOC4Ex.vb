Imports System.Data.OleDb

''' <summary>
''' Serializable, so the private fields below are written by name by the binary serializer.
''' </summary>
<Serializable()> _
Public Class Frm_AOC4Ex

    Inherits Entity_BaseClass
    ''' <summary>
    ''' Fourteen fields, positions 0 to 13 in the order declared; Id and Fyear lead as Int64,
    ''' matching BigInt at positions 0 and 1.
    ''' </summary>
    Private _Id As Int64
    Private _Fyear As Int64
    ''' <summary>
    ''' Text fields start as "", so they read back empty rather than Nothing until a setter is
    ''' handed Nothing.
    ''' </summary>
    Private _CsrProject As String = ""
    ''' <summary>
    ''' FType is a whole number set between two text fields, which is why position 3 reports BigInt.
    ''' </summary>
    Private _FType As Int64
    Private _Sector As String = ""
    Private _LocalArea As String = ""
    ''' <summary>
    ''' Amount and AmountSpent are Doubles reported as OleDbType.Double at positions 6 and 7, so a
    ''' value like 1250.75 keeps its fraction.
    ''' </summary>
    Private _Amount As Double
    Private _AmountSpent As Double
    Private _camulativereport As String = ""
    Private _ModeAmount As String = ""
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    ''' <summary>
    ''' The numeric flags at positions 12 and 13 are Doubles that start at 0.
    ''' </summary>
    Private _FlagN1 As Double
    Private _FlagN2 As Double

    Public Sub New()

        ' Passes a fixed integer to the Entity_BaseClass constructor, the same for every instance.
        MyBase.New(146)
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
    Public Property Fyear() As Int64
        Get
            Return _Fyear
        End Get
        Set(ByVal value As Int64)
            _Fyear = value
        End Set
    End Property
    Public Property CsrProject() As String
        Get
            Return _CsrProject
        End Get
        Set(ByVal value As String)
            _CsrProject = value
        End Set
    End Property
    Public Property FType() As Int64
        Get
            Return _FType
        End Get
        Set(ByVal value As Int64)
            _FType = value
        End Set
    End Property
    Public Property Sector() As String
        Get
            Return _Sector
        End Get
        Set(ByVal value As String)
            _Sector = value
        End Set
    End Property
    Public Property LocalArea() As String
        Get
            Return _LocalArea
        End Get
        Set(ByVal value As String)
            _LocalArea = value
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
    Public Property AmountSpent() As Double
        Get
            Return _AmountSpent
        End Get
        Set(ByVal value As Double)
            _AmountSpent = value
        End Set
    End Property
    ''' <summary>
    ''' camulativereport holds text, not a number, and sits at position 8.
    ''' </summary>
    Public Property camulativereport() As String
        Get
            Return _camulativereport
        End Get
        Set(ByVal value As String)
            _camulativereport = value
        End Set
    End Property
    ''' <summary>
    ''' ModeAmount is text, reported as VarWChar at position 9, though Amount beside it is numeric.
    ''' </summary>
    Public Property ModeAmount() As String
        Get
            Return _ModeAmount
        End Get
        Set(ByVal value As String)
            _ModeAmount = value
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
    ''' <summary>
    ''' FlagN1 and FlagN2 store the Double as given, so 0.5 reads back as 0.5.
    ''' </summary>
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
    ''' Reads through the property getters, each of which returns its field unchanged, for the
    ''' inherited Pvt_Position; positions follow the field order.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return Fyear
            Case 2
                Return CsrProject
            Case 3
                Return FType
            Case 4
                Return Sector
            Case 5
                Return LocalArea
            Case 6
                ' Amount and AmountSpent come back as boxed Double, so a caller unboxing them must
                ' use Double, not Int64.
                Return Amount
            Case 7
                Return AmountSpent
            Case 8
                Return camulativereport
            Case 9
                Return ModeAmount
            Case 10
                Return FlagC1
            Case 11
                Return FlagC2
            Case 12
                Return FlagN1
            Case 13
                Return FlagN2
            ' Position 14 or higher, or any negative position, gives Nothing.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Type table for the same positions; it must stay aligned with CurrObjVal and GetObjName, e.g.
    ''' position 6 gives Double while the others give Amount and "Amount".
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.BigInt
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.BigInt
            Case 4
                Return OleDbType.VarWChar
            Case 5
                Return OleDbType.VarWChar
            Case 6
                Return OleDbType.Double
            Case 7
                Return OleDbType.Double
            Case 8
                Return OleDbType.VarWChar
            Case 9
                Return OleDbType.VarWChar
            Case 10
                Return OleDbType.VarWChar
            Case 11
                Return OleDbType.VarWChar
            Case 12
                Return OleDbType.Double
            Case 13
                Return OleDbType.Double
            ' Nothing in this OleDbType function comes out as OleDbType.Empty, the enum's zero
            ' value.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Names are spelled as the properties are, including the lower-case "camulativereport" at
    ''' position 8 and "Fyear" at 1.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "Fyear"
            Case 2
                Return "CsrProject"
            Case 3
                Return "FType"
            Case 4
                Return "Sector"
            Case 5
                Return "LocalArea"
            Case 6
                Return "Amount"
            Case 7
                Return "AmountSpent"
            Case 8
                Return "camulativereport"
            Case 9
                Return "ModeAmount"
            Case 10
                Return "FlagC1"
            Case 11
                Return "FlagC2"
            Case 12
                Return "FlagN1"
            Case 13
                Return "FlagN2"
            Case Else
                Return Nothing
        End Select
    End Function
End Class
