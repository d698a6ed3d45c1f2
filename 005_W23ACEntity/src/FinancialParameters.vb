Imports System.Data.OleDb
''' <summary>
''' Marked serializable so a record's field values can pass through the .NET serialization
''' formatters. Every field declared here is an Integer, Double or String.
''' </summary>
<Serializable()> _
Public Class FinancialParameters

    Inherits Entity_BaseClass

    ''' <summary>
    ''' This is the key column, read and written at position 0 by the three position-keyed methods
    ''' below. The bracketed [Integer] is an escaped name for the ordinary Integer type, and the
    ''' same holds for [Double] and [String].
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
    Private _Amount As [Double]
    Public Property Amount() As [Double]
        Get
            Return Me._Amount
        End Get
        Set(ByVal value As [Double])
            Me._Amount = value
        End Set
    End Property
    Private _TagName As [String]
    Public Property TagName() As [String]
        Get
            Return Me._TagName
        End Get
        Set(ByVal value As [String])
            Me._TagName = value
        End Set
    End Property
    ''' <summary>
    ''' FlagN1 and FlagN2 are Double columns at positions 3 and 4. FlagC1 and FlagC2 are their text
    ''' counterparts at positions 5 and 6.
    ''' </summary>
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
    ''' Passes the table name to the base constructor. Assigning Nothing to an Integer or Double
    ''' property stores 0, so a new record holds zero in every numeric column. The three text
    ''' properties start as "" rather than Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New("Financial_Parameters")
        Me.ID = Nothing
        Me.Amount = Nothing
        Me.TagName = ""
        Me.FlagN1 = Nothing
        Me.FlagN2 = Nothing
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.Fyear = Nothing
        Me.Delflag = Nothing
    End Sub

    ''' <summary>
    ''' Returns the boxed value of the column at the base class's Pvt_Position. Positions 0–8 follow
    ''' the same order in all three methods. For example, position 7 gives Fyear's value here,
    ''' OleDbType.Integer below and "Fyear" from GetObjName. Any position outside 0–8 returns
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As [Object]
        Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.Amount
            Case 2
                Return Me.TagName
            Case 3
                Return Me.FlagN1
            Case 4
                Return Me.FlagN2
            Case 5
                Return Me.FlagC1
            Case 6
                Return Me.FlagC2
            Case 7
                Return Me.Fyear
            Case 8
                Return Me.Delflag
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Gives the OleDb type used when sending the value at the same position. Adding a property
    ''' means adding a Case with the same index here, in CurrObjVal and in GetObjName, or the value,
    ''' type and name stop lining up.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.[Integer]
            Case 1
                Return OleDbType.[Double]
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.[Double]
            Case 4
                Return OleDbType.[Double]
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.[Integer]
            Case 8
                Return OleDbType.[Integer]
            Case Else
                ' Nothing converted to the OleDbType enum becomes 0, which is OleDbType.Empty, not
                ' a null reference.
                Return Nothing
        End Select
    End Function


    ''' <summary>
    ''' Returns the column name for the current position as a String boxed in Object. The spelling
    ''' must match the column in Financial_Parameters.
    ''' </summary>
    Public Overrides Function GetObjName() As [Object]
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "Amount"
            Case 2
                Return "TagName"
            Case 3
                Return "FlagN1"
            Case 4
                Return "FlagN2"
            Case 5
                Return "FlagC1"
            Case 6
                Return "FlagC2"
            Case 7
                Return "Fyear"
            Case 8
                Return "Delflag"
            Case Else
                Return Nothing
        End Select
    End Function
End Class
