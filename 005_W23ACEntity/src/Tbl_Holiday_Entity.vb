Imports System.Data.OleDb
''' <summary>
''' Holding-company row whose eleven columns, positions 0 to 10, are read through the inherited
''' Pvt_Position. The value, name and type switches below must keep the same order. CurrObjVal
''' returns Object, so the compiler cannot catch a switch whose value type disagrees with its OleDb
''' type.
''' </summary>
<Serializable()>
Public Class Tbl_Holiday_Entity
    Inherits Entity_BaseClass

#Region "private variables"

    ''' <summary>
    ''' With zero and empty-string defaults, every mapped column has a value on a new record.
    ''' </summary>
    Private _Id As Long = CLng(0)
    ''' <summary>
    ''' ComName, CIN and Holiding are free text with no checks; the setters accept any string,
    ''' including Nothing.
    ''' </summary>
    Private _ComName As String = ""
    Private _CIN As String = ""
    Private _Holiding As String = ""
    ''' <summary>
    ''' Fyear sits at position 4, after the three text columns, and is mapped to BigInt.
    ''' </summary>
    Private _Fyear As Long = 0
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    ''' <summary>
    ''' FlagN1 is a Double here while FlagN2 and FlagN3 stay Long. The type switch matches this by
    ''' returning OleDbType.Double at position 8 and BigInt at 9 and 10.
    ''' </summary>
    Private _FlagN1 As Double = CDbl(0)
    Private _FlagN2 As Long = CLng(0)
    Private _FlagN3 As Long = CLng(0)

#End Region
#Region " Public Variables "
    ''' <summary>
    ''' DeleteRow has no position, so none of the switches ever reports it.
    ''' </summary>
    Public DeleteRow As Integer = CInt(0)
#End Region

    Sub New()
        ' Passes G_TBLHOLDINGTABLE to the Entity_BaseClass constructor.
        MyBase.New(G_TBLHOLDINGTABLE)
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
    Public Property ComName() As String
        Get
            Return Me._ComName
        End Get
        Set(ByVal Value As String)
            Me._ComName = Value
        End Set
    End Property

    Public Property CIN() As String
        Get
            Return Me._CIN
        End Get
        Set(ByVal Value As String)
            Me._CIN = Value
        End Set
    End Property
    Public Property Holiding() As String
        Get
            Return Me._Holiding
        End Get
        Set(ByVal Value As String)
            Me._Holiding = Value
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
    Public Property FlagN1() As Double
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal Value As Double)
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
    ''' Get Value Given By Top Pvt_Position
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function CurrObjVal() As Object
        ' For example, position 3 returns Holiding as a String, which GetObjName names "Holiding"
        ' and CurrObjOleDataType types as VarChar. Position 8 returns FlagN1 boxed as a Double.
        ' Positions outside 0 to 10 fall through and return Nothing.
        Select Case Me.Pvt_Position
            Case 0
                Return Id
            Case 1
                Return ComName
            Case 2
                Return CIN
            Case 3
                Return Holiding
            Case 4
                Return Fyear
            Case 5
                Return FlagC1
            Case 6
                Return FlagC2
            Case 7
                Return FlagC3
            Case 8
                ' FlagN1 comes back as a boxed Double rather than a Long, unlike in the stock and
                ' principal-business records.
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
        ' The names are string literals copied from the property names, so a property rename
        ' leaves them unchanged. An unmatched position returns Nothing.
        Select Case Me.Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "ComName"
            Case 2
                Return "CIN"
            Case 3
                Return "Holiding"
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
        ' Strings map to VarChar, Longs to BigInt and the Double FlagN1 to OleDbType.Double. An
        ' unmatched position returns the enum's zero value, OleDbType.Empty.
        Select Case Me.Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.BigInt
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.Double
            Case 9
                Return OleDbType.BigInt
            Case 10
                Return OleDbType.BigInt
        End Select
    End Function
End Class
