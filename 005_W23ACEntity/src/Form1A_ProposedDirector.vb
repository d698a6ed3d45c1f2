''' <summary>
''' Serializable row for the proposed-director table, with fourteen positions from 0 to 13. Reading
''' CurrObjVal, CurrObjOleDataType and GetObjName at the same Pvt_Position gives one column's value,
''' type and name. Because of that, the three Select Case blocks must keep identical index order.
''' </summary>
<Serializable()>
Public Class Form1A_ProposedDirector
    Inherits Entity_BaseClass
#Region "Properties"

    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal Value As Integer)
            _ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Nothing on an Integer is 0, so ID starts at zero. It is declared to the database as BigInt
    ''' at position 0.
    ''' </summary>
    Private _ID As Integer = Nothing

    ''' <summary>
    '''  3C111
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
    ''' Unlike the GNL rows, FrmType here starts as an empty string. A new row therefore sends empty
    ''' text at position 1 unless a caller sets a code such as the 3C111 in the summary.
    ''' </summary>
    Private _FrmType As String = ""

    Public Property DirMasterID() As Integer
        Get
            Return _DirMasterID
        End Get
        Set(ByVal Value As Integer)
            _DirMasterID = Value
        End Set
    End Property
    ''' <summary>
    ''' DirMasterID starts at 0 and is written at position 2 as BigInt, which holds any Integer
    ''' value.
    ''' </summary>
    Private _DirMasterID As Integer = Nothing

    Public Property IsDeleted() As String
        Get
            Return _IsDeleted
        End Get
        Set(ByVal Value As String)
            _IsDeleted = Value
        End Set
    End Property
    ''' <summary>
    ''' Deletion state in this table is text, sent as VarWChar at position 3 and starting empty. It
    ''' is not a numeric flag.
    ''' </summary>
    Private _IsDeleted As String = ""

    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property
    ''' <summary>
    ''' FlagC1 to FlagC5 take positions 4 to 8 in that order, and each defaults to an empty string.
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
    ''' FlagN1 to FlagN5 take positions 9 to 13 and start at 0.0, since Nothing on a Double is zero.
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
        ' Passing TableName.Frm1AProposedDirector ties every instance to that table for the base
        ' class's generic work.
        MyBase.new(TableName.Frm1AProposedDirector)
    End Sub

    ''' <summary>
    ''' Returns the current position's field as Object, boxing Integer and Double values. When
    ''' Pvt_Position is outside 0 to 13, no case matches and the result is Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0 : Return ID
            Case 1 : Return FrmType
            Case 2 : Return DirMasterID
            Case 3 : Return IsDeleted
            Case 4 : Return FlagC1
            Case 5 : Return FlagC2
            Case 6 : Return FlagC3
            Case 7 : Return FlagC4
            Case 8 : Return FlagC5
            Case 9 : Return FlagN1
            Case 10 : Return FlagN2
            Case 11 : Return FlagN3
            Case 12 : Return FlagN4
            Case 13 : Return FlagN5
        End Select
    End Function

    ''' <summary>
    ''' Positions 0 and 2 are the only BigInt entries, 1 to 8 are VarWChar and 9 to 13 are Double.
    ''' For example, position 2 gives BigInt here, DirMasterID from CurrObjVal and
    ''' OrdinalCol.DirMasterID from GetObjName. An unmatched position returns OleDbType.Empty, the
    ''' enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0 : Return Data.OleDb.OleDbType.BigInt
            Case 1 : Return Data.OleDb.OleDbType.VarWChar
            Case 2 : Return Data.OleDb.OleDbType.BigInt
            Case 3 : Return Data.OleDb.OleDbType.VarWChar
            Case 4 : Return Data.OleDb.OleDbType.VarWChar
            Case 5 : Return Data.OleDb.OleDbType.VarWChar
            Case 6 : Return Data.OleDb.OleDbType.VarWChar
            Case 7 : Return Data.OleDb.OleDbType.VarWChar
            Case 8 : Return Data.OleDb.OleDbType.VarWChar
            Case 9 : Return Data.OleDb.OleDbType.Double
            Case 10 : Return Data.OleDb.OleDbType.Double
            Case 11 : Return Data.OleDb.OleDbType.Double
            Case 12 : Return Data.OleDb.OleDbType.Double
            Case 13 : Return Data.OleDb.OleDbType.Double
        End Select
    End Function
    ''' <summary>
    ''' Returns the OrdinalCol member for the current position, with FrmType mapping to
    ''' OrdinalCol.Frm_Type. Any position past 13 or below 0 gives Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0 : Return OrdinalCol.ID
            Case 1 : Return OrdinalCol.Frm_Type
            Case 2 : Return OrdinalCol.DirMasterID
            Case 3 : Return OrdinalCol.IsDeleted
            Case 4 : Return OrdinalCol.FlagC1
            Case 5 : Return OrdinalCol.FlagC2
            Case 6 : Return OrdinalCol.FlagC3
            Case 7 : Return OrdinalCol.FlagC4
            Case 8 : Return OrdinalCol.FlagC5
            Case 9 : Return OrdinalCol.FlagN1
            Case 10 : Return OrdinalCol.FlagN2
            Case 11 : Return OrdinalCol.FlagN3
            Case 12 : Return OrdinalCol.FlagN4
            Case 13 : Return OrdinalCol.FlagN5
        End Select
    End Function

#End Region


End Class
