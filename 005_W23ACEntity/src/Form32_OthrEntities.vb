Option Explicit On

Imports W23ACEntityUtility
''' <summary>
''' Marked serializable so instances can go through the .NET serializers; all fields are primitives
''' or strings, and binary serialization also needs Entity_BaseClass to be marked the same way.
''' </summary>
<Serializable()> _
Public Class Form32_OthrEntities 
Inherits Entity_BaseClass
    ''' <summary>
    ''' The fields are declared in the same order as positions 0 to 23 of the three position-based
    ''' functions at the end of the class.
    ''' </summary>
    Private _ID As Integer
    ''' <summary>
    ''' Amount is a Double reported as Dbl at position 1. Amt further down is a separate String
    ''' reported as Str at position 9, and the two are not linked here: setting one leaves the other
    ''' unchanged.
    ''' </summary>
    Private _Amount As Double
    Private _ElementName As String
    Private _FYear As Integer
    Private _FrmType As String
    Private _CIN As String
    Private _NameOfCmpny As String
    Private _Designation As String
    Private _Shareholding As String
    Private _Amt As String
    Private _Others As String
    ''' <summary>
    ''' ChkBox1 and ChkBox2 are strings, not Booleans, at positions 11 and 12; the class keeps
    ''' whatever text is assigned and converts nothing.
    ''' </summary>
    Private _ChkBox1 As String
    Private _ChkBox2 As String
    ''' <summary>
    ''' ID_Main is an Integer reported as count at position 13, the same type code used for ID and
    ''' FYear at positions 0 and 3.
    ''' </summary>
    Private _ID_Main As Integer
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagC4 As String
    Private _FlagC5 As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    Private _FlagN4 As Double
    Private _FlagN5 As Double

    ''' <summary>
    ''' Builds an empty record. The base constructor runs first with the argument 1, and then every
    ''' field is set through its property setter.
    ''' </summary>
    Public Sub New()
        MyBase.New(1)
        ' Assigning Nothing to a numeric property gives its zero value, so ID, FYear and ID_Main
        ' start at 0, and Amount and FlagN1 to FlagN5 start at 0.0.
        Me.ID = Nothing
        Me.Amount = Nothing
        Me.ElementName = ""
        Me.FYear = Nothing
        Me.FrmType = ""
        ' String properties start as empty strings, not Nothing, so CurrObjVal returns non-null
        ' text for positions 2, 4 to 12 and 14 to 18 until a caller assigns Nothing.
        Me.CIN = ""
        Me.NameOfCmpny = ""
        Me.Designation = ""
        Me.Shareholding = ""
        Me.Amt = ""
        Me.Others = ""
        Me.ChkBox1 = ""
        Me.ChkBox2 = ""
        Me.ID_Main = Nothing
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.FlagC3 = ""
        Me.FlagC4 = ""
        Me.FlagC5 = ""
        Me.FlagN1 = Nothing
        Me.FlagN2 = Nothing
        Me.FlagN3 = Nothing
        Me.FlagN4 = Nothing
        Me.FlagN5 = Nothing
    End Sub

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

    Public Property CIN() As String
        Get
            Return _CIN
        End Get
        Set(ByVal value As String)
            _CIN = value
        End Set
    End Property

    Public Property NameOfCmpny() As String
        Get
            Return _NameOfCmpny
        End Get
        Set(ByVal value As String)
            _NameOfCmpny = value
        End Set
    End Property

    Public Property Designation() As String
        Get
            Return _Designation
        End Get
        Set(ByVal value As String)
            _Designation = value
        End Set
    End Property

    Public Property Shareholding() As String
        Get
            Return _Shareholding
        End Get
        Set(ByVal value As String)
            _Shareholding = value
        End Set
    End Property

    Public Property Amt() As String
        Get
            Return _Amt
        End Get
        Set(ByVal value As String)
            _Amt = value
        End Set
    End Property

    Public Property Others() As String
        Get
            Return _Others
        End Get
        Set(ByVal value As String)
            _Others = value
        End Set
    End Property

    Public Property ChkBox1() As String
        Get
            Return _ChkBox1
        End Get
        Set(ByVal value As String)
            _ChkBox1 = value
        End Set
    End Property

    Public Property ChkBox2() As String
        Get
            Return _ChkBox2
        End Get
        Set(ByVal value As String)
            _ChkBox2 = value
        End Set
    End Property

    Public Property ID_Main() As Integer
        Get
            Return _ID_Main
        End Get
        Set(ByVal value As Integer)
            _ID_Main = value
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
    ''' Returns the field at the Pvt_Position held by Entity_BaseClass, boxed as Object, across 24
    ''' positions numbered 0 to 23. Numeric fields come back as boxed copies, so changing the
    ''' returned object leaves the record unchanged.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
