Imports System.Data.OleDb
''' <summary>
''' Marked serializable so a record can pass through the .NET serialization formatters. All twelve
''' fields are Integer, Double or String.
''' </summary>
<Serializable()> _
Public Class ShareCapitaldetail

    Inherits Entity_BaseClass

    ''' <summary>
    ''' This is the key column at position 0. The bracketed type names are escaped identifiers for
    ''' the ordinary Integer, Double and String types.
    ''' </summary>
    Private _ID As [Integer]
    Public Property ID() As [Integer]
        Get
            Return Me._ID
        End Get
        Set(ByVal value As [Integer])
            Me._ID = value
        End Set
    End Property
    ''' <summary>
    ''' equshares, prefshares and totalamt are independent Double columns at positions 1–3. Setting
    ''' either share amount never updates totalamt, because this class keeps no sum between them, so
    ''' whoever fills the record must set the total too.
    ''' </summary>
    Private _equshares As [Double]
    Public Property equshares() As [Double]
        Get
            Return Me._equshares
        End Get
        Set(ByVal value As [Double])
            Me._equshares = value
        End Set
    End Property
    Private _prefshares As [Double]
    Public Property prefshares() As [Double]
        Get
            Return Me._prefshares
        End Get
        Set(ByVal value As [Double])
            Me._prefshares = value
        End Set
    End Property
    Private _totalamt As [Double]
    Public Property totalamt() As [Double]
        Get
            Return Me._totalamt
        End Get
        Set(ByVal value As [Double])
            Me._totalamt = value
        End Set
    End Property
    ''' <summary>
    ''' TagName is text at position 4. It sits after the three amounts here, whereas
    ''' FinancialParameters puts it at position 2.
    ''' </summary>
    Private _TagName As [String]
    Public Property TagName() As [String]
        Get
            Return Me._TagName
        End Get
        Set(ByVal value As [String])
            Me._TagName = value
        End Set
    End Property
    Private _FlagN1 As [Double]
    Public Property FlagN1() As [Double]
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal value As [Double])
            Me._FlagN1 = value
        End Set
    End Property
    Private _FlagN2 As [Double]
    Public Property FlagN2() As [Double]
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal value As [Double])
            Me._FlagN2 = value
        End Set
    End Property
    Private _FlagC1 As [String]
    Public Property FlagC1() As [String]
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal value As [String])
            Me._FlagC1 = value
        End Set
    End Property
    Private _FlagC2 As [String]
    Public Property FlagC2() As [String]
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal value As [String])
            Me._FlagC2 = value
        End Set
    End Property
    ''' <summary>
    ''' Fyear and Delflag are Integer columns at positions 9 and 10. Delflag keeps the lower-case f
    ''' of its name in the column name as well.
    ''' </summary>
    Private _Fyear As [Integer]
    Public Property Fyear() As [Integer]
        Get
            Return Me._Fyear
        End Get
        Set(ByVal value As [Integer])
            Me._Fyear = value
        End Set
    End Property
    Private _Delflag As [Integer]
    Public Property Delflag() As [Integer]
        Get
            Return Me._Delflag
        End Get
        Set(ByVal value As [Integer])
            Me._Delflag = value
        End Set
    End Property
    ''' <summary>
    ''' frmtype is the last column, position 11, and is sent as VarChar.
    ''' </summary>
    Private _frmtype As [String]
    Public Property frmtype() As [String]
        Get
            Return Me._frmtype
        End Get
        Set(ByVal value As [String])
            Me._frmtype = value
        End Set
    End Property
    ''' <summary>
    ''' Passes IND_SHARE_CAPITAL_DET to the base constructor. Assigning Nothing leaves every Integer
    ''' and Double at 0, and the four text columns start as "".
    ''' </summary>
    Public Sub New()
        MyBase.New("IND_SHARE_CAPITAL_DET")
        Me.ID = Nothing
        Me.equshares = Nothing
        Me.prefshares = Nothing
        Me.totalamt = Nothing
        Me.TagName = ""
        Me.FlagN1 = Nothing
        Me.FlagN2 = Nothing
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.Fyear = Nothing
        Me.Delflag = Nothing
        Me.frmtype = ""
    End Sub

    ''' <summary>
    ''' Maps the base class's Pvt_Position to a boxed property value over positions 0–11. For
    ''' example, position 3 returns totalamt, CurrObjOleDataType gives OleDbType.Double and
    ''' GetObjName gives "totalamt". On a freshly built record, position 1 returns a boxed 0.0, not
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As [Object]
        Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.equshares
            Case 2
                Return Me.prefshares
            Case 3
                Return Me.totalamt
            Case 4
                Return Me.TagName
            Case 5
                Return Me.FlagN1
            Case 6
                Return Me.FlagN2
            Case 7
                Return Me.FlagC1
            Case 8
                Return Me.FlagC2
            Case 9
                Return Me.Fyear
            Case 10
                Return Me.Delflag
            Case 11
                Return Me.frmtype
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Positions 1–3 and 5–6 are Double, 0, 9 and 10 are Integer, and the rest are VarChar. Each
    ''' Case index must match the one in CurrObjVal and GetObjName.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.[Integer]
            Case 1
                Return OleDbType.[Double]
            Case 2
                Return OleDbType.[Double]
            Case 3
                Return OleDbType.[Double]
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.[Double]
            Case 6
                Return OleDbType.[Double]
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.[Integer]
            Case 10
                Return OleDbType.[Integer]
            Case 11
                Return OleDbType.VarChar
            Case Else
                ' Nothing converted to OleDbType is 0, OleDbType.Empty, for any position past 11.
                Return Nothing
        End Select
    End Function


    ''' <summary>
    ''' Returns the column name with the same case as the property names, such as "equshares".
    ''' Positions past 11 give Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As [Object]
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "equshares"
            Case 2
                Return "prefshares"
            Case 3
                Return "totalamt"
            Case 4
                Return "TagName"
            Case 5
                Return "FlagN1"
            Case 6
                Return "FlagN2"
            Case 7
                Return "FlagC1"
            Case 8
                Return "FlagC2"
            Case 9
                Return "Fyear"
            Case 10
                Return "Delflag"
            Case 11
                Return "frmtype"
            Case Else
                Return Nothing
        End Select
    End Function
End Class
