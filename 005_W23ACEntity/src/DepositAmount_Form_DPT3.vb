Option Explicit On

Imports W23ACEntityUtility
''' <summary>
''' Marked serializable so instances can go through the .NET serializers; binary serialization also
''' needs Entity_BaseClass to be marked the same way.
''' </summary>
<Serializable()> _
Public Class DepositAmount_Form_DPT3 
Inherits Entity_BaseClass
    ''' <summary>
    ''' Id is a Long but MasterId is an Integer, so assigning a Long above the Integer range to
    ''' MasterId raises an overflow at the conversion.
    ''' </summary>
    Private _Id As Long
    Private _MasterId As Integer
    Private _Particulars As String
    ''' <summary>
    ''' DepositDate and RepayableDate are Integers reported as count at positions 3 and 5; this
    ''' class does no date handling, so whatever number a caller assigns is kept unchanged.
    ''' </summary>
    Private _DepositDate As Integer
    ''' <summary>
    ''' InterestRate is a Double reported as Dbl at position 4 and is kept as given, with no scaling
    ''' or rounding here.
    ''' </summary>
    Private _InterestRate As Double
    Private _RepayableDate As Integer
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double

    ''' <summary>
    ''' Builds an empty record. The base constructor runs first with the argument 1, and then every
    ''' field is set to Nothing through its setter.
    ''' </summary>
    Public Sub New()
        MyBase.New(1)
        ' Nothing on the numeric properties gives zero, so Id, MasterId, DepositDate and
        ' RepayableDate start at 0, and InterestRate and FlagN1 to FlagN3 at 0.0.
        Me.Id = Nothing
        Me.MasterId = Nothing
        ' The string properties start as Nothing rather than empty, so CurrObjVal returns Nothing
        ' for positions 2 and 6 to 8 until they are set. That is the same result an out-of-range
        ' position gives.
        Me.Particulars = Nothing
        Me.DepositDate = Nothing
        Me.InterestRate = Nothing
        Me.RepayableDate = Nothing
        Me.FlagC1 = Nothing
        Me.FlagC2 = Nothing
        Me.FlagC3 = Nothing
        Me.FlagN1 = Nothing
        Me.FlagN2 = Nothing
        Me.FlagN3 = Nothing
    End Sub

    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property

    Public Property MasterId() As Integer
        Get
            Return _MasterId
        End Get
        Set(ByVal value As Integer)
            _MasterId = value
        End Set
    End Property

    Public Property Particulars() As String
        Get
            Return _Particulars
        End Get
        Set(ByVal value As String)
            _Particulars = value
        End Set
    End Property

    Public Property DepositDate() As Integer
        Get
            Return _DepositDate
        End Get
        Set(ByVal value As Integer)
            _DepositDate = value
        End Set
    End Property

    Public Property InterestRate() As Double
        Get
            Return _InterestRate
        End Get
        Set(ByVal value As Double)
            _InterestRate = value
        End Set
    End Property

    Public Property RepayableDate() As Integer
        Get
            Return _RepayableDate
        End Get
        Set(ByVal value As Integer)
            _RepayableDate = value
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
    ''' positions 0 to 11. For example, position 4 gives InterestRate, and the other two functions
    ''' return Dbl and FldNames.InterestRate for that same number.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.MasterId
            Case 2
                Return Me.Particulars
            Case 3
                Return Me.DepositDate
            Case 4
                Return Me.InterestRate
            Case 5
                Return Me.RepayableDate
            Case 6
                Return Me.FlagC1
            Case 7
                Return Me.FlagC2
            Case 8
                Return Me.FlagC3
            Case 9
                Return Me.FlagN1
            Case 10
                Return Me.FlagN2
            Case 11
                Return Me.FlagN3
            ' Positions outside 0 to 11 return Nothing.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Maps positions to W23ACEntityUtility.Utility_Data.OleDataType members that follow the
    ''' property types. The Long and Integer fields at 0, 1, 3 and 5 get count, the strings at 2 and
    ''' 6 to 8 get Str, and the doubles at 4 and 9 to 11 get Dbl.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
Select Case Pvt_Position
            Case 0
                Return W23ACEntityUtility.Utility_Data.OleDataType.count
            Case 1
                Return W23ACEntityUtility.Utility_Data.OleDataType.count
            Case 2
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 3
                Return W23ACEntityUtility.Utility_Data.OleDataType.count
            Case 4
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 5
                Return W23ACEntityUtility.Utility_Data.OleDataType.count
            Case 6
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 7
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 8
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 9
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 10
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 11
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            ' Returning Nothing from a function typed OleDb.OleDbType gives the zero value,
            ' OleDbType.Empty.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns the FldNames member named after the field at the current position, so the column
    ''' name comes from FldNames and not from the property.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
Select Case Pvt_Position
            Case 0
                Return FldNames.Id
            Case 1
                Return FldNames.MasterId
            Case 2
                Return FldNames.Particulars
            Case 3
                Return FldNames.DepositDate
            Case 4
                Return FldNames.InterestRate
            Case 5
                Return FldNames.RepayableDate
            Case 6
                Return FldNames.FlagC1
            Case 7
                Return FldNames.FlagC2
            Case 8
                Return FldNames.FlagC3
            Case 9
                Return FldNames.FlagN1
            Case 10
                Return FldNames.FlagN2
            Case 11
                Return FldNames.FlagN3
            ' Positions past 11 return Nothing, matching the out-of-range results of the other two
            ' functions.
            Case Else
                Return Nothing
        End Select
    End Function 
End Class
