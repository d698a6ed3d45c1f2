Imports System.Data.OleDb
''' <summary>
''' Principal business activity row mapped by the inherited Pvt_Position to twelve columns,
''' positions 0 to 11. CurrObjVal, GetObjName and CurrObjOleDataType must agree on every position.
''' Inserting a column in one Select but not the others shifts every later value onto the wrong name
''' and type.
''' </summary>
<Serializable()>
Public Class Tbl_princpalBuss_Entity
    Inherits Entity_BaseClass

#Region " Private Variables "
    ''' <summary>
    ''' With defaults of zero and empty string, a fresh record gives a concrete value for every
    ''' mapped column.
    ''' </summary>
    Private _Id As Long = CLng(0)
    Private _MainActivityCode As String = ""
    Private _DescpritionCode As String = ""
    Private _BusinessCode As String = ""
    ''' <summary>
    ''' TotalTurnover is the only floating-point column here. Its position, 4, is the one mapped to
    ''' OleDbType.Double; the other numeric fields are Long and map to BigInt.
    ''' </summary>
    Private _TotalTurnover As Double = CDbl(0)
    ''' <summary>
    ''' Fyear holds the financial year as a whole number and is mapped to BigInt at position 5,
    ''' after the three code strings and the turnover.
    ''' </summary>
    Private _Fyear As Long = 0
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagN1 As Long = CLng(0)
    Private _FlagN2 As Long = CLng(0)
    Private _FlagN3 As Long = CLng(0)


#End Region

#Region " Public Variables "
    ''' <summary>
    ''' Public field that no position reaches, so the position switches never expose it as a column.
    ''' </summary>
    Public DeleteRow As Integer = CInt(0)
#End Region

    ''' <summary>
    ''' Intialization
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        ' Passes G_TBLPRINCIPLEBUSS to the Entity_BaseClass constructor; this class identifies its
        ' table in no other way.
        MyBase.New(G_TBLPRINCIPLEBUSS)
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
    ''' column MainActivityCode
    ''' </summary>
    ''' <remarks></remarks>
    Public Property MainActivityCode() As String
        Get
            Return Me._MainActivityCode
        End Get
        Set(ByVal Value As String)
            Me._MainActivityCode = Value
        End Set
    End Property
    ''' <summary>
    ''' column DescpritionCode
    ''' </summary>
    ''' <remarks></remarks>
    Public Property DescpritionCode() As String
        Get
            Return Me._DescpritionCode
        End Get
        Set(ByVal Value As String)
            Me._DescpritionCode = Value
        End Set
    End Property
    ''' <summary>
    ''' column BusinessCode
    ''' </summary>
    ''' <remarks></remarks>
    Public Property BusinessCode() As String
        Get
            Return Me._BusinessCode
        End Get
        Set(ByVal Value As String)
            Me._BusinessCode = Value
        End Set
    End Property
    ''' <summary>
    ''' column TotalTurnover
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TotalTurnover() As Double
        Get
            Return Me._TotalTurnover
        End Get
        Set(ByVal Value As Double)
            Me._TotalTurnover = Value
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
        ' Boxes the property chosen by Pvt_Position into an Object. For example, position 4
        ' returns TotalTurnover as a boxed Double and position 5 returns Fyear as a boxed Long.
        ' There is no Case Else, so positions below 0 or above 11 return Nothing.
        Select Case Me.Pvt_Position
            Case 0
                Return Id
            Case 1
                Return MainActivityCode
            Case 2
                Return DescpritionCode
            Case 3
                Return BusinessCode
            Case 4
                Return TotalTurnover
            Case 5
                Return Fyear
            Case 6
                Return FlagC1
            Case 7
                Return FlagC2
            Case 8
                Return FlagC3
            Case 9
                Return FlagN1
            ' FlagN2 and FlagN3 sit at 10 and 11 because the three code columns and the turnover
            ' push the spare flags two places later than in the stock record.
            Case 10
                Return FlagN2
            Case 11
                Return FlagN3

        End Select
    End Function
    ''' <summary>
    ''' Get Name Of Mapped Column
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetObjName() As Object
        ' Returns literal column names that must match the table's columns exactly, since they are
        ' not taken from the property names. A position outside 0 to 11 returns Nothing.
        Select Case Me.Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "MainActivityCode"
            Case 2
                Return "DescpritionCode"
            Case 3
                Return "BusinessCode"
            Case 4
                Return "TotalTurnover"
            Case 5
                Return "Fyear"
            Case 6
                Return "FlagC1"
            Case 7
                Return "FlagC2"
            Case 8
                Return "FlagC3"
            Case 9
                Return "FlagN1"
            Case 10
                Return "FlagN2"
            Case 11
                Return "FlagN3"
        End Select

    End Function
    ''' <summary>
    ''' Get OleDb Type Of Mapped Column
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        ' Case 4 returns Double for TotalTurnover, every Long maps to BigInt and every String maps
        ' to VarChar. An unmatched position yields the enum default, OleDbType.Empty.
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
                Return OleDbType.Double
            Case 5
                Return OleDbType.BigInt
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.BigInt
            Case 10
                Return OleDbType.BigInt
            Case 11
                Return OleDbType.BigInt
        End Select
    End Function
End Class
