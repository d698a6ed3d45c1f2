Imports System
Imports System.Data.OleDb
''' <summary>
''' Marked Serializable; all fields are Long, Double, String or Integer, so the record
''' serializes as a whole.
''' </summary>
<Serializable()> _
Public Class Tbl_MemberAttend_Entity
    Inherits Entity_BaseClass
    Public Sub New()
        ' The 11 given to the base equals the positions 0 through 10 handled below. The three
        ' Select Case methods and this count must stay in step whenever a field is added or
        ' removed.
        MyBase.New(11)
        Id = 0
        ' DateMemberMeeting is a Long and starts at 0. The class never checks or converts its
        ' value; it maps to BigInt at position 1.
        DateMemberMeeting = 0
        TotNumEntiled = 0
        NoMemberattend = 0
        ' perShareheld is the only Double here, so it is the only position (4) that maps to
        ' OleDbType.Double.
        perShareheld = 0.0
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = 0
        FlagN2 = 0
        FlagN3 = 0
        ' DeleteRow has no position, so it is never produced by the positional methods.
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

    ''' <summary>
    ''' Stored as a plain Long. Whatever encoding callers use is passed through to the BigInt
    ''' column unchanged.
    ''' </summary>
    Public Property DateMemberMeeting() As Long
        Get
            Return _DateMemberMeeting
        End Get
        Set(ByVal value As Long)
            _DateMemberMeeting = value
        End Set
    End Property
    Private _DateMemberMeeting As Long
    Public Property TotNumEntiled() As Long
        Get
            Return _TotNumEntiled
        End Get
        Set(ByVal value As Long)
            _TotNumEntiled = value
        End Set
    End Property
    Private _TotNumEntiled As Long

    Public Property NoMemberattend() As Long
        Get
            Return _NoMemberattend
        End Get
        Set(ByVal value As Long)
            _NoMemberattend = value
        End Set
    End Property
    Private _NoMemberattend As Long

    ''' <summary>
    ''' Accepts any Double; the class does no range check.
    ''' </summary>
    Public Property perShareheld() As Double
        Get
            Return _perShareheld
        End Get
        Set(ByVal value As Double)
            _perShareheld = value
        End Set
    End Property
    Private _perShareheld As Double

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
    ''' A public field outside the positional mapping.
    ''' </summary>
    Public DeleteRow As Integer
    ''' <summary>
    ''' Reads Pvt_Position from the base to choose which property to return. Read together with
    ''' GetObjName and CurrObjOleDataType at the same position, it gives one column's value,
    ''' name and type. For example, position 4 yields perShareheld, "perShareheld" and
    ''' OleDbType.Double.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case MyBase.Pvt_Position
            Case 0
                Return Id
            Case 1
                Return DateMemberMeeting
            Case 2
                Return TotNumEntiled
            Case 3
                Return NoMemberattend
            Case 4
                Return perShareheld
            Case 5
                Return FlagC1
            Case 6
                Return FlagC2
            Case 7
                Return FlagC3
            Case 8
                Return FlagN1
            Case 9
                Return FlagN2
            Case 10
                Return FlagN3
            ' A position outside 0–10 reaches no Return and yields Nothing.
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Each literal must stay identical to the property it names at the same position, because
    ''' these strings act as the column names.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case MyBase.Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "DateMemberMeeting"
            Case 2
                Return "TotNumEntiled"
            Case 3
                Return "NoMemberattend"
            Case 4
                Return "perShareheld"
            Case 5
                Return "FlagC1"
            Case 6
                Return "FlagC2"
            Case 7
                Return "FlagC3"
            Case 8
                Return "FlagN1"
            Case 9
                Return "FlagN2"
            Case 10
                Return "FlagN3"
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Positions 0 to 3 are all Longs and map to BigInt, and 4 maps to Double. The string flags
    ''' at 5 to 7 map to VarChar, and the numeric flags at 8 to 10 map to BigInt.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType

        Select Case MyBase.Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.BigInt
            Case 2
                Return OleDbType.BigInt
            Case 3
                Return OleDbType.BigInt
            Case 4
                Return OleDbType.Double
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.BigInt
            Case 9
                Return OleDbType.BigInt
            Case 10
                Return OleDbType.BigInt
            ' An unhandled position yields the enum value 0, OleDbType.Empty, because no
            ' Return runs.
            Case Else
        End Select
    End Function
End Class
