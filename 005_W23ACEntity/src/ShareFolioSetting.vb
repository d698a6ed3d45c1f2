Option Strict Off
Option Explicit On

Imports System.data.OleDb
''' <summary>
''' Holds one folio, certificate and distinctive-number setting and lays it out for the shared base
''' as sixteen numbered columns, 0 to 15. At each Position, CurrObjVal, GetObjName and
''' CurrObjOleDataType answer for one column, so position 4 gives ShareFolioNo, "ShareFolioNo" and
''' VarWChar. AuthcapialMasterId at position 1 has the same Long type as the authorised-capital key.
''' Unlike that record, DelFlag is a saved column here, at position 15, while DeleteRow is read only
''' through IsDeleteRow.
''' </summary>
<Serializable()> Public Class ShareFolioSetting
    Inherits EntityBaseNew

    Private _Id As Long
    ''' <summary>
    ''' Zero after construction and not checked here against any other row, so an unset value is
    ''' reported as 0.
    ''' </summary>
    Private _AuthcapialMasterId As Long
    ''' <summary>
    ''' An integer at position 2; nothing in this class keeps it unique or in sequence.
    ''' </summary>
    Private _SFS_Serial As Integer
    ''' <summary>
    ''' A whole number rather than a Date, reported at position 3 as OleDbType.Integer.
    ''' </summary>
    Private _MeetingDate As Long
    ''' <summary>
    ''' Folio, certificate and distinctive numbers are strings, reported as VarWChar at positions 4
    ''' to 6, so any leading zeros or separators a caller puts in are kept as text.
    ''' </summary>
    Private _ShareFolioNo As String
    Private _ShareCertificNo As String
    Private _ShareDistinctNo As String
    ''' <summary>
    ''' Spare columns: FlagN1 to FlagN4 sit at positions 7 to 10, then FlagC1 to FlagC4 at 11 to 14;
    ''' here the numeric ones come first and there are four of each.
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
    ''' Column at position 15, set to 0 by the constructor; GetDelFlag returns its name.
    ''' </summary>
    Private _DelFlag As Integer
    ''' <summary>
    ''' Not a column; IsDeleteRow is its only reader outside the property.
    ''' </summary>
    Private _DeleteRow As Integer

    ''' <summary>
    ''' The 16 counts positions 0 to 15 with DelFlag included; every field, DelFlag and DeleteRow
    ''' too, is set so no string starts as Nothing.
    ''' </summary>
    Sub New()
        MyBase.New(16)
        Id = 0
        AuthcapialMasterId = 0
        SFS_Serial = 0
        MeetingDate = 0
        ShareFolioNo = ""
        ShareCertificNo = ""
        ShareDistinctNo = ""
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

    Public Property SFS_Serial() As Integer
        Get
            SFS_Serial = _SFS_Serial
        End Get
        Set(ByVal Value As Integer)
            _SFS_Serial = Value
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

    Public Property ShareFolioNo() As String
        Get
            ShareFolioNo = _ShareFolioNo
        End Get
        Set(ByVal Value As String)
            _ShareFolioNo = Value
        End Set
    End Property

    Public Property ShareCertificNo() As String
        Get
            ShareCertificNo = _ShareCertificNo
        End Get
        Set(ByVal Value As String)
            _ShareCertificNo = Value
        End Set
    End Property

    Public Property ShareDistinctNo() As String
        Get
            ShareDistinctNo = _ShareDistinctNo
        End Get
        Set(ByVal Value As String)
            _ShareDistinctNo = Value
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
    ''' Returns the current Position's value boxed as Object; Position 15 gives DelFlag as a boxed
    ''' Integer, and 16 or any other unmatched Position gives Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return AuthcapialMasterId
            Case 2
                Return SFS_Serial
            Case 3
                Return MeetingDate
            Case 4
                Return ShareFolioNo
            Case 5
                Return ShareCertificNo
            Case 6
                Return ShareDistinctNo
            Case 7
                Return FlagN1
            Case 8
                Return FlagN2
            Case 9
                Return FlagN3
            Case 10
                Return FlagN4
            Case 11
                Return FlagC1
            Case 12
                Return FlagC2
            Case 13
                Return FlagC3
            Case 14
                Return FlagC4
            Case 15
                Return DelFlag
        End Select
    End Function

    ''' <summary>
    ''' Column names in position order; the name at each index must belong to the value CurrObjVal
    ''' returns at that index, so index 1 pairs "AuthcapialMasterId" with the AuthcapialMasterId
    ''' value.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return "Id"
            Case 1
                Return "AuthcapialMasterId"
            Case 2
                Return "SFS_Serial"
            Case 3
                Return "MeetingDate"
            Case 4
                Return "ShareFolioNo"
            Case 5
                Return "ShareCertificNo"
            Case 6
                Return "ShareDistinctNo"
            Case 7
                Return "FlagN1"
            Case 8
                Return "FlagN2"
            Case 9
                Return "FlagN3"
            Case 10
                Return "FlagN4"
            Case 11
                Return "FlagC1"
            Case 12
                Return "FlagC2"
            Case 13
                Return "FlagC3"
            Case 14
                Return "FlagC4"
            Case 15
                Return "DelFlag"
        End Select
    End Function

    ''' <summary>
    ''' Positions 0 to 3 are Integer although Id, AuthcapialMasterId and MeetingDate are Long;
    ''' positions 7 to 10 are Single although FlagN1 to FlagN4 are Double. An unmatched Position
    ''' returns the enum's zero value.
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
                Return OleDb.OleDbType.VarWChar
            Case 5
                Return OleDb.OleDbType.VarWChar
            Case 6
                Return OleDb.OleDbType.VarWChar
            Case 7
                Return OleDb.OleDbType.Single
            Case 8
                Return OleDb.OleDbType.Single
            Case 9
                Return OleDb.OleDbType.Single
            Case 10
                Return OleDb.OleDbType.Single
            Case 11
                Return OleDb.OleDbType.VarWChar
            Case 12
                Return OleDb.OleDbType.VarWChar
            Case 13
                Return OleDb.OleDbType.VarWChar
            Case 14
                Return OleDb.OleDbType.VarWChar
            Case 15
                Return OleDb.OleDbType.Integer
        End Select
    End Function

    ''' <summary>
    ''' Given explicitly; here it matches the class name.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return "ShareFolioSetting"
    End Function

    ''' <summary>
    ''' Returns the row's own key, not AuthcapialMasterId.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return Id
    End Function

    ''' <summary>
    ''' Returns DeleteRow, zero unless a caller changed it.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Integer
        Return DeleteRow
    End Function

    ''' <summary>
    ''' Returns the deletion column's name; the same column is also reported as a value at position
    ''' 15.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return "DelFlag"
    End Function

End Class
