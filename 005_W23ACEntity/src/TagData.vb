Imports System.Data.OleDb
''' <summary>
''' Marked serializable so a record can pass through the .NET serialization formatters. It is the
''' widest record here, with fourteen fields of Integer, Double or String.
''' </summary>
<Serializable()> _
Public Class TagData

    Inherits Entity_BaseClass

    ''' <summary>
    ''' ID is an Integer property read at position 0. Assigning Nothing in the constructor stores 0.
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
    ''' AccountName, ElementName, ParentElementName and RoleName are four text columns at positions
    ''' 1–4. Each starts as "" so none yields Nothing on a new record.
    ''' </summary>
    Private _AccountName As [String]
    Public Property AccountName() As [String]
        Get
            Return Me._AccountName
        End Get
        Set(ByVal value As [String])
            Me._AccountName = value
        End Set
    End Property
    Private _ElementName As [String]
    Public Property ElementName() As [String]
        Get
            Return Me._ElementName
        End Get
        Set(ByVal value As [String])
            Me._ElementName = value
        End Set
    End Property
    ''' <summary>
    ''' ParentElementName is plain text. This class keeps and checks no link to any other TagData
    ''' record.
    ''' </summary>
    Private _ParentElementName As [String]
    Public Property ParentElementName() As [String]
        Get
            Return Me._ParentElementName
        End Get
        Set(ByVal value As [String])
            Me._ParentElementName = value
        End Set
    End Property
    Private _RoleName As [String]
    Public Property RoleName() As [String]
        Get
            Return Me._RoleName
        End Get
        Set(ByVal value As [String])
            Me._RoleName = value
        End Set
    End Property
    ''' <summary>
    ''' Amount is the only monetary value in this record, a Double at position 5.
    ''' </summary>
    Private _Amount As [Double]
    Public Property Amount() As [Double]
        Get
            Return Me._Amount
        End Get
        Set(ByVal value As [Double])
            Me._Amount = value
        End Set
    End Property
    ''' <summary>
    ''' FYear is spelled with a capital Y, and GetObjName returns "FYear" to match. The other
    ''' records use Fyear.
    ''' </summary>
    Private _FYear As [Integer]
    Public Property FYear() As [Integer]
        Get
            Return Me._FYear
        End Get
        Set(ByVal value As [Integer])
            Me._FYear = value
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
    ''' <summary>
    ''' FlagN3 at position 9 and FlagC3 at position 12 extend the usual two numeric and two text
    ''' flags to three of each.
    ''' </summary>
    Private _FlagN3 As [Double]
    Public Property FlagN3() As [Double]
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal value As [Double])
            Me._FlagN3 = value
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
    Private _FlagC3 As [String]
    Public Property FlagC3() As [String]
        Get
            Return Me._FlagC3
        End Get
        Set(ByVal value As [String])
            Me._FlagC3 = value
        End Set
    End Property
    ''' <summary>
    ''' FrmType is the last column, position 13.
    ''' </summary>
    Private _FrmType As [String]
    Public Property FrmType() As [String]
        Get
            Return Me._FrmType
        End Get
        Set(ByVal value As [String])
            Me._FrmType = value
        End Set
    End Property
    ''' <summary>
    ''' Passes tag_value to the base constructor. The Integer and Double fields become 0 through
    ''' Nothing, and all eight text fields start as "".
    ''' </summary>
    Public Sub New()
        MyBase.New("tag_value")
        Me.ID = Nothing
        Me.AccountName = ""
        Me.ElementName = ""
        Me.ParentElementName = ""
        Me.RoleName = ""
        Me.Amount = Nothing
        Me.FYear = Nothing
        Me.FlagN1 = Nothing
        Me.FlagN2 = Nothing
        Me.FlagN3 = Nothing
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.FlagC3 = ""
        Me.FrmType = ""
    End Sub

    ''' <summary>
    ''' Returns the boxed value for Pvt_Position over positions 0–13. For example, position 6 gives
    ''' FYear as a boxed Integer, paired with OleDbType.Integer and "FYear". Positions outside 0–13
    ''' return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As [Object]
        Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.AccountName
            Case 2
                Return Me.ElementName
            Case 3
                Return Me.ParentElementName
            Case 4
                Return Me.RoleName
            Case 5
                Return Me.Amount
            Case 6
                Return Me.FYear
            Case 7
                Return Me.FlagN1
            Case 8
                Return Me.FlagN2
            Case 9
                Return Me.FlagN3
            Case 10
                Return Me.FlagC1
            Case 11
                Return Me.FlagC2
            Case 12
                Return Me.FlagC3
            Case 13
                Return Me.FrmType
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Positions 1–4 and 10–13 are VarChar, 5 and 7–9 are Double, and 6 is Integer. A new column
    ''' needs a Case with the same index here, in CurrObjVal and in GetObjName.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.[Integer]
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.[Double]
            Case 6
                Return OleDbType.[Integer]
            Case 7
                Return OleDbType.[Double]
            Case 8
                Return OleDbType.[Double]
            Case 9
                Return OleDbType.[Double]
            Case 10
                Return OleDbType.VarChar
            Case 11
                Return OleDbType.VarChar
            Case 12
                Return OleDbType.VarChar
            Case 13
                Return OleDbType.VarChar
            Case Else
                ' Returning Nothing yields enum value 0, OleDbType.Empty, for positions past 13.
                Return Nothing
        End Select
    End Function


    ''' <summary>
    ''' Returns the column name for Pvt_Position, spelled as in the tag_value table, or Nothing past
    ''' position 13.
    ''' </summary>
    Public Overrides Function GetObjName() As [Object]
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "AccountName"
            Case 2
                Return "ElementName"
            Case 3
                Return "ParentElementName"
            Case 4
                Return "RoleName"
            Case 5
                Return "Amount"
            Case 6
                Return "FYear"
            Case 7
                Return "FlagN1"
            Case 8
                Return "FlagN2"
            Case 9
                Return "FlagN3"
            Case 10
                Return "FlagC1"
            Case 11
                Return "FlagC2"
            Case 12
                Return "FlagC3"
            Case 13
                Return "FrmType"
            Case Else
                Return Nothing
        End Select
    End Function
End Class
