<Serializable()> _
Partial Public Class AdditionlDetails_Entity
    Inherits EntityBaseNew
    ''' <summary>
    ''' As in the other records, DeleteRow is not one of the Position columns. It is seen only
    ''' through IsDeleteRow.
    ''' </summary>
    Public DeleteRow As Integer
    ''' <summary>
    ''' The money columns grossSalery, commission, stockopt and totAmt are Double and take their
    ''' starting values from A.g.cj. The integer columns use A.g.ab, and the text columns other,
    ''' desiduring and naturechange start as empty strings.
    ''' </summary>
    Public Sub New()
        MyBase.New(A.g.ab(14032))

        Id = A.g.ab(14036)
        ' directorId is filled from A.g.ab at construction and is exposed at Position 1. It uses
        ' the same column name, A.h.ad(16563), as directorId in CommitteeMembermaster_Entity.
        directorId = A.g.ab(14040)
        ' This class does not override SetMasterId, unlike the member records, so MasterId is set
        ' only through its own property.
        MasterId = A.g.ab(14044)
        ' Money values are held as Double. Sums of them can pick up binary rounding, so
        ' comparisons should allow for small differences.
        grossSalery = A.g.cj(14048)
        commission = A.g.cj(14056)
        stockopt = A.g.cj(14064)
        other = ""
        ' totAmt is stored as its own value. Setting grossSalery, commission or stockopt does not
        ' recompute it, so whoever changes those amounts must also set totAmt if the total should
        ' match.
        totAmt = A.g.cj(14072)
        ' dateofcess and dateappointment are Int64, not DateTime. Both dates must be written and
        ' read in the same integer form, since nothing in this class converts them.
        dateofcess = A.g.ab(14080)
        ' desiduring and naturechange are free text with no length or content check in this class.
        desiduring = ""
        dateappointment = A.g.ab(14084)
        naturechange = ""
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = A.g.ab(14088)
        FlagN2 = A.g.ab(14092)
        FlagN3 = A.g.ab(14096)
        DeleteRow = A.g.ab(14100)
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
    Private _directorId As Int64
    Public Property directorId() As Int64
        Get
            Return Me._directorId
        End Get
        Set(ByVal value As Int64)
            Me._directorId = value
        End Set
    End Property
    Private _MasterId As Int64
    Public Property MasterId() As Int64
        Get
            Return Me._MasterId
        End Get
        Set(ByVal value As Int64)
            Me._MasterId = value
        End Set
    End Property
    Private _grossSalery As Double
    Public Property grossSalery() As Double
        Get
            Return Me._grossSalery
        End Get
        Set(ByVal value As Double)
            Me._grossSalery = value
        End Set
    End Property
    Private _commission As Double
    Public Property commission() As Double
        Get
            Return Me._commission
        End Get
        Set(ByVal value As Double)
            Me._commission = value
        End Set
    End Property
    Private _stockopt As Double
    Public Property stockopt() As Double
        Get
            Return Me._stockopt
        End Get
        Set(ByVal value As Double)
            Me._stockopt = value
        End Set
    End Property
    Private _other As String
    Public Property other() As String
        Get
            Return Me._other
        End Get
        Set(ByVal value As String)
            Me._other = value
        End Set
    End Property
    Private _totAmt As Double
    Public Property totAmt() As Double
        Get
            Return Me._totAmt
        End Get
        Set(ByVal value As Double)
            Me._totAmt = value
        End Set
    End Property
    Private _dateofcess As Int64
    Public Property dateofcess() As Int64
        Get
            Return Me._dateofcess
        End Get
        Set(ByVal value As Int64)
            Me._dateofcess = value
        End Set
    End Property
    Private _desiduring As String
    Public Property desiduring() As String
        Get
            Return Me._desiduring
        End Get
        Set(ByVal value As String)
            Me._desiduring = value
        End Set
    End Property
    Private _dateappointment As Int64
    Public Property dateappointment() As Int64
        Get
            Return Me._dateappointment
        End Get
        Set(ByVal value As Int64)
            Me._dateappointment = value
        End Set
    End Property
    Private _naturechange As String
    Public Property naturechange() As String
        Get
            Return Me._naturechange
        End Get
        Set(ByVal value As String)
            Me._naturechange = value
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
    ''' There are eighteen columns, Position 0 to 17. Three keys are followed by the money and text
    ''' details, with other at Position 6 falling between stockopt and totAmt, and the six flags
    ''' come last at 12 to 17.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return directorId
            Case 2
                Return MasterId
            ' Positions 3, 4, 5 and 7 return Double values. Positions 8 and 10 return the Int64
            ' dates, and Positions 6, 9 and 11 return strings.
            Case 3
                Return grossSalery
            Case 4
                Return commission
            Case 5
                Return stockopt
            Case 6
                Return other
            Case 7
                Return totAmt
            Case 8
                Return dateofcess
            Case 9
                Return desiduring
            Case 10
                Return dateappointment
            Case 11
                Return naturechange
            Case 12
                Return FlagC1
            Case 13
                Return FlagC2
            Case 14
                Return FlagC3
            Case 15
                Return FlagN1
            Case 16
                Return FlagN2
            ' Position 17 is the final column. Any other Position matches no Case and the function
            ' returns Nothing.
            Case 17
                Return FlagN3


        End Select
    End Function

    ''' <summary>
    ''' Each name must sit at the same index as its value in CurrObjVal. For example, Position 7
    ''' names A.h.ad(17028) and must line up with totAmt.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return A.h.ad(1)
            Case 1
                Return A.h.ad(16563)
            ' MasterId uses A.h.ad(4840), a name that none of the other four records here use.
            Case 2
                Return A.h.ad(4840)
            Case 3
                Return A.h.ad(16956)
            Case 4
                Return A.h.ad(16979)
            Case 5
                Return A.h.ad(17000)
            Case 6
                Return A.h.ad(17017)
            Case 7
                Return A.h.ad(17028)
            Case 8
                Return A.h.ad(17041)
            Case 9
                Return A.h.ad(17062)
            Case 10
                Return A.h.ad(17083)
            Case 11
                Return A.h.ad(17114)
            Case 12
                Return A.h.ad(52)
            Case 13
                Return A.h.ad(65)
            Case 14
                Return A.h.ad(1696)
            Case 15
                Return A.h.ad(78)
            Case 16
                Return A.h.ad(91)
            Case 17
                Return A.h.ad(1709)


        End Select
    End Function

    ''' <summary>
    ''' The OleDb types follow the same eighteen-column order. The type at each money Position has
    ''' to suit a Double, and the type at each date Position has to suit an Int64.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position
            Case 0
                Return CType(A.g.ab(13960), System.Data.OleDb.OleDbType)
            Case 1
                Return CType(A.g.ab(13964), System.Data.OleDb.OleDbType)
            Case 2
                Return CType(A.g.ab(13968), System.Data.OleDb.OleDbType)
            Case 3
                Return CType(A.g.ab(13972), System.Data.OleDb.OleDbType)
            Case 4
                Return CType(A.g.ab(13976), System.Data.OleDb.OleDbType)
            Case 5
                Return CType(A.g.ab(13980), System.Data.OleDb.OleDbType)
            Case 6
                Return CType(A.g.ab(13984), System.Data.OleDb.OleDbType)
            Case 7
                Return CType(A.g.ab(13988), System.Data.OleDb.OleDbType)
            Case 8
                Return CType(A.g.ab(13992), System.Data.OleDb.OleDbType)
            Case 9
                Return CType(A.g.ab(13996), System.Data.OleDb.OleDbType)
            Case 10
                Return CType(A.g.ab(14000), System.Data.OleDb.OleDbType)
            Case 11
                Return CType(A.g.ab(14004), System.Data.OleDb.OleDbType)
            Case 12
                Return CType(A.g.ab(14008), System.Data.OleDb.OleDbType)
            Case 13
                Return CType(A.g.ab(14012), System.Data.OleDb.OleDbType)
            Case 14
                Return CType(A.g.ab(14016), System.Data.OleDb.OleDbType)
            Case 15
                Return CType(A.g.ab(14020), System.Data.OleDb.OleDbType)
            Case 16
                Return CType(A.g.ab(14024), System.Data.OleDb.OleDbType)
            ' Position 17 is the last case here too. Out-of-range positions return
            ' OleDbType.Empty, the enum's zero value.
            Case 17
                Return CType(A.g.ab(14028), System.Data.OleDb.OleDbType)


        End Select
    End Function
    ''' <summary>
    ''' The table name comes from A.h.ad(17139). GetId below returns Id rather than directorId or
    ''' MasterId.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return A.h.ad(17139)
    End Function
    Public Overrides Function GetId() As Long
        Return Id
    End Function
    Public Overrides Function IsDeleteRow() As Integer
        Return DeleteRow
    End Function
    ''' <summary>
    ''' The shared flag name from A.h.ad(104) is returned here as in the other four records, so all
    ''' five use one deletion-flag column name.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return A.h.ad(104)
    End Function
End Class
