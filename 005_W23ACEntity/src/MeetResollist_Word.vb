Imports W23AC.Common.BaseUtil
''' <remarks>
''' Table: f_MeetResollist
''' </remarks>
<Serializable()> _
Public Class MeetResollist_Word
    Inherits EntityBaseNew

#Region " Constructor "
    ''' <summary>
    ''' Builds an empty record with numeric fields at zero and text fields at empty strings, so
    ''' every position below yields a value even before any property is set.
    ''' </summary>
    Public Sub New()
        ' The 10 passed to the base equals the number of positions (0 through 9) handled by the
        ' three Select Case methods below. Adding or removing a column means changing this count
        ' and all three methods together.
        MyBase.New(10)
    End Sub

#End Region

#Region " Properties "
    ''' <summary>
    ''' Row key, returned by GetId and emitted at position 0.
    ''' </summary>
    Private _Id As Long = 0
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal Value As Long)
            _Id = Value
        End Set
    End Property

    Private _ResolutionID As Long = 0
    Public Property ResolutionID() As Long
        Get
            Return _ResolutionID
        End Get
        Set(ByVal Value As Long)
            _ResolutionID = Value
        End Set
    End Property

    ''' <summary>
    ''' Link to the parent meeting, filled by SetMasterId and emitted at position 2; a record
    ''' written before SetMasterId runs carries 0 here.
    ''' </summary>
    Private _MeetmasterId As Long = 0
    Public Property MeetmasterId() As Long
        Get
            Return _MeetmasterId
        End Get
        Set(ByVal Value As Long)
            _MeetmasterId = Value
        End Set
    End Property

    Private _Fyear As Long = 0
    Public Property Fyear() As Long
        Get
            Return _Fyear
        End Get
        Set(ByVal Value As Long)
            _Fyear = Value
        End Set
    End Property

    ''' <summary>
    ''' The three text and three numeric flag fields default to "" and 0.0 rather than Nothing, so
    ''' positions 4 to 9 always supply a value.
    ''' </summary>
    Private _FlagC1 As String = ""
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property

    Private _FlagC2 As String = ""
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal Value As String)
            _FlagC2 = Value
        End Set
    End Property

    Private _FlagC3 As String = ""
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal Value As String)
            _FlagC3 = Value
        End Set
    End Property

    Private _FlagN1 As Double = 0.0
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property

    Private _FlagN2 As Double = 0.0
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property

    Private _FlagN3 As Double = 0.0
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal Value As Double)
            _FlagN3 = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts at the not-deleted constant and is only read back through IsDeleteRow; it has no
    ''' position in the mapping, so it is never written as a column.
    ''' </summary>
    Private _DeleteRow As Integer = E2WebCtlConst.Not_Delete_Flag
    Public Property DeleteRow() As Integer
        Get
            Return Me._DeleteRow
        End Get
        Set(ByVal value As Integer)
            Me._DeleteRow = value
        End Set
    End Property

#End Region

#Region "Method"
    ''' <summary>
    ''' Returns the field value at the inherited Position. The order must match GetObjName and
    ''' CurrObjOleDataType case by case: Position 3 gives Fyear, column Const_f_MeetResollist_Fyear,
    ''' type Currency. A Position outside 0 to 9 matches no case, so the function returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object

        Select Case Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.ResolutionID
            Case 2
                Return Me.MeetmasterId
            Case 3
                Return Me.Fyear
            Case 4
                Return Me.FlagC1
            Case 5
                Return Me.FlagC2
            Case 6
                Return Me.FlagC3
            Case 7
                Return Me.FlagN1
            Case 8
                Return Me.FlagN2
            Case 9
                Return Me.FlagN3
        End Select

    End Function

    ''' <summary>
    ''' Column name for the current Position. Position 0 and flag positions 4 to 9 use the shared
    ''' Const_Table_Summery_Table constants, while positions 1 to 3 use names specific to this
    ''' table.
    ''' </summary>
    Public Overrides Function GetObjName() As Object

        Select Case Position
            Case 0
                Return Const_Table_Summery_Table_Id
            Case 1
                Return Const_f_MeetResollist_ResolutionID
            Case 2
                Return Const_f_MeetResollist_MeetmasterId
            Case 3
                Return Const_f_MeetResollist_Fyear
            Case 4
                Return Const_Table_Summery_Table_FlagC1
            Case 5
                Return Const_Table_Summery_Table_FlagC2
            Case 6
                Return Const_Table_Summery_Table_FlagC3
            Case 7
                Return Const_Table_Summery_Table_FlagN1
            Case 8
                Return Const_Table_Summery_Table_FlagN2
            Case 9
                Return Const_Table_Summery_Table_FlagN3
        End Select

    End Function

    ''' <summary>
    ''' Parameter type for the current Position: the Long and Double fields are all declared as
    ''' Currency and the String flags as VarWChar. An unmatched Position falls through and returns
    ''' the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType

        Select Case Position
            Case 0
                Return OleDb.OleDbType.Currency
            Case 1
                Return OleDb.OleDbType.Currency
            Case 2
                Return OleDb.OleDbType.Currency
            Case 3
                Return OleDb.OleDbType.Currency
            Case 4
                Return OleDb.OleDbType.VarWChar
            Case 5
                Return OleDb.OleDbType.VarWChar
            Case 6
                Return OleDb.OleDbType.VarWChar
            Case 7
                Return OleDb.OleDbType.Currency
            Case 8
                Return OleDb.OleDbType.Currency
            Case 9
                Return OleDb.OleDbType.Currency
        End Select

    End Function

    Public Overrides Function GetTableName() As String
        Return Const_f_MeetResollist
    End Function

    Public Overrides Function GetId() As Long

        Return Me.Id

    End Function

    Public Overrides Function IsDeleteRow() As Integer

        Return Me.DeleteRow

    End Function

    ''' <summary>
    ''' Always returns "Y", whereas OtherInvite_Word returns an empty string.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String

        Return "Y"
    End Function

    ''' <summary>
    ''' Receives the parent meeting's key so that position 2 carries it when the record is written.
    ''' </summary>
    Public Overrides Sub SetMasterId(ByVal MasterID As Long)

        ''meet ID
        Me.MeetmasterId = MasterID

    End Sub

#End Region
End Class
