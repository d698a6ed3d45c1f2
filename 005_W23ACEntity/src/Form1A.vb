Imports System.Data.OleDb

''' <summary>
''' As a serializable class, its private fields below are what binary serialization writes, so their
''' names and types are part of the stored form.
''' </summary>
<Serializable()> _
Public Class Form1A : Inherits Entity_BaseClass
    ''' <summary>
    ''' Only a fixed name goes to the base constructor. The field initialisers leave every number at
    ''' 0 and every text property as an empty string.
    ''' </summary>
    Public Sub New()
        MyBase.New("Form1A")
    End Sub

    Private _ID As Integer = 0
    Private _Amount As Double = 0.0
    Private _ElementName As String = ""
    Private _FYear As Integer = 0
    Private _FrmType As String = ""
    ''' <summary>
    ''' DataInput is a single text field at position 5, where Form2_DtlsOfConsideration has its Desc
    ''' and Amt pairs. This moves the flags earlier: FlagC1 is position 6 here and FlagN1 is
    ''' position 11. Position numbers therefore cannot be carried over from one of these classes to
    ''' another.
    ''' </summary>
    Private _DataInput As String = ""
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""
    Private _FlagC5 As String = ""
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    Private _FlagN4 As Double = 0.0
    Private _FlagN5 As Double = 0.0

    ''' <summary>
    ''' The properties store and return their backing fields unchanged. Nothing is checked on
    ''' assignment.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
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
    Public Property FYear() As Integer
        Get
            Return _FYear
        End Get
        Set(ByVal value As Integer)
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
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property
    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal value As String)
            _FlagC4 = value
        End Set
    End Property
    Public Property FlagC5() As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal value As String)
            _FlagC5 = value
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
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Double)
            _FlagN3 = value
        End Set
    End Property
    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal value As Double)
            _FlagN4 = value
        End Set
    End Property
    Public Property FlagN5() As Double
        Get
            Return _FlagN5
        End Get
        Set(ByVal value As Double)
            _FlagN5 = value
        End Set
    End Property

    ''' <summary>
    ''' Maps Pvt_Position 0 to 15 onto the fields in declaration order and returns the value as an
    ''' Object. For example, position 5 returns DataInput's text and position 12 returns FlagN2 as a
    ''' boxed Double. Any other position matches no Case and yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal()
        ' This Select, the one in CurrObjOleDataType and the one in GetObjName must use identical
        ' numbering. A field inserted in the middle shifts every later Case in all three.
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
                Return FlagC3
            Case 9
                Return FlagC4
            Case 10
                Return FlagC5
            Case 11
                Return FlagN1
            Case 12
                Return FlagN2
            Case 13
                Return FlagN3
            Case 14
                Return FlagN4
            Case 15
                Return FlagN5
        End Select
    End Function

    ''' <summary>
    ''' Types follow the same positions, 0 to 15. ID and FYear at 0 and 3 are BigInt; Amount at 1
    ''' and FlagN1 to FlagN5 at 11 to 15 are Double; the rest are VarChar. An unmatched position
    ''' returns 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.BigInt
            Case 1
                Return OleDb.OleDbType.Double
            Case 2
                Return OleDb.OleDbType.VarChar
            Case 3
                Return OleDb.OleDbType.BigInt
            Case 4
                Return OleDb.OleDbType.VarChar
            Case 5
                Return OleDb.OleDbType.VarChar
            Case 6
                Return OleDb.OleDbType.VarChar
            Case 7
                Return OleDb.OleDbType.VarChar
            Case 8
                Return OleDb.OleDbType.VarChar
            Case 9
                Return OleDb.OleDbType.VarChar
            Case 10
                Return OleDb.OleDbType.VarChar
            Case 11
                Return OleDb.OleDbType.Double
            Case 12
                Return OleDb.OleDbType.Double
            Case 13
                Return OleDb.OleDbType.Double
            Case 14
                Return OleDb.OleDbType.Double
            Case 15
                Return OleDb.OleDbType.Double
        End Select
    End Function

    ''' <summary>
    ''' Each name is the property's own name at that position, so position 15 pairs "FlagN5" with
    ''' FlagN5's value and the Double type. Positions past 15 give Nothing.
    ''' </summary>
    Public Overrides Function GetObjName()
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
                Return "FlagC3"
            Case 9
                Return "FlagC4"
            Case 10
                Return "FlagC5"
            Case 11
                Return "FlagN1"
            Case 12
                Return "FlagN2"
            Case 13
                Return "FlagN3"
            Case 14
                Return "FlagN4"
            Case 15
                Return "FlagN5"
        End Select
    End Function

End Class
