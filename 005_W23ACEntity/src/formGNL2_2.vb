''' <summary>
''' Serializable row for the GNL2_2 table, holding eleven columns at positions 0 to 10. CurrObjVal,
''' CurrObjOleDataType and GetObjName all branch on the same Pvt_Position, so each index must name
''' the same field in all three; a field added or moved must change at that index in every method.
''' </summary>
<Serializable()>
Public Class FormGNL2_2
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
    ''' Assigning Nothing to a Long gives 0, so a new row's ID is zero until it is set.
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
    ''' A new row carries this form-type text until a caller replaces it. Its leading code is the
    ''' 3C230 listed in the summary, and it is written at position 1.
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
    ''' Nothing on a Double yields 0.0, so FlagN1 and FlagN2 start at zero, not at a database null.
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
    ''' DelFlag starts at 0 and is sent as BigInt at position 9.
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
    ''' DataInput4 sits at the last position, 10, after DelFlag, although its name groups with the
    ''' other DataInput fields. The Select Case indexes set the column order, not the names.
    ''' </summary>
    Private _DataInput4 As String = ""

#End Region


#Region "Methods"

    Public Sub New()
        ' The TableName member passed to the base constructor binds this row to GNL2_2. Passing
        ' another member would aim the base class's reads and saves at a different table.
        MyBase.new(TableName.GNL2_2)
    End Sub

    ''' <summary>
    ''' Returns the field at the current position as Object, boxing the Long and Double values. A
    ''' position outside 0 to 10 matches no case, so the function returns Nothing.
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
    ''' For example, at position 7 this returns Double, CurrObjVal returns FlagN1 and GetObjName
    ''' returns OrdinalCol.FlagN1, so together they describe one column. An unmatched position falls
    ''' through and returns the enum's zero value, OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0 : Return Data.OleDb.OleDbType.BigInt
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
    ''' Returns the OrdinalCol member naming the column at the current position. FrmType is the one
    ''' property whose member is spelled differently, as OrdinalCol.Frm_Type. An unmatched position
    ''' gives Nothing.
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
