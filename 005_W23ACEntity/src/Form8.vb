''' <summary>
''' Serializable, so .NET serialization can write and restore the record together with its
''' Entity_BaseClass state. Every field declared here is a Long, Double or String.
''' </summary>
<Serializable()> _
Public Class Form8
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Passes a fixed number to the Entity_BaseClass constructor that differs from the number each
    ''' other form class here passes.
    ''' </summary>
    Public Sub New()
        MyBase.New(8416)
    End Sub

    ''' <summary>
    ''' ID starts at a fixed nonzero number, so 0 cannot serve as a not-yet-set marker.
    ''' </summary>
    Private _ID As Long = 8420
	Public Property ID() As Long
		Get
			ID = _ID
		End Get
        Set(ByVal Value As Long)
            _ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Amount is a Double with a fixed nonzero default. Decimal fractions are approximated in
    ''' binary, so totals can drift in the last digits.
    ''' </summary>
    Private _Amount As Double = 8424
    Public Property Amount() As Double
        Get
            Amount = _Amount
        End Get
        Set(ByVal Value As Double)
            _Amount = Value
        End Set
    End Property

    ''' <summary>
    ''' ElementName starts as the empty string.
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
    ''' FYear is a Long with a fixed default, and the setter accepts any value without a range
    ''' check.
    ''' </summary>
    Private _FYear As Long = 8432
    Public Property FYear() As Long
        Get
            FYear = _FYear
        End Get
        Set(ByVal Value As Long)
            _FYear = Value
        End Set
    End Property

    ''' <summary>
    ''' Shares its starting FrmType string with every other form class here. This class never
    ''' changes it.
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

    ''' <summary>
    ''' FlagN1 and FlagN2 default to fixed nonzero Doubles. Their setters accept any Double.
    ''' </summary>
    Private _FlagN1 As Double = 8436
    Public Property FlagN1() As Double
        Get
            FlagN1 = _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property

    Private _FlagN2 As Double = 8444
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
    ''' FrmType, 5 DataInput, 6 FlagC1, 7 FlagC2, 8 FlagN1, 9 FlagN2. This is the same layout as
    ''' Form18 and Form5, with no DelFlag. Any other position leaves the result as Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        If Pvt_Position = 0 Then
            CurrObjVal = ID
            Exit Function

        ElseIf Pvt_Position = 1 Then
            ' The Double Amount is boxed into the Object result.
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
    ''' Gives the column type for each position, in the same order as CurrObjVal and GetObjName. A
    ''' position with no branch returns the enum default, 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        If Pvt_Position = 0 Then
            CurrObjOleDataType = 8376

            Exit Function

        ElseIf Pvt_Position = 1 Then
            CurrObjOleDataType = 8380

            Exit Function

        ElseIf Pvt_Position = 2 Then
            CurrObjOleDataType = 8384

            Exit Function

        ElseIf Pvt_Position = 3 Then
            CurrObjOleDataType = 8388

            Exit Function

        ElseIf Pvt_Position = 4 Then
            CurrObjOleDataType = 8392

            Exit Function

        ElseIf Pvt_Position = 5 Then
            CurrObjOleDataType = 8396

            Exit Function

        ElseIf Pvt_Position = 6 Then
            CurrObjOleDataType = 8400

            Exit Function

        ElseIf Pvt_Position = 7 Then
            CurrObjOleDataType = 8404

            Exit Function

        ElseIf Pvt_Position = 8 Then
            CurrObjOleDataType = 8408

            Exit Function

        ElseIf Pvt_Position = 9 Then
            CurrObjOleDataType = 8412

            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Returns the property name for each position. With Pvt_Position 5, for example, this gives
    ''' "DataInput", CurrObjVal gives that string, and CurrObjOleDataType gives branch 5's type.
    ''' Value, name and type are kept in three separate methods, so any field added, removed or
    ''' moved has to be edited in all three at the same index.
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
