''' <summary>
''' Serializable, so .NET serialization can write and restore the record with its inherited
''' Entity_BaseClass state. Every field declared here is a Long, Double or String.
''' </summary>
<Serializable()> _
 Public Class Form5
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Passes a fixed number to the Entity_BaseClass constructor. Each form class here passes a
    ''' different one.
    ''' </summary>
    Public Sub New()
        MyBase.New(8268)
    End Sub

    ''' <summary>
    ''' ID starts at a fixed nonzero number, so 0 does not mark an unset record.
    ''' </summary>
    Private _ID As Long = 8272
	Public Property ID() As Long
		Get
            ID = _ID
        End Get
        Set(ByVal Value As Long)
            _ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Amount is a Double, so a decimal fraction is stored as the nearest binary value. It defaults
    ''' to a fixed nonzero number, not 0.
    ''' </summary>
    Private _Amount As Double = 8276
    Public Property Amount() As Double
        Get
            Amount = _Amount
        End Get
        Set(ByVal Value As Double)
            _Amount = Value
        End Set
    End Property

    ''' <summary>
    ''' ElementName and the other text fields start as the empty string, not Nothing.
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
    ''' FYear is a Long. The setter accepts any value, with no check that it is a plausible year.
    ''' </summary>
    Private _FYear As Long = 8284
    Public Property FYear() As Long
        Get
            FYear = _FYear
        End Get
        Set(ByVal Value As Long)
            _FYear = Value
        End Set
    End Property

    ''' <summary>
    ''' Same starting FrmType string as in every other form class here. Nothing in this class sets
    ''' it to anything else.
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
    ''' Both FlagN fields are Doubles with fixed nonzero defaults. Code testing them against 0 sees
    ''' a non-zero value on a new record.
    ''' </summary>
    Private _FlagN1 As Double = 8288
    Public Property FlagN1() As Double
        Get
            FlagN1 = _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property

    Private _FlagN2 As Double = 8296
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
    ''' FrmType, 5 DataInput, 6 FlagC1, 7 FlagC2, 8 FlagN1, 9 FlagN2. This layout matches Form18 and
    ''' Form8 position for position. Any other position returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        If Pvt_Position = 0 Then
            CurrObjVal = ID
            Exit Function

        ElseIf Pvt_Position = 1 Then
            CurrObjVal = Amount
            Exit Function

        ElseIf Pvt_Position = 2 Then
            CurrObjVal = ElementName
            Exit Function

        ElseIf Pvt_Position = 3 Then
            ' FYear is boxed as a Long in the Object result. A caller that casts it to Integer
            ' narrows it, and that fails for a value beyond the Integer range.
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
    ''' Returns the column type for each position, with the same index order as CurrObjVal. If the
    ''' two drift apart, a value is described by the type of its neighbour. A position with no
    ''' branch yields 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        If Pvt_Position = 0 Then
            CurrObjOleDataType = 8228

            Exit Function

        ElseIf Pvt_Position = 1 Then
            CurrObjOleDataType = 8232

            Exit Function

        ElseIf Pvt_Position = 2 Then
            CurrObjOleDataType = 8236

            Exit Function

        ElseIf Pvt_Position = 3 Then
            CurrObjOleDataType = 8240

            Exit Function

        ElseIf Pvt_Position = 4 Then
            CurrObjOleDataType = 8244

            Exit Function

        ElseIf Pvt_Position = 5 Then
            CurrObjOleDataType = 8248

            Exit Function

        ElseIf Pvt_Position = 6 Then
            CurrObjOleDataType = 8252

            Exit Function

        ElseIf Pvt_Position = 7 Then
            CurrObjOleDataType = 8256

            Exit Function

        ElseIf Pvt_Position = 8 Then
            CurrObjOleDataType = 8260

            Exit Function

        ElseIf Pvt_Position = 9 Then
            CurrObjOleDataType = 8264

            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Returns the property name for each position; the text matches the property names exactly.
    ''' For example, position 1 gives "Amount", and CurrObjVal gives the boxed Double at the same
    ''' index. Adding a field means adding a branch with the same number in all three methods.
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
