''' <summary>
''' Serializable, so the whole record, including what it inherits from Entity_BaseClass, can be
''' written out and read back by .NET serialization. Its own fields are all Long, Double or String.
''' </summary>
<Serializable()> _
 Public Class Form18
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Hands Entity_BaseClass a number that differs from the one every other form class here
    ''' passes. Keep it when this class is copied for another form only if both classes are meant to
    ''' share it.
    ''' </summary>
    Public Sub New()
        MyBase.New(8120)
    End Sub

    ''' <summary>
    ''' ID defaults to a fixed nonzero number, so a zero test cannot tell a new record from a loaded
    ''' one.
    ''' </summary>
    Private _ID As Long = 8124
	Public Property ID() As Long
		Get
			ID = _ID
		End Get
        Set(ByVal Value As Long)
            _ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Amount is a Double with a fixed nonzero default. Decimal fractions such as 0.1 are held as
    ''' the nearest binary value, so sums of amounts can differ from exact decimal arithmetic in the
    ''' last digits.
    ''' </summary>
    Private _Amount As Double = 8128
    Public Property Amount() As Double
        Get
            Amount = _Amount
        End Get
        Set(ByVal Value As Double)
            _Amount = Value
        End Set
    End Property

    ''' <summary>
    ''' ElementName starts as the empty string, so it reports a String, not Nothing, until a caller
    ''' assigns Nothing.
    ''' </summary>
    Private _ElementName As String = ""
    Public Property ElementName() As String
        Get
            ElementName = _ElementName
        End Get
        Set(ByVal Value As String)
            _ElementName = Value
        End Set
    End Property

    ''' <summary>
    ''' FYear is a Long with a fixed default, and the setter takes any value with no range check.
    ''' </summary>
    Private _FYear As Long = 8136
    Public Property FYear() As Long
        Get
            FYear = _FYear
        End Get
        Set(ByVal Value As Long)
            _FYear = Value
        End Set
    End Property

    ''' <summary>
    ''' Every form class here shares this starting FrmType string. Nothing in this class changes it
    ''' after construction.
    ''' </summary>
    Private _FrmType As String = "ER20140211-003"
    Public Property FrmType() As String
        Get
            FrmType = _FrmType
        End Get
        Set(ByVal Value As String)
            _FrmType = Value
        End Set
    End Property

    Private _DataInput As String = ""
    Public Property DataInput() As String
        Get
            DataInput = _DataInput
        End Get
        Set(ByVal Value As String)
            _DataInput = Value
        End Set
    End Property

    Private _FlagC1 As String = ""
    Public Property FlagC1() As String
        Get
            FlagC1 = _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property

    Private _FlagC2 As String = ""
    Public Property FlagC2() As String
        Get
            FlagC2 = _FlagC2
        End Get
        Set(ByVal Value As String)
            _FlagC2 = Value
        End Set
    End Property

    Private _FlagN1 As Double = 8140
    Public Property FlagN1() As Double
        Get
            FlagN1 = _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property

    Private _FlagN2 As Double = 8148
    Public Property FlagN2() As Double
        Get
            FlagN2 = _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Maps the inherited Pvt_Position to a field: 0 ID, 1 Amount, 2 ElementName, 3 FYear, 4
    ''' FrmType, 5 DataInput, 6 FlagC1, 7 FlagC2, 8 FlagN1, 9 FlagN2. Unlike Form17_2 there is no
    ''' DelFlag, so only positions 0 to 9 exist. Any other position assigns nothing and returns
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        If Pvt_Position = 0 Then
            CurrObjVal = ID
            Exit Function

        ElseIf Pvt_Position = 1 Then
            ' The Double is boxed into the Object result, so a caller has to unbox it as Double,
            ' not Decimal or Long.
            CurrObjVal = Amount
            Exit Function

        ElseIf Pvt_Position = 2 Then
            CurrObjVal = ElementName
            Exit Function

        ElseIf Pvt_Position = 3 Then
            CurrObjVal = FYear
            Exit Function

        ElseIf Pvt_Position = 4 Then
            CurrObjVal = FrmType
            Exit Function

        ElseIf Pvt_Position = 5 Then
            CurrObjVal = DataInput
            Exit Function

        ElseIf Pvt_Position = 6 Then
            CurrObjVal = FlagC1
            Exit Function

        ElseIf Pvt_Position = 7 Then
            CurrObjVal = FlagC2
            Exit Function

        ElseIf Pvt_Position = 8 Then
            CurrObjVal = FlagN1
            Exit Function

        ElseIf Pvt_Position = 9 Then
            CurrObjVal = FlagN2
            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Supplies the column type for the position CurrObjVal reads; the two tables must stay in the
    ''' same order. A position with no branch leaves the result at the enum default of 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        If Pvt_Position = 0 Then
            CurrObjOleDataType = 8080

            Exit Function

        ElseIf Pvt_Position = 1 Then
            CurrObjOleDataType = 8084

            Exit Function

        ElseIf Pvt_Position = 2 Then
            CurrObjOleDataType = 8088

            Exit Function

        ElseIf Pvt_Position = 3 Then
            CurrObjOleDataType = 8092

            Exit Function

        ElseIf Pvt_Position = 4 Then
            CurrObjOleDataType = 8096

            Exit Function

        ElseIf Pvt_Position = 5 Then
            CurrObjOleDataType = 8100

            Exit Function

        ElseIf Pvt_Position = 6 Then
            CurrObjOleDataType = 8104

            Exit Function

        ElseIf Pvt_Position = 7 Then
            CurrObjOleDataType = 8108

            Exit Function

        ElseIf Pvt_Position = 8 Then
            CurrObjOleDataType = 8112

            Exit Function

        ElseIf Pvt_Position = 9 Then
            CurrObjOleDataType = 8116

            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Names the field at each position. For example, with Pvt_Position 3 this gives "FYear",
    ''' CurrObjVal gives FYear boxed as a Long, and CurrObjOleDataType gives the value in its branch
    ''' 3. Reordering one of the three methods without the others pairs a value with the wrong name
    ''' or type.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        If Pvt_Position = 0 Then
            GetObjName = "ID"

            Exit Function

        ElseIf Pvt_Position = 1 Then
            GetObjName = "Amount"

            Exit Function

        ElseIf Pvt_Position = 2 Then
            GetObjName = "ElementName"

            Exit Function

        ElseIf Pvt_Position = 3 Then
            GetObjName = "FYear"

            Exit Function

        ElseIf Pvt_Position = 4 Then
            GetObjName = "FrmType"

            Exit Function

        ElseIf Pvt_Position = 5 Then
            GetObjName = "DataInput"

            Exit Function

        ElseIf Pvt_Position = 6 Then
            GetObjName = "FlagC1"

            Exit Function

        ElseIf Pvt_Position = 7 Then
            GetObjName = "FlagC2"

            Exit Function

        ElseIf Pvt_Position = 8 Then
            GetObjName = "FlagN1"

            Exit Function

        ElseIf Pvt_Position = 9 Then
            GetObjName = "FlagN2"

            Exit Function

        End If

    End Function

End Class
