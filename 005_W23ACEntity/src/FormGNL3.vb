''' <summary>
''' Serializable row for the GNL3 table, with sixteen columns at positions 0 to 15. The value, type
''' and name methods each switch on Pvt_Position. Reading all three at the same position gives one
''' complete column, so their case lists must stay in step whenever a field is added, removed or
''' reordered.
''' </summary>
<Serializable()>
Public Class FormGNL3
    Inherits Entity_BaseClass

#Region "Properties"
    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal Value As Long)
            _ID = Value
        End Set
    End Property
    ''' <summary>
    ''' ID defaults to 0, because Nothing on a Long is zero. It is sent as BigInt at position 0.
    ''' </summary>
    Private _ID As Long = Nothing

    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal Value As Double)
            _Amount = Value
        End Set
    End Property
    ''' <summary>
    ''' Amount defaults to 0.0 and is written as Double at position 1.
    ''' </summary>
    Private _Amount As Double = Nothing

    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal Value As String)
            _ElementName = Value
        End Set
    End Property
    ''' <summary>
    ''' ElementName is text at position 2 and starts as an empty string.
    ''' </summary>
    Private _ElementName As String = ""

    Public Property FYear() As Long
        Get
            Return _FYear
        End Get
        Set(ByVal Value As Long)
            _FYear = Value
        End Set
    End Property
    ''' <summary>
    ''' FYear starts at 0 and is written at position 3 as BigInt, so a row saved without a year
    ''' stores zero.
    ''' </summary>
    Private _FYear As Long = Nothing

    ''' <summary>
    ''' 3C230-Information of declarer
    ''' 4C230-Information of income derived
    ''' </summary>
    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal Value As String)
            _FrmType = Value
        End Set
    End Property
    ''' <summary>
    ''' Default form-type text, whose leading code is the 3C230 from the summary. It stays on every
    ''' new row until replaced and is written at position 4.
    ''' </summary>
    Private _FrmType As String = "3C230-Cổ đông sáng lập/Thông tin người nội bộ"

    Public Property DataInput() As String
        Get
            Return _DataInput
        End Get
        Set(ByVal Value As String)
            _DataInput = Value
        End Set
    End Property
    ''' <summary>
    ''' DataInput is the single free-text input at position 5 and defaults to empty.
    ''' </summary>
    Private _DataInput As String = ""

    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property
    ''' <summary>
    ''' FlagC1 to FlagC5 fill positions 6 to 10 in order, each starting as an empty string.
    ''' </summary>
    Private _FlagC1 As String = ""

    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal Value As String)
            _FlagC2 = Value
        End Set
    End Property
    Private _FlagC2 As String = ""

    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal Value As String)
            _FlagC3 = Value
        End Set
    End Property
    Private _FlagC3 As String = ""

    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal Value As String)
            _FlagC4 = Value
        End Set
    End Property
    Private _FlagC4 As String = ""

    Public Property FlagC5() As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal Value As String)
            _FlagC5 = Value
        End Set
    End Property
    Private _FlagC5 As String = ""

    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property
    ''' <summary>
    ''' FlagN1 to FlagN5 fill positions 11 to 15, each 0.0 by default, since Nothing on a Double is
    ''' zero.
    ''' </summary>
    Private _FlagN1 As Double = Nothing

    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property
    Private _FlagN2 As Double = Nothing

    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal Value As Double)
            _FlagN3 = Value
        End Set
    End Property
    Private _FlagN3 As Double = Nothing

    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal Value As Double)
            _FlagN4 = Value
        End Set
    End Property
    Private _FlagN4 As Double = Nothing

    Public Property FlagN5() As Double
        Get
            Return _FlagN5
        End Get
        Set(ByVal Value As Double)
            _FlagN5 = Value
        End Set
    End Property
    Private _FlagN5 As Double = Nothing

#End Region


#Region "Methods"

    Public Sub New()
        ' TableName.GNL3 passed to the base constructor is what links these positions to the GNL3
        ' table.
        MyBase.new(TableName.GNL3)
    End Sub

    ''' <summary>
    ''' Returns the field for the current Pvt_Position as Object, with Long and Double values boxed.
    ''' A position outside 0 to 15 reaches End Function without a Return, so the caller gets
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0 : Return ID
            Case 1 : Return Amount
            Case 2 : Return ElementName
            Case 3 : Return FYear
            Case 4 : Return FrmType
            Case 5 : Return DataInput
            Case 6 : Return FlagC1
            Case 7 : Return FlagC2
            Case 8 : Return FlagC3
            Case 9 : Return FlagC4
            Case 10 : Return FlagC5
            Case 11 : Return FlagN1
            Case 12 : Return FlagN2
            Case 13 : Return FlagN3
            Case 14 : Return FlagN4
            Case 15 : Return FlagN5
        End Select
    End Function

    ''' <summary>
    ''' For example, position 3 gives BigInt here, FYear from CurrObjVal and OrdinalCol.FYear from
    ''' GetObjName. The only BigInt entries are 0 and 3, Double appears at 1 and 11 to 15, and the
    ''' rest are VarWChar. An unmatched position yields OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0 : Return Data.OleDb.OleDbType.BigInt
            Case 1 : Return Data.OleDb.OleDbType.Double
            Case 2 : Return Data.OleDb.OleDbType.VarWChar
            Case 3 : Return Data.OleDb.OleDbType.BigInt
            Case 4 : Return Data.OleDb.OleDbType.VarWChar
            Case 5 : Return Data.OleDb.OleDbType.VarWChar
            Case 6 : Return Data.OleDb.OleDbType.VarWChar
            Case 7 : Return Data.OleDb.OleDbType.VarWChar
            Case 8 : Return Data.OleDb.OleDbType.VarWChar
            Case 9 : Return Data.OleDb.OleDbType.VarWChar
            Case 10 : Return Data.OleDb.OleDbType.VarWChar
            Case 11 : Return Data.OleDb.OleDbType.Double
            Case 12 : Return Data.OleDb.OleDbType.Double
            Case 13 : Return Data.OleDb.OleDbType.Double
            Case 14 : Return Data.OleDb.OleDbType.Double
            Case 15 : Return Data.OleDb.OleDbType.Double
        End Select
    End Function

    ''' <summary>
    ''' Returns the OrdinalCol member naming the current column. FrmType's member is spelled
    ''' Frm_Type, and an unmatched position returns Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0 : Return OrdinalCol.ID
            Case 1 : Return OrdinalCol.Amount
            Case 2 : Return OrdinalCol.ElementName
            Case 3 : Return OrdinalCol.FYear
            Case 4 : Return OrdinalCol.Frm_Type
            Case 5 : Return OrdinalCol.DataInput
            Case 6 : Return OrdinalCol.FlagC1
            Case 7 : Return OrdinalCol.FlagC2
            Case 8 : Return OrdinalCol.FlagC3
            Case 9 : Return OrdinalCol.FlagC4
            Case 10 : Return OrdinalCol.FlagC5
            Case 11 : Return OrdinalCol.FlagN1
            Case 12 : Return OrdinalCol.FlagN2
            Case 13 : Return OrdinalCol.FlagN3
            Case 14 : Return OrdinalCol.FlagN4
            Case 15 : Return OrdinalCol.FlagN5
        End Select
    End Function

#End Region


End Class
