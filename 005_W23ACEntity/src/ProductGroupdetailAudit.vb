''' <summary>
''' Marked Serializable so the eleven private fields and their values can be serialized with the
''' object.
''' </summary>
<Serializable()> _
Public Class ProductGroupdetailAudit
    Inherits Entity_BaseClass

    Private _Id As Integer = 0
    ''' <summary>
    ''' NetSales is the only field at position 1 and is sent as OleDbType.Double; it starts at 0.0.
    ''' </summary>
    Private _NetSales As Double = 0.0
    ''' <summary>
    ''' The lowercase name is matched by Constants.covered in GetObjName; it is an Integer at
    ''' position 2.
    ''' </summary>
    Private _covered As Integer = 0
    Private _Delflag As Integer = 0
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    ''' <summary>
    ''' The three numeric flags are Doubles at positions 6 to 8, unlike the Integer flags in
    ''' Products.
    ''' </summary>
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    ''' <summary>
    ''' Visual Basic identifiers ignore case, so Constants.FYear used for this field resolves to the
    ''' same constant other classes reach as Constants.Fyear.
    ''' </summary>
    Private _FYear As Integer = 0
    ''' <summary>
    ''' ProductId is the last position, 10, so any new field appended after it needs Case 11 in all
    ''' three Select blocks.
    ''' </summary>
    Private _ProductId As Integer = 0

    Public Overloads Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            Me._Id = value
        End Set
    End Property

    Public Overloads Property NetSales() As Double
        Get
            Return Me._NetSales
        End Get
        Set(ByVal value As Double)
            Me._NetSales = value
        End Set
    End Property

    Public Overloads Property covered() As Integer
        Get
            Return Me._covered
        End Get
        Set(ByVal value As Integer)
            Me._covered = value
        End Set
    End Property

    Public Overloads Property Delflag() As Integer
        Get
            Return Me._Delflag
        End Get
        Set(ByVal value As Integer)
            Me._Delflag = value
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

    Public Overloads Property FYear() As Integer
        Get
            Return Me._FYear
        End Get
        Set(ByVal value As Integer)
            Me._FYear = value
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

    ''' <summary>
    ''' The string handed to the base differs from the class name, so anything the base keys on it
    ''' sees "GroupDetailAudit", not "ProductGroupdetailAudit".
    ''' </summary>
    Public Sub New()
        MyBase.New("GroupDetailAudit")
    End Sub

    ''' <summary>
    ''' Returns the boxed value for Pvt_Position 0 to 10 in field declaration order: for example,
    ''' position 1 gives NetSales as a boxed Double. Positions outside that range fall through every
    ''' Case and the function returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.NetSales
            Case 2
                Return Me.covered
            Case 3
                Return Me.Delflag
            Case 4
                Return Me.FlagC1
            Case 5
                Return Me.FlagC2
            Case 6
                Return Me.FlagN1
            Case 7
                Return Me.FlagN2
            Case 8
                Return Me.FlagN3
            Case 9
                Return Me.FYear
            Case 10
                Return Me.ProductId
        End Select
    End Function

    ''' <summary>
    ''' Mirrors CurrObjVal case for case: Integer for Id, covered, Delflag, FYear and ProductId,
    ''' Double for NetSales and the three numeric flags, and BSTR for the two string flags. An
    ''' unmatched position returns 0, OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.Integer
            Case 1
                Return OleDb.OleDbType.Double
            Case 2
                Return OleDb.OleDbType.Integer
            Case 3
                Return OleDb.OleDbType.Integer
            Case 4
                Return OleDb.OleDbType.BSTR
            Case 5
                Return OleDb.OleDbType.BSTR
            Case 6
                Return OleDb.OleDbType.Double
            Case 7
                Return OleDb.OleDbType.Double
            Case 8
                Return OleDb.OleDbType.Double
            Case 9
                Return OleDb.OleDbType.Integer
            Case 10
                Return OleDb.OleDbType.Integer
        End Select
    End Function

    ''' <summary>
    ''' Returns the column-name constant for the same index, so position 10 pairs ProductId's value,
    ''' OleDbType.Integer and Constants.ProductId. The result is untyped Object, and Nothing comes
    ''' back for a position outside 0 to 10.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Pvt_Position
            Case 0
                Return (Constants.Id)
            Case 1
                Return (Constants.NetSales)
            Case 2
                Return (Constants.covered)
            Case 3
                Return (Constants.Delflag)
            Case 4
                Return (Constants.FlagC1)
            Case 5
                Return (Constants.FlagC2)
            Case 6
                Return (Constants.FlagN1)
            Case 7
                Return (Constants.FlagN2)
            Case 8
                Return (Constants.FlagN3)
            Case 9
                Return (Constants.FYear)
            Case 10
                Return (Constants.ProductId)
        End Select
    End Function
End Class
