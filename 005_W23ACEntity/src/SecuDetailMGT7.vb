Imports System
Imports System.Data.OleDb
''' <summary>
''' Marked Serializable; every field here is a Long, Double, String or Integer, so the record
''' serializes as a whole.
''' </summary>
<Serializable()> _
Public Class SecuDetailMGT7
    Inherits EntityBaseNew

    Public Sub New()
        ' The 15 given to the base equals the positions 0 through 14 handled by the three
        ' Select Case methods below. Adding a column means raising this count and adding a
        ' matching case to each method.
        MyBase.New(15)
        Id = 0
        Fyear = 0
        Type = ""
        ' The five amount properties are Doubles and start at 0.0. The Long properties start
        ' at 0 and the strings at "", so no positional read of a fresh record returns Nothing.
        SecurityNumber = 0.0
        NominalValue = 0.0
        TotNominalValue = 0.0
        PaidUpvalue = 0.0
        TotpaidUpvalue = 0.0
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = 0
        FlagN2 = 0
        FlagN3 = 0
        ' SNo takes the last position, 14, so it comes after all the flag columns in
        ' positional order.
        SNo = 0
        ' DeleteRow has no position and reaches callers only through IsDeleteRow.
        DeleteRow = 0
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

    Public Property Fyear() As Long
        Get
            Return _Fyear
        End Get
        Set(ByVal value As Long)
            _Fyear = value
        End Set
    End Property
    Private _Fyear As Long

    Public Property Type() As String
        Get
            Return _Type
        End Get
        Set(ByVal value As String)
            _Type = value
        End Set
    End Property
    Private _Type As String

    ''' <summary>
    ''' Held as a Double rather than a Long, so fractional counts are kept as entered. Position
    ''' 3 pairs it with OleDbType.Double.
    ''' </summary>
    Public Property SecurityNumber() As Double
        Get
            Return _SecurityNumber
        End Get
        Set(ByVal value As Double)
            _SecurityNumber = value
        End Set
    End Property
    Private _SecurityNumber As Double

    Public Property NominalValue() As Double
        Get
            Return _NominalValue
        End Get
        Set(ByVal value As Double)
            _NominalValue = value
        End Set
    End Property
    Private _NominalValue As Double

    Public Property TotNominalValue() As Double
        Get
            Return _TotNominalValue
        End Get
        Set(ByVal value As Double)
            _TotNominalValue = value
        End Set
    End Property
    Private _TotNominalValue As Double

    Public Property PaidUpvalue() As Double
        Get
            Return _PaidUpvalue
        End Get
        Set(ByVal value As Double)
            _PaidUpvalue = value
        End Set
    End Property
    Private _PaidUpvalue As Double

    Public Property TotpaidUpvalue() As Double
        Get
            Return _TotpaidUpvalue
        End Get
        Set(ByVal value As Double)
            _TotpaidUpvalue = value
        End Set
    End Property
    Private _TotpaidUpvalue As Double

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
    ''' A Long that maps to position 14, with the column name "SNo" and type BigInt.
    ''' </summary>
    Public Property SNo() As Long
        Get
            Return _SNo
        End Get
        Set(ByVal value As Long)
            _SNo = value
        End Set
    End Property
    Private _SNo As Long

    ''' <summary>
    ''' A public field outside the positional scheme; IsDeleteRow returns it unchanged.
    ''' </summary>
    Public DeleteRow As Integer
    ''' <summary>
    ''' Positions are specific to each class. Here Fyear is at 1 and Type at 2, the reverse of
    ''' Sharedetais_MGT_7, so code that walks positions must not assume one order across record
    ''' types. For example, Position 14 returns SNo.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case MyBase.Position
            Case 0
                Return Id
            Case 1
                Return Fyear
            Case 2
                Return Type
            Case 3
                Return SecurityNumber
            Case 4
                Return NominalValue
            Case 5
                Return TotNominalValue
            Case 6
                Return PaidUpvalue
            Case 7
                Return TotpaidUpvalue
            Case 8
                Return FlagC1
            Case 9
                Return FlagC2
            Case 10
                Return FlagC3
            Case 11
                Return FlagN1
            Case 12
                Return FlagN2
            Case 13
                Return FlagN3
            Case 14
                Return SNo
            ' A Position outside 0–14 reaches no Return and yields Nothing.
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Each literal must stay identical to the property it names at the same position, because
    ''' these strings act as the column names.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case MyBase.Position
            Case 0
                Return "Id"
            Case 1
                Return "Fyear"
            Case 2
                Return "Type"
            Case 3
                Return "SecurityNumber"
            Case 4
                Return "NominalValue"
            Case 5
                Return "TotNominalValue"
            Case 6
                Return "PaidUpvalue"
            Case 7
                Return "TotpaidUpvalue"
            Case 8
                Return "FlagC1"
            Case 9
                Return "FlagC2"
            Case 10
                Return "FlagC3"
            Case 11
                Return "FlagN1"
            Case 12
                Return "FlagN2"
            Case 13
                Return "FlagN3"
            Case 14
                Return "SNo"
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Position 0 maps to BigInt for Id and 1 to BigInt for Fyear. Positions 3 to 5 map to
    ''' Double for SecurityNumber, NominalValue and TotNominalValue. Positions 8 to 10 map to
    ''' VarChar for the string flags, and 11 to 14 map to BigInt for the numeric flags and SNo.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType

        Select Case MyBase.Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.BigInt
            Case 2
                Return OleDbType.VarChar

            Case 3
                Return OleDbType.Double

            Case 4
                Return OleDbType.Double

            Case 5
                Return OleDbType.Double

            Case 6
                Return OleDbType.VarChar

            Case 7
                Return OleDbType.VarChar

            Case 8
                Return OleDbType.VarChar

            Case 9
                Return OleDbType.VarChar
            Case 10
                Return OleDbType.VarChar
            Case 11
                Return OleDbType.BigInt
            Case 12
                Return OleDbType.BigInt
            Case 13
                Return OleDbType.BigInt
            Case 14
                Return OleDbType.BigInt
            ' An unhandled Position yields OleDbType.Empty, the enum value 0, because no
            ' Return runs.
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' A fixed table name for this record type, shared by every instance.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return "tbl_SecuPaymDetail"
    End Function
    ''' <summary>
    ''' Returns the same Id that CurrObjVal gives at position 0.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return Id
    End Function
    ''' <summary>
    ''' Passes DeleteRow through unchanged; this class never sets it anywhere but the
    ''' constructor.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Integer
        Return DeleteRow
    End Function
    ''' <summary>
    ''' Returns a column name, "FlagC1", which matches position 8 in GetObjName; it is not the
    ''' flag's value.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return "FlagC1"
    End Function
End Class
