Imports System.Data.OleDb

#Region "Trns_AdditionalDetails"
''' <summary>
''' Holds one row of additional member details, 22 columns of Long numbers and String text, for
''' generic storage through EntityBaseNew. The inherited Position selects a column, and CurrObjVal,
''' CurrObjOleDataType and GetObjName answer for it with its value, OLE DB type and name, so all
''' three must keep the same case order. Unlike the certificate and login records, this class also
''' names its own table through GetTableName and exposes its key through GetId. Fields start at 0 or
''' an empty string, so a new row reports those values.
''' </summary>
<Serializable()> _
Public Class Trns_AdditionalDetails
    Inherits EntityBaseNew

    Public Sub New()
        ' 22 matches positions 0 to 21, the range answered by each Select below.
        MyBase.New(22)
    End Sub


    ''' <summary>
    ''' Every numeric field is a Long and is declared BigInt, so a value keeps its 64-bit range from
    ''' property to column.
    ''' </summary>
    Private _Id As Long = 0
    Private _catId As Long = 0
    Private _MemberId As Long = 0
    Private _Namegard As String = ""
    ''' <summary>
    ''' dobminor, datebcom, datecess, datedecsec and dateofissu are Longs, not a date type, and sit
    ''' at positions 4 to 7 and 13.
    ''' </summary>
    Private _dobminor As Long = 0
    Private _datebcom As Long = 0
    Private _datecess As Long = 0
    Private _datedecsec As Long = 0
    Private _Nameowner As String = ""
    Private _Addressowner As String = ""
    Private _Noshrake As Long = 0
    Private _Recordline As String = ""
    Private _consid As String = ""
    Private _dateofissu As Long = 0
    Private _lock As String = ""
    Private _remark As String = ""
    ''' <summary>
    ''' FlagC1 to FlagC3 are Strings at positions 16 to 18, and FlagN1 to FlagN3 are Longs at
    ''' positions 19 to 21.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagN1 As Long = 0
    Private _FlagN2 As Long = 0
    Private _FlagN3 As Long = 0

    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property

    Public Property catId() As Long
        Get
            Return _catId
        End Get
        Set(ByVal value As Long)
            _catId = value
        End Set
    End Property

    Public Property MemberId() As Long
        Get
            Return _MemberId
        End Get
        Set(ByVal value As Long)
            _MemberId = value
        End Set
    End Property

    Public Property Namegard() As String
        Get
            Return _Namegard
        End Get
        Set(ByVal value As String)
            _Namegard = value
        End Set
    End Property

    Public Property dobminor() As Long
        Get
            Return _dobminor
        End Get
        Set(ByVal value As Long)
            _dobminor = value
        End Set
    End Property

    Public Property datebcom() As Long
        Get
            Return _datebcom
        End Get
        Set(ByVal value As Long)
            _datebcom = value
        End Set
    End Property

    Public Property datecess() As Long
        Get
            Return _datecess
        End Get
        Set(ByVal value As Long)
            _datecess = value
        End Set
    End Property

    Public Property datedecsec() As Long
        Get
            Return _datedecsec
        End Get
        Set(ByVal value As Long)
            _datedecsec = value
        End Set
    End Property

    Public Property Nameowner() As String
        Get
            Return _Nameowner
        End Get
        Set(ByVal value As String)
            _Nameowner = value
        End Set
    End Property

    Public Property Addressowner() As String
        Get
            Return _Addressowner
        End Get
        Set(ByVal value As String)
            _Addressowner = value
        End Set
    End Property

    Public Property Noshrake() As Long
        Get
            Return _Noshrake
        End Get
        Set(ByVal value As Long)
            _Noshrake = value
        End Set
    End Property

    Public Property Recordline() As String
        Get
            Return _Recordline
        End Get
        Set(ByVal value As String)
            _Recordline = value
        End Set
    End Property

    Public Property consid() As String
        Get
            Return _consid
        End Get
        Set(ByVal value As String)
            _consid = value
        End Set
    End Property

    Public Property dateofissu() As Long
        Get
            Return _dateofissu
        End Get
        Set(ByVal value As Long)
            _dateofissu = value
        End Set
    End Property

    Public Property lock() As String
        Get
            Return _lock
        End Get
        Set(ByVal value As String)
            _lock = value
        End Set
    End Property

    Public Property remark() As String
        Get
            Return _remark
        End Get
        Set(ByVal value As String)
            _remark = value
        End Set
    End Property

    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property

    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property

    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property

    Public Property FlagN1() As Long
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Long)
            _FlagN1 = value
        End Set
    End Property

    Public Property FlagN2() As Long
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Long)
            _FlagN2 = value
        End Set
    End Property

    Public Property FlagN3() As Long
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Long)
            _FlagN3 = value
        End Set
    End Property

    ''' <summary>
    ''' Selects on Position from EntityBaseNew rather than on Pvt_Position. Outside 0 to 21 no case
    ''' matches and Nothing is returned. For example, position 10 returns Noshrake boxed as Long,
    ''' which is typed BigInt and named "Noshrake".
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return catId
            Case 2
                Return MemberId
            Case 3
                Return Namegard
            Case 4
                Return dobminor
            Case 5
                Return datebcom
            Case 6
                Return datecess
            Case 7
                Return datedecsec
            Case 8
                Return Nameowner
            Case 9
                Return Addressowner
            Case 10
                Return Noshrake
            Case 11
                Return Recordline
            Case 12
                Return consid
            Case 13
                Return dateofissu
            Case 14
                Return lock
            Case 15
                Return remark
            Case 16
                Return FlagC1
            Case 17
                Return FlagC2
            Case 18
                Return FlagC3
            Case 19
                Return FlagN1
            Case 20
                Return FlagN2
            Case 21
                Return FlagN3
        End Select
    End Function

    ''' <summary>
    ''' BigInt for positions 0 to 2, 4 to 7, 10, 13 and 19 to 21, which are exactly the Long
    ''' properties, and VarChar for 3, 8, 9, 11, 12 and 14 to 18, which are the String properties.
    ''' Changing a property's type means changing its case here. Unmatched positions give
    ''' OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.BigInt
            Case 2
                Return OleDbType.BigInt
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.BigInt
            Case 5
                Return OleDbType.BigInt
            Case 6
                Return OleDbType.BigInt
            Case 7
                Return OleDbType.BigInt
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.VarChar
            Case 10
                Return OleDbType.BigInt
            Case 11
                Return OleDbType.VarChar
            Case 12
                Return OleDbType.VarChar
            Case 13
                Return OleDbType.BigInt
            Case 14
                Return OleDbType.VarChar
            Case 15
                Return OleDbType.VarChar
            Case 16
                Return OleDbType.VarChar
            Case 17
                Return OleDbType.VarChar
            Case 18
                Return OleDbType.VarChar
            Case 19
                Return OleDbType.BigInt
            Case 20
                Return OleDbType.BigInt
            Case 21
                Return OleDbType.BigInt
        End Select
    End Function

    ''' <summary>
    ''' Column names equal the property names exactly, including lower-case ones such as "catId" and
    ''' "lock". For example, position 14 gives "lock", the String that case 14 of CurrObjVal
    ''' returns.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return "Id"
            Case 1
                Return "catId"
            Case 2
                Return "MemberId"
            Case 3
                Return "Namegard"
            Case 4
                Return "dobminor"
            Case 5
                Return "datebcom"
            Case 6
                Return "datecess"
            Case 7
                Return "datedecsec"
            Case 8
                Return "Nameowner"
            Case 9
                Return "Addressowner"
            Case 10
                Return "Noshrake"
            Case 11
                Return "Recordline"
            Case 12
                Return "consid"
            Case 13
                Return "dateofissu"
            Case 14
                Return "lock"
            Case 15
                Return "remark"
            Case 16
                Return "FlagC1"
            Case 17
                Return "FlagC2"
            Case 18
                Return "FlagC3"
            Case 19
                Return "FlagN1"
            Case 20
                Return "FlagN2"
            Case 21
                Return "FlagN3"
        End Select
    End Function

    ''' <summary>
    ''' The table name is a literal that only happens to equal the class name, so renaming the class
    ''' leaves the table name unchanged.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return "Trns_AdditionalDetails"
    End Function

    ''' <summary>
    ''' Returns the Id property, the same value reported at position 0; a new row gives 0 until Id
    ''' is set.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return Id
    End Function

End Class
#End Region
