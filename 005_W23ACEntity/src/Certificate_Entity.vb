Imports System.Data.OleDb

''' <summary>
''' Two serializable records, CertificateInfo with 17 columns and Certificate with 12, describe
''' themselves to shared storage code one column position at a time. For whatever position the
''' inherited Pvt_Position holds, GetObjName gives the column name, CurrObjVal the current value and
''' CurrObjOleDataType the OLE DB type, so the three Select blocks in each class must agree case for
''' case. The count passed to the base constructor equals the number of positions each class
''' answers. Properties are plain get/set wrappers over private fields that start at 0 or an empty
''' string, so a new record reports those values until it is filled.
''' </summary>
<Serializable()> _
Public Class CertificateInfo
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Passes 17, the number of positions 0 to 16 answered by each of the three Select methods
    ''' below; adding a column means raising this number and adding a matching case to all three
    ''' methods.
    ''' </summary>
    Public Sub New()
        MyBase.New(17)
    End Sub
    ''' <summary>
    ''' Declaration order is not column order: CertID is declared last but is column 8, and CertPwd
    ''' is column 11, after DelFlag and UserID. The Select cases alone fix the order.
    ''' </summary>
    Dim mdl_ID As Integer = 0
    Dim mdl_Name As String = ""
    Dim mdl_SerialNo As String = ""
    Dim mdl_IssuerName As String = ""
    Dim mdl_ValidFrom As Double = 0
    Dim mdl_ValidTo As Double = 0
    Dim mdl_email As String = ""
    Dim mdl_RowData As String = ""
    Dim mdl_CertPwd As String = ""
    Dim mdl_DelFlag As Integer = 0
    Dim mdl_UserID As Integer = 0
    Dim mdl_CertID As Integer = 0

    ''' <summary>
    ''' FlagC1 to FlagC5 fill columns 12 to 16, all reported as VarChar, and start as empty strings.
    ''' </summary>
    Public Property FlagC1 As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property
    Public Property FlagC2 As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property
    Public Property FlagC3 As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property
    Public Property FlagC4 As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal value As String)
            _FlagC4 = value
        End Set
    End Property
    Public Property FlagC5 As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal value As String)
            _FlagC5 = value
        End Set
    End Property
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""
    Private _FlagC5 As String = ""

    ''' <summary>
    ''' IssuerCN has no initialiser, so it starts as Nothing. No position maps to it, so the three
    ''' column methods never report it, and a value set here stays out of the column list unless a
    ''' case is added to all three.
    ''' </summary>
    Private _IssuerCN As String
    Public Property IssuerCN As String
        Get
            Return _IssuerCN
        End Get
        Set(ByVal value As String)
            _IssuerCN = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the column name for the current Pvt_Position; a position outside 0 to 16 matches no
    ''' case and the function returns Nothing. For example, position 8 gives "CertID", which pairs
    ''' with mdl_CertID in CurrObjVal and Integer in CurrObjOleDataType.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "Name"
            Case 2
                Return "SerialNo"
            Case 3
                Return "IssuerName"
            Case 4
                Return "ValidFrom"
            Case 5
                Return "ValidTo"
            Case 6
                Return "email"
            Case 7
                Return "RowData"
            Case 8
                Return "CertID"
            Case 9
                Return "DelFlag"
            Case 10
                Return "UserID"
            Case 11
                Return "CertPwd"
            Case 12
                Return "FlagC1"
            Case 13
                Return "FlagC2"
            Case 14
                Return "FlagC3"
            Case 15
                Return "FlagC4"
            Case 16
                Return "FlagC5"

        End Select
    End Function

    ''' <summary>
    ''' Returns the boxed current value for the position GetObjName names, so the name and value of
    ''' one column come from the same case number. Positions outside 0 to 16 fall through to
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position

            Case 0
                Return ID
            Case 1
                Return mdl_Name
            Case 2
                Return mdl_SerialNo
            Case 3
                Return mdl_IssuerName
            Case 4
                ' ValidFrom and ValidTo are held as Double and declared OleDbType.Double at
                ' positions 4 and 5, so the boxed value has the same type as the declared column.
                Return mdl_ValidFrom
            Case 5
                Return mdl_ValidTo
            Case 6
                Return mdl_email
            Case 7
                Return mdl_RowData
            Case 8
                Return mdl_CertID
            Case 9
                Return mdl_DelFlag
            Case 10
                Return mdl_UserID
            Case 11
                Return mdl_CertPwd
            Case 12
                Return FlagC1
            Case 13
                Return FlagC2
            Case 14
                Return FlagC3
            Case 15
                Return FlagC4
            Case 16
                Return FlagC5

        End Select
    End Function

    ''' <summary>
    ''' Supplies the OLE DB type for the current position. Each case must match the field type that
    ''' CurrObjVal returns: Integer for 0 and 8 to 10, Double for 4 and 5, VarChar for the rest. An
    ''' unmatched position returns the enum default 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.Double
            Case 5
                Return OleDbType.Double
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.Integer
            Case 9
                Return OleDbType.Integer
            Case 10
                Return OleDbType.Integer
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
                Return OleDbType.VarChar

        End Select
    End Function
    Public Property CertID() As Integer
        Set(ByVal value As Integer)
            mdl_CertID = value
        End Set
        Get
            Return mdl_CertID
        End Get
    End Property
    Public Property UserID() As Integer
        Set(ByVal value As Integer)
            mdl_UserID = value
        End Set
        Get
            Return mdl_UserID
        End Get
    End Property
    Public Property SerialNo() As String
        Set(ByVal value As String)
            mdl_SerialNo = value
        End Set
        Get
            Return mdl_SerialNo
        End Get
    End Property
    Public Property IssuerName() As String
        Set(ByVal value As String)
            mdl_IssuerName = value
        End Set
        Get
            Return mdl_IssuerName
        End Get
    End Property
    Public Property Name() As String
        Set(ByVal value As String)
            mdl_Name = value
        End Set
        Get
            Return mdl_Name
        End Get
    End Property
    Public Property ValidFrom() As Double
        Set(ByVal value As Double)
            mdl_ValidFrom = value
        End Set
        Get
            Return mdl_ValidFrom
        End Get
    End Property
    Public Property ValidTo() As Double
        Set(ByVal value As Double)
            mdl_ValidTo = value
        End Set
        Get
            Return mdl_ValidTo
        End Get
    End Property
    Public Property email() As String
        Set(ByVal value As String)
            mdl_email = value
        End Set
        Get
            Return mdl_email
        End Get
    End Property
    Public Property CertPwd() As String
        Set(ByVal value As String)
            mdl_CertPwd = value
        End Set
        Get
            Return mdl_CertPwd
        End Get
    End Property
    Public Property ID() As Integer
        Set(ByVal value As Integer)
            mdl_ID = value
        End Set
        Get
            Return mdl_ID
        End Get
    End Property
    Public Property RowData() As String
        Set(ByVal value As String)
            mdl_RowData = value
        End Set
        Get
            Return mdl_RowData
        End Get
    End Property
    Public Property DelFlag() As Integer
        Set(ByVal value As Integer)
            mdl_DelFlag = value
        End Set
        Get
            Return mdl_DelFlag
        End Get
    End Property

End Class

''' <summary>
''' Second record with 12 positions: Id at 0, the strings CertFile, CertObj, CertPwd and FileName at
''' 1 to 4, DelFlag and UserID at 5 and 6, and FlagC1 to FlagC5 at 7 to 11. It shares the column
''' names Id, CertPwd, DelFlag and UserID with CertificateInfo, but at different positions, so a
''' position number means a different column in each class.
''' </summary>
<Serializable()> _
Public Class Certificate
    Inherits Entity_BaseClass

    Public Sub New()
        ' Passes 12, the number of positions 0 to 11 answered by each Select below.
        MyBase.New(12)
    End Sub
    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property
    Public Property FlagC1 As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property
    Public Property FlagC2 As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property
    Public Property FlagC3 As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property
    Public Property FlagC4 As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal value As String)
            _FlagC4 = value
        End Set
    End Property
    Public Property FlagC5 As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal value As String)
            _FlagC5 = value
        End Set
    End Property
    ''' <summary>
    ''' Every field starts at 0 or an empty string, so each position 0 to 11 of a new record reports
    ''' a value rather than Nothing.
    ''' </summary>
    Private _Id As Integer = 0
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""
    Private _FlagC5 As String = ""
    ''' <summary>
    ''' CertFile and CertObj are both plain strings stored as VarChar at positions 1 and 2. The
    ''' class neither converts nor checks their contents.
    ''' </summary>
    Dim mdl_CertFile As String = ""
    Dim mdl_CertObj As String = ""
    Dim mdl_CertPwd As String = ""
    Dim mdl_FileName As String = ""
    Dim mdl_DelFlag As Integer = 0
    Dim mdl_UserID As Integer = 0

    ''' <summary>
    ''' Column name for the current Pvt_Position. For example, position 4 yields "FileName", which
    ''' matches mdl_FileName and VarChar in the other two methods. Positions outside 0 to 11 return
    ''' Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "CertFile"
            Case 2
                Return "CertObj"
            Case 3
                Return "CertPwd"
            Case 4
                Return "FileName"
            Case 5
                Return "DelFlag"
            Case 6
                Return "UserID"
            Case 7
                Return "FlagC1"
            Case 8
                Return "FlagC2"
            Case 9
                Return "FlagC3"
            Case 10
                Return "FlagC4"
            Case 11
                Return "FlagC5"

        End Select
    End Function

    ''' <summary>
    ''' Uses the same case numbers as GetObjName. Columns 0, 5 and 6 come back boxed as Integer and
    ''' all the others as String.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position

            Case 0
                Return Id
            Case 1
                Return mdl_CertFile
            Case 2
                Return mdl_CertObj
            Case 3
                Return mdl_CertPwd
            Case 4
                Return mdl_FileName
            Case 5
                Return mdl_DelFlag
            Case 6
                Return mdl_UserID
            Case 7
                Return FlagC1
            Case 8
                Return FlagC2
            Case 9
                Return FlagC3
            Case 10
                Return FlagC4
            Case 11
                Return FlagC5

        End Select
    End Function

    ''' <summary>
    ''' These types must track CurrObjVal: Integer for 0, 5 and 6, and VarChar for 1 to 4 and 7 to
    ''' 11. An unmatched position yields OleDbType.Empty, the enum default 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.Integer
            Case 6
                Return OleDbType.Integer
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

        End Select
    End Function
    Public Property CertFile() As String
        Set(ByVal value As String)
            mdl_CertFile = value
        End Set
        Get
            Return mdl_CertFile
        End Get
    End Property
    Public Property CertObj() As String
        Set(ByVal value As String)
            mdl_CertObj = value
        End Set
        Get
            Return mdl_CertObj
        End Get
    End Property
    Public Property CertPwd() As String
        Set(ByVal value As String)
            mdl_CertPwd = value
        End Set
        Get
            Return mdl_CertPwd
        End Get
    End Property
    Public Property FileName() As String
        Set(ByVal value As String)
            mdl_FileName = value
        End Set
        Get
            Return mdl_FileName
        End Get
    End Property
    Public Property DelFlag() As Integer
        Set(ByVal value As Integer)
            mdl_DelFlag = value
        End Set
        Get
            Return mdl_DelFlag
        End Get
    End Property
    Public Property UserID() As Integer
        Set(ByVal value As Integer)
            mdl_UserID = value
        End Set
        Get
            Return mdl_UserID
        End Get
    End Property
End Class
