''' <summary>
''' Serializable row for the GNL2 table, with positions 0 to 15. The three overrides are meant to be
''' read at the same Pvt_Position to get one column's value, OLE DB type and name. Any field that is
''' inserted or moved must therefore shift its index identically in all three.
''' </summary>
<Serializable()>
Public Class FormGNL2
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
    ''' ID starts at 0, since Nothing on a Long is zero, and is sent as BigInt at position 0.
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
    ''' Amount starts at 0.0 and is the Double at position 1.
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
    ''' ElementName is VarWChar text at position 2 with an empty default.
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
    ''' FYear defaults to 0 and is sent as BigInt at position 3, so an unset year is saved as zero.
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
    ''' New rows carry this form-type text, led by the 3C230 code named in the summary, until a
    ''' caller overwrites it. It is written at position 4.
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
    ''' DataInput is text at position 5, starting empty.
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
    ''' FlagC1 to FlagC5 occupy positions 6 to 10 and start as empty strings.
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
    ''' FlagN1 to FlagN5 occupy positions 11 to 15 and start at 0.0, since Nothing on a Double is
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
        ' TableName.GNL2 passed to the base constructor binds this row's sixteen positions to the
        ' GNL2 table.
        MyBase.new(TableName.GNL2)
    End Sub

    ''' <summary>
    ''' Returns the current position's field as Object, boxing Long and Double values. A position
    ''' outside 0 to 15 matches no case, so the function returns Nothing.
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
    ''' For example, position 1 returns Double here, Amount from CurrObjVal and OrdinalCol.Amount
    ''' from GetObjName. BigInt appears only at 0 and 3, Double at 1 and 11 to 15, and VarWChar
    ''' elsewhere. An unmatched position returns OleDbType.Empty.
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
    ''' Returns the OrdinalCol member for the current column; FrmType maps to OrdinalCol.Frm_Type.
    ''' Positions beyond 0 to 15 return Nothing.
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
