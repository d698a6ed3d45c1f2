Imports System.Data.OleDb
''' <summary>
''' Instances carry one row of ten values. The constructor passes "Form17" to the base class,
''' and the three overrides below turn the base-class Pvt_Position into a value, a parameter
''' type and a column name, so generic code can walk positions 0 to 9 without knowing the
''' properties.
''' </summary>
<Serializable()>
Public Class Form17
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Each field sits behind a position in declaration order, from ID at 0 to FlagN2 at 9.
    ''' Adding a column means adding a Case at the same index in all three overrides, or values,
    ''' types and names drift apart.
    ''' </summary>
    Private _ID As Long
    Private _Amount As Double
    Private _ElementName As String
    Private _FYear As Long
    Private _FrmType As String
    Private _DataInput As String
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double

    ''' <summary>
    ''' Every string starts empty and every number at zero, so a fresh object returns no Nothing
    ''' from CurrObjVal for positions 0 to 9.
    ''' </summary>
    Sub New()
        MyBase.New("Form17")
        _ID = 0
        _Amount = 0
        _ElementName = ""
        _FYear = 0
        ' FrmType starts as the four-character text "NULL", not as an empty string or a
        ' database null. A row written before the caller sets it sends that literal text.
        _FrmType = "NULL"
        _DataInput = ""
        _FlagC1 = ""
        _FlagC2 = ""
        _FlagN1 = 0
        _FlagN2 = 0
    End Sub

    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal value As Long)
            _ID = value
        End Set
    End Property
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property
    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal value As String)
            _ElementName = value
        End Set
    End Property
    Public Property FYear() As Long
        Get
            Return _FYear
        End Get
        Set(ByVal value As Long)
            _FYear = value
        End Set
    End Property
    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal value As String)
            _FrmType = value
        End Set
    End Property
    Public Property DataInput() As String
        Get
            Return _DataInput
        End Get
        Set(ByVal value As String)
            _DataInput = value
        End Set
    End Property
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Double)
            _FlagN1 = value
        End Set
    End Property
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Double)
            _FlagN2 = value
        End Set
    End Property
    ''' <summary>
    ''' Picks the property at Pvt_Position. If the position is outside 0 to 9, no Case matches
    ''' and the function ends without Return, so Visual Basic hands back Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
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
                Return DataInput
            Case 6
                Return FlagC1
            Case 7
                Return FlagC2
            Case 8
                Return FlagN1
            Case 9
                Return FlagN2
        End Select
    End Function
    ''' <summary>
    ''' Gives the OLE DB type for the same position. The Long columns and Amount are Numeric,
    ''' the strings are VarChar, and FlagN1/FlagN2 are Double, even though Amount is also a
    ''' Double. Outside 0 to 9 the enum's zero value, OleDbType.Empty, comes back.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Numeric
            Case 1
                Return OleDbType.Numeric
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.Numeric
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.Double
            Case 9
                Return OleDbType.Double
        End Select
    End Function
    ''' <summary>
    ''' The names here equal the property names and must stay aligned with the other two
    ''' overrides. For example, position 3 yields "FYear", the FYear value and Numeric together.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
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
                Return "DataInput"
            Case 6
                Return "FlagC1"
            Case 7
                Return "FlagC2"
            Case 8
                Return "FlagN1"
            Case 9
                Return "FlagN2"
        End Select
    End Function
End Class
