''' <summary>
''' Serializable row for the GNL3_2 table, covering positions 0 to 10. The three overridden methods
''' must list the same field at each index, because the value, type and name read at one
''' Pvt_Position are taken together as one column.
''' </summary>
<Serializable()>
Public Class FormGNL3_2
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
    ''' ID starts at 0, the value Nothing gives a Long.
    ''' </summary>
    Private _ID As Long = Nothing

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
    ''' New rows start with this form-type text, led by the 3C230 code in the summary, and send it
    ''' at position 1 unless it is overwritten.
    ''' </summary>
    Private _FrmType As String = "3C230-Cổ đông sáng lập/Thông tin người nội bộ"

    Public Property DataInput1() As String
        Get
            Return _DataInput1
        End Get
        Set(ByVal Value As String)
            _DataInput1 = Value
        End Set
    End Property
    ''' <summary>
    ''' DataInput1 to DataInput3 take positions 2 to 4 and start empty.
    ''' </summary>
    Private _DataInput1 As String = ""

    Public Property DataInput2() As String
        Get
            Return _DataInput2
        End Get
        Set(ByVal Value As String)
            _DataInput2 = Value
        End Set
    End Property
    Private _DataInput2 As String = ""

    Public Property DataInput3() As String
        Get
            Return _DataInput3
        End Get
        Set(ByVal Value As String)
            _DataInput3 = Value
        End Set
    End Property
    Private _DataInput3 As String = ""

    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property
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

    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property
    ''' <summary>
    ''' FlagN1 and FlagN2 take positions 7 and 8 as Double and start at 0.0, not null.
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

    Public Property DelFlag() As Long
        Get
            Return _DelFlag
        End Get
        Set(ByVal Value As Long)
            _DelFlag = Value
        End Set
    End Property
    ''' <summary>
    ''' DelFlag is a Long that starts at 0 and is sent as BigInt at position 9.
    ''' </summary>
    Private _DelFlag As Long = Nothing

    Public Property DataInput4() As String
        Get
            Return _DataInput4
        End Get
        Set(ByVal Value As String)
            _DataInput4 = Value
        End Set
    End Property
    ''' <summary>
    ''' DataInput4 is placed at position 10, after DelFlag, so it is the final column read for this
    ''' row.
    ''' </summary>
    Private _DataInput4 As String = ""

#End Region


#Region "Methods"

    Public Sub New()
        ' TableName.GNL3_2 given to the base constructor fixes which table these eleven positions
        ' belong to.
        MyBase.new(TableName.GNL3_2)
    End Sub

    ''' <summary>
    ''' Returns the value at the current position as Object, boxing Long and Double. Any position
    ''' outside 0 to 10 matches no case and returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0 : Return ID
            Case 1 : Return FrmType
            Case 2 : Return DataInput1
            Case 3 : Return DataInput2
            Case 4 : Return DataInput3
            Case 5 : Return FlagC1
            Case 6 : Return FlagC2
            Case 7 : Return FlagN1
            Case 8 : Return FlagN2
            Case 9 : Return DelFlag
            Case 10 : Return DataInput4
        End Select
    End Function

    ''' <summary>
    ''' For example, position 9 returns BigInt here, DelFlag from CurrObjVal and OrdinalCol.DelFlag
    ''' from GetObjName. Positions 7 and 8 are the Double entries. An unmatched position returns
    ''' OleDbType.Empty, the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0 : Return Data.OleDb.OleDbType.VarWChar
            Case 1 : Return Data.OleDb.OleDbType.VarWChar
            Case 2 : Return Data.OleDb.OleDbType.VarWChar
            Case 3 : Return Data.OleDb.OleDbType.VarWChar
            Case 4 : Return Data.OleDb.OleDbType.VarWChar
            Case 5 : Return Data.OleDb.OleDbType.VarWChar
            Case 6 : Return Data.OleDb.OleDbType.VarWChar
            Case 7 : Return Data.OleDb.OleDbType.Double
            Case 8 : Return Data.OleDb.OleDbType.Double
            Case 9 : Return Data.OleDb.OleDbType.BigInt
            Case 10 : Return Data.OleDb.OleDbType.VarWChar
        End Select
    End Function

    ''' <summary>
    ''' Returns the OrdinalCol member for the current position, using OrdinalCol.Frm_Type for
    ''' FrmType. An unmatched position gives Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0 : Return OrdinalCol.ID
            Case 1 : Return OrdinalCol.Frm_Type
            Case 2 : Return OrdinalCol.DataInput1
            Case 3 : Return OrdinalCol.DataInput2
            Case 4 : Return OrdinalCol.DataInput3
            Case 5 : Return OrdinalCol.FlagC1
            Case 6 : Return OrdinalCol.FlagC2
            Case 7 : Return OrdinalCol.FlagN1
            Case 8 : Return OrdinalCol.FlagN2
            Case 9 : Return OrdinalCol.DelFlag
            Case 10 : Return OrdinalCol.DataInput4
        End Select
    End Function

#End Region


End Class
