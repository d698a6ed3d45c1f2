''' <summary>
''' Marked Serializable so an instance can be serialized together with all nine private fields
''' below, including their current values.
''' </summary>
<Serializable()> _
Public Class Products
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Every backing field starts at 0 or an empty string, so walking a freshly built object yields
    ''' zeros and empty strings rather than Nothing for each position.
    ''' </summary>
    Private _Id As Integer = 0
    Private _ProductName As String = ""
    Private _ProductGroupDetailsId As Integer = 0
    Private _Delflag As Integer = 0
    Private _Fyear As Integer = 0
    ''' <summary>
    ''' FlagC1 and FlagC2 sit at positions 5 and 6 and go out as BSTR; the setters accept Nothing,
    ''' and CurrObjVal would then hand back Nothing for that position.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    ''' <summary>
    ''' Unlike the numeric flags in the other reporting classes, FlagN1 and FlagN2 here are Integer
    ''' and are typed OleDbType.Integer at positions 7 and 8.
    ''' </summary>
    Private _FlagN1 As Integer = 0
    Private _FlagN2 As Integer = 0

    Public Overloads Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            Me._Id = value
        End Set
    End Property

    Public Overloads Property ProductName() As String
        Get
            Return Me._ProductName
        End Get
        Set(ByVal value As String)
            Me._ProductName = value
        End Set
    End Property

    Public Overloads Property ProductGroupDetailsId() As Integer
        Get
            Return Me._ProductGroupDetailsId
        End Get
        Set(ByVal value As Integer)
            Me._ProductGroupDetailsId = value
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

    Public Overloads Property Fyear() As Integer
        Get
            Return Me._Fyear
        End Get
        Set(ByVal value As Integer)
            Me._Fyear = value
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

    Public Overloads Property FlagN1() As Integer
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal value As Integer)
            Me._FlagN1 = value
        End Set
    End Property

    Public Overloads Property FlagN2() As Integer
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal value As Integer)
            Me._FlagN2 = value
        End Set
    End Property

    ''' <summary>
    ''' After construction every field holds its declared initial value; only the base class
    ''' receives an argument.
    ''' </summary>
    Public Sub New()
        MyBase.New("Products")
    End Sub

    ''' <summary>
    ''' Returns the field at the inherited Pvt_Position, boxed as Object, with positions 0 to 8
    ''' following field declaration order: for example, Pvt_Position = 2 returns
    ''' ProductGroupDetailsId. A position outside 0 to 8 matches no Case, so the function ends
    ''' without a Return and gives Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.ProductName
            Case 2
                Return Me.ProductGroupDetailsId
            Case 3
                Return Me.Delflag
            Case 4
                Return Me.Fyear
            Case 5
                Return Me.FlagC1
            Case 6
                Return Me.FlagC2
            Case 7
                Return Me.FlagN1
            Case 8
                Return Me.FlagN2
        End Select
    End Function

    ''' <summary>
    ''' Gives the OLE DB type for the same position CurrObjVal reads, Integer for the Integer fields
    ''' and BSTR for the strings, so the two Select blocks must keep the same numbering. An
    ''' unmatched position returns the enum default 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.Integer
            Case 1
                Return OleDb.OleDbType.BSTR
            Case 2
                Return OleDb.OleDbType.Integer
            Case 3
                Return OleDb.OleDbType.Integer
            Case 4
                Return OleDb.OleDbType.Integer
            Case 5
                Return OleDb.OleDbType.BSTR
            Case 6
                Return OleDb.OleDbType.BSTR
            Case 7
                Return OleDb.OleDbType.Integer
            Case 8
                Return OleDb.OleDbType.Integer
        End Select
    End Function

    ''' <summary>
    ''' Gives the column-name constant for the current position, the third list that must share its
    ''' indexes with CurrObjVal and CurrObjOleDataType; adding a field means adding the same Case
    ''' number to all three. No return type is declared, so the result is Object and an unmatched
    ''' position yields Nothing.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Pvt_Position
            Case 0
                Return (Constants.Id)
            Case 1
                Return (Constants.ProductName)
            Case 2
                Return (Constants.ProductGroupDetailsId)
            Case 3
                Return (Constants.Delflag)
            Case 4
                Return (Constants.Fyear)
            Case 5
                Return (Constants.FlagC1)
            Case 6
                Return (Constants.FlagC2)
            Case 7
                Return (Constants.FlagN1)
            Case 8
                Return (Constants.FlagN2)
        End Select
    End Function

End Class
