<Serializable()> _
Partial Public Class CommitteeMembermaster_Entity
    Inherits EntityBaseNew
    ''' <summary>
    ''' IsDeleteRow reports this field exactly as it was last assigned. The record never changes it
    ''' after construction.
    ''' </summary>
    Public DeleteRow As Integer
    ''' <summary>
    ''' The text flags start as empty strings. The Id, link and director columns start from A.g.ab
    ''' values rather than staying at the Int64 default.
    ''' </summary>
    Public Sub New()
        MyBase.New(A.g.ab(13756))

        Id = A.g.ab(13760)
        MasteCommitteeId = A.g.ab(13764)
        directorId = A.g.ab(13768)
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = A.g.ab(13772)
        FlagN2 = A.g.ab(13776)
        FlagN3 = A.g.ab(13780)
        DeleteRow = A.g.ab(13784)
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
    ''' SetMasterId writes this field, so the committee key reaches every member row through that
    ''' call. Keep the name spelled as it stands, because CurrObjVal and SetMasterId both refer to
    ''' it.
    ''' </summary>
    Private _MasteCommitteeId As Int64
    Public Property MasteCommitteeId() As Int64
        Get
            Return Me._MasteCommitteeId
        End Get
        Set(ByVal value As Int64)
            Me._MasteCommitteeId = value
        End Set
    End Property
    Private _directorId As Int64
    Public Property directorId() As Int64
        Get
            Return Me._directorId
        End Get
        Set(ByVal value As Int64)
            Me._directorId = value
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
    ''' The nine columns run from Position 0 to 8 in the same order in all three Select blocks. For
    ''' example, Position 2 gives directorId, whose name comes from A.h.ad(16563).
    ''' AdditionlDetails_Entity uses that same name for its own directorId column.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return MasteCommitteeId
            Case 2
                Return directorId
            Case 3
                Return FlagC1
            Case 4
                Return FlagC2
            Case 5
                Return FlagC3
            Case 6
                Return FlagN1
            Case 7
                Return FlagN2
            ' A Position past 8 matches no Case, so Nothing is returned instead of an error.
            Case 8
                Return FlagN3


        End Select
    End Function

    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return A.h.ad(1)
            Case 1
                Return A.h.ad(16530)
            Case 2
                Return A.h.ad(16563)
            Case 3
                Return A.h.ad(52)
            Case 4
                Return A.h.ad(65)
            Case 5
                Return A.h.ad(1696)
            Case 6
                Return A.h.ad(78)
            Case 7
                Return A.h.ad(91)
            Case 8
                Return A.h.ad(1709)


        End Select
    End Function

    ''' <summary>
    ''' Position 8 is the highest case. Any other out-of-range Position yields OleDbType.Empty, the
    ''' zero value of the enum.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position
            Case 0
                Return CType(A.g.ab(13720), System.Data.OleDb.OleDbType)
            Case 1
                Return CType(A.g.ab(13724), System.Data.OleDb.OleDbType)
            Case 2
                Return CType(A.g.ab(13728), System.Data.OleDb.OleDbType)
            Case 3
                Return CType(A.g.ab(13732), System.Data.OleDb.OleDbType)
            Case 4
                Return CType(A.g.ab(13736), System.Data.OleDb.OleDbType)
            Case 5
                Return CType(A.g.ab(13740), System.Data.OleDb.OleDbType)
            Case 6
                Return CType(A.g.ab(13744), System.Data.OleDb.OleDbType)
            Case 7
                Return CType(A.g.ab(13748), System.Data.OleDb.OleDbType)
            Case 8
                Return CType(A.g.ab(13752), System.Data.OleDb.OleDbType)


        End Select
    End Function
    Public Overrides Function GetTableName() As String
        Return A.h.ad(16584)
    End Function
    ''' <summary>
    ''' GetId returns the row's own Id, not MasteCommitteeId. The link to the committee is exposed
    ''' only as the column at Position 1.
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
    ''' This override copies the given MasterID into MasteCommitteeId and nothing else. Id,
    ''' directorId and the flags stay as they were, so calling it again only replaces the link.
    ''' </summary>
    Public Overrides Sub SetMasterId(ByVal MasterID As Long)
        MasteCommitteeId = MasterID

    End Sub
End Class
