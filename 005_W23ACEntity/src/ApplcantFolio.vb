Imports System.Data.SqlClient
Imports System.Data.OleDb

''' <summary>
''' Marks the record for runtime serialization; its fields are Longs, Doubles, strings and one
''' Integer.
''' </summary>
<Serializable()>
Public Class ApplcantFolio
    Inherits EntityBaseNew

    Private _Id As Long
    ''' <summary>
    ''' Stored at position 1 and declared OleDbType.Integer, though held as a Long like the other
    ''' three leading key fields.
    ''' </summary>
    Private _ApplicantMasterId As Long
    Private _ShareLedgerFolioId As Long
    Private _AuthcapmastId As Long
    ''' <summary>
    ''' Only text key field, at position 4 as VarWChar; it comes right after the four numeric keys.
    ''' </summary>
    Private _ShrfolioNo As String
    Private _FlagC1 As String
    Private _FlagC2 As String
    ''' <summary>
    ''' Spelled with a lowercase c; VB identifiers ignore case, but GetObjName returns the column
    ''' name as the literal "Flagc3", exactly as written.
    ''' </summary>
    Private _Flagc3 As String
    Private _FlagC4 As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    Private _FlagN4 As Double
    ''' <summary>
    ''' Has no position among 0 to 12, so it is never a listed column; IsDeleteRow is its only
    ''' reader.
    ''' </summary>
    Private _DeleteRow As Integer

    Sub New()
        ' 13 equals the count of positions 0 to 12 answered by each Select Case method; a new
        ' column needs this count raised and a matching case in all three.
        MyBase.New(13)
        ' Strings start as "" and numbers as 0, so a fresh record yields no Nothing for any
        ' position.
        Id = 0
        ApplicantMasterId = 0
        ShareLedgerFolioId = 0
        AuthcapmastId = 0
        ShrfolioNo = ""
        FlagC1 = ""
        FlagC2 = ""
        Flagc3 = ""
        FlagC4 = ""
        FlagN1 = 0
        FlagN2 = 0
        FlagN3 = 0
        FlagN4 = 0
        DeleteRow = 0
    End Sub

    Public Property Id As Long
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Long)
            Me._Id = value
        End Set
    End Property

    Public Property ApplicantMasterId() As Long
        Get
            Return Me._ApplicantMasterId
        End Get
        Set(ByVal value As Long)
            Me._ApplicantMasterId = value
        End Set
    End Property

    Public Property ShareLedgerFolioId() As Long
        Get
            Return Me._ShareLedgerFolioId
        End Get
        Set(ByVal value As Long)
            Me._ShareLedgerFolioId = value
        End Set
    End Property

    Public Property AuthcapmastId() As Long
        Get
            Return Me._AuthcapmastId
        End Get
        Set(ByVal value As Long)
            Me._AuthcapmastId = value
        End Set
    End Property

    Public Property ShrfolioNo() As String
        Get
            Return Me._ShrfolioNo
        End Get
        Set(ByVal value As String)
            Me._ShrfolioNo = value
        End Set
    End Property

    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal value As String)
            Me._FlagC1 = value
        End Set
    End Property

    Public Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal value As String)
            Me._FlagC2 = value
        End Set
    End Property

    Public Property Flagc3() As String
        Get
            Return Me._Flagc3
        End Get
        Set(ByVal value As String)
            Me._Flagc3 = value
        End Set
    End Property

    Public Property FlagC4() As String
        Get
            Return Me._FlagC4
        End Get
        Set(ByVal value As String)
            Me._FlagC4 = value
        End Set
    End Property

    Public Property FlagN1() As Double
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal value As Double)
            Me._FlagN1 = value
        End Set
    End Property

    Public Property FlagN2() As Double
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal value As Double)
            Me._FlagN2 = value
        End Set
    End Property

    Public Property FlagN3() As Double
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal value As Double)
            Me._FlagN3 = value
        End Set
    End Property

    Public Property FlagN4() As Double
        Get
            Return Me._FlagN4
        End Get
        Set(ByVal value As Double)
            Me._FlagN4 = value
        End Set
    End Property

    Public Property DeleteRow() As Integer
        Get
            Return Me._DeleteRow
        End Get
        Set(ByVal value As Integer)
            Me._DeleteRow = value
        End Set
    End Property

    ''' <summary>
    ''' Positions run four numeric keys, then ShrfolioNo, then FlagC1 to FlagC4, then FlagN1 to
    ''' FlagN4; this order differs from ApplicantMaster, so indexes can't be shared between record
    ''' classes.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return ApplicantMasterId
            Case 2
                Return ShareLedgerFolioId
            Case 3
                Return AuthcapmastId
            Case 4
                Return ShrfolioNo
            Case 5
                Return FlagC1
            Case 6
                Return FlagC2
            Case 7
                Return Flagc3
            Case 8
                Return FlagC4
            Case 9
                Return FlagN1
            Case 10
                Return FlagN2
            Case 11
                Return FlagN3
            Case 12
                Return FlagN4
        End Select
        ' Any Position outside 0 to 12 yields Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Position 7 returns "Flagc3" and Position 4 returns "ShrfolioNo"; each name must sit at the
    ''' same index as its value in CurrObjVal.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return "Id"
            Case 1
                Return "ApplicantMasterId"
            Case 2
                Return "ShareLedgerFolioId"
            Case 3
                Return "AuthcapmastId"
            Case 4
                Return "ShrfolioNo"
            Case 5
                Return "FlagC1"
            Case 6
                Return "FlagC2"
            Case 7
                Return "Flagc3"
            Case 8
                Return "FlagC4"
            Case 9
                Return "FlagN1"
            Case 10
                Return "FlagN2"
            Case 11
                Return "FlagN3"
            Case 12
                Return "FlagN4"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Types follow the value order in blocks: positions 0 to 3 are Integer, 4 to 8 are VarWChar
    ''' and 9 to 12 are Double.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        Select Case Position
            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.Integer
            Case 2
                Return OleDbType.Integer
            Case 3
                Return OleDbType.Integer
            Case 4
                Return OleDbType.VarWChar
            Case 5
                Return OleDbType.VarWChar
            Case 6
                Return OleDbType.VarWChar
            Case 7
                Return OleDbType.VarWChar
            Case 8
                Return OleDbType.VarWChar
            Case 9
                Return OleDbType.Double
            Case 10
                Return OleDbType.Double
            Case 11
                Return OleDbType.Double
            Case 12
                Return OleDbType.Double
        End Select
        ' For a Position outside 0 to 12, Nothing converts to OleDbType.Empty.
        Return Nothing
    End Function

    Public Overrides Function GetTableName() As String
        ' Table name literal, spelled the same as the class.
        Return "ApplcantFolio"
    End Function

    Public Overrides Function GetId() As Long
        Return Id
    End Function

    Public Overrides Function IsDeleteRow() As Integer
        ' Returns DeleteRow unchanged; a new instance reports 0.
        Return DeleteRow
    End Function

    Public Overrides Function GetDelFlag() As String
        ' Returns a column name literal, not a value.
        Return "DelFlag"
    End Function

End Class 'Class ApplcantFolio
