Imports System.Data.OleDb
Imports W23Methods
''' <summary>
''' Holds one share transfer row for the shared database layer, laid out like ShareLedgerFolio.
''' Typed properties hold the values, and CurrObjVal, GetObjName and CurrObjOleDataType describe 36
''' columns at positions 0 to 35. It has no DeleteRow property and does not override IsDeleteRow.
''' </summary>
<Serializable()> _
Public Class TransofShare
    Inherits EntityBaseNew
    ''' <summary>
    ''' Zeroes numeric properties and empties string ones, so no column starts as Nothing. The
    ''' column count, 36, is handed to the EntityBaseNew constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New(36)
        Me.Id = 0
        Me.TranscateId = 0
        Me.MemberId = 0
        ' dateofTans, Transdatechange, TansfreeDate and Tansfreedatechange are Longs set to 0.
        ' They are declared OleDbType.Date at positions 3, 11, 19 and 23, so 0 is what those date
        ' columns receive until a caller assigns a value.
        Me.dateofTans = 0
        Me.modeTrans = ""
        Me.disnoTransfrm = 0
        Me.disnoTransTo = 0
        Me.TransShareheld = 0
        Me.Transofshrheld = 0
        Me.TranscrfiNo = 0
        Me.TrasNoshre = 0
        Me.Transdatechange = 0
        Me.chngModeHeld = ""
        Me.TrnsbalanceHeld = 0
        Me.Memtype = ""
        Me.TansfreeCate = 0
        ' TansfreeMemName is a Long that starts at 0. It is sent as Numeric at position 16, not as
        ' text.
        Me.TansfreeMemName = 0
        Me.TansfreeMode = ""
        Me.TansfreeshrHeld = 0
        Me.TansfreeDate = 0
        Me.TansfreeNoshreprchage = 0
        Me.TansfreecerticateNo = 0
        Me.TansfreeNoshParchage = 0
        Me.Tansfreedatechange = 0
        ' TansfreeModeshreHeld is an Integer sent as Numeric at position 24. TansfreeMode and
        ' chngModeHeld, by contrast, are strings sent as VarChar.
        Me.TansfreeModeshreHeld = 0
        Me.TansfreebalcesherHeld = 0
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.FlagC3 = ""
        Me.FlagN1 = 0
        Me.FlagN2 = 0
        Me.FlagN3 = 0
        ' The four link ids at positions 32 to 35 are Longs sent as Numeric, and all start at 0.
        Me.allotmentId = 0
        Me.LadgerfolioId = 0
        Me.ApplicationMasterId = 0
        Me.ApplicationMasterIdTo = 0
    End Sub
    ''' <summary>
    ''' Id is position 0 and also the value GetId returns.
    ''' </summary>
    Public Property Id() As Long
        Get
            Return Me._Id
        End Get
        Set(ByVal Value As Long)
            Me._Id = Value
        End Set
    End Property
   
    Public Property TranscateId() As Long
        Get
            Return Me._TranscateId
        End Get
        Set(ByVal Value As Long)
            Me._TranscateId = Value
        End Set
    End Property

    Public Property MemberId() As Long
        Get
            Return Me._MemberId
        End Get
        Set(ByVal Value As Long)
            Me._MemberId = Value
        End Set
    End Property
    ''' <summary>
    ''' Like the other three date columns, this Long is exposed by CurrObjVal as a boxed Long while
    ''' its declared OLE DB type is Date. This class does no conversion between the two.
    ''' </summary>
    Public Property dateofTans() As Long
        Get
            Return Me._dateofTans
        End Get
        Set(ByVal Value As Long)
            Me._dateofTans = Value
        End Set
    End Property
    Public Property modeTrans() As String
        Get
            Return Me._modeTrans
        End Get
        Set(ByVal Value As String)
            Me._modeTrans = Value
        End Set
    End Property
    ''' <summary>
    ''' disnoTransfrm and disnoTransTo are Integers sent as Numeric at positions 5 and 6, so they
    ''' are bounded by Integer's range. The ledger folio, by contrast, keeps its distinctive numbers
    ''' as strings.
    ''' </summary>
    Public Property disnoTransfrm() As Integer
        Get
            Return Me._disnoTransfrm
        End Get
        Set(ByVal Value As Integer)
            Me._disnoTransfrm = Value
        End Set
    End Property

    Public Property disnoTransTo() As Integer
        Get
            Return Me._disnoTransTo
        End Get
        Set(ByVal Value As Integer)
            Me._disnoTransTo = Value
        End Set
    End Property

    Public Property TransShareheld() As Integer
        Get
            Return Me._TransShareheld
        End Get
        Set(ByVal Value As Integer)
            Me._TransShareheld = Value
        End Set
    End Property
    ''' <summary>
    ''' TransShareheld is an Integer at position 7, while Transofshrheld is a Double at position 8
    ''' sent as OleDbType.Double. Neither is derived from the other.
    ''' </summary>
    Public Property Transofshrheld() As Double
        Get
            Return Me._Transofshrheld
        End Get
        Set(ByVal Value As Double)
            Me._Transofshrheld = Value
        End Set
    End Property
    Public Property TranscrfiNo() As Integer
        Get
            Return Me._TranscrfiNo
        End Get
        Set(ByVal Value As Integer)
            Me._TranscrfiNo = Value
        End Set
    End Property
    Public Property TrasNoshre() As Integer
        Get
            Return Me._TrasNoshre
        End Get
        Set(ByVal Value As Integer)
            Me._TrasNoshre = Value
        End Set
    End Property
    Public Property Transdatechange() As Long
        Get
            Return Me._Transdatechange
        End Get
        Set(ByVal Value As Long)
            Me._Transdatechange = Value
        End Set
    End Property
    Public Property chngModeHeld() As String
        Get
            Return Me._chngModeHeld
        End Get
        Set(ByVal Value As String)
            Me._chngModeHeld = Value
        End Set
    End Property
    ''' <summary>
    ''' TrnsbalanceHeld is only ever set by callers. Nothing here computes it from TransShareheld or
    ''' TrasNoshre.
    ''' </summary>
    Public Property TrnsbalanceHeld() As Integer
        Get
            Return Me._TrnsbalanceHeld
        End Get
        Set(ByVal Value As Integer)
            Me._TrnsbalanceHeld = Value
        End Set
    End Property
    Public Property Memtype() As String
        Get
            Return Me._Memtype
        End Get
        Set(ByVal Value As String)
            Me._Memtype = Value
        End Set
    End Property
    ''' <summary>
    ''' TansfreeCate is an Integer at position 15. The class places no limit on its values.
    ''' </summary>
    Public Property TansfreeCate() As Integer
        Get
            Return Me._TansfreeCate
        End Get
        Set(ByVal Value As Integer)
            Me._TansfreeCate = Value
        End Set
    End Property

    Public Property TansfreeMemName() As Long
        Get
            Return Me._TansfreeMemName
        End Get
        Set(ByVal Value As Long)
            Me._TansfreeMemName = Value
        End Set
    End Property
    Public Property TansfreeMode() As String
        Get
            Return Me._TansfreeMode
        End Get
        Set(ByVal Value As String)
            Me._TansfreeMode = Value
        End Set
    End Property
    Public Property TansfreeshrHeld() As Integer
        Get
            Return Me._TansfreeshrHeld
        End Get
        Set(ByVal Value As Integer)
            Me._TansfreeshrHeld = Value
        End Set
    End Property
    Public Property TansfreeDate() As Long
        Get
            Return Me._TansfreeDate
        End Get
        Set(ByVal Value As Long)
            Me._TansfreeDate = Value
        End Set
    End Property
    Public Property TansfreeNoshreprchage() As Integer
        Get
            Return Me._TansfreeNoshreprchage
        End Get
        Set(ByVal Value As Integer)
            Me._TansfreeNoshreprchage = Value
        End Set
    End Property
    Public Property TansfreecerticateNo() As Integer
        Get
            Return Me._TansfreecerticateNo
        End Get
        Set(ByVal Value As Integer)
            Me._TansfreecerticateNo = Value
        End Set
    End Property

    ''' <summary>
    ''' TansfreeNoshreprchage at position 20 and TansfreeNoshParchage at position 22 are separate
    ''' Integer columns with separate backing fields. Setting one leaves the other unchanged.
    ''' </summary>
    Public Property TansfreeNoshParchage() As Integer
        Get
            Return Me._TansfreeNoshParchage
        End Get
        Set(ByVal Value As Integer)
            Me._TansfreeNoshParchage = Value
        End Set
    End Property
    Public Property Tansfreedatechange() As Long
        Get
            Return Me._Tansfreedatechange
        End Get
        Set(ByVal Value As Long)
            Me._Tansfreedatechange = Value
        End Set
    End Property
    Public Property TansfreeModeshreHeld() As Integer
        Get
            Return Me._TansfreeModeshreHeld
        End Get
        Set(ByVal Value As Integer)
            Me._TansfreeModeshreHeld = Value
        End Set
    End Property
    Public Property TansfreebalcesherHeld() As Integer
        Get
            Return Me._TansfreebalcesherHeld
        End Get
        Set(ByVal Value As Integer)
            Me._TansfreebalcesherHeld = Value
        End Set
    End Property
    
    ''' <summary>
    ''' FlagC1 to FlagC3 are VarChar at positions 26 to 28, and FlagN1 to FlagN3 are Double at 29 to
    ''' 31. There are three of each here, not four, so their indexes do not line up with the ledger
    ''' folio's flag positions.
    ''' </summary>
    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal Value As String)
            Me._FlagC1 = Value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal Value As String)
            Me._FlagC2 = Value
        End Set
    End Property
    Public Property FlagC3() As String
        Get
            Return Me._FlagC3
        End Get
        Set(ByVal Value As String)
            Me._FlagC3 = Value
        End Set
    End Property
  
    Public Property FlagN1() As Double
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal Value As Double)
            Me._FlagN1 = Value
        End Set
    End Property
    Public Property FlagN2() As Double
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal Value As Double)
            Me._FlagN2 = Value
        End Set
    End Property
    Public Property FlagN3() As Double
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal Value As Double)
            Me._FlagN3 = Value
        End Set
    End Property

    ''' <summary>
    ''' allotmentId, LadgerfolioId, ApplicationMasterId and ApplicationMasterIdTo take the last
    ''' positions. A new column appended after them would become position 36 in all three positional
    ''' methods.
    ''' </summary>
    Public Property allotmentId() As Long
        Get
            Return Me._allotmentId
        End Get
        Set(ByVal Value As Long)
            Me._allotmentId = Value
        End Set
    End Property
    Public Property LadgerfolioId() As Long
        Get
            Return Me._LadgerfolioId
        End Get
        Set(ByVal Value As Long)
            Me._LadgerfolioId = Value
        End Set
    End Property

    Public Property ApplicationMasterId() As Long
        Get
            Return Me._ApplicationMasterId
        End Get
        Set(ByVal Value As Long)
            Me._ApplicationMasterId = Value
        End Set
    End Property
    Public Property ApplicationMasterIdTo() As Long
        Get
            Return Me._ApplicationMasterIdTo
        End Get
        Set(ByVal Value As Long)
            Me._ApplicationMasterIdTo = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the boxed value of the column at the inherited Position, which runs 0 to 35. For
    ''' Position = 16, this returns TansfreeMemName, GetObjName returns AppConst.TansfreeMemName,
    ''' and CurrObjOleDataType returns OleDbType.Numeric. A new column needs the same case number in
    ''' all three methods.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.TranscateId
            Case 2
                Return Me.MemberId
            Case 3
                Return Me.dateofTans
            Case 4
                Return Me.modeTrans
            Case 5
                Return Me.disnoTransfrm
            Case 6
                Return Me.disnoTransTo
            Case 7
                Return Me.TransShareheld
            Case 8
                Return Me.Transofshrheld
            Case 9
                Return Me.TranscrfiNo
            Case 10
                Return Me.TrasNoshre
            Case 11
                Return Me.Transdatechange
            Case 12
                Return Me.chngModeHeld
            Case 13
                Return Me.TrnsbalanceHeld
            Case 14
                Return Me.Memtype
            Case 15
                Return Me.TansfreeCate
            Case 16
                Return Me.TansfreeMemName
            Case 17
                Return Me.TansfreeMode
            Case 18
                Return Me.TansfreeshrHeld
            Case 19
                Return Me.TansfreeDate
            Case 20
                Return Me.TansfreeNoshreprchage
            Case 21
                Return Me.TansfreecerticateNo
            Case 22
                Return Me.TansfreeNoshParchage
            Case 23
                Return Me.Tansfreedatechange
            Case 24
                Return Me.TansfreeModeshreHeld
            Case 25
                Return Me.TansfreebalcesherHeld
            Case 26
                Return Me.FlagC1
            Case 27
                Return Me.FlagC2
            Case 28
                Return Me.FlagC3
            Case 29
                Return Me.FlagN1
            Case 30
                Return Me.FlagN2
            Case 31
                Return Me.FlagN3
            Case 32
                Return Me.allotmentId
            Case 33
                Return Me.LadgerfolioId
            Case 34
                Return Me.ApplicationMasterId
            ' There is no Case Else. A Position below 0 or above 35 matches nothing, and the
            ' function returns Nothing.
            Case 35
                Return Me.ApplicationMasterIdTo
        End Select
    End Function


    ''' <summary>
    ''' Returns the OLE DB type for the current Position. Pairing with values and names is by case
    ''' number, so this method coming before GetObjName has no effect. Outside 0 to 35, it returns
    ''' OleDbType.Empty, the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position
            Case 0
                Return OleDbType.Numeric
            Case 1
                Return OleDbType.Numeric
            Case 2
                Return OleDbType.Numeric
            ' Position 3 is declared Date, although CurrObjVal returns the Long dateofTans there.
            Case 3
                Return OleDbType.Date
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.Numeric
            Case 6
                Return OleDbType.Numeric
            Case 7
                Return OleDbType.Numeric
            ' Position 8 is the only Double among the transfer columns before the flag fields,
            ' matching the Double type of Transofshrheld.
            Case 8
                Return OleDbType.Double
            Case 9
                Return OleDbType.Numeric
            Case 10
                Return OleDbType.Numeric
            Case 11
                Return OleDbType.Date
            Case 12
                Return OleDbType.VarChar
            Case 13
                Return OleDbType.Numeric
            Case 14
                Return OleDbType.VarChar
            Case 15
                Return OleDbType.Numeric
            Case 16
                Return OleDbType.Numeric
            Case 17
                Return OleDbType.VarChar
            Case 18
                Return OleDbType.Numeric
            Case 19
                Return OleDbType.Date
            Case 20
                Return OleDbType.Numeric
            Case 21
                Return OleDbType.Numeric
            Case 22
                Return OleDbType.Numeric
            Case 23
                Return OleDbType.Date
            Case 24
                Return OleDbType.Numeric
            Case 25
                Return OleDbType.Numeric
            Case 26
                Return OleDbType.VarChar
            Case 27
                Return OleDbType.VarChar
            Case 28
                Return OleDbType.VarChar
            Case 29
                Return OleDbType.Double
            Case 30
                Return OleDbType.Double
            Case 31
                Return OleDbType.Double
            Case 32
                Return OleDbType.Numeric
            Case 33
                Return OleDbType.Numeric
            Case 34
                Return OleDbType.Numeric
            Case 35
                Return OleDbType.Numeric
        End Select
    End Function
    ''' <summary>
    ''' Returns the AppConst column name for the current Position. Each case must name the column
    ''' whose value CurrObjVal returns at the same number, or values and names would be paired
    ''' wrongly.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return AppConst.Id
            Case 1
                Return AppConst.TranscateId
            Case 2
                Return AppConst.MemberId
            Case 3
                Return AppConst.dateofTans
            Case 4
                Return AppConst.modeTrans
            Case 5
                Return AppConst.disnoTransfrm
            Case 6
                Return AppConst.disnoTransTo
            Case 7
                Return AppConst.TransShareheld
            Case 8
                Return AppConst.Transofshrheld
            Case 9
                Return AppConst.TranscrfiNo
            Case 10
                Return AppConst.TrasNoshre
            Case 11
                Return AppConst.Transdatechange
            Case 12
                Return AppConst.chngModeHeld
            Case 13
                Return AppConst.TrnsbalanceHeld
            Case 14
                Return AppConst.Memtype
            Case 15
                Return AppConst.TansfreeCate
            Case 16
                Return AppConst.TansfreeMemName
            Case 17
                Return AppConst.TansfreeMode
            Case 18
                Return AppConst.TansfreeshrHeld
            Case 19
                Return AppConst.TansfreeDate
            Case 20
                Return AppConst.TansfreeNoshreprchage
            Case 21
                Return AppConst.TansfreecerticateNo
            Case 22
                Return AppConst.TansfreeNoshParchage
            Case 23
                Return AppConst.Tansfreedatechange
            Case 24
                Return AppConst.TansfreeModeshreHeld
            Case 25
                Return AppConst.TansfreebalcesherHeld
            Case 26
                Return AppConst.FlagC1
            Case 27
                Return AppConst.FlagC2
            Case 28
                Return AppConst.FlagC3
            Case 29
                Return AppConst.FlagN1
            Case 30
                Return AppConst.FlagN2
            Case 31
                Return AppConst.FlagN3
            Case 32
                Return AppConst.allotmentId
            Case 33
                Return AppConst.LadgerfolioId
            Case 34
                Return AppConst.ApplicationMasterId
            Case 35
                Return AppConst.ApplicationMasterIdTo
        End Select
    End Function

    ''' <summary>
    ''' The table name comes from AppConst.TransofShare.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return AppConst.TransofShare
    End Function
    Public Overrides Function GetId() As Long
        Return Id
    End Function
    ''' <summary>
    ''' Returns the AppConst.Delflag column name only. None of this class's 36 positions carries a
    ''' Delflag value of its own.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return AppConst.Delflag
    End Function

    ''' <summary>
    ''' Backing fields for the properties above, serialized with the object. String fields start as
    ''' Nothing until the constructor sets them to empty strings.
    ''' </summary>
    Private _Id As Long
    Private _TranscateId As Long
    Private _MemberId As Long
    Private _dateofTans As Long
    Private _modeTrans As String
    Private _disnoTransfrm As Integer
    Private _disnoTransTo As Integer
    Private _TransShareheld As Integer
    Private _Transofshrheld As Double
    Private _TranscrfiNo As Integer
    Private _TrasNoshre As Integer
    Private _Transdatechange As Long
    Private _chngModeHeld As String
    Private _TrnsbalanceHeld As Integer
    Private _Memtype As String
    Private _TansfreeCate As Integer
    Private _TansfreeMemName As Long
    Private _TansfreeMode As String
    Private _TansfreeshrHeld As Integer
    Private _TansfreeDate As Long
    Private _TansfreeNoshreprchage As Integer
    Private _TansfreecerticateNo As Integer
    Private _TansfreeNoshParchage As Integer
    Private _Tansfreedatechange As Long
    Private _TansfreeModeshreHeld As Integer
    Private _TansfreebalcesherHeld As Integer
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    Private _allotmentId As Long
    Private _LadgerfolioId As Long
    Private _ApplicationMasterId As Long
    Private _ApplicationMasterIdTo As Long


End Class
