Option Strict Off
Option Explicit On

Imports System.data.OleDb
''' <summary>
''' Holds one increase or decrease of a share class's capital and lays it out for the shared base as
''' fourteen numbered columns, 0 to 13. At each Position, CurrObjVal, GetObjName and
''' CurrObjOleDataType answer for one column, so position 4 gives IncreaseOrDecreaseVal,
''' "IncreaseOrDecreaseVal" and Single. AuthcapialMasterId at position 1 has the same Long type as
''' the authorised-capital key. DelFlag closes the list at 13, and DeleteRow is read only through
''' IsDeleteRow.
''' </summary>
<Serializable()> Public Class ShareIncreaseDecrease
    Inherits EntityBaseNew

    Private _Id As Long
    ''' <summary>
    ''' Zero after construction; nothing here checks it against another row.
    ''' </summary>
    Private _AuthcapialMasterId As Long
    ''' <summary>
    ''' An integer code at position 2; nothing in this class interprets it or ties the sign of
    ''' IncreaseOrDecreaseVal to it, so both are saved as given.
    ''' </summary>
    Private _ShareValChangeType As Integer
    ''' <summary>
    ''' Stored as a Long number, not a Date; it is reported at position 3 as OleDbType.Integer.
    ''' </summary>
    Private _MeetingDate As Long
    ''' <summary>
    ''' Any Double is accepted, whether positive, negative or zero; at position 4 it is described as
    ''' Single.
    ''' </summary>
    Private _IncreaseOrDecreaseVal As Double
    ''' <summary>
    ''' Spare columns: FlagN1 to FlagN4 sit at positions 5 to 8, and FlagC1 to FlagC4 at 9 to 12.
    ''' </summary>
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    Private _FlagN4 As Double
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagC4 As String
    ''' <summary>
    ''' The last column, at position 13; GetDelFlag returns its name.
    ''' </summary>
    Private _DelFlag As Integer
    ''' <summary>
    ''' Not a column, so it adds nothing to the count of 14.
    ''' </summary>
    Private _DeleteRow As Integer

    ''' <summary>
    ''' Passes 14, not the 16 of the other two records, because this record has fourteen positions,
    ''' 0 to 13; adding a column here means passing 15 and adding a case at index 14 in each lookup.
    ''' </summary>
    Sub New()
        MyBase.New(14)
        Id = 0
        AuthcapialMasterId = 0
        ShareValChangeType = 0
        MeetingDate = 0
        IncreaseOrDecreaseVal = 0
        FlagN1 = 0
        FlagN2 = 0
        FlagN3 = 0
        FlagN4 = 0
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagC4 = ""
        DelFlag = 0
        DeleteRow = 0
    End Sub

    Public Property Id() As Long
        Get
            Id = _Id
        End Get
        Set(ByVal Value As Long)
            _Id = Value
        End Set
    End Property

    Public Property AuthcapialMasterId() As Long
        Get
            AuthcapialMasterId = _AuthcapialMasterId
        End Get
        Set(ByVal Value As Long)
            _AuthcapialMasterId = Value
        End Set
    End Property

    Public Property ShareValChangeType() As Integer
        Get
            ShareValChangeType = _ShareValChangeType
        End Get
        Set(ByVal Value As Integer)
            _ShareValChangeType = Value
        End Set
    End Property

    Public Property MeetingDate() As Long
        Get
            MeetingDate = _MeetingDate
        End Get
        Set(ByVal Value As Long)
            _MeetingDate = Value
        End Set
    End Property

    Public Property IncreaseOrDecreaseVal() As Double
        Get
            IncreaseOrDecreaseVal = _IncreaseOrDecreaseVal
        End Get
        Set(ByVal Value As Double)
            _IncreaseOrDecreaseVal = Value
        End Set
    End Property

    Public Property FlagN1() As Double
        Get
            FlagN1 = _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property

    Public Property FlagN2() As Double
        Get
            FlagN2 = _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property

    Public Property FlagN3() As Double
        Get
            FlagN3 = _FlagN3
        End Get
        Set(ByVal Value As Double)
            _FlagN3 = Value
        End Set
    End Property

    Public Property FlagN4() As Double
        Get
            FlagN4 = _FlagN4
        End Get
        Set(ByVal Value As Double)
            _FlagN4 = Value
        End Set
    End Property

    Public Property FlagC1() As String
        Get
            FlagC1 = _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property

    Public Property FlagC2() As String
        Get
            FlagC2 = _FlagC2
        End Get
        Set(ByVal Value As String)
            _FlagC2 = Value
        End Set
    End Property

    Public Property FlagC3() As String
        Get
            FlagC3 = _FlagC3
        End Get
        Set(ByVal Value As String)
            _FlagC3 = Value
        End Set
    End Property

    Public Property FlagC4() As String
        Get
            FlagC4 = _FlagC4
        End Get
        Set(ByVal Value As String)
            _FlagC4 = Value
        End Set
    End Property

    Public Property DelFlag() As Integer
        Get
            DelFlag = _DelFlag
        End Get
        Set(ByVal Value As Integer)
            _DelFlag = Value
        End Set
    End Property

    Public Property DeleteRow() As Integer
        Get
            DeleteRow = _DeleteRow
        End Get
        Set(ByVal Value As Integer)
            _DeleteRow = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the current Position's value boxed as Object; Position 13 gives DelFlag, and 14
    ''' already falls outside every case and yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return AuthcapialMasterId
            Case 2
                Return ShareValChangeType
            Case 3
                Return MeetingDate
            Case 4
                Return IncreaseOrDecreaseVal
            Case 5
                Return FlagN1
            Case 6
                Return FlagN2
            Case 7
                Return FlagN3
            Case 8
                Return FlagN4
            Case 9
                Return FlagC1
            Case 10
                Return FlagC2
            Case 11
                Return FlagC3
            Case 12
                Return FlagC4
            Case 13
                Return DelFlag
        End Select
    End Function

    ''' <summary>
    ''' Names in the same order as CurrObjVal, so index 2 gives "ShareValChangeType" for the
    ''' ShareValChangeType value.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return "Id"
            Case 1
                Return "AuthcapialMasterId"
            Case 2
                Return "ShareValChangeType"
            Case 3
                Return "MeetingDate"
            Case 4
                Return "IncreaseOrDecreaseVal"
            Case 5
                Return "FlagN1"
            Case 6
                Return "FlagN2"
            Case 7
                Return "FlagN3"
            Case 8
                Return "FlagN4"
            Case 9
                Return "FlagC1"
            Case 10
                Return "FlagC2"
            Case 11
                Return "FlagC3"
            Case 12
                Return "FlagC4"
            Case 13
                Return "DelFlag"
        End Select
    End Function

    ''' <summary>
    ''' Types follow the same order: Integer at 0 to 3 even for the Long fields, Single at 4 to 8
    ''' for the Double fields, VarWChar at 9 to 12, and Integer for DelFlag at 13. An unmatched
    ''' Position returns the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.data.OleDb.OleDbType
        Select Case Position
            Case 0
                Return OleDb.OleDbType.Integer
            Case 1
                Return OleDb.OleDbType.Integer
            Case 2
                Return OleDb.OleDbType.Integer
            Case 3
                Return OleDb.OleDbType.Integer
            Case 4
                Return OleDb.OleDbType.Single
            Case 5
                Return OleDb.OleDbType.Single
            Case 6
                Return OleDb.OleDbType.Single
            Case 7
                Return OleDb.OleDbType.Single
            Case 8
                Return OleDb.OleDbType.Single
            Case 9
                Return OleDb.OleDbType.VarWChar
            Case 10
                Return OleDb.OleDbType.VarWChar
            Case 11
                Return OleDb.OleDbType.VarWChar
            Case 12
                Return OleDb.OleDbType.VarWChar
            Case 13
                Return OleDb.OleDbType.Integer
        End Select
    End Function

    ''' <summary>
    ''' Table name given explicitly; it matches the class name.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return "ShareIncreaseDecrease"
    End Function

    ''' <summary>
    ''' Returns this row's key; AuthcapialMasterId is separate.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return Id
    End Function

    ''' <summary>
    ''' Returns DeleteRow, zero after construction.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Integer
        Return DeleteRow
    End Function

    ''' <summary>
    ''' Gives only the column name; the value itself goes out through position 13.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return "DelFlag"
    End Function

End Class
