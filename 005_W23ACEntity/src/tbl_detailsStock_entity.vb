Imports System.Data.OleDb
''' <summary>
''' Holds one stock-holding row as typed fields and exposes them to the base class through a
''' zero-based column index. The same index picks the value in CurrObjVal, the column name in
''' GetObjName and the OleDb type in CurrObjOleDataType. The three Select blocks must therefore list
''' the columns in the same order, positions 0 to 9.
''' </summary>
<Serializable()>
Public Class Tbl_detailsStock_Entity
    Inherits Entity_BaseClass

#Region " Private Variables "
    ''' <summary>
    ''' Every field starts as zero or an empty string. An unset record therefore still gives a
    ''' non-Nothing value for each mapped column, unless a caller assigns Nothing to a string
    ''' property.
    ''' </summary>
    Private _Id As Long = CLng(0)
    ''' <summary>
    ''' Details of Stocks 
    ''' </summary>
    ''' <remarks></remarks>
    Private _StockName As String = ""
    ''' <summary>
    ''' ISIN etc
    ''' </summary>
    ''' <remarks></remarks>
    Private _Code As String = ""
    ''' <summary>
    ''' Financial Year
    ''' </summary>
    ''' <remarks></remarks>
    Private _Fyear As Long = 0
    ''' <summary>
    ''' FlagC1 to FlagN3 carry no logic here. The C fields map to VarChar at positions 4 to 6 and
    ''' the N fields map to BigInt at positions 7 to 9.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagN1 As Long = CLng(0)
    Private _FlagN2 As Long = CLng(0)
    Private _FlagN3 As Long = CLng(0)

#End Region

#Region " Public Variables "
    ''' <summary>
    ''' DeleteRow is a public field outside the positional map, so none of the three Select blocks
    ''' ever returns it as a column.
    ''' </summary>
    Public DeleteRow As Integer = CInt(0)
#End Region

    ''' <summary>
    ''' Intialization
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        ' Hands G_TBLDTLOFStock to the Entity_BaseClass constructor; nothing in this class reads
        ' it back.
        MyBase.New(G_TBLDTLOFStock)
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
    ''' column StockName
    ''' </summary>
    ''' <remarks></remarks>
    Public Property StockName() As String
        Get
            Return Me._StockName
        End Get
        Set(ByVal Value As String)
            Me._StockName = Value
        End Set
    End Property
    ''' <summary>
    ''' column Code()
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Code() As String
        Get
            Return Me._Code
        End Get
        Set(ByVal Value As String)
            Me._Code = Value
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
    ''' Get Value Given By Top Pvt_Position
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function CurrObjVal() As Object
        ' Reads the inherited Pvt_Position. With position 3 the result is the Long Fyear, which
        ' GetObjName pairs with "Fyear" and CurrObjOleDataType pairs with BigInt. A position
        ' outside 0 to 9 matches no Case, so the function returns Nothing.
        Select Case Me.Pvt_Position
            Case 0
                Return Id
            Case 1
                Return StockName
            Case 2
                Return Code
            Case 3
                Return Fyear
            Case 4
                Return FlagC1
            Case 5
                Return FlagC2
            Case 6
                Return FlagC3
            Case 7
                Return FlagN1
            Case 8
                Return FlagN2
            Case 9
                Return FlagN3

        End Select
    End Function
    ''' <summary>
    ''' Get Name Of Mapped Column
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetObjName() As Object
        ' The names are string literals, not derived from the properties, so renaming a property
        ' leaves these column names unchanged. A position outside 0 to 9 returns Nothing.
        Select Case Me.Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "StockName"
            Case 2
                Return "Code"
            Case 3
                Return "Fyear"
            Case 4
                Return "FlagC1"
            Case 5
                Return "FlagC2"
            Case 6
                Return "FlagC3"
            Case 7
                Return "FlagN1"
            Case 8
                Return "FlagN2"
            Case 9
                Return "FlagN3"
        End Select

    End Function
    ''' <summary>
    ''' Get OleDb Type Of Mapped Column
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        ' The types follow the field declarations: Long fields map to BigInt and String fields map
        ' to VarChar. There is no Case Else, so a position outside 0 to 9 returns the enum default
        ' 0, which is OleDbType.Empty.
        Select Case Me.Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.BigInt
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.BigInt
            Case 8
                Return OleDbType.BigInt
            Case 9
                Return OleDbType.BigInt
        End Select
    End Function
End Class
