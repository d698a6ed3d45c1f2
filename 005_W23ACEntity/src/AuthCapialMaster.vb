Option Strict Off
Option Explicit On

Imports System.data.OleDb
''' <summary>
''' Holds one authorised-capital row for a share class and lays it out for the shared base as
''' sixteen numbered columns, 0 to 15. For the base's current Position, CurrObjVal, GetObjName and
''' CurrObjOleDataType answer for the same column, so position 7 yields the Nomvaluepershr value,
''' the name "Nomvaluepershr" and OleDbType.Double. The four remaining overrides supply the table,
''' key, removal marker and deletion-column name. DelFlag and DeleteRow hold no position, so neither
''' is among the reported column values.
''' </summary>
<Serializable()> Public Class AuthcapialMaster
    Inherits EntityBaseNew

    ''' <summary>
    ''' Key at position 0 and returned by GetId; a Long that is described to the provider as the
    ''' 32-bit OleDbType.Integer.
    ''' </summary>
    Private _Id As Long
    Private _shrclassname As String
    ''' <summary>
    ''' shrtype, equshrsubtype and prefshrsubtype are plain integer codes; nothing in this class
    ''' checks their range or ties a subtype to the type, so any value reaches positions 2 to 4
    ''' unchanged.
    ''' </summary>
    Private _shrtype As Integer
    Private _equshrsubtype As Integer
    Private _prefshrsubtype As Integer
    Private _prefshrotherspecify As String
    ''' <summary>
    ''' A Double, so the type allows fractional share counts; no member here computes totalamount
    ''' from this and Nomvaluepershr.
    ''' </summary>
    Private _NoofShare As Double
    Private _Nomvaluepershr As Double
    Private _totalamount As Double
    ''' <summary>
    ''' A whole number rather than a Date, sent as OleDbType.Integer at position 9; the constructor
    ''' leaves it at zero.
    ''' </summary>
    Private _Meetingdate As Long
    ''' <summary>
    ''' FlagC1 to FlagN3 fill positions 10 to 15 and carry no meaning inside this class.
    ''' </summary>
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    ''' <summary>
    ''' Not set by the constructor and absent from the three lookups; GetDelFlag returns only its
    ''' column name.
    ''' </summary>
    Private _DelFlag As Integer
    ''' <summary>
    ''' Not a column; only IsDeleteRow reports it.
    ''' </summary>
    Private _DeleteRow As Integer

    ''' <summary>
    ''' The 16 passed to the base equals the positions 0 to 15 handled in the three lookups; a new
    ''' column needs this count raised and a case added to each lookup at the same index. Strings
    ''' start as empty text rather than Nothing.
    ''' </summary>
    Sub New()
        MyBase.New(16)
        Id = 0
        shrclassname = ""
        shrtype = 0
        equshrsubtype = 0
        prefshrsubtype = 0
        prefshrotherspecify = ""
        NoofShare = 0
        Nomvaluepershr = 0
        totalamount = 0
        Meetingdate = 0
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = 0
        FlagN2 = 0
        FlagN3 = 0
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

    Public Property shrclassname() As String
        Get
            shrclassname = _shrclassname
        End Get
        Set(ByVal Value As String)
            _shrclassname = Value
        End Set
    End Property

    Public Property shrtype() As Integer
        Get
            shrtype = _shrtype
        End Get
        Set(ByVal Value As Integer)
            _shrtype = Value
        End Set
    End Property

    Public Property equshrsubtype() As Integer
        Get
            equshrsubtype = _equshrsubtype
        End Get
        Set(ByVal Value As Integer)
            _equshrsubtype = Value
        End Set
    End Property

    Public Property prefshrsubtype() As Integer
        Get
            prefshrsubtype = _prefshrsubtype
        End Get
        Set(ByVal Value As Integer)
            _prefshrsubtype = Value
        End Set
    End Property

    Public Property prefshrotherspecify() As String
        Get
            prefshrotherspecify = _prefshrotherspecify
        End Get
        Set(ByVal Value As String)
            _prefshrotherspecify = Value
        End Set
    End Property

    Public Property NoofShare() As Double
        Get
            NoofShare = _NoofShare
        End Get
        Set(ByVal Value As Double)
            _NoofShare = Value
        End Set
    End Property

    Public Property Nomvaluepershr() As Double
        Get
            Nomvaluepershr = _Nomvaluepershr
        End Get
        Set(ByVal Value As Double)
            _Nomvaluepershr = Value
        End Set
    End Property

    Public Property totalamount() As Double
        Get
            totalamount = _totalamount
        End Get
        Set(ByVal Value As Double)
            _totalamount = Value
        End Set
    End Property

    Public Property Meetingdate() As Long
        Get
            Meetingdate = _Meetingdate
        End Get
        Set(ByVal Value As Long)
            _Meetingdate = Value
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
    ''' Returns the current Position's value boxed as Object, so Position 8 gives totalamount as a
    ''' boxed Double; a Position outside 0 to 15 matches no case and yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return shrclassname
            Case 2
                Return shrtype
            Case 3
                Return equshrsubtype
            Case 4
                Return prefshrsubtype
            Case 5
                Return prefshrotherspecify
            Case 6
                Return NoofShare
            Case 7
                Return Nomvaluepershr
            Case 8
                Return totalamount
            Case 9
                Return Meetingdate
            Case 10
                Return FlagC1
            Case 11
                Return FlagC2
            Case 12
                Return FlagC3
            Case 13
                Return FlagN1
            Case 14
                Return FlagN2
            Case 15
                Return FlagN3

        End Select
    End Function

    ''' <summary>
    ''' Returns the database column name for the current Position, spelled as the matching property;
    ''' the caller gets Nothing for a Position outside 0 to 15.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return "Id"
            Case 1
                Return "shrclassname"
            Case 2
                Return "shrtype"
            Case 3
                Return "equshrsubtype"
            Case 4
                Return "prefshrsubtype"
            Case 5
                Return "prefshrotherspecify"
            Case 6
                Return "NoofShare"
            Case 7
                Return "Nomvaluepershr"
            Case 8
                Return "totalamount"
            Case 9
                Return "Meetingdate"
            Case 10
                Return "FlagC1"
            Case 11
                Return "FlagC2"
            Case 12
                Return "FlagC3"
            Case 13
                Return "FlagN1"
            Case 14
                Return "FlagN2"
            Case 15
                Return "FlagN3"

        End Select
    End Function

    ''' <summary>
    ''' Must keep the same order as CurrObjVal: position 1 pairs the shrclassname string with
    ''' VarWChar, and position 2 pairs the shrtype integer with Integer. An unmatched Position
    ''' returns the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.data.OleDb.OleDbType
        Select Case Position
            Case 0
                Return OleDb.OleDbType.Integer
            Case 1
                Return OleDb.OleDbType.VarWChar
            Case 2
                Return OleDb.OleDbType.Integer
            Case 3
                Return OleDb.OleDbType.Integer
            Case 4
                Return OleDb.OleDbType.Integer
            Case 5
                Return OleDb.OleDbType.VarWChar
            Case 6
                ' NoofShare, Nomvaluepershr and totalamount are Double properties described here
                ' as Double, an eight-byte float.
                Return OleDb.OleDbType.Double
            Case 7
                Return OleDb.OleDbType.Double
            Case 8
                Return OleDb.OleDbType.Double
            Case 9
                Return OleDb.OleDbType.Integer
            Case 10
                Return OleDb.OleDbType.VarWChar
            Case 11
                Return OleDb.OleDbType.VarWChar
            Case 12
                Return OleDb.OleDbType.VarWChar
            Case 13
                Return OleDb.OleDbType.Single
            Case 14
                Return OleDb.OleDbType.Single
            Case 15
                Return OleDb.OleDbType.Single

        End Select
    End Function

    ''' <summary>
    ''' The table name is given explicitly, so it does not follow a rename of the class.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return "AuthCapitalMaster"
    End Function

    ''' <summary>
    ''' Returns the key; the folio-setting and increase/decrease records each carry an
    ''' AuthcapialMasterId of the same Long type.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return Id
    End Function

    ''' <summary>
    ''' Returns the DeleteRow marker as set by the caller, zero after construction.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Integer
        Return DeleteRow
    End Function

    ''' <summary>
    ''' Returns the name of the deletion column, not its value; it must match the column name
    ''' exactly.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return "DelFlag"
    End Function


End Class
