Imports System.Data.OleDb
''' <summary>
''' Debenture transfer row built on EntityBaseNew, with nineteen columns at positions 0 to 18 read
''' through the inherited Position. CurrObjVal, GetObjName and CurrObjOleDataType must list the
''' columns in one order. The four overrides at the end give the table name, the Id, the DeleteRow
''' value and the flag column name. Because the class is marked Serializable, every private field,
''' including _DeleteRow, is part of its serialized form.
''' </summary>
<Serializable()>
Public Class DebentureTransfer
    Inherits EntityBaseNew

#Region "private variables"
    ''' <summary>
    ''' Id is position 0 and is the value GetId returns.
    ''' </summary>
    Private _Id As Long = CLng(0)
    '''<summary>
    ''' Registered Date
    ''' </summary>
    Private _Regdate As Long = CLng(0)
    ''' <summary>
    ''' Regdate, above, is a Long mapped to BigInt at position 1. The class does no date conversion,
    ''' so callers supply the number to store. TransferType is free text at position 2 with no
    ''' validation.
    ''' </summary>
    Private _TransferType As String = ""
    '''<summary>
    ''' Number of Debentures to Transfer
    ''' </summary>
    Private _Numofshare As String = ""
    '''<summary>
    '''   Amount Paid On Transfer 
    ''' </summary>
    Private _Amount As String = ""
    '''<summary>
    '''  Transferor's Ledger folio Number
    ''' </summary>
    Private _LedgerfolioTransferor As String = ""
    '''<summary>
    '''   First Name of Transferor
    ''' </summary>
    Private _TranferoeFName As String = ""
    '''<summary>
    '''   Middle Name of Transferor
    ''' </summary>
    Private _TranferoeMName As String = ""
    '''<summary>
    '''   Last Name Of Transferor
    ''' </summary>
    Private _TranferoeLName As String = ""
    '''<summary>
    '''   First Name of Transferee
    ''' </summary>
    Private _TransfereeFName As String = ""
    '''<summary>
    '''   Middle Name of Transferee
    ''' </summary>
    Private _TransfereeMName As String = ""
    '''<summary>
    '''   Last Name Of Transferee
    ''' </summary>
    Private _TransfereeLName As String = ""
    '''<summary>
    '''   Transferee's  Ledger Folio number
    ''' </summary>
    Private _LedgerfolioTransferee As String = ""
    ''' <summary>
    ''' FlagC1 to FlagC3 occupy positions 13 to 15 as VarChar; FlagC2 is also the name GetDelFlag
    ''' returns.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    ''' <summary>
    ''' FlagN1 to FlagN3 occupy positions 16 to 18, the last three, so any column added after them
    ''' takes position 19 in all three switches.
    ''' </summary>
    Private _FlagN1 As Double = CDbl(0)
    Private _FlagN2 As Double = CDbl(0)
    Private _FlagN3 As Double = CDbl(0)
    ''' <summary>
    ''' _DeleteRow has no position, so no switch reports it as a column; callers reach it through
    ''' DeleteRow and IsDeleteRow.
    ''' </summary>
    Private _DeleteRow As Int32 = CInt(0)
#End Region

    Sub New()
        ' Passes G_TBLDEBENTURETRNSFER to EntityBaseNew; GetTableName returns its own literal
        ' independently.
        MyBase.New(G_TBLDEBENTURETRNSFER)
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
    ''' column Regdate
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Regdate() As Long
        Get
            Return Me._Regdate
        End Get
        Set(ByVal Value As Long)
            Me._Regdate = Value
        End Set
    End Property
    Public Property TransferType() As String
        Get
            Return Me._TransferType
        End Get
        Set(ByVal Value As String)
            Me._TransferType = Value
        End Set
    End Property
    ''' <summary>
    ''' Numofshare and Amount are Strings mapped to VarChar at positions 3 and 4, so the class does
    ''' no numeric parsing or range check on them.
    ''' </summary>
    Public Property Numofshare() As String
        Get
            Return Me._Numofshare
        End Get
        Set(ByVal Value As String)
            Me._Numofshare = Value
        End Set
    End Property

    Public Property Amount() As String
        Get
            Return Me._Amount
        End Get
        Set(ByVal Value As String)
            Me._Amount = Value
        End Set
    End Property

    ''' <summary>
    ''' The two ledger folio numbers bracket the name columns: the transferor's is at position 5 and
    ''' the transferee's at 12.
    ''' </summary>
    Public Property LedgerfolioTransferor() As String
        Get
            Return Me._LedgerfolioTransferor
        End Get
        Set(ByVal Value As String)
            Me._LedgerfolioTransferor = Value
        End Set
    End Property

    ''' <summary>
    ''' The Tranferoe properties sit at positions 6 to 8 and the Transferee properties at 9 to 11.
    ''' Each name part is a separate VarChar column, and nothing here joins, trims or checks them.
    ''' </summary>
    Public Property TranferoeFName() As String
        Get
            Return Me._TranferoeFName
        End Get
        Set(ByVal Value As String)
            Me._TranferoeFName = Value
        End Set
    End Property
    Public Property TranferoeMName() As String
        Get
            Return Me._TranferoeMName
        End Get
        Set(ByVal Value As String)
            Me._TranferoeMName = Value
        End Set
    End Property
    Public Property TranferoeLName() As String
        Get
            Return Me._TranferoeLName
        End Get
        Set(ByVal Value As String)
            Me._TranferoeLName = Value
        End Set
    End Property
    Public Property TransfereeFName() As String
        Get
            Return Me._TransfereeFName
        End Get
        Set(ByVal Value As String)
            Me._TransfereeFName = Value
        End Set
    End Property


    Public Property TransfereeMName() As String
        Get
            Return Me._TransfereeMName
        End Get
        Set(ByVal Value As String)
            Me._TransfereeMName = Value
        End Set
    End Property

    Public Property TransfereeLName() As String
        Get
            Return Me._TransfereeLName
        End Get
        Set(ByVal Value As String)
            Me._TransfereeLName = Value
        End Set
    End Property
    Public Property LedgerfolioTransferee() As String
        Get
            Return Me._LedgerfolioTransferee
        End Get
        Set(ByVal Value As String)
            Me._LedgerfolioTransferee = Value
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
    Public Property FlagN2() As Double
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal Value As Double)
            Me._FlagN2 = Value
        End Set
    End Property
    ''' <summary>
    ''' column FlagN3
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FlagN3() As Double
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal Value As Double)
            Me._FlagN3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0 and is read by IsDeleteRow; no other member here interprets it.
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
        ' For example, position 9 returns TransfereeFName, which GetObjName names
        ' "TransfereeFName" and CurrObjOleDataType types as VarChar. Position 1 returns Regdate as
        ' a boxed Long typed BigInt. A position below 0 or above 18 matches no Case and returns
        ' Nothing.
        Select Case Me.Position
            Case 0
                Return Id
            Case 1
                Return Regdate
            Case 2
                Return TransferType
            Case 3
                Return Numofshare
            Case 4
                Return Amount
            Case 5
                Return LedgerfolioTransferor
            Case 6
                Return TranferoeFName
            Case 7
                Return TranferoeMName
            Case 8
                Return TranferoeLName
            Case 9
                Return TransfereeFName
            Case 10
                Return TransfereeMName
            Case 11
                Return TransfereeLName
            Case 12
                Return LedgerfolioTransferee
            ' The spare flags start at 13 because this record has no Fyear column, unlike the
            ' other records in this layer.
            Case 13
                Return FlagC1
            Case 14
                Return FlagC2
            Case 15
                Return FlagC3
            Case 16
                Return FlagN1
            Case 17
                Return FlagN2
            Case 18
                Return FlagN3
        End Select
    End Function
    ''' <summary>
    ''' Get Name Of Mapped Column
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetObjName() As Object
        ' The names are literals, not derived from the properties, and must match the table's
        ' column spellings exactly. Unmatched positions return Nothing.
        Select Case Me.Position
            Case 0
                Return "Id"
            Case 1
                Return "Regdate"
            Case 2
                Return "TransferType"
            Case 3
                Return "Numofshare"
            Case 4
                Return "Amount"
            Case 5
                Return "LedgerfolioTransferor"
            Case 6
                Return "TranferoeFName"
            Case 7
                Return "TranferoeMName"
            Case 8
                Return "TranferoeLName"
            Case 9
                Return "TransfereeFName"
            Case 10
                Return "TransfereeMName"
            Case 11
                Return "TransfereeLName"
            Case 12
                Return "LedgerfolioTransferee"
            Case 13
                Return "FlagC1"
            Case 14
                Return "FlagC2"
            Case 15
                Return "FlagC3"
            Case 16
                Return "FlagN1"
            Case 17
                Return "FlagN2"
            Case 18
                Return "FlagN3"
        End Select
    End Function
    ''' <summary>
    ''' Get OleDb Type Of Mapped Column
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        ' Only positions 0 and 1 return BigInt and 16 to 18 return Double; positions 2 to 15 are all VarChar,
        ' including Numofshare and Amount. An unmatched position returns the enum default,
        ' OleDbType.Empty.
        Select Case Me.Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.BigInt
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.VarChar
            Case 10
                Return OleDbType.VarChar
            Case 11
                Return OleDbType.VarChar
            Case 12
                Return OleDbType.VarChar
            Case 13
                Return OleDbType.VarChar
            Case 14
                Return OleDbType.VarChar
            Case 15
                Return OleDbType.VarChar
            Case 16
                Return OleDbType.Double
            Case 17
                Return OleDbType.Double
            Case 18
                Return OleDbType.Double
        End Select
    End Function
    ''' <summary>
    ''' Table Name 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetTableName() As String
        ' A fixed literal, unaffected by field values or by the constructor's constant: the table
        ' the MGT-7 data layer reads and deletes the transfers from.
        Return "tbl_FormMGT7_Debenture"
    End Function
    ''' <summary>
    ''' Record Id
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetId() As Long
        ' Returns the same value CurrObjVal gives at position 0.
        Return Me.Id
    End Function
    ''' <summary>
    ''' Called When Row is Deleted  
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function IsDeleteRow() As Integer
        ' Passes DeleteRow through unchanged, which is 0 unless a caller set it.
        Return Me.DeleteRow
    End Function
    ''' <summary>
    ''' Called When Row is Deleted  
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetDelFlag() As String
        ' Returns the literal column name "FlagC2", which matches GetObjName at position 14. Both
        ' must change together if that column moves or is renamed.
        Return "FlagC2"
    End Function
End Class
