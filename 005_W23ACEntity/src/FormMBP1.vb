''' <summary>
''' Uses the same positional pattern as the other records, with positions 0 to 18. Positions 0 to 4
''' are ID, Amount, ElementName, FYear and FrmType. Next come four interest fields, then five text
''' flags and five numeric flags. All three Select Case blocks below must cover the same positions
''' in the same order.
''' </summary>
<Serializable()> Public Class FormMBP1
    Inherits Entity_BaseClass

    Public Sub New()
        ' Passes the class name as a literal to the base constructor. It is a fixed string, so
        ' renaming the class leaves it unchanged.
        MyBase.New("FormMBP1")
    End Sub

    ''' <summary>
    ''' Starts at BlankValueL, so an ID that was never assigned is reported at position 0 as that
    ''' marker rather than 0.
    ''' </summary>
    Private _ID As Long = BlankValueL
    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal value As Long)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Amount and FYear start at the inherited blank markers and sit at positions 1 and 3.
    ''' </summary>
    Private _Amount As Double = BlankValueD
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property

    Private _ElementName As String = ""
    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal value As String)
            _ElementName = value
        End Set
    End Property

    Private _FYear As Long = BlankValueL
    Public Property FYear() As Long
        Get
            Return _FYear
        End Get
        Set(ByVal value As Long)
            _FYear = value
        End Set
    End Property

    Private _FrmType As String = "GNL_3"
    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal value As String)
            _FrmType = value
        End Set
    End Property

    ''' <summary>
    ''' The four interest fields that follow are plain strings starting as "". They take positions 5
    ''' to 8 in every switch below.
    ''' </summary>
    Private _NameOfCompany As String = ""
    Public Property NameOfCompany() As String
        Get
            Return _NameOfCompany
        End Get
        Set(ByVal value As String)
            _NameOfCompany = value
        End Set
    End Property

    Private _NatureOfInterest As String = ""
    Public Property NatureOfInterest() As String
        Get
            Return _NatureOfInterest
        End Get
        Set(ByVal value As String)
            _NatureOfInterest = value
        End Set
    End Property

    ''' <summary>
    ''' Shareholding is stored as text, not a number. No arithmetic or range check is done on it,
    ''' and it is returned unchanged at position 7.
    ''' </summary>
    Private _Shareholding As String = ""
    Public Property Shareholding() As String
        Get
            Return _Shareholding
        End Get
        Set(ByVal value As String)
            _Shareholding = value
        End Set
    End Property

    ''' <summary>
    ''' A date kept as a string with no parsing. The caller's text is what CurrObjVal returns at
    ''' position 8.
    ''' </summary>
    Private _DateIntrstChanged As String = ""
    Public Property DateIntrstChanged() As String
        Get
            Return _DateIntrstChanged
        End Get
        Set(ByVal value As String)
            _DateIntrstChanged = value
        End Set
    End Property

    ''' <summary>
    ''' FlagC1 to FlagC5 take positions 9 to 13 in CurrObjVal and GetObjName.
    ''' </summary>
    Private _FlagC1 As String = ""
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property

    Private _FlagC2 As String = ""
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property
    Private _FlagC3 As String = ""
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property
    Private _FlagC4 As String = ""
    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal value As String)
            _FlagC4 = value
        End Set
    End Property
    Private _FlagC5 As String = ""
    Public Property FlagC5() As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal value As String)
            _FlagC5 = value
        End Set
    End Property

    ''' <summary>
    ''' FlagN1 to FlagN5 are Doubles starting at BlankValueD. They take positions 14 to 18 in
    ''' CurrObjVal and GetObjName.
    ''' </summary>
    Private _FlagN1 As Double = BlankValueD
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Double)
            _FlagN1 = value
        End Set
    End Property


    Private _FlagN2 As Double = BlankValueD
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Double)
            _FlagN2 = value
        End Set
    End Property

    Private _FlagN3 As Double = BlankValueD
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Double)
            _FlagN3 = value
        End Set
    End Property
    Private _FlagN4 As Double = BlankValueD
    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal value As Double)
            _FlagN4 = value
        End Set
    End Property
    Private _FlagN5 As Double = BlankValueD
    Public Property FlagN5() As Double
        Get
            Return _FlagN5
        End Get
        Set(ByVal value As Double)
            _FlagN5 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the property at Pvt_Position, boxed as Object. Positions outside 0 to 18 match no
    ''' Case and yield Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' For example, Pvt_Position = 8 returns DateIntrstChanged, and GetObjName returns
        ' "DateIntrstChanged" for the same position.
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return Amount
            Case 2
                Return ElementName
            Case 3
                Return FYear
            Case 4
                Return FrmType
            Case 5
                Return NameOfCompany
            Case 6
                Return NatureOfInterest
            Case 7
                Return Shareholding
            Case 8
                Return DateIntrstChanged
            Case 9
                Return FlagC1
            Case 10
                Return FlagC2
            Case 11
                Return FlagC3
            Case 12
                Return FlagC4
            Case 13
                Return FlagC5
            Case 14
                Return FlagN1
            Case 15
                Return FlagN2
            Case 16
                Return FlagN3
            Case 17
                Return FlagN4
            Case 18
                Return FlagN5
        End Select

    End Function

    ''' <summary>
    ''' Returns an OleDbType for each position from 0 to 18. Any other position falls through
    ''' without a Return and yields the enum's default value. Editing a column here must be matched
    ''' by the same position in CurrObjVal.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        ' For example, position 5 returns VarWChar for NameOfCompany, and position 3 returns
        ' BigInt for the Long FYear.
        Select Case Pvt_Position
            Case 0
                Return System.Data.OleDb.OleDbType.BigInt
            Case 1
                Return System.Data.OleDb.OleDbType.Double
            Case 2
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 3
                Return System.Data.OleDb.OleDbType.BigInt
            Case 4
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 5
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 6
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 7
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 8
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 9
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 10
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 11
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 12
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 13
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 14
                Return System.Data.OleDb.OleDbType.Double
            Case 15
                Return System.Data.OleDb.OleDbType.Double
            Case 16
                Return System.Data.OleDb.OleDbType.Double
            Case 17
                Return System.Data.OleDb.OleDbType.Double
            Case 18
                Return System.Data.OleDb.OleDbType.Double

        End Select
    End Function

    ''' <summary>
    ''' Returns the column name for Pvt_Position, spelled the same as its property. An unmatched
    ''' position yields Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        ' For example, position 17 returns "FlagN4", the name of the value that CurrObjVal returns
        ' at 17.
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "Amount"
            Case 2
                Return "ElementName"
            Case 3
                Return "FYear"
            Case 4
                Return "FrmType"
            Case 5
                Return "NameOfCompany"
            Case 6
                Return "NatureOfInterest"
            Case 7
                Return "Shareholding"
            Case 8
                Return "DateIntrstChanged"
            Case 9
                Return "FlagC1"
            Case 10
                Return "FlagC2"
            Case 11
                Return "FlagC3"
            Case 12
                Return "FlagC4"
            Case 13
                Return "FlagC5"
            Case 14
                Return "FlagN1"
            Case 15
                Return "FlagN2"
            Case 16
                Return "FlagN3"
            Case 17
                Return "FlagN4"
            Case 18
                Return "FlagN5"
        End Select
    End Function

End Class
