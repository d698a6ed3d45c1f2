''' <summary>
''' Marked Serializable, so all fourteen private fields are serialized with the object.
''' </summary>
<Serializable()> _
Public Class ProfitReconcillationDetail
    Inherits Entity_BaseClass
    ''' <summary>
    ''' Id at position 0 is an Integer and is named by the same Constants.Id that every other
    ''' reporting class uses.
    ''' </summary>
    Private _Id As Integer = 0
    ''' <summary>
    ''' Positions 0 to 5, from Id through Fyear, have the same fields, types and constants as in
    ''' ProOperRatioAnalysis.
    ''' </summary>
    Private _Units As String = ""
    ''' <summary>
    ''' The three year amounts are Doubles at positions 2 to 4 and start at 0.0.
    ''' </summary>
    Private _CurrYear As Double = 0.0
    Private _PreYear_1 As Double = 0.0
    Private _PreYear_2 As Double = 0.0
    Private _Fyear As Integer = 0
    ''' <summary>
    ''' There is no ProductId in this class, so LabelName moves up to position 6 as a BSTR.
    ''' </summary>
    Private _LabelName As String = ""
    ''' <summary>
    ''' Pariculars keeps this spelling in both the property and Constants.Pariculars; renaming one
    ''' without the other breaks the GetObjName lookup at position 7.
    ''' </summary>
    Private _Pariculars As String = ""
    ''' <summary>
    ''' Besides Id and Fyear, DetailType is the only Integer field; it sits at position 8 and is
    ''' sent as OleDbType.Integer.
    ''' </summary>
    Private _DetailType As Integer = 0
    ''' <summary>
    ''' The flags take positions 9 to 13: two BSTR strings followed by three Doubles.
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
    Public Overloads Property LabelName() As String
        Get
            Return Me._LabelName
        End Get
        Set(ByVal value As String)
            Me._LabelName = value
        End Set
    End Property
    Public Overloads Property Pariculars() As String
        Get
            Return Me._Pariculars
        End Get
        Set(ByVal value As String)
            Me._Pariculars = value
        End Set
    End Property
    Public Overloads Property DetailType() As Integer
        Get
            Return Me._DetailType
        End Get
        Set(ByVal value As Integer)
            Me._DetailType = value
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
        MyBase.New("ProfitReconcillationDetail")
    End Sub
    ''' <summary>
    ''' Walks fourteen positions, 0 to 13, in declaration order. For example, position 7 returns
    ''' Pariculars as a string and position 8 returns DetailType as a boxed Integer. A position
    ''' outside 0 to 13 matches no Case and the function returns Nothing.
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
                Return Me.LabelName
            Case 7
                Return Me.Pariculars
            Case 8
                Return Me.DetailType
            Case 9
                Return Me.FlagC1
            Case 10
                Return Me.FlagC2
            Case 11
                Return Me.FlagN1
            Case 12
                Return Me.FlagN2
            Case 13
                Return Me.FlagN3
        End Select
    End Function
    ''' <summary>
    ''' Pairs each position with its OLE DB type in the same order as CurrObjVal: BSTR for Units,
    ''' LabelName, Pariculars and the string flags, and Integer for Id, Fyear and DetailType. Double
    ''' covers the rest. An unmatched position returns 0, OleDbType.Empty.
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
                Return OleDb.OleDbType.BSTR
            Case 7
                Return OleDb.OleDbType.BSTR
            Case 8
                Return OleDb.OleDbType.Integer
            Case 9
                Return OleDb.OleDbType.BSTR
            Case 10
                Return OleDb.OleDbType.BSTR
            Case 11
                Return OleDb.OleDbType.Double
            Case 12
                Return OleDb.OleDbType.Double
            Case 13
                Return OleDb.OleDbType.Double
        End Select
    End Function
    ''' <summary>
    ''' Returns the column-name constant for the current position, the last of the three lists that
    ''' must keep identical Case numbers. Position 13 gives Constants.FlagN3, matching FlagN3's
    ''' Double value. The return type is undeclared and therefore Object, and any other position
    ''' yields Nothing.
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
                Return (Constants.LabelName)
            Case 7
                Return (Constants.Pariculars)
            Case 8
                Return (Constants.DetailType)
            Case 9
                Return (Constants.FlagC1)
            Case 10
                Return (Constants.FlagC2)
            Case 11
                Return (Constants.FlagN1)
            Case 12
                Return (Constants.FlagN2)
            Case 13
                Return (Constants.FlagN3)
        End Select
    End Function
End Class
