Imports System
Imports System.Data.OleDb
''' <summary>
''' Entity for a row of ten columns at positions 0 to 9. Its four Long keys, Id, MasterId, Fyear and
''' dirMasterId, come first, followed by three string flags and three Long flags. The three
''' overrides select value, OleDbType and name by the same Pvt_Position and have to stay in step.
''' </summary>
<Serializable()> Public Class Form_INC_dir
    Inherits W23ACEntity.Entity_BaseClass
    ''' <summary>
    ''' Fields start at 0 or an empty string, so a new row gives zeros for the four keys and the
    ''' numeric flags.
    ''' </summary>
    Private _Id As Long = 0
    Private _MasterId As Long = 0
    Private _Fyear As Long = 0
    ''' <summary>
    ''' A Long kept at position 3 beside MasterId, both reported as Numeric.
    ''' </summary>
    Private _dirMasterId As Long = 0
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _Flagc3 As String = ""
    Private _FlagN1 As Long = 0
    Private _FlagN2 As Long = 0
    Private _FlagN3 As Long = 0
    Public Sub New()
        MyBase.New("pay.Form_INC_dir")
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
    Public Property dirMasterId() As Long
        Get
            Return (Me._dirMasterId)
        End Get
        Set(ByVal Value As Long)
            Me._dirMasterId = Value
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
    ''' <summary>
    ''' The property is spelled Flagc3, while GetObjName reports "FlagC3" for position 6. VB
    ''' resolves member names without regard to case.
    ''' </summary>
    Public Property Flagc3() As String
        Get
            Return (Me._Flagc3)
        End Get
        Set(ByVal Value As String)
            Me._Flagc3 = Value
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
    ''' Returns the boxed property at the current position. For example, position 3 gives
    ''' dirMasterId and position 6 gives Flagc3. Positions outside 0 to 9 give Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return (Me.Id)
            Case 1
                Return (Me.MasterId)
            Case 2
                Return (Me.Fyear)
            Case 3
                Return (Me.dirMasterId)
            Case 4
                Return (Me.FlagC1)
            Case 5
                Return (Me.FlagC2)
            Case 6
                Return (Me.Flagc3)
            Case 7
                Return (Me.FlagN1)
            Case 8
                Return (Me.FlagN2)
            Case 9
                Return (Me.FlagN3)
            Case Else
                Return (Nothing)
        End Select
    End Function
    ''' <summary>
    ''' Positions 0 to 3 and 7 to 9 hold Longs and give Numeric, and positions 4 to 6 hold strings
    ''' and give VarChar. Out of range, Nothing becomes the enum's zero value, OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        Select Case Me.Pvt_Position
            Case 0
                Return (OleDbType.Numeric)
            Case 1
                Return (OleDbType.Numeric)
            Case 2
                Return (OleDbType.Numeric)
            Case 3
                Return (OleDbType.Numeric)
            Case 4
                Return (OleDbType.VarChar)
            Case 5
                Return (OleDbType.VarChar)
            Case 6
                Return (OleDbType.VarChar)
            Case 7
                Return (OleDbType.Numeric)
            Case 8
                Return (OleDbType.Numeric)
            Case 9
                Return (OleDbType.Numeric)
            Case Else
                Return (Nothing)
        End Select
    End Function
    ''' <summary>
    ''' Returns the column name for the position, such as "dirMasterId" at 3. Position 6 gives
    ''' "FlagC3" in upper case, and out of range gives Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return ("Id")
            Case 1
                Return ("MasterId")
            Case 2
                Return ("Fyear")
            Case 3
                Return ("dirMasterId")
            Case 4
                Return ("FlagC1")
            Case 5
                Return ("FlagC2")
            Case 6
                Return ("FlagC3")
            Case 7
                Return ("FlagN1")
            Case 8
                Return ("FlagN2")
            Case 9
                Return ("FlagN3")
            Case Else
                Return (Nothing)
        End Select
    End Function
End Class