' For example, position 13 gives the boxed ID_Main Integer, count and FldNames.ID_Main, while
' position 9 gives the Amt text, Str and FldNames.Amt. Inserting a field in the middle means
' renumbering every later case in all three functions, or values would line up with the wrong type
' or name.
Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.Amount
            Case 2
                Return Me.ElementName
            Case 3
                Return Me.FYear
            Case 4
                Return Me.FrmType
            Case 5
                Return Me.CIN
            Case 6
                Return Me.NameOfCmpny
            Case 7
                Return Me.Designation
            Case 8
                Return Me.Shareholding
            Case 9
                Return Me.Amt
            Case 10
                Return Me.Others
            Case 11
                Return Me.ChkBox1
            Case 12
                Return Me.ChkBox2
            Case 13
                Return Me.ID_Main
            Case 14
                Return Me.FlagC1
            Case 15
                Return Me.FlagC2
            Case 16
                Return Me.FlagC3
            Case 17
                Return Me.FlagC4
            Case 18
                Return Me.FlagC5
            Case 19
                Return Me.FlagN1
            Case 20
                Return Me.FlagN2
            Case 21
                Return Me.FlagN3
            Case 22
                Return Me.FlagN4
            Case 23
                Return Me.FlagN5
            ' Positions outside 0 to 23 return Nothing, which is also the value of any string
            ' field a caller has set to Nothing.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Maps each position to a W23ACEntityUtility.Utility_Data.OleDataType member that follows the
    ''' property's type. The Integer fields at 0, 3 and 13 get count, the Double fields at 1 and 19
    ''' to 23 get Dbl, and every String field gets Str, Amt included.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
Select Case Pvt_Position
            Case 0
                Return W23ACEntityUtility.Utility_Data.OleDataType.count
            Case 1
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 2
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 3
                Return W23ACEntityUtility.Utility_Data.OleDataType.count
            Case 4
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 5
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 6
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 7
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 8
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 9
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 10
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 11
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 12
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 13
                Return W23ACEntityUtility.Utility_Data.OleDataType.count
            Case 14
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 15
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 16
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 17
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 18
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 19
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 20
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 21
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 22
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 23
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            ' Returning Nothing from a function typed OleDb.OleDbType gives the enum's zero value,
            ' OleDbType.Empty, for an out-of-range position.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns the FldNames member named after the field at the current position, so the column
    ''' name is taken from FldNames and not from the property.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
Select Case Pvt_Position
            Case 0
                Return FldNames.ID
            Case 1
                Return FldNames.Amount
            Case 2
                Return FldNames.ElementName
            Case 3
                Return FldNames.FYear
            Case 4
                Return FldNames.FrmType
            Case 5
                Return FldNames.CIN
            Case 6
                Return FldNames.NameOfCmpny
            Case 7
                Return FldNames.Designation
            Case 8
                Return FldNames.Shareholding
            Case 9
                Return FldNames.Amt
            Case 10
                Return FldNames.Others
            Case 11
                Return FldNames.ChkBox1
            Case 12
                Return FldNames.ChkBox2
            Case 13
                Return FldNames.ID_Main
            Case 14
                Return FldNames.FlagC1
            Case 15
                Return FldNames.FlagC2
            Case 16
                Return FldNames.FlagC3
            Case 17
                Return FldNames.FlagC4
            Case 18
                Return FldNames.FlagC5
            Case 19
                Return FldNames.FlagN1
            Case 20
                Return FldNames.FlagN2
            Case 21
                Return FldNames.FlagN3
            Case 22
                Return FldNames.FlagN4
            Case 23
                Return FldNames.FlagN5
            ' Positions past 23 return Nothing, matching the out-of-range results of the other two
            ' functions.
            Case Else
                Return Nothing
        End Select
    End Function 
End Class
