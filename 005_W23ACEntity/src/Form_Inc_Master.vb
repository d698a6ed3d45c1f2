Imports System
Imports System.Data.OleDb
''' <summary>
''' Entity for a row of nine columns at positions 0 to 8, in the order Id, DataInput, Fyear, three
''' string flags and three Long flags. The three position-based overrides must stay aligned case by
''' case, because the same Pvt_Position selects the value, the OleDbType and the name of one column.
''' </summary>
<Serializable()> Public Class Form_Inc_Master
    Inherits W23ACEntity.Entity_BaseClass
    ''' <summary>
    ''' Fields start at 0 or an empty string. FlagN1 to FlagN3 are Long here, so their values have
    ''' no fractional part.
    ''' </summary>
    Private _Id As Long = 0
    Private _DataInput As String = ""
    Private _Fyear As Long = 0
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagN1 As Long = 0
    Private _FlagN2 As Long = 0
    Private _FlagN3 As Long = 0
    ''' <summary>
    ''' Passes the table name to the base constructor; what the base class does with it is outside
    ''' this class.
    ''' </summary>
    Public Sub New()
        MyBase.New("pay.Form_Inc_Master")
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
    ''' Returns the boxed property for the current position. Position 2 gives Fyear and position 6
    ''' gives FlagN1, both as boxed Longs. Anything outside 0 to 8 gives Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return (Me.Id)
            Case 1
                Return (Me.DataInput)
            Case 2
                Return (Me.Fyear)
            Case 3
                Return (Me.FlagC1)
            Case 4
                Return (Me.FlagC2)
            Case 5
                Return (Me.FlagC3)
            Case 6
                Return (Me.FlagN1)
            Case 7
                Return (Me.FlagN2)
            Case 8
                Return (Me.FlagN3)
            Case Else
                Return (Nothing)
        End Select
    End Function
    ''' <summary>
    ''' Every Long column gives Numeric, which covers positions 0, 2 and 6 to 8, and every string
    ''' gives VarChar. Out of range, Nothing becomes OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        Select Case Me.Pvt_Position
            Case 0
                Return (OleDbType.Numeric)
            Case 1
                Return (OleDbType.VarChar)
            Case 2
                Return (OleDbType.Numeric)
            Case 3
                Return (OleDbType.VarChar)
            Case 4
                Return (OleDbType.VarChar)
            Case 5
                Return (OleDbType.VarChar)
            Case 6
                Return (OleDbType.Numeric)
            Case 7
                Return (OleDbType.Numeric)
            Case 8
                Return (OleDbType.Numeric)
            Case Else
                Return (Nothing)
        End Select
    End Function
    ''' <summary>
    ''' Returns the column name matching the property at the position, such as "Fyear" at 2; out of
    ''' range gives Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return ("Id")
            Case 1
                Return ("DataInput")
            Case 2
                Return ("Fyear")
            Case 3
                Return ("FlagC1")
            Case 4
                Return ("FlagC2")
            Case 5
                Return ("FlagC3")
            Case 6
                Return ("FlagN1")
            Case 7
                Return ("FlagN2")
            Case 8
                Return ("FlagN3")
            Case Else
                Return (Nothing)
        End Select
    End Function
End Class
