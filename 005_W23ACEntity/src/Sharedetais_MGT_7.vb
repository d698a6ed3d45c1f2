Imports System
Imports System.Collections
Imports System.Data.OleDb
''' <summary>
''' Marked Serializable so the whole record can go through .NET serialization; every field here
''' is a Long, String, Integer or ArrayList, and the list's contents must also be serializable
''' for that to succeed.
''' </summary>
<Serializable()> _
Public Class Sharedetais_MGT_7
    Inherits EntityBaseNew

    Public Sub New()
        ' The 10 given to the base equals the number of positions, 0 through 9, that
        ' CurrObjVal, GetObjName and CurrObjOleDataType handle. Adding a column means raising
        ' this count and adding the same position to all three Select Case blocks.
        MyBase.New(10)
        ' Every positional property gets a non-Nothing start value. A fresh record read at any
        ' position 0–9 therefore yields "" or 0, never Nothing.
        Id = 0
        Type = ""
        ClassName = ""
        Fyear = 0
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = 0
        FlagN2 = 0
        FlagN3 = 0
        ' DeleteRow and alist_Add are set here but have no position, so the positional methods
        ' never read them out as columns.
        DeleteRow = 0
        alist_Add = New ArrayList
    End Sub
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property
    Private _Id As Long

    Public Property Type() As String
        Get
            Return _Type
        End Get
        Set(ByVal value As String)
            _Type = value
        End Set
    End Property
    Private _Type As String

    Public Property ClassName() As String
        Get
            Return _ClassName
        End Get
        Set(ByVal value As String)
            _ClassName = value
        End Set
    End Property
    Private _ClassName As String

    Public Property Fyear() As Long
        Get
            Return _Fyear
        End Get
        Set(ByVal value As Long)
            _Fyear = value
        End Set
    End Property
    Private _Fyear As Long

    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property
    Private _FlagC1 As String

    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property
    Private _FlagC2 As String

    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property
    Private _FlagC3 As String

    Public Property FlagN1() As Long
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Long)
            _FlagN1 = value
        End Set
    End Property
    Private _FlagN1 As Long

    Public Property FlagN2() As Long
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Long)
            _FlagN2 = value
        End Set
    End Property
    Private _FlagN2 As Long


    Public Property FlagN3() As Long
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Long)
            _FlagN3 = value
        End Set
    End Property
    Private _FlagN3 As Long
    ''' <summary>
    ''' A public field rather than a property. The only method that reads it is IsDeleteRow,
    ''' which passes it through unchanged.
    ''' </summary>
    Public DeleteRow As Integer
    ''' <summary>
    ''' Not mapped to any column. The constructor gives it an empty ArrayList so callers can Add
    ''' straight away, unless the setter later replaces it with Nothing.
    ''' </summary>
    Public Property alist_Add() As ArrayList
        Get
            Return _alist_Add
        End Get
        Set(ByVal value As ArrayList)
            _alist_Add = value
        End Set
    End Property
    Private _alist_Add As ArrayList
    ''' <summary>
    ''' Returns the value of the property at the base's current Position. Read together with
    ''' GetObjName and CurrObjOleDataType at the same Position, it gives one column's value,
    ''' name and type. For example, Position 3 yields the Fyear value, "Fyear" and
    ''' OleDbType.BigInt.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case MyBase.Position
            Case 0
                Return Id
            Case 1
                Return Type
            Case 2
                Return ClassName
            Case 3
                Return Fyear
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
            ' A Position outside 0–9 reaches no Return, so the function yields Nothing.
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' The names are literal strings that match the property names. Renaming a property leaves
    ''' this text unchanged, so both must be edited together.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case MyBase.Position
            Case 0
                Return "Id"
            Case 1
                Return "Type"
            Case 2
                Return "ClassName"
            Case 3
                Return "Fyear"
            Case 4
                Return "FlagC1"
            Case 5
                Return "FlagC2"
            Case 6
                Return "FlagC3"
            Case 7
                Return "FlagN1"
            Case 8
                Return "FlagN2"
            Case 9
                Return "FlagN3"
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' The case numbers must line up with CurrObjVal. The String properties at 1, 2, 4, 5 and 6
    ''' map to VarChar, and the Long properties at 0, 3, 7, 8 and 9 map to BigInt.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType

        Select Case MyBase.Position
            Case 0
                Return OleDbType.BigInt

            Case 1
                Return OleDbType.VarChar

            Case 2
                Return OleDbType.VarChar

            Case 3
                Return OleDbType.BigInt

            Case 4
                Return OleDbType.VarChar

            Case 5
                Return OleDbType.VarChar

            Case 6
                Return OleDbType.VarChar

            Case 7
                Return OleDbType.BigInt
            Case 8
                Return OleDbType.BigInt
            Case 9
                Return OleDbType.BigInt

            ' With no Return here, an out-of-range Position yields the enum's default value 0,
            ' which is OleDbType.Empty.
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' A fixed table name; every instance of this class reports the same table.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return "tbl_ShareDetailMGT"
    End Function
    ''' <summary>
    ''' Returns the same value that position 0 gives through CurrObjVal.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return Id
    End Function
    Public Overrides Function IsDeleteRow() As Integer
        Return DeleteRow
    End Function
    ''' <summary>
    ''' Returns a column name, not the flag's value. "FlagC1" is the name GetObjName gives for
    ''' position 4.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return "FlagC1"
    End Function
End Class
