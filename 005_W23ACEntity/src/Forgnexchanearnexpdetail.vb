Imports System.Data.OleDb
''' <summary>
''' Marked serializable so a record can pass through the .NET serialization formatters. All twelve
''' fields are Integer, Double or String.
''' </summary>
<Serializable()> _
Public Class Forgnexchanearnexpdetail

    Inherits Entity_BaseClass

    ''' <summary>
    ''' The key column at position 0 is spelled Id, matching the "Id" name returned by GetObjName.
    ''' </summary>
    Private _Id As [Integer]
    Public Property Id() As [Integer]
        Get
            Return Me._Id
        End Get
        Set(ByVal value As [Integer])
            Me._Id = value
        End Set
    End Property
    ''' <summary>
    ''' TagName comes directly after the key here, at position 1, before any amount.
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
    ''' <summary>
    ''' Curr_period and Pre_period hold two amounts side by side in one row, at positions 2 and 3,
    ''' both sent as Double. Nothing in this class derives one from the other.
    ''' </summary>
    Private _Curr_period As [Double]
    Public Property Curr_period() As [Double]
        Get
            Return Me._Curr_period
        End Get
        Set(ByVal value As [Double])
            Me._Curr_period = value
        End Set
    End Property
    Private _Pre_period As [Double]
    Public Property Pre_period() As [Double]
        Get
            Return Me._Pre_period
        End Get
        Set(ByVal value As [Double])
            Me._Pre_period = value
        End Set
    End Property
    ''' <summary>
    ''' Fyear sits at position 4 in this record, not near the end as in the other records. Code that
    ''' walks positions must not assume one shared column order across these classes.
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
    ''' FlagN3 is a third numeric flag at position 7. FinancialParameters, ShareCapitaldetail and
    ''' AuditorComment do not have it.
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
    ''' <summary>
    ''' DelFlag is an Integer at position 10 and FrmType is VarChar at position 11, the last column.
    ''' </summary>
    Private _DelFlag As [Integer]
    Public Property DelFlag() As [Integer]
        Get
            Return Me._DelFlag
        End Get
        Set(ByVal value As [Integer])
            Me._DelFlag = value
        End Set
    End Property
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
    ''' Passes IND_FORGNEXCHANEARNEXP_DET to the base constructor. Both period amounts and the other
    ''' numeric fields start at 0 through Nothing, and the four text fields start as "".
    ''' </summary>
    Public Sub New()
        MyBase.New("IND_FORGNEXCHANEARNEXP_DET")
        Me.Id = Nothing
        Me.TagName = ""
        Me.Curr_period = Nothing
        Me.Pre_period = Nothing
        Me.Fyear = Nothing
        Me.FlagN1 = Nothing
        Me.FlagN2 = Nothing
        Me.FlagN3 = Nothing
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.DelFlag = Nothing
        Me.FrmType = ""
    End Sub

    ''' <summary>
    ''' Maps Pvt_Position 0–11 to a boxed value. For example, position 4 gives Fyear, paired with
    ''' OleDbType.Integer and the name "Fyear". A new record returns boxed 0.0 for Curr_period
    ''' rather than Nothing, and positions past 11 return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As [Object]
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.TagName
            Case 2
                Return Me.Curr_period
            Case 3
                Return Me.Pre_period
            Case 4
                Return Me.Fyear
            Case 5
                Return Me.FlagN1
            Case 6
                Return Me.FlagN2
            Case 7
                Return Me.FlagN3
            Case 8
                Return Me.FlagC1
            Case 9
                Return Me.FlagC2
            Case 10
                Return Me.DelFlag
            Case 11
                Return Me.FrmType
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Positions 2, 3 and 5–7 are Double, 0, 4 and 10 are Integer, and 1, 8, 9 and 11 are VarChar.
    ''' Keep each index in step with CurrObjVal and GetObjName.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.[Integer]
            Case 1
                Return OleDbType.[VarChar]
            Case 2
                Return OleDbType.[Double]
            Case 3
                Return OleDbType.[Double]
            Case 4
                Return OleDbType.[Integer]
            Case 5
                Return OleDbType.[Double]
            Case 6
                Return OleDbType.[Double]
            Case 7
                Return OleDbType.[Double]
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.VarChar
            Case 10
                Return OleDbType.[Integer]
            Case 11
                Return OleDbType.[VarChar]
            Case Else
                ' Nothing as an OleDbType is 0, OleDbType.Empty.
                Return Nothing
        End Select
    End Function


    ''' <summary>
    ''' Returns column names spelled exactly as the properties, including the mixed case of
    ''' "Curr_period" and "FrmType".
    ''' </summary>
    Public Overrides Function GetObjName() As [Object]
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "TagName"
            Case 2
                Return "Curr_period"
            Case 3
                Return "Pre_period"
            Case 4
                Return "Fyear"
            Case 5
                Return "FlagN1"
            Case 6
                Return "FlagN2"
            Case 7
                Return "FlagN3"
            Case 8
                Return "FlagC1"
            Case 9
                Return "FlagC2"
            Case 10
                Return "DelFlag"
            Case 11
                Return "FrmType"
            Case Else
                Return Nothing
        End Select
    End Function
End Class
