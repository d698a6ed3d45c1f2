''' <summary>
''' Marked Serializable, so all twelve private fields are serialized with the object.
''' </summary>
<Serializable()> _
Public Class ProductQuantitativeInfo
    Inherits Entity_BaseClass
    Private _Id As Integer = 0
    ''' <summary>
    ''' Unit is a string at position 1 and is named by Constants.Unit, a different constant from the
    ''' Constants.Units used by the two ratio and reconciliation classes.
    ''' </summary>
    Private _Unit As String = ""
    ''' <summary>
    ''' CurrYearVal and PrevYearVal are Doubles at positions 2 and 3, each typed OleDbType.Double
    ''' when saved.
    ''' </summary>
    Private _CurrYearVal As Double = 0.0
    Private _PrevYearVal As Double = 0.0
    ''' <summary>
    ''' Fyear at position 4 and ProductId at position 5 are plain Integers that start at 0 until
    ''' they are set.
    ''' </summary>
    Private _Fyear As Integer = 0
    Private _ProductId As Integer = 0
    ''' <summary>
    ''' LabelName is a string at position 6; it and the string flags default to an empty string
    ''' rather than Nothing.
    ''' </summary>
    Private _LabelName As String = ""
    ''' <summary>
    ''' The five flag fields fill positions 7 to 11: two strings sent as BSTR, then three Doubles.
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

    Public Overloads Property Unit() As String
        Get
            Return Me._Unit
        End Get
        Set(ByVal value As String)
            Me._Unit = value
        End Set
    End Property
    Public Overloads Property CurrYearVal() As Double
        Get
            Return Me._CurrYearVal
        End Get
        Set(ByVal value As Double)
            Me._CurrYearVal = value
        End Set
    End Property

    Public Overloads Property PrevYearVal() As Double
        Get
            Return Me._PrevYearVal
        End Get
        Set(ByVal value As Double)
            Me._PrevYearVal = value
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
        MyBase.New("ProductQuantitativeInfo")
    End Sub
    ''' <summary>
    ''' Walks twelve positions, 0 to 11, in declaration order. For example, Pvt_Position = 3 returns
    ''' PrevYearVal boxed as a Double; the two methods below give OleDbType.Double and
    ''' Constants.PrevYearVal for that same index. Any other position matches no Case and yields
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.Unit
            Case 2
                Return Me.CurrYearVal
            Case 3
                Return Me.PrevYearVal
            Case 4
                Return Me.Fyear
            Case 5
                Return Me.ProductId
            Case 6
                Return Me.LabelName
            Case 7
                Return Me.FlagC1
            Case 8
                Return Me.FlagC2
            Case 9
                Return Me.FlagN1
            Case 10
                Return Me.FlagN2
            Case 11
                Return Me.FlagN3
        End Select
    End Function

    ''' <summary>
    ''' Must keep the same numbering as CurrObjVal, otherwise a value would be sent with another
    ''' field's type. Strings map to BSTR, Integers to Integer and Doubles to Double, and an
    ''' unmatched position returns 0, OleDbType.Empty.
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
                Return OleDb.OleDbType.Integer
            Case 5
                Return OleDb.OleDbType.Integer
            Case 6
                Return OleDb.OleDbType.BSTR
            Case 7
                Return OleDb.OleDbType.BSTR
            Case 8
                Return OleDb.OleDbType.BSTR
            Case 9
                Return OleDb.OleDbType.Double
            Case 10
                Return OleDb.OleDbType.Double
            Case 11
                Return OleDb.OleDbType.Double
        End Select
    End Function

    ''' <summary>
    ''' Gives the constant naming the column for the current position, completing the value, type
    ''' and name triple. The return type is undeclared and therefore Object, and positions outside 0
    ''' to 11 return Nothing.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Pvt_Position
            Case 0
                Return (Constants.Id)
            Case 1
                Return (Constants.Unit)
            Case 2
                Return (Constants.CurrYearVal)
            Case 3
                Return (Constants.PrevYearVal)
            Case 4
                Return (Constants.Fyear)
            Case 5
                Return (Constants.ProductId)
            Case 6
                Return (Constants.LabelName)
            Case 7
                Return (Constants.FlagC1)
            Case 8
                Return (Constants.FlagC2)
            Case 9
                Return (Constants.FlagN1)
            Case 10
                Return (Constants.FlagN2)
            Case 11
                Return (Constants.FlagN3)
        End Select
    End Function
End Class
