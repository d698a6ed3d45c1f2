''' <summary>
''' Serializable, so the record and its inherited state can be written and reread by .NET
''' serialization. Its own fields are all primitives or strings.
''' </summary>
<Serializable()> _
 Public Class Form18_2
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Passes this class's own fixed number to Entity_BaseClass. No other form class here passes
    ''' the same value.
    ''' </summary>
    Public Sub New()
        MyBase.New(8200)
    End Sub

    ''' <summary>
    ''' ID starts at a fixed nonzero number, not 0.
    ''' </summary>
    Private _ID As Long = 8204
	Public Property ID() As Long
		Get
			ID = _ID
		End Get
        Set(ByVal Value As Long)
            _ID = Value
        End Set
    End Property

    ''' <summary>
    ''' This default FrmType string is the same in every form class here. A caller must assign a
    ''' different one itself if it needs one.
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
    ''' The four DataInput fields and two FlagC fields all start as the empty string. Their setters
    ''' accept any string, Nothing included, with no length or content check.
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

    Private _DataInput3 As String = ""
    Public Property DataInput3() As String
        Get
            DataInput3 = _DataInput3
        End Get
        Set(ByVal Value As String)
            _DataInput3 = Value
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
    ''' FlagN1 and FlagN2 default to fixed nonzero Doubles, not 0.
    ''' </summary>
    Private _FlagN1 As Double = 8208
    Public Property FlagN1() As Double
        Get
            FlagN1 = _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property

    Private _FlagN2 As Double = 8216
    Public Property FlagN2() As Double
        Get
            FlagN2 = _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property

    ''' <summary>
    ''' DelFlag is stored as a Long and only read back through position 9. Nothing here interprets
    ''' its value.
    ''' </summary>
    Private _DelFlag As Long = 8224
    Public Property DelFlag() As Long
        Get
            DelFlag = _DelFlag
        End Get
        Set(ByVal Value As Long)
            _DelFlag = Value
        End Set
    End Property

    ''' <summary>
    ''' DataInput4 is declared after DelFlag and is reported last, at position 10, so the positions
    ''' follow declaration order rather than grouping the DataInput fields.
    ''' </summary>
    Private _DataInput4 As String = ""
    Public Property DataInput4() As String
        Get
            DataInput4 = _DataInput4
        End Get
        Set(ByVal Value As String)
            _DataInput4 = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the field for the inherited Pvt_Position: 0 ID, 1 FrmType, 2 DataInput1, 3
    ''' DataInput2, 4 DataInput3, 5 FlagC1, 6 FlagC2, 7 FlagN1, 8 FlagN2, 9 DelFlag, 10 DataInput4.
    ''' That makes 11 positions against 10 in Form17_2, so a caller walking positions must stop at
    ''' 10 here. Outside 0 to 10 the result is Nothing.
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
            CurrObjVal = DataInput3
            Exit Function

        ElseIf Pvt_Position = 5 Then
            CurrObjVal = FlagC1
            Exit Function

        ElseIf Pvt_Position = 6 Then
            CurrObjVal = FlagC2
            Exit Function

        ElseIf Pvt_Position = 7 Then
            CurrObjVal = FlagN1
            Exit Function

        ElseIf Pvt_Position = 8 Then
            CurrObjVal = FlagN2
            Exit Function

        ElseIf Pvt_Position = 9 Then
            ' DelFlag comes back boxed as a Long here. In Form17_2 the same name sits at position
            ' 8, so an index cannot be carried from one class to the other.
            CurrObjVal = DelFlag
            Exit Function

        ElseIf Pvt_Position = 10 Then
            CurrObjVal = DataInput4
            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Gives the column type for the position, in the same order as CurrObjVal and GetObjName. An
    ''' unmatched position returns 0, the enum's default.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        If Pvt_Position = 0 Then
            CurrObjOleDataType = 8156

            Exit Function

        ElseIf Pvt_Position = 1 Then
            CurrObjOleDataType = 8160

            Exit Function

        ElseIf Pvt_Position = 2 Then
            CurrObjOleDataType = 8164

            Exit Function

        ElseIf Pvt_Position = 3 Then
            CurrObjOleDataType = 8168

            Exit Function

        ElseIf Pvt_Position = 4 Then
            CurrObjOleDataType = 8172

            Exit Function

        ElseIf Pvt_Position = 5 Then
            CurrObjOleDataType = 8176

            Exit Function

        ElseIf Pvt_Position = 6 Then
            CurrObjOleDataType = 8180

            Exit Function

        ElseIf Pvt_Position = 7 Then
            CurrObjOleDataType = 8184

            Exit Function

        ElseIf Pvt_Position = 8 Then
            CurrObjOleDataType = 8188

            Exit Function

        ElseIf Pvt_Position = 9 Then
            CurrObjOleDataType = 8192

            Exit Function

        ElseIf Pvt_Position = 10 Then
            ' Position 10 appears in all three methods. Dropping it from one of them leaves
            ' DataInput4 with a value but no name or type.
            CurrObjOleDataType = 8196

            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Returns the property name for the position. Together with CurrObjVal and CurrObjOleDataType
    ''' it describes one column, so the three chains must list the same fields in the same order.
    ''' For example, position 4 yields "DataInput3", its string value and the type in branch 4.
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
            GetObjName = "DataInput3"

            Exit Function

        ElseIf Pvt_Position = 5 Then
            GetObjName = "FlagC1"

            Exit Function

        ElseIf Pvt_Position = 6 Then
            GetObjName = "FlagC2"

            Exit Function

        ElseIf Pvt_Position = 7 Then
            GetObjName = "FlagN1"

            Exit Function

        ElseIf Pvt_Position = 8 Then
            GetObjName = "FlagN2"

            Exit Function

        ElseIf Pvt_Position = 9 Then
            GetObjName = "DelFlag"

            Exit Function

        ElseIf Pvt_Position = 10 Then
            GetObjName = "DataInput4"

            Exit Function

        End If

    End Function

End Class
