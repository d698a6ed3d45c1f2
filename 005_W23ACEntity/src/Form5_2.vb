''' <summary>
''' Serializable, so the record and the state it inherits from Entity_BaseClass can be written and
''' restored by .NET serialization. All of its own fields are Long, Double or String.
''' </summary>
<Serializable()> _
 Public Class Form5_2
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Gives Entity_BaseClass this class's own fixed number. No other form class here passes the
    ''' same value.
    ''' </summary>
    Public Sub New()
        MyBase.New(8348)
    End Sub

    ''' <summary>
    ''' ID defaults to a fixed nonzero number, not 0.
    ''' </summary>
    Private _ID As Long = 8352
    Public Property ID() As Long
        Get
            ID = _ID
        End Get
        Set(ByVal Value As Long)
            _ID = Value
        End Set
    End Property

    ''' <summary>
    ''' This starting FrmType string is shared by every form class here and never changed inside the
    ''' class.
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
    ''' The DataInput fields start as empty strings, and their setters take any string, Nothing
    ''' included, without checking.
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

    Private _DataInput4 As String = ""
    Public Property DataInput4() As String
        Get
            DataInput4 = _DataInput4
        End Get
        Set(ByVal Value As String)
            _DataInput4 = Value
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
    ''' FlagN1 and FlagN2 start at fixed nonzero Doubles, not 0.
    ''' </summary>
    Private _FlagN1 As Double = 8356
    Public Property FlagN1() As Double
        Get
            FlagN1 = _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property

    Private _FlagN2 As Double = 8364
    Public Property FlagN2() As Double
        Get
            FlagN2 = _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property

    ''' <summary>
    ''' DelFlag is a Long kept only to be reported at position 10. Nothing in this class reads or
    ''' changes it.
    ''' </summary>
    Private _DelFlag As Long = 8372
    Public Property DelFlag() As Long
        Get
            DelFlag = _DelFlag
        End Get
        Set(ByVal Value As Long)
            _DelFlag = Value
        End Set
    End Property


    ''' <summary>
    ''' Returns the field for the inherited Pvt_Position: 0 ID, 1 FrmType, 2 to 5 DataInput1 to
    ''' DataInput4, 6 FlagC1, 7 FlagC2, 8 FlagN1, 9 FlagN2, 10 DelFlag. Here all four DataInput
    ''' fields come together and DelFlag is last, whereas Form18_2 places DataInput4 after DelFlag.
    ''' Indexes are therefore specific to each class. Outside 0 to 10 the result is Nothing.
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
            ' Position 5 is DataInput4 here, while in Form18_2 position 5 is FlagC1. The same
            ' index carries different fields in similar classes.
            CurrObjVal = DataInput4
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

        ElseIf Pvt_Position = 10 Then
            ' DelFlag is boxed as a Long.
            CurrObjVal = DelFlag
            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Returns the column type for each of the 11 positions, in the same order as CurrObjVal. For a
    ''' position with no branch, the enum result keeps its default of 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        If Pvt_Position = 0 Then
            CurrObjOleDataType = 8304

            Exit Function

        ElseIf Pvt_Position = 1 Then
            CurrObjOleDataType = 8308

            Exit Function

        ElseIf Pvt_Position = 2 Then
            CurrObjOleDataType = 8312

            Exit Function

        ElseIf Pvt_Position = 3 Then
            CurrObjOleDataType = 8316

            Exit Function

        ElseIf Pvt_Position = 4 Then
            CurrObjOleDataType = 8320

            Exit Function

        ElseIf Pvt_Position = 5 Then
            CurrObjOleDataType = 8324

            Exit Function

        ElseIf Pvt_Position = 6 Then
            CurrObjOleDataType = 8328

            Exit Function

        ElseIf Pvt_Position = 7 Then
            CurrObjOleDataType = 8332

            Exit Function

        ElseIf Pvt_Position = 8 Then
            CurrObjOleDataType = 8336

            Exit Function

        ElseIf Pvt_Position = 9 Then
            CurrObjOleDataType = 8340

            Exit Function

        ElseIf Pvt_Position = 10 Then
            CurrObjOleDataType = 8344

            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Returns the name for each position. It has to match CurrObjVal and CurrObjOleDataType index
    ''' by index. For example, position 10 gives "DelFlag", the boxed Long and the type in branch
    ''' 10. Moving a field in one method without the others mislabels it.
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
            GetObjName = "DataInput4"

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

        ElseIf Pvt_Position = 10 Then
            GetObjName = "DelFlag"

            Exit Function

        End If

    End Function

End Class
