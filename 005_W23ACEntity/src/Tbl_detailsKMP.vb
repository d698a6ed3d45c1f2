Imports System.Data.OleDb
''' <summary>
''' Key managerial personnel row built on EntityBaseNew. Besides the three switches on the inherited
''' Position, it overrides GetTableName, GetId, IsDeleteRow and GetDelFlag. These return a fixed
''' table name, the Id value, the DeleteRow value and the column name FlagC2.
''' </summary>
<Serializable()>
Public Class Tbl_detailsKMP
    Inherits EntityBaseNew

#Region " Private Variables "
    ''' <summary>
    ''' Id is position 0 and is also what GetId returns, so both read the same field through the
    ''' property.
    ''' </summary>
    Private _Id As Long = CLng(0)
    ''' <summary>
    ''' Director Id
    ''' </summary>
    ''' <remarks></remarks>
    Private _DirId As Long = CLng(0)
    ''' <summary>
    ''' Yes or No
    ''' </summary>
    ''' <remarks></remarks>
    Private _WethAttendAGM As String = ""
    ''' <summary>
    ''' EquityNo is a Double, and position 3 is typed OleDbType.Double to match. DirId, above, is a
    ''' Long at position 1 typed BigInt.
    ''' </summary>
    Private _EquityNo As Double = CDbl(0)
    ''' <summary>
    ''' Fyear is position 4, after the director, attendance and equity columns, and is typed BigInt.
    ''' </summary>
    Private _Fyear As Long = 0
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagN1 As Long = CLng(0)
    Private _FlagN2 As Long = CLng(0)
    Private _FlagN3 As Long = CLng(0)
    ''' <summary>
    ''' _DeleteRow is backed by a property instead of a public field and feeds IsDeleteRow. It has
    ''' no position, so it is never reported as a column.
    ''' </summary>
    Private _DeleteRow As Int32 = CInt(0)
#End Region

    Sub New()
        ' Passes G_TBLOTHERDIRECTOR to EntityBaseNew; GetTableName separately returns its own
        ' literal.
        MyBase.New(G_TBLOTHERDIRECTOR)

    End Sub
    ''' <summary>
    ''' column Id
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Id() As Long
        Get
            Return Me._Id
        End Get
        Set(ByVal Value As Long)
            Me._Id = Value
        End Set
    End Property
    ''' <summary>
    ''' column DirId
    ''' </summary>
    ''' <remarks></remarks>
    Public Property DirId() As Long
        Get
            Return Me._DirId
        End Get
        Set(ByVal Value As Long)
            Me._DirId = Value
        End Set
    End Property
    ''' <summary>
    ''' column WethAttendAGM
    ''' </summary>
    ''' <remarks></remarks>
    Public Property WethAttendAGM() As String
        Get
            Return Me._WethAttendAGM
        End Get
        Set(ByVal Value As String)
            Me._WethAttendAGM = Value
        End Set
    End Property
    ''' <summary>
    ''' column EquityNo
    ''' </summary>
    ''' <remarks></remarks>
    Public Property EquityNo() As Double
        Get
            Return Me._EquityNo
        End Get
        Set(ByVal Value As Double)
            Me._EquityNo = Value
        End Set
    End Property
    ''' <summary>
    ''' column Fyear
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Fyear() As Long
        Get
            Return Me._Fyear
        End Get
        Set(ByVal Value As Long)
            Me._Fyear = Value
        End Set
    End Property
    ''' <summary>
    ''' column FlagC1
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal Value As String)
            Me._FlagC1 = Value
        End Set
    End Property
    ''' <summary>
    ''' column FlagC2
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal Value As String)
            Me._FlagC2 = Value
        End Set
    End Property
    ''' <summary>
    ''' column FlagC3
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FlagC3() As String
        Get
            Return Me._FlagC3
        End Get
        Set(ByVal Value As String)
            Me._FlagC3 = Value
        End Set
    End Property
    ''' <summary>
    ''' column FlagN1
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FlagN1() As Long
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal Value As Long)
            Me._FlagN1 = Value
        End Set
    End Property
    ''' <summary>
    ''' column FlagN2
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FlagN2() As Long
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal Value As Long)
            Me._FlagN2 = Value
        End Set
    End Property
    ''' <summary>
    ''' column FlagN3
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FlagN3() As Long
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal Value As Long)
            Me._FlagN3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0; within this class only IsDeleteRow reads it.
    ''' </summary>
    Public Property DeleteRow() As Int32
        Get
            Return Me._DeleteRow
        End Get
        Set(ByVal Value As Int32)
            Me._DeleteRow = Value
        End Set
    End Property

    ''' <summary>
    ''' Get Value Given By Top Position
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function CurrObjVal() As Object
        ' Switches on Position, not the Pvt_Position used by the Entity_BaseClass records. For
        ' example, position 2 returns WethAttendAGM, a String named "WethAttendAGM" and typed
        ' VarChar. A position outside 0 to 10 returns Nothing.
        Select Case Me.Position
            Case 0
                Return Id
            Case 1
                Return DirId
            Case 2
                Return WethAttendAGM
            Case 3
                Return EquityNo
            Case 4
                Return Fyear
            Case 5
                Return FlagC1
            Case 6
                Return FlagC2
            Case 7
                Return FlagC3
            Case 8
                Return FlagN1
            Case 9
                Return FlagN2
            Case 10
                Return FlagN3

        End Select

    End Function
    ''' <summary>
    ''' Get Name Of Mapped Column
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetObjName() As Object
        ' Column names are literals that must match the table's columns. Position 6 gives FlagC2,
        ' the same name GetDelFlag returns.
        Select Case Me.Position
            Case 0
                Return "Id"
            Case 1
                Return "DirId"
            Case 2
                Return "WethAttendAGM"
            Case 3
                Return "EquityNo"
            Case 4
                Return "Fyear"
            Case 5
                Return "FlagC1"
            Case 6
                Return "FlagC2"
            Case 7
                Return "FlagC3"
            Case 8
                Return "FlagN1"
            Case 9
                Return "FlagN2"
            Case 10
                Return "FlagN3"
        End Select
    End Function
    ''' <summary>
    ''' Get OleDb Type Of Mapped Column
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        ' Positions 0, 1, 4 and 8 to 10 are BigInt for the Long fields, 3 is Double for EquityNo
        ' and the rest are VarChar. Unmatched positions give OleDbType.Empty.
        Select Case Me.Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.BigInt
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.Double
            Case 4
                Return OleDbType.BigInt
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.BigInt
            Case 9
                Return OleDbType.BigInt
            Case 10
                Return OleDbType.BigInt
        End Select
    End Function
    ''' <summary>
    ''' Table Name 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetTableName() As String
        ' A fixed literal that depends on no field value and not on the constant given to the
        ' constructor.
        Return "tbl_detailsKMP"
    End Function
    ''' <summary>
    ''' Record Id
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetId() As Long
        ' Returns the same value CurrObjVal yields at position 0.
        Return Me.Id
    End Function
    ''' <summary>
    ''' Called When Row is Deleted  
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function IsDeleteRow() As Integer
        ' Returns the DeleteRow property unchanged, which is 0 unless a caller set it; the class
        ' gives no meaning to other values.
        Return Me.DeleteRow
    End Function
    ''' <summary>
    ''' Called When Row is Deleted  
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetDelFlag() As String
        ' Returns a column name, not a value. "FlagC2" is also what GetObjName returns at position
        ' 6, so renaming or moving that column means changing both literals.
        Return "FlagC2"
    End Function
End Class
