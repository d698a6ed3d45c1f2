''' <summary>
''' Record for tbl_ReconcillationStatement that exposes ten columns at positions 0 to 9 through the
''' three lookups in the Common Properties region.
''' </summary>
Public Class ReconcillationStatement : Inherits Entity_BaseClass

#Region "Constructor"
    ''' <summary>
    ''' Strings start as "" and numbers at zero. Every position therefore returns a non-Nothing
    ''' value until a caller assigns Nothing to a string property.
    ''' </summary>
    Public Sub New()
        MyBase.New("tbl_ReconcillationStatement")
        Me._ID = 0
        Me._Rupees = 0.0
        Me._Fyear = 0
        Me._FlagC1 = ""
        Me._FlagC2 = ""
        Me._FlagN1 = 0.0
        Me._FlagN2 = 0.0
        Me._FlagN3 = 0.0
        Me._FlagN4 = 0.0
        Me._LabelName = ""
    End Sub
#End Region

#Region "Property Members Of Tbl_ReconcillationStatement "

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
    ''' Position 1, a Double tagged Double.
    ''' </summary>
    Private _Rupees As Double
    Public Property Rupees() As Double
        Get
            Return _Rupees
        End Get
        Set(value As Double)
            _Rupees = value
        End Set
    End Property


    ''' <summary>
    ''' Position 2, an Integer tagged BigInt.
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

    ''' <summary>
    ''' Positions 3 and 4 (FlagC1, FlagC2) are tagged VarChar.
    ''' </summary>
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
    ''' Positions 5 to 8 (FlagN1 to FlagN4) are Doubles tagged Double.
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
    Private _FlagN4 As Double
    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(value As Double)
            _FlagN4 = value
        End Set
    End Property
    ''' <summary>
    ''' Position 9, the last column, tagged VarChar. It is also the last field the constructor sets.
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
#End Region

#Region "Common Properties of Entity"

    ''' <summary>
    ''' Returns the value for the current Pvt_Position. With Pvt_Position = 1 it returns Rupees,
    ''' which matches OleDbType.Double and "Rupees" from the other two lookups at that position. A
    ''' column added here needs the same Case number in CurrObjOleDataType and GetObjName, or the
    ''' value, type and name will disagree.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' Positions outside 0 to 9 match no Case, and the function returns Nothing.
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return Rupees
            Case 2
                Return Fyear
            Case 3
                Return FlagC1
            Case 4
                Return FlagC2
            Case 5
                Return FlagN1
            Case 6
                Return FlagN2
            Case 7
                Return FlagN3
            Case 8
                Return FlagN4
            Case 9
                Return LabelName
        End Select
    End Function

    ''' <summary>
    ''' Integer columns map to BigInt, Doubles to Double and Strings to VarChar. An unmatched
    ''' position returns OleDbType.Empty, the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.BigInt
            Case 1
                Return OleDb.OleDbType.Double
            Case 2
                Return OleDb.OleDbType.BigInt
            Case 3
                Return OleDb.OleDbType.VarChar
            Case 4
                Return OleDb.OleDbType.VarChar
            Case 5
                Return OleDb.OleDbType.Double
            Case 6
                Return OleDb.OleDbType.Double
            Case 7
                Return OleDb.OleDbType.Double
            Case 8
                Return OleDb.OleDbType.Double
            Case 9
                Return OleDb.OleDbType.VarChar
        End Select
    End Function

    ''' <summary>
    ''' Names are literal strings matching the property names. Positions outside 0 to 9 return
    ''' Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "Rupees"
            Case 2
                Return "Fyear"
            Case 3
                Return "FlagC1"
            Case 4
                Return "FlagC2"
            Case 5
                Return "FlagN1"
            Case 6
                Return "FlagN2"
            Case 7
                Return "FlagN3"
            Case 8
                Return "FlagN4"
            Case 9
                Return "LabelName"
        End Select
    End Function
#End Region

End Class
