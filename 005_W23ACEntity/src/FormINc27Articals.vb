Imports System
Imports System.Data.OleDb
''' <summary>
''' Entity for a row of twelve columns at positions 0 to 11. Its order differs from the other
''' entities: DataInput is at 1, then MasterId, fyear and ArticalsNum at 2 to 4, and Shordesc at 5.
''' Code that walks Pvt_Position must take value, type and name from this class's own order rather
''' than assume the layout of a sibling entity.
''' </summary>
<Serializable()> Public Class FormINc27Articals
    Inherits W23ACEntity.Entity_BaseClass
    ''' <summary>
    ''' Fields start at 0 or an empty string, so a new row returns zeros and empty strings at every
    ''' in-range position.
    ''' </summary>
    Private _Id As Long = 0
    Private _DataInput As String = ""
    Private _MasterId As Long = 0
    Private _fyear As Long = 0
    Private _ArticalsNum As Long = 0
    Private _Shordesc As String = ""
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    Public Sub New()
        MyBase.New("pay.Form_INC_27_Articals")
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
    Public Property MasterId() As Long
        Get
            Return (Me._MasterId)
        End Get
        Set(ByVal Value As Long)
            Me._MasterId = Value
        End Set
    End Property
    ''' <summary>
    ''' The property is declared in lower case, and GetObjName returns "fyear" in the same case for
    ''' position 3.
    ''' </summary>
    Public Property fyear() As Long
        Get
            Return (Me._fyear)
        End Get
        Set(ByVal Value As Long)
            Me._fyear = Value
        End Set
    End Property
    ''' <summary>
    ''' A Long number for the row, carried at position 4 and reported as Numeric.
    ''' </summary>
    Public Property ArticalsNum() As Long
        Get
            Return (Me._ArticalsNum)
        End Get
        Set(ByVal Value As Long)
            Me._ArticalsNum = Value
        End Set
    End Property
    Public Property Shordesc() As String
        Get
            Return (Me._Shordesc)
        End Get
        Set(ByVal Value As String)
            Me._Shordesc = Value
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
#End Region
    ''' <summary>
    ''' Returns the boxed property for the current position. For example, position 4 gives
    ''' ArticalsNum as a boxed Long and position 5 gives Shordesc as a string. Positions outside 0
    ''' to 11 give Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return (Me.Id)
            Case 1
                Return (Me.DataInput)
            Case 2
                Return (Me.MasterId)
            Case 3
                Return (Me.fyear)
            Case 4
                Return (Me.ArticalsNum)
            Case 5
                Return (Me.Shordesc)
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
    ''' The Long columns at 0, 2, 3 and 4 give Numeric and the strings at 1 and 5 to 8 give VarChar.
    ''' Positions 9 to 11 hold Double values yet report Numeric, so a parameter built from this type
    ''' carries those Doubles as Numeric. Out of range, Nothing becomes the enum's zero value,
    ''' OleDbType.Empty.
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
                Return (OleDbType.VarChar)
            Case 9
                Return (OleDbType.Numeric)
            Case 10
                Return (OleDbType.Numeric)
            Case 11
                Return (OleDbType.Numeric)
            Case Else
                Return (Nothing)
        End Select
    End Function
    ''' <summary>
    ''' Returns the name for the position as the property is spelled, such as "ArticalsNum" at 4 and
    ''' "Shordesc" at 5; out of range gives Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Me.Pvt_Position
            Case 0
                Return ("Id")
            Case 1
                Return ("DataInput")
            Case 2
                Return ("MasterId")
            Case 3
                Return ("fyear")
            Case 4
                Return ("ArticalsNum")
            Case 5
                Return ("Shordesc")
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
