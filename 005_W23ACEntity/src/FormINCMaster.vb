Imports System
Imports System.Data.OleDb
''' <summary>
''' Entity for one row of the table it names in its constructor, with eight columns at positions 0
''' to 7. CurrObjVal, CurrObjOleDataType and GetObjName all switch on the inherited Pvt_Position and
''' must keep the same order, so that one position gives a matching value, type and name; reordering
''' a case in one of them without the others pairs a value with the wrong type or name.
''' </summary>
<Serializable()> Public Class FormINCMaster
    Inherits W23ACEntity.Entity_BaseClass
    ''' <summary>
    ''' Every field starts at 0 or an empty string, so a new instance returns a non-Nothing value at
    ''' each position 0 to 7 unless a setter is given Nothing.
    ''' </summary>
    Private _Id As Long = 0
    Private _Fyear As Long = 0
    Private _DataInput As String = ""
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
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
#End Region
    ''' <summary>
    ''' Returns the property at the current position, boxed as Object; for example, position 1 gives
    ''' Fyear as a boxed Long and position 5 gives FlagN1 as a boxed Double. Any position below 0 or
    ''' above 7 falls to Case Else and gives Nothing.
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
                Return (Me.FlagC1)
            Case 4
                Return (Me.FlagC2)
            Case 5
                Return (Me.FlagN1)
            Case 6
                Return (Me.FlagN2)
            Case 7
                Return (Me.FlagN3)
            Case Else
                Return (Nothing)
        End Select
    End Function
    ''' <summary>
    ''' Maps each position to the OleDbType of its property: the two Long columns give Numeric, the
    ''' three strings give VarChar and the three Doubles give Double. Out of range, Nothing is
    ''' converted to the enum's zero value, which is OleDbType.Empty.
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
                Return (OleDbType.Double)
            Case 6
                Return (OleDbType.Double)
            Case 7
                Return (OleDbType.Double)
            Case Else
                Return (Nothing)
        End Select
    End Function
    ''' <summary>
    ''' Returns the column name for the position, spelled as the property it reads, so position 6
    ''' gives "FlagN2"; out of range gives Nothing.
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
                Return ("FlagC1")
            Case 4
                Return ("FlagC2")
            Case 5
                Return ("FlagN1")
            Case 6
                Return ("FlagN2")
            Case 7
                Return ("FlagN3")
            Case Else
                Return (Nothing)
        End Select
    End Function
End Class
