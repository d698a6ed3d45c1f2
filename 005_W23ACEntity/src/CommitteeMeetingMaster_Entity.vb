<Serializable()> _
Partial Public Class CommitteeMeetingMaster_Entity
    Inherits EntityBaseNew
    ''' <summary>
    ''' DeleteRow is a public field rather than a property, and IsDeleteRow returns it unchanged.
    ''' The constructor gives it a starting value, so a caller that wants this row treated as
    ''' deleted must overwrite it after construction.
    ''' </summary>
    Public DeleteRow As Integer
    ''' <summary>
    ''' Every column gets a starting value here. The three text flags start as empty strings rather
    ''' than Nothing, so CurrObjVal never returns Nothing for a string column of a freshly built
    ''' record.
    ''' </summary>
    Public Sub New()
        MyBase.New(A.g.ab(13696))

        Id = A.g.ab(13700)
        CommitteeName = ""
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = A.g.ab(13704)
        FlagN2 = A.g.ab(13708)
        FlagN3 = A.g.ab(13712)
        DeleteRow = A.g.ab(13716)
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
    Private _CommitteeName As String
    Public Property CommitteeName() As String
        Get
            Return Me._CommitteeName
        End Get
        Set(ByVal value As String)
            Me._CommitteeName = value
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
    ''' CurrObjVal, GetObjName and CurrObjOleDataType all select on the same Position, so one index
    ''' picks a column's value, name and OleDb type together. Their Case lists must stay in the same
    ''' order. For example, Position 1 gives CommitteeName, case 1 of GetObjName and case 1 of
    ''' CurrObjOleDataType.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return CommitteeName
            Case 2
                Return FlagC1
            Case 3
                Return FlagC2
            Case 4
                Return FlagC3
            Case 5
                Return FlagN1
            Case 6
                Return FlagN2
            ' Position 7 is the last column. A Position outside 0 to 7 matches no Case, so the
            ' function ends without a Return and gives Nothing.
            Case 7
                Return FlagN3


        End Select
    End Function

    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return A.h.ad(1)
            Case 1
                Return A.h.ad(16458)
            Case 2
                Return A.h.ad(52)
            Case 3
                Return A.h.ad(65)
            Case 4
                Return A.h.ad(1696)
            Case 5
                Return A.h.ad(78)
            Case 6
                Return A.h.ad(91)
            Case 7
                Return A.h.ad(1709)


        End Select
    End Function

    ''' <summary>
    ''' A Position outside 0 to 7 falls through every Case and returns the enum's default of zero,
    ''' which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position
            Case 0
                Return CType(A.g.ab(13664), System.Data.OleDb.OleDbType)
            Case 1
                Return CType(A.g.ab(13668), System.Data.OleDb.OleDbType)
            Case 2
                Return CType(A.g.ab(13672), System.Data.OleDb.OleDbType)
            Case 3
                Return CType(A.g.ab(13676), System.Data.OleDb.OleDbType)
            Case 4
                Return CType(A.g.ab(13680), System.Data.OleDb.OleDbType)
            Case 5
                Return CType(A.g.ab(13684), System.Data.OleDb.OleDbType)
            Case 6
                Return CType(A.g.ab(13688), System.Data.OleDb.OleDbType)
            Case 7
                Return CType(A.g.ab(13692), System.Data.OleDb.OleDbType)


        End Select
    End Function
    Public Overrides Function GetTableName() As String
        Return A.h.ad(16485)
    End Function
    ''' <summary>
    ''' GetId returns the same Id that CurrObjVal gives at Position 0, so the key seen through
    ''' either path always matches.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return Id
    End Function
    Public Overrides Function IsDeleteRow() As Integer
        Return DeleteRow
    End Function
    ''' <summary>
    ''' All five records return A.h.ad(104) here, so they share one deletion-flag column name.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return A.h.ad(104)
    End Function
End Class
