''' <summary>
''' Marked serializable so an instance, with all twelve private fields below, can be written out and
''' read back whole by the runtime's serializers; any field added later becomes part of that
''' serialized form too.
''' </summary>
<Serializable()> _
Public Class FinacialPosition
    Inherits Entity_BaseClass

#Region "Class Property Declarations"
    ''' <summary>
    ''' Each Pvt_Position note gives the index that CurrObjVal, CurrObjOleDataType and GetObjName
    ''' use for this field, so a field's index must be the same in all three Select Case blocks or
    ''' values will be saved under the wrong name or type.
    ''' </summary>
    Private _Id As Integer 'Pvt_Position=0
    Private _Units As String  'Pvt_Position=1
    ''' <summary>
    ''' CurrYear, PreYear_1 and PreYear_2 hold one line's amount for the current year and each of
    ''' the two years before it, all stored as Double.
    ''' </summary>
    Private _CurrYear As Double 'Pvt_Position=2
    Private _PreYear_1 As Double  'Pvt_Position=3
    Private _PreYear_2 As Double  'Pvt_Position=4
    ''' <summary>
    ''' Fyear is an Integer here and is reported to the database as OleDbType.Integer at position 5.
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
        ' The 12 passed to the base constructor equals the number of positions, 0 to 11, handled
        ' below; adding or removing a field means changing this count together with all three
        ' Select Case blocks.
        MyBase.New(12)
        Id = 0
        ' Strings start as empty text rather than Nothing, so CurrObjVal returns "" for an unset
        ' string field unless a caller later assigns Nothing.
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
    ''' Returns the value of the field at the current Pvt_Position, boxed as Object, so Integer and
    ''' Double fields come back as boxed Integer and Double; with Pvt_Position at 3 it returns
    ''' _PreYear_1.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' There is no Case Else here: a position below 0 or above 11 leaves the Select without a
        ' Return, and the function then returns Nothing.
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
    ''' Gives the OleDb column type for the same position, and it must agree with the field's .NET
    ''' type: Integer fields map to Integer, String fields to VarChar and Double fields to Double.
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


            ' A position outside 0 to 11 lands here without a Return, so the function yields the
            ' enum's default value of zero, which is OleDbType.Empty.
            Case Else

        End Select
    End Function
    ''' <summary>
    ''' Returns the name for the current position, spelled exactly as the property; with
    ''' Pvt_Position at 3 the three functions together give "PreYear_1", OleDbType.Double and the
    ''' value of _PreYear_1.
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

            ' An unknown position falls through this empty branch and the function returns
            ' Nothing.
            Case Else

        End Select
    End Function

#End Region


End Class
