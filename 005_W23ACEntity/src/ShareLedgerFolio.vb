Imports System.Data.OleDb
Imports W23Methods
''' <summary>
''' Holds one share ledger folio row for the shared database layer. Typed properties hold the
''' values, and three positional methods give each column's value, name and OLE DB type at the same
''' index. Serializable covers the private backing fields, so DeleteRow is serialized along with the
''' 25 columns.
''' </summary>
<Serializable()> _
Public Class ShareLedgerFolio
    Inherits EntityBaseNew
    ''' <summary>
    ''' Sets every property to zero or an empty string, so no column reads as Nothing before a
    ''' caller fills it in. Its 25 columns are handed to the EntityBaseNew constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New(25)
        Me.Id = 0
        Me.AuthcapialMasterId = 0
        Me.ShareAllotmentId = 0
        Me.ApplicantMasterId = 0
        Me.SLf_RowSerial = 0
        Me.IsCertificAlloted = 0
        Me.FolioNo = ""
        Me.CertificNo = ""
        Me.NoofShareInCertific = ""
        Me.DistinctiveNoFrom = ""
        Me.DistinctiveNoTo = ""
        ' DateofCertificIssued is a Long date number (yyyyMMdd), bound at position 11 as a number.
        Me.DateofCertificIssued = 0
        Me.Certific_Details = ""
        Me.FlagN1 = 0
        Me.FlagN2 = 0
        Me.FlagN3 = 0
        Me.FlagN4 = 0
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.FlagC3 = ""
        Me.FlagC4 = ""
        ' Delflag is a real column at position 21.
        Me.Delflag = 0
        ' DeleteRow has no position, so this 0 is never written as a column. It is only read back
        ' through IsDeleteRow.
        Me.DeleteRow = 0
        ' The three amounts start at zero and are each set on their own. Nothing in this class
        ' computes Amtdue from Amtpayble and AmtPaid.
        Me.Amtpayble = 0
        Me.AmtPaid = 0
        Me.Amtdue = 0
    End Sub
    ''' <summary>
    ''' Id is column position 0 and also what GetId returns, so both read the same backing field.
    ''' </summary>
    Public Property Id() As Long
        Get
            Return Me._Id
        End Get
        Set(ByVal Value As Long)
            Me._Id = Value
        End Set
    End Property
    Public Property AuthcapialMasterId() As Long
        Get
            Return Me._AuthcapialMasterId
        End Get
        Set(ByVal Value As Long)
            Me._AuthcapialMasterId = Value
        End Set
    End Property
    Public Property ShareAllotmentId() As Long
        Get
            Return Me._ShareAllotmentId
        End Get
        Set(ByVal Value As Long)
            Me._ShareAllotmentId = Value
        End Set
    End Property

    Public Property ApplicantMasterId() As Long
        Get
            Return Me._ApplicantMasterId
        End Get
        Set(ByVal Value As Long)
            Me._ApplicantMasterId = Value
        End Set
    End Property
    Public Property SLf_RowSerial() As Integer
        Get
            Return Me._SLf_RowSerial
        End Get
        Set(ByVal Value As Integer)
            Me._SLf_RowSerial = Value
        End Set
    End Property
    ''' <summary>
    ''' IsCertificAlloted is an Integer sent as OleDbType.Numeric at position 5. The class does not
    ''' limit it to any set of values.
    ''' </summary>
    Public Property IsCertificAlloted() As Integer
        Get
            Return Me._IsCertificAlloted
        End Get
        Set(ByVal Value As Integer)
            Me._IsCertificAlloted = Value
        End Set
    End Property
    ''' <summary>
    ''' Setters store whatever they receive, with no checks. Assigning Nothing to a string property
    ''' replaces the constructor's empty string, and CurrObjVal then returns Nothing for that
    ''' column.
    ''' </summary>
    Public Property FolioNo() As String
        Get
            Return Me._FolioNo
        End Get
        Set(ByVal Value As String)
            Me._FolioNo = Value
        End Set
    End Property

    Public Property CertificNo() As String
        Get
            Return Me._CertificNo
        End Get
        Set(ByVal Value As String)
            Me._CertificNo = Value
        End Set
    End Property

    ''' <summary>
    ''' NoofShareInCertific, DistinctiveNoFrom and DistinctiveNoTo are strings mapped to VarChar, so
    ''' counts and number ranges are kept as text. An ordinal string comparison puts "100" before
    ''' "99".
    ''' </summary>
    Public Property NoofShareInCertific() As String
        Get
            Return Me._NoofShareInCertific
        End Get
        Set(ByVal Value As String)
            Me._NoofShareInCertific = Value
        End Set
    End Property
    Public Property DistinctiveNoFrom() As String
        Get
            Return Me._DistinctiveNoFrom
        End Get
        Set(ByVal Value As String)
            Me._DistinctiveNoFrom = Value
        End Set
    End Property
    Public Property DistinctiveNoTo() As String
        Get
            Return Me._DistinctiveNoTo
        End Get
        Set(ByVal Value As String)
            Me._DistinctiveNoTo = Value
        End Set
    End Property
    Public Property DateofCertificIssued() As Long
        Get
            Return Me._DateofCertificIssued
        End Get
        Set(ByVal Value As Long)
            Me._DateofCertificIssued = Value
        End Set
    End Property

    Public Property Certific_Details() As String
        Get
            Return Me._Certific_Details
        End Get
        Set(ByVal Value As String)
            Me._Certific_Details = Value
        End Set
    End Property
   
    ''' <summary>
    ''' FlagN1 to FlagN4 are generic Double columns at positions 13 to 16, and FlagC1 to FlagC4 are
    ''' generic VarChar columns at 17 to 20. The class gives them no meaning.
    ''' </summary>
    Public Property FlagN1() As Double
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal Value As Double)
            Me._FlagN1 = Value
        End Set
    End Property
    Public Property FlagN2() As Double
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal Value As Double)
            Me._FlagN2 = Value
        End Set
    End Property
    Public Property FlagN3() As Double
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal Value As Double)
            Me._FlagN3 = Value
        End Set
    End Property

    Public Property FlagN4() As Double
        Get
            Return Me._FlagN4
        End Get
        Set(ByVal Value As Double)
            Me._FlagN4 = Value
        End Set
    End Property
    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal Value As String)
            Me._FlagC1 = Value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal Value As String)
            Me._FlagC2 = Value
        End Set
    End Property
    Public Property FlagC3() As String
        Get
            Return Me._FlagC3
        End Get
        Set(ByVal Value As String)
            Me._FlagC3 = Value
        End Set
    End Property

    Public Property FlagC4() As String
        Get
            Return Me._FlagC4
        End Get
        Set(ByVal Value As String)
            Me._FlagC4 = Value
        End Set
    End Property
    Public Property Delflag() As Integer
        Get
            Return Me._Delflag
        End Get
        Set(ByVal Value As Integer)
            Me._Delflag = Value
        End Set
    End Property
    ''' <summary>
    ''' DeleteRow is not among positions 0 to 24, so CurrObjVal, GetObjName and CurrObjOleDataType
    ''' never report it.
    ''' </summary>
    Public Property DeleteRow() As Integer
        Get
            Return Me._DeleteRow
        End Get
        Set(ByVal Value As Integer)
            Me._DeleteRow = Value
        End Set
    End Property

    ''' <summary>
    ''' Amtpayble, AmtPaid and Amtdue are the last three positions, 22 to 24, each sent as
    ''' OleDbType.Double.
    ''' </summary>
    Public Property Amtpayble() As Double
        Get
            Return Me._Amtpayble
        End Get
        Set(ByVal Value As Double)
            Me._Amtpayble = Value
        End Set
    End Property
    Public Property AmtPaid() As Double
        Get
            Return Me._AmtPaid
        End Get
        Set(ByVal Value As Double)
            Me._AmtPaid = Value
        End Set
    End Property
    Public Property Amtdue() As Double
        Get
            Return Me._Amtdue
        End Get
        Set(ByVal Value As Double)
            Me._Amtdue = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the boxed value of the column at the inherited Position, which runs 0 to 24. For
    ''' Position = 11, this returns DateofCertificIssued's Long, GetObjName returns
    ''' AppConst.DateofCertificIssued, and CurrObjOleDataType returns OleDbType.Numeric. The three
    ''' methods must keep identical case numbers.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.AuthcapialMasterId
            Case 2
                Return Me.ShareAllotmentId
            Case 3
                Return Me.ApplicantMasterId
            Case 4
                Return Me.SLf_RowSerial
            Case 5
                Return Me.IsCertificAlloted
            Case 6
                Return Me.FolioNo
            Case 7
                Return Me.CertificNo
            Case 8
                Return Me.NoofShareInCertific
            Case 9
                Return Me.DistinctiveNoFrom
            Case 10
                Return Me.DistinctiveNoTo
            Case 11
                Return Me.DateofCertificIssued
            Case 12
                Return Me.Certific_Details
            Case 13
                Return Me.FlagN1
            Case 14
                Return Me.FlagN2
            Case 15
                Return Me.FlagN3
            Case 16
                Return Me.FlagN4
            Case 17
                Return Me.FlagC1
            Case 18
                Return Me.FlagC2
            Case 19
                Return Me.FlagC3
            Case 20
                Return Me.FlagC4
            ' Delflag sits at 21 and the amounts follow at 22 to 24, with DeleteRow skipped.
            ' Inserting a column here shifts every later index, and all three methods must shift
            ' together.
            Case 21
                Return Me.Delflag
            Case 22
                Return Me.Amtpayble
            Case 23
                Return Me.AmtPaid
            ' There is no Case Else. A Position below 0 or above 24 matches nothing, and the
            ' function returns Nothing.
            Case 24
                Return Me.Amtdue

        End Select
    End Function
    ''' <summary>
    ''' Returns the AppConst column name for the current Position. Each case must name the same
    ''' column as the matching CurrObjVal case, or a value would be paired with another column's
    ''' name.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return AppConst.Id
            Case 1
                Return AppConst.AuthcapialMasterId
            Case 2
                Return AppConst.ShareAllotmentId
            Case 3
                Return AppConst.ApplicantMasterId
            Case 4
                Return AppConst.SLf_RowSerial
            Case 5
                Return AppConst.IsCertificAlloted
            Case 6
                Return AppConst.FolioNo
            Case 7
                Return AppConst.CertificNo
            Case 8
                Return AppConst.NoofShareInCertific
            Case 9
                Return AppConst.DistinctiveNoFrom
            Case 10
                Return AppConst.DistinctiveNoTo
            Case 11
                Return AppConst.DateofCertificIssued
            Case 12
                Return AppConst.Certific_Details
            Case 13
                Return AppConst.FlagN1
            Case 14
                Return AppConst.FlagN2
            Case 15
                Return AppConst.FlagN3
            Case 16
                Return AppConst.FlagN4
            Case 17
                Return AppConst.FlagC1
            Case 18
                Return AppConst.FlagC2
            Case 19
                Return AppConst.FlagC3
            Case 20
                Return AppConst.FlagC4
            Case 21
                Return AppConst.Delflag
            Case 22
                Return AppConst.Amtpayble
            Case 23
                Return AppConst.AmtPaid
            Case 24
                Return AppConst.Amtdue
        End Select
    End Function

    ''' <summary>
    ''' Returns the OLE DB type for the current Position. Ids, the row serial and integer flags are
    ''' Numeric, text is VarChar, amounts and FlagN columns are Double, and position 11 is Date.
    ''' Outside 0 to 24, no case matches and the function returns the enum's zero value,
    ''' OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position
            Case 0
                Return OleDbType.Numeric
            Case 1
                Return OleDbType.Numeric
            Case 2
                Return OleDbType.Numeric
            Case 3
                Return OleDbType.Numeric
            Case 4
                Return OleDbType.Numeric
            Case 5
                Return OleDbType.Numeric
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
                Return OleDbType.Numeric
            Case 12
                Return OleDbType.VarChar
            Case 13
                Return OleDbType.Double
            Case 14
                Return OleDbType.Double
            Case 15
                Return OleDbType.Double
            Case 16
                Return OleDbType.Double
            Case 17
                Return OleDbType.VarChar
            Case 18
                Return OleDbType.VarChar
            Case 19
                Return OleDbType.VarChar
            Case 20
                Return OleDbType.VarChar
            Case 21
                Return OleDbType.Numeric
            Case 22
                Return OleDbType.Double
            Case 23
                Return OleDbType.Double
            Case 24
                Return OleDbType.Double
        End Select
    End Function
    ''' <summary>
    ''' The table name comes from AppConst.ShareLedgerFolio, the same constant holder as the column
    ''' names.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return AppConst.ShareLedgerFolio
    End Function

    Public Overrides Function GetId() As Long
        Return Id
    End Function
    ''' <summary>
    ''' Reports the DeleteRow marker, which travels beside the columns rather than as one of them.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Integer
        Return Me.DeleteRow
    End Function
    ''' <summary>
    ''' Returns the name of the delete-flag column, not its value. The value is read through
    ''' CurrObjVal at position 21.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return AppConst.Delflag
    End Function
    ''' <summary>
    ''' Backing fields for the properties above. String fields start as Nothing until the
    ''' constructor sets them to empty strings.
    ''' </summary>
    Private _Id As Long

    Private _AuthcapialMasterId As Long
    Private _ShareAllotmentId As Long
    Private _ApplicantMasterId As Long
    Private _SLf_RowSerial As Integer
    Private _IsCertificAlloted As Integer
    Private _FolioNo As String
    Private _CertificNo As String
    Private _NoofShareInCertific As String
    Private _DistinctiveNoFrom As String
    Private _DistinctiveNoTo As String
    Private _DateofCertificIssued As Long
    Private _Certific_Details As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    Private _FlagN4 As Double
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagC4 As String
    Private _Delflag As Integer
    Private _DeleteRow As Integer

    ''' <summary>
    ''' The amount fields are Doubles, so fractional amounts are kept as binary floating point, not
    ''' as decimal.
    ''' </summary>
    Private _Amtpayble As Double
    Private _AmtPaid As Double
    Private _Amtdue As Double

End Class
