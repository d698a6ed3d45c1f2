<Serializable()> _
Partial Public Class BoardMeetingMaster_Entity
    Inherits EntityBaseNew
    ''' <summary>
    ''' DeleteRow is outside the Position columns. It is never returned by CurrObjVal and is
    ''' reported only through IsDeleteRow.
    ''' </summary>
    Public DeleteRow As Integer
    ''' <summary>
    ''' BoardName and the C flags start as empty strings. MeetingDate and TypeofMeeting are Int64
    ''' columns, so they start from A.g.ab values like the numeric flags.
    ''' </summary>
    Public Sub New()
        MyBase.New(A.g.ab(13832))

        Id = A.g.ab(13836)
        CommitteeMasterId = A.g.ab(13840)
        MeetingDate = A.g.ab(13844)
        TypeofMeeting = A.g.ab(13848)
        BoardName = ""
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = A.g.ab(13852)
        FlagN2 = A.g.ab(13856)
        FlagN3 = A.g.ab(13860)
        DeleteRow = A.g.ab(13864)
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
    ''' This class has no SetMasterId override, so CommitteeMasterId changes only when the property
    ''' is assigned directly.
    ''' </summary>
    Private _CommitteeMasterId As Int64
    Public Property CommitteeMasterId() As Int64
        Get
            Return Me._CommitteeMasterId
        End Get
        Set(ByVal value As Int64)
            Me._CommitteeMasterId = value
        End Set
    End Property
    ''' <summary>
    ''' The meeting date is held as an Int64, not a DateTime. Whatever writes it must use the same
    ''' integer form that readers expect, because nothing in this class converts it.
    ''' </summary>
    Private _MeetingDate As Int64
    Public Property MeetingDate() As Int64
        Get
            Return Me._MeetingDate
        End Get
        Set(ByVal value As Int64)
            Me._MeetingDate = value
        End Set
    End Property
    ''' <summary>
    ''' The meeting type is also a plain Int64. No check here limits it to particular values.
    ''' </summary>
    Private _TypeofMeeting As Int64
    Public Property TypeofMeeting() As Int64
        Get
            Return Me._TypeofMeeting
        End Get
        Set(ByVal value As Int64)
            Me._TypeofMeeting = value
        End Set
    End Property
    Private _BoardName As String
    Public Property BoardName() As String
        Get
            Return Me._BoardName
        End Get
        Set(ByVal value As String)
            Me._BoardName = value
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
    ''' There are eleven columns, Position 0 to 10. CommitteeMasterId sits at Position 1, ahead of
    ''' the meeting fields. For example, Position 4 gives BoardName, named by A.h.ad(16712), with
    ''' its type taken from case 4 of CurrObjOleDataType.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return CommitteeMasterId
            Case 2
                Return MeetingDate
            Case 3
                Return TypeofMeeting
            Case 4
                Return BoardName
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
            ' Position 10 is the final column. Beyond it no Case applies and the function returns
            ' Nothing.
            Case 10
                Return FlagN3


        End Select
    End Function

    ''' <summary>
    ''' The flag columns keep the same names as in the committee records (A.h.ad 52, 65, 1696, 78,
    ''' 91 and 1709), even though their Positions here are shifted to 5 through 10.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return A.h.ad(1)
            Case 1
                Return A.h.ad(16627)
            Case 2
                Return A.h.ad(16662)
            Case 3
                Return A.h.ad(16685)
            Case 4
                Return A.h.ad(16712)
            Case 5
                Return A.h.ad(52)
            Case 6
                Return A.h.ad(65)
            Case 7
                Return A.h.ad(1696)
            Case 8
                Return A.h.ad(78)
            Case 9
                Return A.h.ad(91)
            Case 10
                Return A.h.ad(1709)


        End Select
    End Function

    ''' <summary>
    ''' The order of these cases must match CurrObjVal. Swapping two would pair a value with the
    ''' other column's OleDb type.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position
            Case 0
                Return CType(A.g.ab(13788), System.Data.OleDb.OleDbType)
            Case 1
                Return CType(A.g.ab(13792), System.Data.OleDb.OleDbType)
            Case 2
                Return CType(A.g.ab(13796), System.Data.OleDb.OleDbType)
            Case 3
                Return CType(A.g.ab(13800), System.Data.OleDb.OleDbType)
            Case 4
                Return CType(A.g.ab(13804), System.Data.OleDb.OleDbType)
            Case 5
                Return CType(A.g.ab(13808), System.Data.OleDb.OleDbType)
            Case 6
                Return CType(A.g.ab(13812), System.Data.OleDb.OleDbType)
            Case 7
                Return CType(A.g.ab(13816), System.Data.OleDb.OleDbType)
            Case 8
                Return CType(A.g.ab(13820), System.Data.OleDb.OleDbType)
            Case 9
                Return CType(A.g.ab(13824), System.Data.OleDb.OleDbType)
            Case 10
                Return CType(A.g.ab(13828), System.Data.OleDb.OleDbType)


        End Select
    End Function
    ''' <summary>
    ''' The table name comes from A.h.ad(16731). GetId returns Id, not CommitteeMasterId.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return A.h.ad(16731)
    End Function
    Public Overrides Function GetId() As Long
        Return Id
    End Function
    Public Overrides Function IsDeleteRow() As Integer
        Return DeleteRow
    End Function
    Public Overrides Function GetDelFlag() As String
        Return A.h.ad(104)
    End Function
End Class
