Imports System.Data.OleDb
''' <summary>
''' Marked serializable so a record can pass through the .NET serialization formatters. Its fields
''' are Integer, Double or String only.
''' </summary>
<Serializable()> _
Public Class AuditorComment

    Inherits Entity_BaseClass

    ''' <summary>
    ''' The key here is spelled Id, and GetObjName returns "Id" to match. That differs in case from
    ''' the ID used by FinancialParameters.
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
    ''' comments is the free-text column at position 1, sent as VarChar. The constructor sets it to
    ''' "", so a new record yields an empty string rather than Nothing.
    ''' </summary>
    Private _comments As [String]
    Public Property comments() As [String]
        Get
            Return Me._comments
        End Get
        Set(ByVal value As [String])
            Me._comments = value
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
    ''' FlagN1 and FlagN2 are Double columns at positions 3 and 4, and FlagC1 and FlagC2 are VarChar
    ''' at 5 and 6.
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
    ''' <summary>
    ''' DelFlag is spelled with a capital F both as the property and as the column name returned at
    ''' position 8.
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
    ''' <summary>
    ''' frmtype closes the column list at position 9.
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
    ''' Passes Auditor_Comment to the base constructor. Numeric fields become 0 through the Nothing
    ''' assignments, and the five text fields start as "".
    ''' </summary>
    Public Sub New()
        MyBase.New("Auditor_Comment")
        Me.Id = Nothing
        Me.comments = ""
        Me.TagName = ""
        Me.FlagN1 = Nothing
        Me.FlagN2 = Nothing
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.Fyear = Nothing
        Me.DelFlag = Nothing
        Me.frmtype = ""
    End Sub

    ''' <summary>
    ''' Returns the boxed value for Pvt_Position over positions 0–9. For example, position 1 gives
    ''' comments, OleDbType.VarChar and "comments" across the three methods. Outside 0–9 it returns
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As [Object]
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.comments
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
                Return Me.DelFlag
            Case 9
                Return Me.frmtype
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Positions 1, 2, 5, 6 and 9 are VarChar, 3–4 are Double, and 0, 7 and 8 are Integer. The
    ''' indices must stay aligned with CurrObjVal and GetObjName.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.[Integer]
            Case 1
                Return OleDbType.[VarChar]
            Case 2
                Return OleDbType.[VarChar]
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
            Case 9
                Return OleDbType.VarChar
            Case Else
                ' Returning Nothing here yields 0, which is OleDbType.Empty.
                Return Nothing
        End Select
    End Function


    ''' <summary>
    ''' Returns the column name for Pvt_Position, or Nothing past position 9.
    ''' </summary>
    Public Overrides Function GetObjName() As [Object]
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "comments"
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
                Return "DelFlag"
            Case 9
                Return "frmtype"
            Case Else
                Return Nothing
        End Select
    End Function
End Class
