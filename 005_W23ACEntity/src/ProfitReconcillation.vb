''' <summary>
''' Serializable, so every private field below travels with the object when it is serialized;
''' renaming or retyping a field changes that serialized form.
''' </summary>
<Serializable()> _
Public Class ProfitReconcillation
    Inherits Entity_BaseClass

#Region "Class Property Declarations"
    ''' <summary>
    ''' Same twelve fields, types and positions as FinacialPosition; each Pvt_Position note is the
    ''' index shared by the three lookup functions at the end of the class, so all four places must
    ''' move together.
    ''' </summary>
    Private _Id As Integer 'Pvt_Position=0
    Private _Units As String  'Pvt_Position=1
    ''' <summary>
    ''' The current-year amount and the two prior-year amounts of one reconciliation line, each a
    ''' Double.
    ''' </summary>
    Private _CurrYear As Double 'Pvt_Position=2
    Private _PreYear_1 As Double  'Pvt_Position=3
    Private _PreYear_2 As Double  'Pvt_Position=4
    ''' <summary>
    ''' Fyear is an Integer and maps to OleDbType.Integer at position 5.
    ''' </summary>
    Private _Fyear As Integer 'Pvt_Position=5
    Private _LabelName As String  'Pvt_Position=6
    Private _FlagC1 As String  'Pvt_Position=7
    Private _FlagC2 As String  'Pvt_Position=8
    Private _FlagN1 As Double  'Pvt_Position=9
    Private _FlagN2 As Double  'Pvt_Position=10
    Private _FlagN3 As Double  'Pvt_Position=11


#End Region

#Region "Class Instance Constructors"
    Public Sub New()
        ' The 12 here is the count of positions 0 to 11 answered by the Select Case blocks below
        ' and has to track any field added or removed.
        MyBase.New(12)
        Id = 0
        ' Units, LabelName and the two FlagC fields begin as empty strings, so a fresh record
        ' never hands Nothing to CurrObjVal for them.
        Units = ""
        CurrYear = 0
        PreYear_1 = 0
        PreYear_2 = 0
        Fyear = 0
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

    Public Property Units() As String
        Get
            Return _Units
        End Get
        Set(ByVal Value As String)
            _Units = Value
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

    Public Property Fyear() As Integer
        Get
            Return _Fyear
        End Get
        Set(ByVal Value As Integer)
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
    ''' Picks the field whose index equals Pvt_Position and returns it boxed as Object; for example
    ''' Pvt_Position 1 returns _Units and Pvt_Position 11 returns _FlagN3.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' With no Case Else, any position outside 0 to 11 reaches End Function and the result is
        ' Nothing.
        Select Case Pvt_Position
            Case 0
                Return _Id
            Case 1
                Return _Units
            Case 2
                Return _CurrYear

            Case 3
                Return _PreYear_1

            Case 4
                Return _PreYear_2

            Case 5
                Return _Fyear

            Case 6
                Return _LabelName

            Case 7
                Return _FlagC1

            Case 8
                Return _FlagC2

            Case 9
                Return _FlagN1

            Case 10
                Return _FlagN2

            Case 11
                Return _FlagN3

        End Select
    End Function

    ''' <summary>
    ''' Maps the current position to its OleDb type in step with CurrObjVal, so the value returned
    ''' there always has a matching column type here, such as VarChar for position 1 and Double for
    ''' positions 2 to 4.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position

            Case 0
                Return OleDb.OleDbType.Integer
            Case 1
                Return OleDb.OleDbType.VarChar
            Case 2
                Return OleDb.OleDbType.Double

            Case 3
                Return OleDb.OleDbType.Double

            Case 4
                Return OleDb.OleDbType.Double

            Case 5
                Return OleDb.OleDbType.Integer

            Case 6
                Return OleDb.OleDbType.VarChar

            Case 7
                Return OleDb.OleDbType.VarChar

            Case 8
                Return OleDb.OleDbType.VarChar

            Case 9
                Return OleDb.OleDbType.Double

            Case 10
                Return OleDb.OleDbType.Double

            Case 11
                Return OleDb.OleDbType.Double


            ' No Return in this branch, so an out-of-range position gives the enum default of
            ' zero, OleDbType.Empty.
            Case Else

        End Select
    End Function
    ''' <summary>
    ''' Returns the field's name for the current position; with Pvt_Position at 5 it gives "Fyear",
    ''' matching _Fyear from CurrObjVal and OleDbType.Integer from CurrObjOleDataType.
    ''' </summary>
    Public Overrides Function GetObjName() As Object

        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "Units"
            Case 2
                Return "CurrYear"

            Case 3
                Return "PreYear_1"

            Case 4
                Return "PreYear_2"

            Case 5

                Return "Fyear"

            Case 6
                Return "LabelName"

            Case 7
                Return "FlagC1"

            Case 8
                Return "FlagC2"

            Case 9
                Return "FlagN1"

            Case 10
                Return "FlagN2"

            Case 11

                Return "FlagN3"

            ' Positions outside 0 to 11 fall through here and the function returns Nothing.
            Case Else

        End Select
    End Function

#End Region


End Class
