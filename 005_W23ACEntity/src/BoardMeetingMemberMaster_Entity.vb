<Serializable()> _
Partial Public Class BoardMeetingMemberMaster_Entity
    Inherits EntityBaseNew
    ''' <summary>
    ''' DeleteRow stays whatever value the constructor gave it until a caller sets it. IsDeleteRow
    ''' only reads it.
    ''' </summary>
    Public DeleteRow As Integer
    ''' <summary>
    ''' Six numeric columns start from A.g.ab values. The three text flags start empty, so every
    ''' column has a value before any property is set.
    ''' </summary>
    Public Sub New()
        MyBase.New(A.g.ab(13916))

        Id = A.g.ab(13920)
        BoardMasterId = A.g.ab(13924)
        MasterCommitteeId = A.g.ab(13928)
        DirectorMasterid = A.g.ab(13932)
        Attend = A.g.ab(13936)
        IsMeetingAttend = A.g.ab(13940)
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = A.g.ab(13944)
        FlagN2 = A.g.ab(13948)
        FlagN3 = A.g.ab(13952)
        DeleteRow = A.g.ab(13956)
    End Sub

    Private _Id As Int64
    Public Property Id() As Int64
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Int64)
            Me._Id = value
        End Set
    End Property
    ''' <summary>
    ''' SetMasterId writes only this field, so the board-meeting key reaches the attendance rows.
    ''' MasterCommitteeId and DirectorMasterid are not touched by that call and must be assigned
    ''' separately.
    ''' </summary>
    Private _BoardMasterId As Int64
    Public Property BoardMasterId() As Int64
        Get
            Return Me._BoardMasterId
        End Get
        Set(ByVal value As Int64)
            Me._BoardMasterId = value
        End Set
    End Property
    Private _MasterCommitteeId As Int64
    Public Property MasterCommitteeId() As Int64
        Get
            Return Me._MasterCommitteeId
        End Get
        Set(ByVal value As Int64)
            Me._MasterCommitteeId = value
        End Set
    End Property
    Private _DirectorMasterid As Int64
    Public Property DirectorMasterid() As Int64
        Get
            Return Me._DirectorMasterid
        End Get
        Set(ByVal value As Int64)
            Me._DirectorMasterid = value
        End Set
    End Property
    ''' <summary>
    ''' Attend and IsMeetingAttend are separate Int64 columns at Positions 4 and 5. Setting one
    ''' never changes the other, so code that uses both has to keep them in agreement itself.
    ''' </summary>
    Private _Attend As Int64
    Public Property Attend() As Int64
        Get
            Return Me._Attend
        End Get
        Set(ByVal value As Int64)
            Me._Attend = value
        End Set
    End Property
    Private _IsMeetingAttend As Int64
    Public Property IsMeetingAttend() As Int64
        Get
            Return Me._IsMeetingAttend
        End Get
        Set(ByVal value As Int64)
            Me._IsMeetingAttend = value
        End Set
    End Property
    Private _FlagC1 As String
    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal value As String)
            Me._FlagC1 = value
        End Set
    End Property
    Private _FlagC2 As String
    Public Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal value As String)
            Me._FlagC2 = value
        End Set
    End Property
    Private _FlagC3 As String
    Public Property FlagC3() As String
        Get
            Return Me._FlagC3
        End Get
        Set(ByVal value As String)
            Me._FlagC3 = value
        End Set
    End Property
    Private _FlagN1 As Int64
    Public Property FlagN1() As Int64
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal value As Int64)
            Me._FlagN1 = value
        End Set
    End Property
    Private _FlagN2 As Int64
    Public Property FlagN2() As Int64
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal value As Int64)
            Me._FlagN2 = value
        End Set
    End Property
    Private _FlagN3 As Int64
    Public Property FlagN3() As Int64
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal value As Int64)
            Me._FlagN3 = value
        End Set
    End Property

    ''' <summary>
    ''' There are twelve columns, Position 0 to 11. The three link columns come first, then the two
    ''' attendance columns, then the six flags. For example, Position 3 gives DirectorMasterid,
    ''' named by A.h.ad(16830).
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return BoardMasterId
            Case 2
                Return MasterCommitteeId
            Case 3
                Return DirectorMasterid
            Case 4
                Return Attend
            Case 5
                Return IsMeetingAttend
            Case 6
                Return FlagC1
            Case 7
                Return FlagC2
            Case 8
                Return FlagC3
            Case 9
                Return FlagN1
            Case 10
                Return FlagN2
            ' Position 11 is the last column. Any higher or negative Position matches no Case and
            ' gives Nothing.
            Case 11
                Return FlagN3


        End Select
    End Function

    ''' <summary>
    ''' The flag columns reuse the names used by every other record here. The three link columns and
    ''' the two attendance columns use names found only in this class.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return A.h.ad(1)
            Case 1
                Return A.h.ad(16768)
            Case 2
                Return A.h.ad(16795)
            Case 3
                Return A.h.ad(16830)
            Case 4
                Return A.h.ad(16863)
            Case 5
                Return A.h.ad(16876)
            Case 6
                Return A.h.ad(52)
            Case 7
                Return A.h.ad(65)
            Case 8
                Return A.h.ad(1696)
            Case 9
                Return A.h.ad(78)
            Case 10
                Return A.h.ad(91)
            Case 11
                Return A.h.ad(1709)


        End Select
    End Function

    ''' <summary>
    ''' The types follow the same twelve-column order as CurrObjVal and GetObjName. A Position
    ''' outside 0 to 11 returns OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position
            Case 0
                Return CType(A.g.ab(13868), System.Data.OleDb.OleDbType)
            Case 1
                Return CType(A.g.ab(13872), System.Data.OleDb.OleDbType)
            Case 2
                Return CType(A.g.ab(13876), System.Data.OleDb.OleDbType)
            Case 3
                Return CType(A.g.ab(13880), System.Data.OleDb.OleDbType)
            Case 4
                Return CType(A.g.ab(13884), System.Data.OleDb.OleDbType)
            Case 5
                Return CType(A.g.ab(13888), System.Data.OleDb.OleDbType)
            Case 6
                Return CType(A.g.ab(13892), System.Data.OleDb.OleDbType)
            Case 7
                Return CType(A.g.ab(13896), System.Data.OleDb.OleDbType)
            Case 8
                Return CType(A.g.ab(13900), System.Data.OleDb.OleDbType)
            Case 9
                Return CType(A.g.ab(13904), System.Data.OleDb.OleDbType)
            Case 10
                Return CType(A.g.ab(13908), System.Data.OleDb.OleDbType)
            Case 11
                Return CType(A.g.ab(13912), System.Data.OleDb.OleDbType)


        End Select
    End Function
    Public Overrides Function GetTableName() As String
        Return A.h.ad(16907)
    End Function
    ''' <summary>
    ''' GetId returns this row's own Id. The board and committee keys are reachable only through
    ''' CurrObjVal at Positions 1 and 2.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return Id
    End Function
    Public Overrides Function IsDeleteRow() As Integer
        Return DeleteRow
    End Function
    Public Overrides Function GetDelFlag() As String
        Return A.h.ad(104)
    End Function
    ''' <summary>
    ''' Only BoardMasterId changes. Repeating the call with the same MasterID leaves the record as
    ''' it was, and a new value simply replaces the old link.
    ''' </summary>
    Public Overrides Sub SetMasterId(ByVal MasterID As Long)
        BoardMasterId = MasterID

    End Sub
End Class
