Option Explicit On

Imports W23ACEntityUtility
''' <summary>
''' Marked serializable so instances can go through the .NET serializers; binary serialization also
''' needs Entity_BaseClass to be marked the same way.
''' </summary>
<Serializable()> _
Public Class From_DPT3 
Inherits Entity_BaseClass
    ''' <summary>
    ''' The fields are declared in the same order as positions 0 to 9 of the three position-based
    ''' functions below. ID and MasterId are Long here.
    ''' </summary>
    Private _ID As Long
    Private _ElementName As String
    Private _MasterId As Long
    Private _DataInput As String
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double

    ''' <summary>
    ''' The base constructor runs first with the argument 1, and then the fields are set through
    ''' their property setters.
    ''' </summary>
    Public Sub New()
        MyBase.New(1)
        ' Assigning Nothing to the Long and Double properties gives zero, so ID and MasterId start
        ' at 0 and FlagN1 to FlagN3 at 0.0.
        Me.ID = Nothing
        Me.ElementName = Me.ElementName
        Me.MasterId = Nothing
        Me.DataInput = Me.ElementName
        Me.FlagC1 = Me.ElementName
        Me.FlagC2 = Me.ElementName
        Me.FlagC3 = Me.ElementName
        Me.FlagN1 = Nothing
        Me.FlagN2 = Nothing
        Me.FlagN3 = Nothing
    End Sub

    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal value As Long)
            _ID = value
        End Set
    End Property

    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal value As String)
            _ElementName = value
        End Set
    End Property

    Public Property MasterId() As Long
        Get
            Return _MasterId
        End Get
        Set(ByVal value As Long)
            _MasterId = value
        End Set
    End Property

    Public Property DataInput() As String
        Get
            Return _DataInput
        End Get
        Set(ByVal value As String)
            _DataInput = value
        End Set
    End Property

    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property

    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property

    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property

    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Double)
            _FlagN1 = value
        End Set
    End Property

    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Double)
            _FlagN2 = value
        End Set
    End Property

    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Double)
            _FlagN3 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the field at the Pvt_Position held by Entity_BaseClass, boxed as Object, for
    ''' positions 0 to 9. For example, position 3 gives DataInput, and the other two functions
    ''' return Str and FldNames.DataInput for that same number.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.ElementName
            Case 2
                Return Me.MasterId
            Case 3
                Return Me.DataInput
            Case 4
                Return Me.FlagC1
            Case 5
                Return Me.FlagC2
            Case 6
                Return Me.FlagC3
            Case 7
                Return Me.FlagN1
            Case 8
                Return Me.FlagN2
            Case 9
                Return Me.FlagN3
            ' Positions outside 0 to 9 return Nothing, the same result as a string field holding
            ' Nothing.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Maps positions to W23ACEntityUtility.Utility_Data.OleDataType members. Position 0 is count,
    ''' positions 1 and 3 to 6 are Str and positions 2 and 7 to 9 are Dbl, and a change to any
    ''' field's position has to be repeated here.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
Select Case Pvt_Position
            Case 0
                Return W23ACEntityUtility.Utility_Data.OleDataType.count
            Case 1
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 2
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 3
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 4
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 5
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 6
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 7
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 8
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 9
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            ' Returning Nothing from a function typed OleDb.OleDbType gives the zero value,
            ' OleDbType.Empty.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns the FldNames member named after the field at the current position; positions past 9
    ''' return Nothing, as in the other two functions.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
Select Case Pvt_Position
            Case 0
                Return FldNames.ID
            Case 1
                Return FldNames.ElementName
            Case 2
                Return FldNames.MasterId
            Case 3
                Return FldNames.DataInput
            Case 4
                Return FldNames.FlagC1
            Case 5
                Return FldNames.FlagC2
            Case 6
                Return FldNames.FlagC3
            Case 7
                Return FldNames.FlagN1
            Case 8
                Return FldNames.FlagN2
            Case 9
                Return FldNames.FlagN3
            Case Else
                Return Nothing
        End Select
    End Function 
End Class
