Imports W23AC.Common.BaseUtil
''' <remarks>
''' Table: f_OtherInvite
''' </remarks>
<Serializable()>
Public Class OtherInvite_Word
    Inherits EntityBaseNew

    ''委計 ID
    Private _Id As Long = 0
    ''' <summary>
    ''' Row key, returned by GetId and emitted at position 0.
    ''' </summary>
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal Value As Long)
            _Id = Value
        End Set
    End Property

    ''委計 名前
    Private _DelegateName As String = ""
    ''' <summary>
    ''' Emitted at position 1 as VarWChar under Const_f_Otherinvite_DelegateName; it starts as an
    ''' empty string, never Nothing.
    ''' </summary>
    Public Property DelegateName() As String
        Get
            Return _DelegateName
        End Get
        Set(ByVal Value As String)
            _DelegateName = Value
        End Set
    End Property

    ''委計 所属
    Private _DelegateDesing As String = ""
    ''' <summary>
    ''' Second text column, emitted at position 2, also as VarWChar.
    ''' </summary>
    Public Property DelegateDesing() As String
        Get
            Return _DelegateDesing
        End Get
        Set(ByVal Value As String)
            _DelegateDesing = Value
        End Set
    End Property

    ''' <summary>
    ''' Held as a Long and sent as Currency at position 3, the same as FYear at position 4; no
    ''' conversion happens in this class.
    ''' </summary>
    Private _Desgindate As Long = 0
    Public Property Desgindate() As Long
        Get
            Return _Desgindate
        End Get
        Set(ByVal Value As Long)
            _Desgindate = Value
        End Set
    End Property

    Private _FYear As Long = 0
    Public Property FYear() As Long
        Get
            Return _FYear
        End Get
        Set(ByVal Value As Long)
            _FYear = Value
        End Set
    End Property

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
    ''' Parent meeting key, placed last at position 11, unlike MeetResollist_Word where it sits at
    ''' position 2; filled by SetMasterId.
    ''' </summary>
    Private _MeetmasterId As Long = 0
    Public Property MeetmasterId() As Long
        Get
            Return Me._MeetmasterId
        End Get
        Set(ByVal value As Long)
            Me._MeetmasterId = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at the not-deleted constant and is read only through IsDeleteRow; it has no position
    ''' and is never written as a column.
    ''' </summary>
    Private _DeleteRow As Integer = E2WebCtlConst.Not_Delete_Flag
    Public Property DeleteRow As Integer
        Get
            Return Me._DeleteRow
        End Get
        Set(value As Integer)
            Me._DeleteRow = value
        End Set
    End Property


    #Region " Constructor "
    ''' <summary>
    ''' Starts every field at its default ("" or 0), so all twelve positions yield a value before
    ''' any setter runs.
    ''' </summary>
    Public Sub New()
        ' 12 equals the positions 0 through 11 handled below. Adding a column means raising this
        ' number and adding the same case to CurrObjVal, GetObjName and CurrObjOleDataType.
        MyBase.New(12)
    End Sub
    #End Region

    #Region "Method"

    ''' <summary>
    ''' Value at the inherited Position. For example, Position 11 returns MeetmasterId, which
    ''' GetObjName names Const_f_MeetResollist_MeetmasterId and CurrObjOleDataType types as
    ''' Currency. Positions outside 0 to 11 return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object

        Select Case Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.DelegateName
            Case 2
                Return Me.DelegateDesing
            Case 3
                Return Me.Desgindate
            Case 4
                Return Me.FYear
            Case 5
                Return Me.FlagC1
            Case 6
                Return Me.FlagC2
            Case 7
                Return Me.FlagC3
            Case 8
                Return Me.FlagN1
            Case 9
                Return Me.FlagN2
            Case 10
                Return Me.FlagN3
            Case 11
                Return Me.MeetmasterId
        End Select

    End Function

    ''' <summary>
    ''' Position 11 reuses the MeetmasterId column constant defined for f_MeetResollist, so renaming
    ''' that constant changes the column name for both tables. Positions 0 and 5 to 10 use the
    ''' shared Table_Summery constants.
    ''' </summary>
    Public Overrides Function GetObjName() As Object

        Select Case Position
            Case 0
                Return Const_Table_Summery_Table_Id
            Case 1
                Return Const_f_Otherinvite_DelegateName
            Case 2
                Return Const_f_Otherinvite_DelegateDesing
            Case 3
                Return Const_f_Otherinvite_Desgindate
            Case 4
                Return Const_f_Otherinvite_FYear
            Case 5
                Return Const_Table_Summery_Table_FlagC1
            Case 6
                Return Const_Table_Summery_Table_FlagC2
            Case 7
                Return Const_Table_Summery_Table_FlagC3
            Case 8
                Return Const_Table_Summery_Table_FlagN1
            Case 9
                Return Const_Table_Summery_Table_FlagN2
            Case 10
                Return Const_Table_Summery_Table_FlagN3
            Case 11
                Return Const_f_MeetResollist_MeetmasterId
        End Select

    End Function

    ''' <summary>
    ''' VarWChar for the five String fields (positions 1, 2, 5, 6 and 7) and Currency for every Long
    ''' and Double. An unmatched Position returns the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType

        Select Case Position
            Case 0
                Return OleDb.OleDbType.Currency
            Case 1
                Return OleDb.OleDbType.VarWChar
            Case 2
                Return OleDb.OleDbType.VarWChar
            Case 3
                Return OleDb.OleDbType.Currency
            Case 4
                Return OleDb.OleDbType.Currency
            Case 5
                Return OleDb.OleDbType.VarWChar
            Case 6
                Return OleDb.OleDbType.VarWChar
            Case 7
                Return OleDb.OleDbType.VarWChar
            Case 8
                Return OleDb.OleDbType.Currency
            Case 9
                Return OleDb.OleDbType.Currency
            Case 10
                Return OleDb.OleDbType.Currency
            Case 11
                Return OleDb.OleDbType.Currency
        End Select

    End Function

    Public Overrides Function GetTableName() As String
        Return Const_f_OtherInvite
    End Function

    Public Overrides Function GetId() As Long

        Return Me.Id

    End Function

    Public Overrides Function IsDeleteRow() As Integer

        Return Me.DeleteRow

    End Function

    ''' <summary>
    ''' Always returns an empty string, whereas MeetResollist_Word returns "Y".
    ''' </summary>
    Public Overrides Function GetDelFlag() As String

        Return ""
    End Function

    ''' <summary>
    ''' Stores the parent meeting key so that it is written at position 11.
    ''' </summary>
    Public Overrides Sub SetMasterId(ByVal MasterID As Long)

        Me.MeetmasterId = MasterID

    End Sub

#End Region

End Class
