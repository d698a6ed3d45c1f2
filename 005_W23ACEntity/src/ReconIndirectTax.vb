''' <summary>
''' Serializable, so all sixteen private fields below travel with the object when it is serialized.
''' </summary>
<Serializable()> _
Public Class ReconIndirectTax
    Inherits Entity_BaseClass

#Region "Class Property Declarations"
    ''' <summary>
    ''' Fields are declared in position order: Id is 0, AssessableValue 1, ExciseDuty 2, ServiceTax
    ''' 3, Cess 4, Vat 5, LabelName 6, Fyear 7, PreYear_1 8, PreYear_2 9, FlagC1 10, FlagC2 11 and
    ''' FlagN1 to FlagN4 12 to 15; these indexes drive all three lookup functions.
    ''' </summary>
    Private _Id As Integer
    ''' <summary>
    ''' The five tax amounts at positions 1 to 5 are all Double and take the place of the single
    ''' CurrYear amount that the other records carry.
    ''' </summary>
    Private _AssessableValue As Double
    Private _ExciseDuty As Double
    Private _ServiceTax As Double
    Private _Cess As Double
    Private _Vat As Double
    Private _LabelName As String
    ''' <summary>
    ''' Fyear is an Integer sitting between LabelName and the prior-year amounts, at position 7, and
    ''' maps to OleDbType.Integer.
    ''' </summary>
    Private _Fyear As Integer
    ''' <summary>
    ''' Only two prior-year amounts are kept, at positions 8 and 9, each a Double.
    ''' </summary>
    Private _PreYear_1 As Double
    Private _PreYear_2 As Double
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    ''' <summary>
    ''' FlagN4 exists only in this record and is the last position, 15.
    ''' </summary>
    Private _FlagN4 As Double
#End Region

#Region "Class Instance Constructors"
    Public Sub New()
        ' The 16 equals the positions 0 to 15 answered below; it must be kept in step with the
        ' field list and all three Select Case blocks.
        MyBase.New(16)
        Id = 0
        AssessableValue = 0
        ExciseDuty = 0
        ServiceTax = 0
        Cess = 0
        Vat = 0
        ' LabelName, FlagC1 and FlagC2 start as "" and every numeric field as zero, so a new
        ' record returns no Nothing from CurrObjVal until a caller assigns one.
        LabelName = ""
        Fyear = 0
        PreYear_1 = 0
        PreYear_2 = 0
        FlagC1 = ""
        FlagC2 = ""
        FlagN1 = 0
        FlagN2 = 0
        FlagN3 = 0
        FlagN4 = 0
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
    Public Property AssessableValue() As Double
        Get
            Return _AssessableValue
        End Get
        Set(ByVal Value As Double)
            _AssessableValue = Value
        End Set
    End Property


    Public Property ExciseDuty() As Double
        Get
            Return _ExciseDuty
        End Get
        Set(ByVal Value As Double)
            _ExciseDuty = Value
        End Set
    End Property


    Public Property ServiceTax() As Double
        Get
            Return _ServiceTax
        End Get
        Set(ByVal Value As Double)
            _ServiceTax = Value
        End Set
    End Property

    Public Property Cess() As Double
        Get
            Return _Cess
        End Get
        Set(ByVal Value As Double)
            _Cess = Value
        End Set
    End Property


    Public Property Vat() As Double
        Get
            Return _Vat
        End Get
        Set(ByVal Value As Double)
            _Vat = Value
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

    Public Property Fyear() As Integer
        Get
            Return _Fyear
        End Get
        Set(ByVal Value As Integer)
            _Fyear = Value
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

    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal Value As Double)
            _FlagN4 = Value
        End Set
    End Property

#End Region

#Region "Set Property Values Functions"

    ''' <summary>
    ''' Returns the field whose index equals Pvt_Position, boxed as Object; for example position 3
    ''' gives _ServiceTax and position 7 gives _Fyear as an Integer.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' No Case Else, so a position outside 0 to 15 reaches End Function and returns Nothing.
        Select Case Pvt_Position
            Case 0
                Return _Id
            Case 1
                Return _AssessableValue
            Case 2
                Return _ExciseDuty

            Case 3
                Return _ServiceTax

            Case 4
                Return _Cess

            Case 5
                Return _Vat

            Case 6
                Return _LabelName

            Case 7
                Return _Fyear

            Case 8
                Return _PreYear_1

            Case 9
                Return _PreYear_2

            Case 10
                Return _FlagC1

            Case 11
                Return _FlagC2

            Case 12
                Return _FlagN1

            Case 13
                Return _FlagN2

            Case 14
                Return _FlagN3

            Case 15
                Return _FlagN4

        End Select
    End Function

    ''' <summary>
    ''' Maps each position to its OleDb type in the same order as CurrObjVal: Integer at 0 and 7,
    ''' VarChar at 6, 10 and 11, and Double at every other position.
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
                Return OleDb.OleDbType.Double

            Case 6
                Return OleDb.OleDbType.VarChar
            Case 7
                Return OleDb.OleDbType.Integer

            Case 8
                Return OleDb.OleDbType.Double

            Case 9
                Return OleDb.OleDbType.Double

            Case 10
                Return OleDb.OleDbType.VarChar

            Case 11
                Return OleDb.OleDbType.VarChar

            Case 12
                Return OleDb.OleDbType.Double

            Case 13
                Return OleDb.OleDbType.Double

            Case 14
                Return OleDb.OleDbType.Double
            Case 15
                Return OleDb.OleDbType.Double

            ' This branch has no Return, so an out-of-range position gives the enum's zero value,
            ' OleDbType.Empty.
            Case Else

        End Select
    End Function
    ''' <summary>
    ''' Returns the property name for the current position, so with Pvt_Position at 5 the three
    ''' functions together give "Vat", OleDbType.Double and the value of _Vat.
    ''' </summary>
    Public Overrides Function GetObjName() As Object

        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "AssessableValue"
            Case 2
                Return "ExciseDuty"

            Case 3
                Return "ServiceTax"

            Case 4
                Return "Cess"

            Case 5
                Return "Vat"

            Case 6
                Return "LabelName"

            Case 7
                Return "Fyear"

            Case 8
                Return "PreYear_1"

            Case 9

                Return "PreYear_2"

            Case 10
                Return "FlagC1"

            Case 11

                Return "FlagC2"

            Case 12

                Return "FlagN1"

            Case 13

                Return "FlagN2"

            Case 14

                Return "FlagN3"
            Case 15

                Return "FlagN4"

            ' Any position outside 0 to 15 falls through here and the function returns Nothing.
            Case Else

        End Select
    End Function

#End Region


End Class
