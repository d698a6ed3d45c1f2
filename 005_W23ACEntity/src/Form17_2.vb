''' <summary>
''' Marked Serializable so an instance can be written out and read back by .NET serialization along
''' with the state it inherits from Entity_BaseClass. Every field it adds is a Long, Double or
''' String.
''' </summary>
<Serializable()> _
 Public Class Form17_2
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Passes a fixed number to the Entity_BaseClass constructor. Each form class in this set
    ''' passes a different one, so a class copied from this one to make a new form needs this
    ''' argument changed as well.
    ''' </summary>
    Public Sub New()
        MyBase.New(8052)
    End Sub

    ''' <summary>
    ''' ID starts at a fixed nonzero number, not 0, so a check for an unset record cannot rely on ID
    ''' being 0.
    ''' </summary>
    Private _ID As Long = 8056
	Public Property ID() As Long
		Get
			ID = _ID
		End Get
        Set(ByVal Value As Long)
            _ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Every form class here starts FrmType with this same string, and nothing in the class ties it
    ''' to this form. A caller that needs another form type has to assign it.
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

    ''' <summary>
    ''' The text fields start as the empty string rather than Nothing, so CurrObjVal hands back a
    ''' String for them unless a caller has assigned Nothing.
    ''' </summary>
    Private _DataInput1 As String = ""
    Public Property DataInput1() As String
        Get
            DataInput1 = _DataInput1
        End Get
        Set(ByVal Value As String)
            _DataInput1 = Value
        End Set
    End Property

    Private _DataInput2 As String = ""
    Public Property DataInput2() As String
        Get
            DataInput2 = _DataInput2
        End Get
        Set(ByVal Value As String)
            _DataInput2 = Value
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
    ''' FlagN1 and FlagN2 are Doubles with fixed nonzero defaults. The setters store any Double,
    ''' including negatives and NaN, without checking.
    ''' </summary>
    Private _FlagN1 As Double = 8060
    Public Property FlagN1() As Double
        Get
            FlagN1 = _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property

    Private _FlagN2 As Double = 8068
    Public Property FlagN2() As Double
        Get
            FlagN2 = _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property

    ''' <summary>
    ''' DelFlag is a Long that is only stored here and reported at position 8. No code in this class
    ''' reads it or changes it.
    ''' </summary>
    Private _DelFlag As Long = 8076
    Public Property DelFlag() As Long
        Get
            DelFlag = _DelFlag
        End Get
        Set(ByVal Value As Long)
            _DelFlag = Value
        End Set
    End Property

    Private _DataInput3 As String = ""
    Public Property DataInput3() As String
        Get
            DataInput3 = _DataInput3
        End Get
        Set(ByVal Value As String)
            _DataInput3 = Value
        End Set
    End Property

    ' The year the form is saved for (the launcher's year chosen), as the launcher's check reads it.
    Public Property FromYear As String = ""
    Public Property ToYear As String = ""

    ''' <summary>
    ''' Returns the field chosen by the inherited Pvt_Position: 0 ID, 1 FrmType, 2 DataInput1, 3
    ''' DataInput2, 4 FlagC1, 5 FlagC2, 6 FlagN1, 7 FlagN2, 8 DelFlag, 9 DataInput3, 10 FromYear, 11 ToYear. Long and Double
    ''' values come back boxed in an Object. For any position outside 0 to 11, no branch runs and the
    ''' result stays Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        If Pvt_Position = 0 Then
            CurrObjVal = ID
            Exit Function

        ElseIf Pvt_Position = 1 Then
            CurrObjVal = FrmType
            Exit Function

        ElseIf Pvt_Position = 2 Then
            CurrObjVal = DataInput1
            Exit Function

        ElseIf Pvt_Position = 3 Then
            CurrObjVal = DataInput2
            Exit Function

        ElseIf Pvt_Position = 4 Then
            CurrObjVal = FlagC1
            Exit Function

        ElseIf Pvt_Position = 5 Then
            CurrObjVal = FlagC2
            Exit Function

        ElseIf Pvt_Position = 6 Then
            CurrObjVal = FlagN1
            Exit Function

        ElseIf Pvt_Position = 7 Then
            CurrObjVal = FlagN2
            Exit Function

        ElseIf Pvt_Position = 8 Then
            CurrObjVal = DelFlag
            Exit Function

        ElseIf Pvt_Position = 9 Then
            ' DataInput3 is declared last and sits last here, after DelFlag, so this layout is
            ' particular to this class. Form18_2 puts DelFlag at 9 and its own DataInput3 at 4.
            CurrObjVal = DataInput3
            Exit Function
        ElseIf Pvt_Position = 10 Then
            CurrObjVal = FromYear
            Exit Function
        ElseIf Pvt_Position = 11 Then
            CurrObjVal = ToYear
            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Gives the OleDbType for the same position that CurrObjVal uses. Each branch assigns a number
    ''' that converts to the enum. For a position outside 0 to 11, the result keeps the enum's
    ''' default of 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        If Pvt_Position = 0 Then
            CurrObjOleDataType = 8012

            Exit Function

        ElseIf Pvt_Position = 1 Then
            CurrObjOleDataType = 8016

            Exit Function

        ElseIf Pvt_Position = 2 Then
            CurrObjOleDataType = 8020

            Exit Function

        ElseIf Pvt_Position = 3 Then
            CurrObjOleDataType = 8024

            Exit Function

        ElseIf Pvt_Position = 4 Then
            CurrObjOleDataType = 8028

            Exit Function

        ElseIf Pvt_Position = 5 Then
            CurrObjOleDataType = 8032

            Exit Function

        ElseIf Pvt_Position = 6 Then
            CurrObjOleDataType = 8036

            Exit Function

        ElseIf Pvt_Position = 7 Then
            CurrObjOleDataType = 8040

            Exit Function

        ElseIf Pvt_Position = 8 Then
            CurrObjOleDataType = 8044

            Exit Function

        ElseIf Pvt_Position = 9 Then
            CurrObjOleDataType = 8048

            Exit Function
        ElseIf Pvt_Position = 10 Or Pvt_Position = 11 Then
            CurrObjOleDataType = System.Data.OleDb.OleDbType.VarWChar
            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Gives the property name for the position, spelled exactly as the property. Value, type and
    ''' name for one column come from three separate methods, so adding, removing or moving a field
    ''' means editing all three at the same index. For example, position 6 must give FlagN1,
    ''' "FlagN1" and the type at branch 6.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        If Pvt_Position = 0 Then
            GetObjName = "ID"

            Exit Function

        ElseIf Pvt_Position = 1 Then
            GetObjName = "FrmType"

            Exit Function

        ElseIf Pvt_Position = 2 Then
            GetObjName = "DataInput1"

            Exit Function

        ElseIf Pvt_Position = 3 Then
            GetObjName = "DataInput2"

            Exit Function

        ElseIf Pvt_Position = 4 Then
            GetObjName = "FlagC1"

            Exit Function

        ElseIf Pvt_Position = 5 Then
            GetObjName = "FlagC2"

            Exit Function

        ElseIf Pvt_Position = 6 Then
            GetObjName = "FlagN1"

            Exit Function

        ElseIf Pvt_Position = 7 Then
            GetObjName = "FlagN2"

            Exit Function

        ElseIf Pvt_Position = 8 Then
            GetObjName = "DelFlag"

            Exit Function

        ElseIf Pvt_Position = 9 Then
            GetObjName = "DataInput3"

            Exit Function
        ElseIf Pvt_Position = 10 Then
            GetObjName = "FromYear"
            Exit Function
        ElseIf Pvt_Position = 11 Then
            GetObjName = "ToYear"
            Exit Function

        End If

    End Function

End Class
