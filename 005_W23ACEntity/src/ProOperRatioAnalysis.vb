''' <summary>
''' Marked Serializable, so all thirteen private fields are serialized with the object.
''' </summary>
<Serializable()> _
Public Class ProOperRatioAnalysis
    Inherits Entity_BaseClass
    Private _Id As Integer = 0
    ''' <summary>
    ''' Units, plural, is a string at position 1 and is named through Constants.Units, not the
    ''' Constants.Unit used by ProductQuantitativeInfo.
    ''' </summary>
    Private _Units As String = ""
    ''' <summary>
    ''' Three Double amounts occupy positions 2 to 4, one per year column, each sent as
    ''' OleDbType.Double.
    ''' </summary>
    Private _CurrYear As Double = 0.0
    Private _PreYear_1 As Double = 0.0
    Private _PreYear_2 As Double = 0.0
    ''' <summary>
    ''' Because of the extra year column, Fyear sits at position 5 here, one place later than in
    ''' ProductQuantitativeInfo.
    ''' </summary>
    Private _Fyear As Integer = 0
    ''' <summary>
    ''' ProductId follows at position 6 as an Integer defaulting to 0.
    ''' </summary>
    Private _ProductId As Integer = 0
    ''' <summary>
    ''' LabelName is a BSTR at position 7 and starts as an empty string.
    ''' </summary>
    Private _LabelName As String = ""
    ''' <summary>
    ''' The flags fill positions 8 to 12: FlagC1 and FlagC2 as BSTR, then FlagN1 to FlagN3 as
    ''' Double.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    Public Overloads Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            Me._Id = value
        End Set
    End Property
    Public Overloads Property Units() As String
        Get
            Return Me._Units
        End Get
        Set(ByVal value As String)
            Me._Units = value
        End Set
    End Property
    Public Overloads Property CurrYear() As Double
        Get
            Return Me._CurrYear
        End Get
        Set(ByVal value As Double)
            Me._CurrYear = value
        End Set
    End Property
    Public Overloads Property PreYear_1() As Double
        Get
            Return Me._PreYear_1
        End Get
        Set(ByVal value As Double)
            Me._PreYear_1 = value
        End Set
    End Property
    Public Overloads Property PreYear_2() As Double
        Get
            Return Me._PreYear_2
        End Get
        Set(ByVal value As Double)
            Me._PreYear_2 = value
        End Set
    End Property
    Public Overloads Property Fyear() As Integer
        Get
            Return Me._Fyear
        End Get
        Set(ByVal value As Integer)
            Me._Fyear = value
        End Set
    End Property
    Public Overloads Property ProductId() As Integer
        Get
            Return Me._ProductId
        End Get
        Set(ByVal value As Integer)
            Me._ProductId = value
        End Set
    End Property
    Public Overloads Property LabelName() As String
        Get
            Return Me._LabelName
        End Get
        Set(ByVal value As String)
            Me._LabelName = value
        End Set
    End Property
    Public Overloads Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal value As String)
            Me._FlagC1 = value
        End Set
    End Property
    Public Overloads Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal value As String)
            Me._FlagC2 = value
        End Set
    End Property
    Public Overloads Property FlagN1() As Double
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal value As Double)
            Me._FlagN1 = value
        End Set
    End Property
    Public Overloads Property FlagN2() As Double
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal value As Double)
            Me._FlagN2 = value
        End Set
    End Property
    Public Overloads Property FlagN3() As Double
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal value As Double)
            Me._FlagN3 = value
        End Set
    End Property
    ''' <summary>
    ''' Every field keeps its declared initial value after construction; only the base receives an
    ''' argument.
    ''' </summary>
    Public Sub New()
        MyBase.New("ProOperRatioAnalysis")
    End Sub
    ''' <summary>
    ''' Returns the boxed field for Pvt_Position 0 to 12 in declaration order. For example, position
    ''' 4 gives PreYear_2 as a Double, and position 6 gives ProductId as an Integer. Any position
    ''' beyond 12, or negative, matches no Case and yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.Units
            Case 2
                Return Me.CurrYear
            Case 3
                Return Me.PreYear_1
            Case 4
                Return Me.PreYear_2
            Case 5
                Return Me.Fyear
            Case 6
                Return Me.ProductId
            Case 7
                Return Me.LabelName
            Case 8
                Return Me.FlagC1
            Case 9
                Return Me.FlagC2
            Case 10
                Return Me.FlagN1
            Case 11
                Return Me.FlagN2
            Case 12
                Return Me.FlagN3
        End Select
    End Function
    ''' <summary>
    ''' Case numbers must line up with CurrObjVal and GetObjName, since each index describes one
    ''' column across all three methods. A new field added at Case 13 needs the same number in all
    ''' three. An unmatched position returns the enum default 0, OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.Integer
            Case 1
                Return OleDb.OleDbType.BSTR
            Case 2
                Return OleDb.OleDbType.Double
            Case 3
                Return OleDb.OleDbType.Double
            Case 4
                Return OleDb.OleDbType.Double
            Case 5
                Return OleDb.OleDbType.Integer
            Case 6
                Return OleDb.OleDbType.Integer
            Case 7
                Return OleDb.OleDbType.BSTR
            Case 8
                Return OleDb.OleDbType.BSTR
            Case 9
                Return OleDb.OleDbType.BSTR
            Case 10
                Return OleDb.OleDbType.Double
            Case 11
                Return OleDb.OleDbType.Double
            Case 12
                Return OleDb.OleDbType.Double
        End Select
    End Function
    ''' <summary>
    ''' Returns the column-name constant for the current position. Position 5, for example, gives
    ''' Constants.Fyear, paired with Fyear's value and OleDbType.Integer. The result is untyped
    ''' Object, and Nothing is returned outside 0 to 12.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Pvt_Position
            Case 0
                Return (Constants.Id)
            Case 1
                Return (Constants.Units)
            Case 2
                Return (Constants.CurrYear)
            Case 3
                Return (Constants.PreYear_1)
            Case 4
                Return (Constants.PreYear_2)
            Case 5
                Return (Constants.Fyear)
            Case 6
                Return (Constants.ProductId)
            Case 7
                Return (Constants.LabelName)
            Case 8
                Return (Constants.FlagC1)
            Case 9
                Return (Constants.FlagC2)
            Case 10
                Return (Constants.FlagN1)
            Case 11
                Return (Constants.FlagN2)
            Case 12
                Return (Constants.FlagN3)
        End Select
    End Function
End Class
