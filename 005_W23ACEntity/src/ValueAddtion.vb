''' <summary>
''' Serializable, so all eleven private fields below are carried whole when an instance is
''' serialized.
''' </summary>
<Serializable()> _
Public Class ValueAddtion
    Inherits Entity_BaseClass

#Region "Class Property Declarations"
    ''' <summary>
    ''' This class has no Units field, so from CurrYear on every position is one lower than in
    ''' FinacialPosition and ProfitReconcillation; code that reads these records by index must use
    ''' these numbers.
    ''' </summary>
    Private _Id As Integer 'Pvt_Position=0
    Private _CurrYear As Double   'Pvt_Position=1
    Private _PreYear_1 As Double  'Pvt_Position=2
    Private _PreYear_2 As Double 'Pvt_Position=3
    ''' <summary>
    ''' Unlike the other records, Fyear is a Double here and is reported as OleDbType.Double at
    ''' position 4, so its value comes back from CurrObjVal as a boxed Double.
    ''' </summary>
    Private _Fyear As Double 'Pvt_Position=4
    Private _LabelName As String  'Pvt_Position=5
    Private _FlagC1 As String  'Pvt_Position=6
    Private _FlagC2 As String  'Pvt_Position=7
    Private _FlagN1 As Double  'Pvt_Position=8
    Private _FlagN2 As Double  'Pvt_Position=9
    Private _FlagN3 As Double  'Pvt_Position=10


#End Region

#Region "Class Instance Constructors"
    Public Sub New()
        ' The 11 matches positions 0 to 10 handled below and must change whenever a field is added
        ' or removed.
        MyBase.New(11)
        Id = 0
        CurrYear = 0
        PreYear_1 = 0
        PreYear_2 = 0
        Fyear = 0
        ' The string fields start as "" so CurrObjVal returns empty text rather than Nothing for a
        ' record nobody has filled in.
        LabelName = ""
        FlagC1 = ""
        FlagC2 = ""
        FlagN1 = 0
        FlagN2 = 0
        FlagN3 = 0
    End Sub

#End Region

#Region "Public Properties"


    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal Value As Integer)
            _Id = Value
        End Set
    End Property


    Public Property CurrYear() As Double
        Get
            Return _CurrYear
        End Get
        Set(ByVal Value As Double)
            _CurrYear = Value
        End Set
    End Property

    Public Property PreYear_1() As Double
        Get
            Return _PreYear_1
        End Get
        Set(ByVal Value As Double)
            _PreYear_1 = Value
        End Set
    End Property

    Public Property PreYear_2() As Double
        Get
            Return _PreYear_2
        End Get
        Set(ByVal Value As Double)
            _PreYear_2 = Value
        End Set
    End Property

    Public Property Fyear() As Double
        Get
            Return _Fyear
        End Get
        Set(ByVal Value As Double)
            _Fyear = Value
        End Set
    End Property

    Public Property LabelName() As String
        Get
            Return _LabelName
        End Get
        Set(ByVal Value As String)
            _LabelName = Value
        End Set
    End Property

    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property

    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal Value As String)
            _FlagC2 = Value
        End Set
    End Property

    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property

    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property

    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal Value As Double)
            _FlagN3 = Value
        End Set
    End Property

#End Region

#Region "Set Property Values Functions"

    ''' <summary>
    ''' Returns the field at the current Pvt_Position as Object; for example position 1 gives
    ''' _CurrYear and position 4 gives _Fyear as a Double.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' No Case Else, so a position below 0 or above 10 returns Nothing.
        Select Case Pvt_Position
            Case 0
                Return _Id

            Case 1
                Return _CurrYear

            Case 2
                Return _PreYear_1

            Case 3
                Return _PreYear_2

            Case 4
                Return _Fyear

            Case 5
                Return _LabelName

            Case 6
                Return _FlagC1

            Case 7
                Return _FlagC2

            Case 8
                Return _FlagN1

            Case 9
                Return _FlagN2

            Case 10
                Return _FlagN3

        End Select
    End Function

    ''' <summary>
    ''' Returns the OleDb type for the current position; positions 1 to 4 and 8 to 10 are Double, 5
    ''' to 7 are VarChar and only position 0 is Integer.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position

            Case 0
                Return OleDb.OleDbType.Integer

            Case 1
                Return OleDb.OleDbType.Double

            Case 2
                Return OleDb.OleDbType.Double

            Case 3
                Return OleDb.OleDbType.Double

            Case 4
                Return OleDb.OleDbType.Double

            Case 5
                Return OleDb.OleDbType.VarChar

            Case 6
                Return OleDb.OleDbType.VarChar

            Case 7
                Return OleDb.OleDbType.VarChar

            Case 8
                Return OleDb.OleDbType.Double

            Case 9
                Return OleDb.OleDbType.Double

            Case 10
                Return OleDb.OleDbType.Double


            ' An out-of-range position returns nothing from this branch, so the result is the
            ' enum's zero value, OleDbType.Empty.
            Case Else

        End Select
    End Function
    ''' <summary>
    ''' Returns the property name for the current position; with Pvt_Position at 4 it gives "Fyear",
    ''' paired with OleDbType.Double and the Double in _Fyear.
    ''' </summary>
    Public Overrides Function GetObjName() As Object

        Select Case Pvt_Position
            Case 0
                Return "Id"

            Case 1
                Return "CurrYear"

            Case 2
                Return "PreYear_1"

            Case 3
                Return "PreYear_2"

            Case 4

                Return "Fyear"

            Case 5
                Return "LabelName"

            Case 6
                Return "FlagC1"

            Case 7
                Return "FlagC2"

            Case 8
                Return "FlagN1"

            Case 9
                Return "FlagN2"

            Case 10

                Return "FlagN3"

            ' Positions outside 0 to 10 fall through and the function returns Nothing.
            Case Else

        End Select
    End Function

#End Region


End Class
