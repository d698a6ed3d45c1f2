Imports System
Imports System.Data.OleDb
''' <summary>
''' Marked Serializable; all fields are Long, Double, String or Integer, so the record
''' serializes as a whole.
''' </summary>
<Serializable()> _
Public Class Tbl_CommpoundingOff_Entity
    Inherits Entity_BaseClass
    Public Sub New()
        ' The 13 given to the base equals the positions 0 through 12 covered below. The three
        ' Select Case methods must gain a matching case whenever this count changes.
        MyBase.New(13)
        Id = 0
        ' The text properties start at "" and the Long properties at 0. A fresh record
        ' therefore returns no Nothing at any mapped position.
        NameDir = ""
        NameofcountAuth = ""
        OrderDate = 0
        NameAct = ""
        Particularoffice = ""
        ' AmountComm is the only Double here and starts at 0.0. It maps to OleDbType.Double at
        ' position 6.
        AmountComm = 0.0
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = 0
        FlagN2 = 0
        FlagN3 = 0
        ' DeleteRow has no position and is never produced as a column.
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

    Public Property NameDir() As String
        Get
            Return _NameDir
        End Get
        Set(ByVal value As String)
            _NameDir = value
        End Set
    End Property
    Private _NameDir As String

    Public Property NameofcountAuth() As String
        Get
            Return _NameofcountAuth
        End Get
        Set(ByVal value As String)
            _NameofcountAuth = value
        End Set
    End Property
    Private _NameofcountAuth As String

    ''' <summary>
    ''' Stored as a Long and mapped to BigInt at position 3. The class does no conversion or
    ''' range check.
    ''' </summary>
    Public Property OrderDate() As Long
        Get
            Return _OrderDate
        End Get
        Set(ByVal value As Long)
            _OrderDate = value
        End Set
    End Property
    Private _OrderDate As Long

    Public Property NameAct() As String
        Get
            Return _NameAct
        End Get
        Set(ByVal value As String)
            _NameAct = value
        End Set
    End Property
    Private _NameAct As String

    Public Property Particularoffice() As String
        Get
            Return _Particularoffice
        End Get
        Set(ByVal value As String)
            _Particularoffice = value
        End Set
    End Property
    Private _Particularoffice As String
    ''' <summary>
    ''' Any Double is accepted, including negative values; the class does no validation.
    ''' </summary>
    Public Property AmountComm() As Double
        Get
            Return _AmountComm
        End Get
        Set(ByVal value As Double)
            _AmountComm = value
        End Set
    End Property
    Private _AmountComm As Double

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
    ''' A public field that stays outside the positional mapping.
    ''' </summary>
    Public DeleteRow As Integer
    ''' <summary>
    ''' Reads Pvt_Position from the base to choose which property to return. Read together with
    ''' GetObjName and CurrObjOleDataType at the same position, it gives one column. For
    ''' example, position 6 yields AmountComm, "AmountComm" and OleDbType.Double.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case MyBase.Pvt_Position
            Case 0
                Return Id
            Case 1
                Return NameDir
            Case 2
                Return NameofcountAuth
            Case 3
                Return OrderDate
            Case 4
                Return NameAct
            Case 5
                Return Particularoffice
            Case 6
                Return AmountComm
            Case 7
                Return FlagC1
            Case 8
                Return FlagC2
            Case 9
                Return FlagC3
            Case 10
                Return FlagN1
            Case 11
                Return FlagN2
            Case 12
                Return FlagN3
            ' A position outside 0–12 reaches no Return and yields Nothing.
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Each literal must match the property at the same position in CurrObjVal. These strings,
    ''' not the property names, are what gets reported as column names.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case MyBase.Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "NameDir"
            Case 2
                Return "NameofcountAuth"
            Case 3
                Return "OrderDate"
            Case 4
                Return "NameAct"
            Case 5
                Return "Particularoffice"
            Case 6
                Return "AmountComm"
            Case 7
                Return "FlagC1"
            Case 8
                Return "FlagC2"
            Case 9
                Return "FlagC3"
            Case 10
                Return "FlagN1"
            Case 11
                Return "FlagN2"
            Case 12
                Return "FlagN3"
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Positions 0 and 3 map to BigInt for Id and OrderDate, and 6 maps to Double for
    ''' AmountComm. The other positions up to 9 map to VarChar for the String properties, and 10
    ''' to 12 map to BigInt for the numeric flags.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType

        Select Case MyBase.Pvt_Position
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
                Return OleDbType.Double
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.VarChar
            Case 10
                Return OleDbType.BigInt
            Case 11
                Return OleDbType.BigInt
            Case 12
                Return OleDbType.BigInt
            ' An unhandled position yields the enum value 0, OleDbType.Empty, because no
            ' Return runs.
            Case Else
        End Select
    End Function
End Class
