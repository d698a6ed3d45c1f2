Imports System.Data.OleDb

''' <summary>
''' Serializable: the binary serializer writes each private field below by name.
''' </summary>
<Serializable()> _
Public Class Aoc4Party

    Inherits Entity_BaseClass
    ''' <summary>
    ''' Twelve fields, read at positions 0 to 11 in the order declared; Id is the only Int64.
    ''' </summary>
    Private _Id As Int64
    ''' <summary>
    ''' Text fields start as "", so CurrObjVal gives empty text, not Nothing, until a setter is
    ''' handed Nothing.
    ''' </summary>
    Private _PartyName As String = ""
    Private _Relationship As String = ""
    Private _contract As String = ""
    Private _Duration As String = ""
    ''' <summary>
    ''' DateApprobal and specialdate hold dates as plain text and are reported as VarWChar at
    ''' positions 5 and 7, so no date format is checked or converted here.
    ''' </summary>
    Private _DateApprobal As String = ""
    ''' <summary>
    ''' Amountpaid is a Double at position 6, reported as OleDbType.Double, so 1500.50 keeps its
    ''' fraction.
    ''' </summary>
    Private _Amountpaid As Double
    Private _specialdate As String = ""
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    ''' <summary>
    ''' The numeric flags at positions 10 and 11 are Doubles that start at 0.
    ''' </summary>
    Private _FlagN1 As Double
    Private _FlagN2 As Double


    Public Sub New()
        ' Passes a fixed integer to the Entity_BaseClass constructor.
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
    ''' Stores the Double as given, so -200.0 or 0.0 is kept as is.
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
    ''' The text flags at positions 8 and 9 accept any string, including Nothing.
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
    ''' Reads the property getters for the inherited Pvt_Position, each returning its field
    ''' unchanged; Id comes back as a boxed Int64 and Amountpaid as a boxed Double.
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
            ' Position 12 or higher, or a negative one, gives Nothing.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Type table for the same twelve positions; it must change together with CurrObjVal and
    ''' GetObjName, since each index names one field in all three.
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
            ' Position 6 is the only Double among the first ten slots; the rest of 1 to 9 are
            ' VarWChar.
            Case 6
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
            ' Nothing here converts to OleDbType.Empty, the enum's zero value.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Names mirror the property names, including lower-case "contract" and "specialdate" at
    ''' positions 3 and 7.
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
