Imports System
Imports System.Data.OleDb
''' <summary>
''' Entity for a row of twelve columns at positions 0 to 11, read through the three position-based
''' overrides in one shared order. It also carries arrList_dir, which has no position, so it is
''' never returned as a column value, type or name. For example, position 5 gives MasterId, Numeric
''' and "MasterId" from the three methods in turn.
''' </summary>
<Serializable()> Public Class FormNoINC27
    Inherits W23ACEntity.Entity_BaseClass
    ''' <summary>
    ''' Fields start at 0 or an empty string, so every in-range position returns a value until a
    ''' setter stores Nothing in a string.
    ''' </summary>
    Private _Id As Long = 0
    Private _Fyear As Long = 0
    Private _DataInput As String = ""
    Private _TagValue As String = ""
    Private _Tagvalue1 As String = ""
    Private _MasterId As Long = 0
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    ''' <summary>
    ''' The list is created with each instance, so arrList_dir is not Nothing unless a caller
    ''' assigns Nothing through the setter. ArrayList holds Object, so the element type is not
    ''' fixed, and binary serialization of this Serializable entity succeeds only if every element
    ''' is itself serializable.
    ''' </summary>
    Private _arrList_dir As New ArrayList
    Public Sub New()
        MyBase.New("pay.Form_NoInc_27")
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
    Public Property Fyear() As Long
        Get
            Return (Me._Fyear)
        End Get
        Set(ByVal Value As Long)
            Me._Fyear = Value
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
    Public Property Tagvalue1() As String
        Get
            Return (Me._Tagvalue1)
        End Get
        Set(ByVal Value As String)
            Me._Tagvalue1 = Value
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
    Public Property FlagN1() As Double
        Get
            Return (Me._FlagN1)
        End Get
        Set(ByVal Value As Double)
            Me._FlagN1 = Value
        End Set
    End Property
    Public Property FlagN2() As Double
        Get
            Return (Me._FlagN2)
        End Get
        Set(ByVal Value As Double)
            Me._FlagN2 = Value
        End Set
    End Property
    Public Property FlagN3() As Double
        Get
            Return (Me._FlagN3)
        End Get
        Set(ByVal Value As Double)
            Me._FlagN3 = Value
        End Set
    End Property
    Public Property arrList_dir() As System.Collections.ArrayList
        Get
            Return (_arrList_dir)
        End Get
        Set(ByVal Value As System.Collections.ArrayList)
            ' Assigning replaces the reference rather than copying the items, so the entity and
            ' the caller then share one list and changes made by either side show in both.
            _arrList_dir = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Returns the boxed property for the current Pvt_Position. Positions 3 and 4 give TagValue and
    ''' Tagvalue1, two separate string fields; position 5 gives MasterId as a boxed Long. Anything
    ''' outside 0 to 11 gives Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return (Me.Id)
            Case 1
                Return (Me.Fyear)
            Case 2
                Return (Me.DataInput)
            Case 3
                Return (Me.TagValue)
            Case 4
                Return (Me.Tagvalue1)
            Case 5
                Return (Me.MasterId)
            Case 6
                Return (Me.FlagC1)
            Case 7
                Return (Me.FlagC2)
            Case 8
                Return (Me.FlagC3)
            Case 9
                Return (Me.FlagN1)
            Case 10
                Return (Me.FlagN2)
            Case 11
                Return (Me.FlagN3)
            Case Else
                Return (Nothing)
        End Select
    End Function
    ''' <summary>
    ''' The Long columns Id, Fyear and MasterId give Numeric, the six strings give VarChar and the
    ''' three Doubles give Double. Position 5 sits between VarChar runs, so a shift of one case here
    ''' would give a string column the Numeric type. Out of range, Nothing becomes OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        Select Case Me.Pvt_Position
            Case 0
                Return (OleDbType.Numeric)
            Case 1
                Return (OleDbType.Numeric)
            Case 2
                Return (OleDbType.VarChar)
            Case 3
                Return (OleDbType.VarChar)
            Case 4
                Return (OleDbType.VarChar)
            Case 5
                Return (OleDbType.Numeric)
            Case 6
                Return (OleDbType.VarChar)
            Case 7
                Return (OleDbType.VarChar)
            Case 8
                Return (OleDbType.VarChar)
            Case 9
                Return (OleDbType.Double)
            Case 10
                Return (OleDbType.Double)
            Case 11
                Return (OleDbType.Double)
            Case Else
                Return (Nothing)
        End Select
    End Function
    ''' <summary>
    ''' Names are returned exactly as the properties are spelled, including the lower-case v in
    ''' "Tagvalue1"; out of range gives Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return ("Id")
            Case 1
                Return ("Fyear")
            Case 2
                Return ("DataInput")
            Case 3
                Return ("TagValue")
            Case 4
                Return ("Tagvalue1")
            Case 5
                Return ("MasterId")
            Case 6
                Return ("FlagC1")
            Case 7
                Return ("FlagC2")
            Case 8
                Return ("FlagC3")
            Case 9
                Return ("FlagN1")
            Case 10
                Return ("FlagN2")
            Case 11
                Return ("FlagN3")
            Case Else
                Return (Nothing)
        End Select
    End Function
End Class
