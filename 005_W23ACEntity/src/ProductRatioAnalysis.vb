''' <summary>
''' Record for tbl_Production_ProductRatioAnalysis that exposes thirteen columns at positions 0 to
''' 12 through three lookups sharing one numbering.
''' </summary>
Public Class ProductRatioAnalysis : Inherits Entity_BaseClass

#Region "Constructor"
    ''' <summary>
    ''' Each field is set explicitly. Strings start as "" instead of Nothing, so positions 1 and 7
    ''' to 9 yield empty text on a fresh record, and numbers start at zero.
    ''' </summary>
    Public Sub New()
        MyBase.New("tbl_Production_ProductRatioAnalysis")
        Me._ID = 0
        Me._Unit = ""
        Me._Quantity = 0.0
        Me._CurrYear = 0.0
        Me._PreYear = 0.0
        Me._Fyear = 0
        Me._ProductID = 0
        Me._LabelName = ""
        Me._FlagC1 = ""
        Me._FlagC2 = ""
        Me._FlagN1 = 0.0
        Me._FlagN2 = 0.0
        Me._FlagN3 = 0.0
    End Sub
#End Region

#Region "Property Members Of Tbl_Production_ProductRatioAnalysis"

    ''' <summary>
    ''' Position 0, an Integer tagged BigInt.
    ''' </summary>
    Private _ID As Integer
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(value As Integer)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Position 1, tagged VarChar.
    ''' </summary>
    Private _Unit As String
    Public Property Unit() As String
        Get
            Return _Unit
        End Get
        Set(value As String)
            _Unit = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 2 to 4 (Quantity, CurrYear, PreYear) are Doubles tagged Double.
    ''' </summary>
    Private _Quantity As Double
    Public Property Quantity() As Double
        Get
            Return _Quantity
        End Get
        Set(value As Double)
            _Quantity = value
        End Set
    End Property

    Private _CurrYear As Double
    Public Property CurrYear() As Double
        Get
            Return _CurrYear
        End Get
        Set(value As Double)
            _CurrYear = value
        End Set
    End Property

    Private _PreYear As Double
    Public Property PreYear() As Double
        Get
            Return _PreYear
        End Get
        Set(value As Double)
            _PreYear = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 5 and 6 (Fyear, ProductID) are Integers tagged BigInt.
    ''' </summary>
    Private _Fyear As Integer
    Public Property Fyear() As Integer
        Get
            Return _Fyear
        End Get
        Set(value As Integer)
            _Fyear = value
        End Set
    End Property

    Private _ProductID As Integer
    Public Property ProductID() As Integer
        Get
            Return _ProductID
        End Get
        Set(value As Integer)
            _ProductID = value
        End Set
    End Property

    ''' <summary>
    ''' Position 7. Together with FlagC1 and FlagC2 at positions 8 and 9, it is tagged VarChar.
    ''' </summary>
    Private _LabelName As String
    Public Property LabelName() As String
        Get
            Return _LabelName
        End Get
        Set(value As String)
            _LabelName = value
        End Set
    End Property

    Private _FlagC1 As String
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(value As String)
            _FlagC1 = value
        End Set
    End Property

    Private _FlagC2 As String
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(value As String)
            _FlagC2 = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 10 to 12 (FlagN1 to FlagN3) are Doubles tagged Double and close the numbering.
    ''' </summary>
    Private _FlagN1 As Double
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(value As Double)
            _FlagN1 = value
        End Set
    End Property

    Private _FlagN2 As Double
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(value As Double)
            _FlagN2 = value
        End Set
    End Property

    Private _FlagN3 As Double
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(value As Double)
            _FlagN3 = value
        End Set
    End Property

#End Region

#Region "Common Properties of Entity"

    ''' <summary>
    ''' Returns the current Pvt_Position's property as an Object, so Integers and Doubles come back
    ''' boxed. For Pvt_Position = 3 the three lookups give CurrYear's value, OleDbType.Double and
    ''' "CurrYear". Inserting a column in the middle shifts every later Case number in all three
    ''' functions.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' There is no Case Else, so positions outside 0 to 12 return Nothing.
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return Unit
            Case 2
                Return Quantity
            Case 3
                Return CurrYear
            Case 4
                Return PreYear
            Case 5
                Return Fyear
            Case 6
                Return ProductID
            Case 7
                Return LabelName
            Case 8
                Return FlagC1
            Case 9
                Return FlagC2
            Case 10
                Return FlagN1
            Case 11
                Return FlagN2
            Case 12
                Return FlagN3
        End Select
    End Function

    ''' <summary>
    ''' Integer columns map to BigInt, Strings to VarChar and Doubles to Double. An unmatched
    ''' position falls through and returns 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.BigInt
            Case 1
                Return OleDb.OleDbType.VarChar
            Case 2
                Return OleDb.OleDbType.Double
            Case 3
                Return OleDb.OleDbType.Double
            Case 4
                Return OleDb.OleDbType.Double
            Case 5
                Return OleDb.OleDbType.BigInt
            Case 6
                Return OleDb.OleDbType.BigInt
            Case 7
                Return OleDb.OleDbType.VarChar
            Case 8
                Return OleDb.OleDbType.VarChar
            Case 9
                Return OleDb.OleDbType.VarChar
            Case 10
                Return OleDb.OleDbType.Double
            Case 11
                Return OleDb.OleDbType.Double
            Case 12
                Return OleDb.OleDbType.Double
        End Select
    End Function

    ''' <summary>
    ''' Column names are literal strings spelled like the properties, including ProductID, so
    ''' renaming a property leaves its column name unchanged. Positions outside 0 to 12 return
    ''' Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "Unit"
            Case 2
                Return "Quantity"
            Case 3
                Return "CurrYear"
            Case 4
                Return "PreYear"
            Case 5
                Return "Fyear"
            Case 6
                Return "ProductID"
            Case 7
                Return "LabelName"
            Case 8
                Return "FlagC1"
            Case 9
                Return "FlagC2"
            Case 10
                Return "FlagN1"
            Case 11
                Return "FlagN2"
            Case 12
                Return "FlagN3"
        End Select
    End Function

#End Region

End Class
