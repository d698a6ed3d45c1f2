Imports System
Imports System.Data.OleDb
''' <summary>
''' Entity for a row of eleven columns at positions 0 to 10: Id, DataInput, TagValue, MasterId,
''' Fyear, three string flags and three Long flags. CurrObjVal, CurrObjOleDataType and GetObjName
''' read the same Pvt_Position, so a column added or moved must be changed at the same case number
''' in all three, and the upper bound 10 grows with it.
''' </summary>
<Serializable()> Public Class Form_INC
    Inherits W23ACEntity.Entity_BaseClass
    ''' <summary>
    ''' Fields start at 0 or an empty string, so a new instance never yields Nothing at an in-range
    ''' position unless a string setter receives Nothing.
    ''' </summary>
    Private _Id As Long = 0
    Private _DataInput As String = ""
    Private _TagValue As String = ""
    ''' <summary>
    ''' A Long key kept at position 3 and reported as Numeric.
    ''' </summary>
    Private _MasterId As Long = 0
    Private _Fyear As Long = 0
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagN1 As Long = 0
    Private _FlagN2 As Long = 0
    Private _FlagN3 As Long = 0
    Public Sub New()
        MyBase.New("pay.Form_INC")
    End Sub
#Region "Property Procedure"
    Public Property Id() As Long
        Get
            Return (Me._Id)
        End Get
        Set(ByVal Value As Long)
            Me._Id = Value
        End Set
    End Property
    Public Property DataInput() As String
        Get
            Return (Me._DataInput)
        End Get
        Set(ByVal Value As String)
            Me._DataInput = Value
        End Set
    End Property
    Public Property TagValue() As String
        Get
            Return (Me._TagValue)
        End Get
        Set(ByVal Value As String)
            Me._TagValue = Value
        End Set
    End Property
    Public Property MasterId() As Long
        Get
            Return (Me._MasterId)
        End Get
        Set(ByVal Value As Long)
            Me._MasterId = Value
        End Set
    End Property
    Public Property Fyear() As Long
        Get
            Return (Me._Fyear)
        End Get
        Set(ByVal Value As Long)
            Me._Fyear = Value
        End Set
    End Property
    Public Property FlagC1() As String
        Get
            Return (Me._FlagC1)
        End Get
        Set(ByVal Value As String)
            Me._FlagC1 = Value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return (Me._FlagC2)
        End Get
        Set(ByVal Value As String)
            Me._FlagC2 = Value
        End Set
    End Property
    Public Property FlagC3() As String
        Get
            Return (Me._FlagC3)
        End Get
        Set(ByVal Value As String)
            Me._FlagC3 = Value
        End Set
    End Property
    Public Property FlagN1() As Long
        Get
            Return (Me._FlagN1)
        End Get
        Set(ByVal Value As Long)
            Me._FlagN1 = Value
        End Set
    End Property
    Public Property FlagN2() As Long
        Get
            Return (Me._FlagN2)
        End Get
        Set(ByVal Value As Long)
            Me._FlagN2 = Value
        End Set
    End Property
    Public Property FlagN3() As Long
        Get
            Return (Me._FlagN3)
        End Get
        Set(ByVal Value As Long)
            Me._FlagN3 = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Returns the boxed property at the current position. For example, position 2 gives TagValue,
    ''' position 3 gives MasterId and position 4 gives Fyear. Any position outside 0 to 10 falls to
    ''' Case Else and gives Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return (Me.Id)
            Case 1
                Return (Me.DataInput)
            Case 2
                Return (Me.TagValue)
            Case 3
                Return (Me.MasterId)
            Case 4
                Return (Me.Fyear)
            Case 5
                Return (Me.FlagC1)
            Case 6
                Return (Me.FlagC2)
            Case 7
                Return (Me.FlagC3)
            Case 8
                Return (Me.FlagN1)
            Case 9
                Return (Me.FlagN2)
            Case 10
                Return (Me.FlagN3)
            Case Else
                Return (Nothing)
        End Select
    End Function
    ''' <summary>
    ''' The Long columns at 0, 3, 4 and 8 to 10 give Numeric, and the strings at 1, 2 and 5 to 7
    ''' give VarChar. Because positions 2 and 3 switch from VarChar to Numeric, the order must match
    ''' CurrObjVal exactly. Out of range, Nothing becomes OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        Select Case Me.Pvt_Position
            Case 0
                Return (OleDbType.Numeric)
            Case 1
                Return (OleDbType.VarChar)
            Case 2
                Return (OleDbType.VarChar)
            Case 3
                Return (OleDbType.Numeric)
            Case 4
                Return (OleDbType.Numeric)
            Case 5
                Return (OleDbType.VarChar)
            Case 6
                Return (OleDbType.VarChar)
            Case 7
                Return (OleDbType.VarChar)
            Case 8
                Return (OleDbType.Numeric)
            Case 9
                Return (OleDbType.Numeric)
            Case 10
                Return (OleDbType.Numeric)
            Case Else
                Return (Nothing)
        End Select
    End Function
    ''' <summary>
    ''' Returns the name spelled as the property it pairs with, such as "TagValue" at 2 and
    ''' "MasterId" at 3; out of range gives Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return ("Id")
            Case 1
                Return ("DataInput")
            Case 2
                Return ("TagValue")
            Case 3
                Return ("MasterId")
            Case 4
                Return ("Fyear")
            Case 5
                Return ("FlagC1")
            Case 6
                Return ("FlagC2")
            Case 7
                Return ("FlagC3")
            Case 8
                Return ("FlagN1")
            Case 9
                Return ("FlagN2")
            Case 10
                Return ("FlagN3")
            Case Else
                Return (Nothing)
        End Select
    End Function
End Class
