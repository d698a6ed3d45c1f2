''' <summary>
''' Serializable record for one share allotment row. Each public property wraps one private field.
''' The three positional methods in the Methods region turn an index into that field's value, its
''' column name and its OleDb type, so generic save code can walk the record column by column.
''' </summary>
<Serializable()> _
        Public Class ShareAllotment
    Inherits EntityBaseNew

#Region "Constructors"
    ''' <summary>
    ''' Builds an empty allotment with every field set to a known default. A new record can then go
    ''' to the positional methods without any string member still being Nothing.
    ''' </summary>
    Public Sub New()
        ' The 42 passed to the base equals the count of positions, 0 through 41, that CurrObjVal,
        ' GetObjName and CurrObjOleDataType each answer; DeleteRow falls outside that range.
        MyBase.New(42)
        ' Id starts at 0, and GetId returns this same value, so a fresh record reports 0 until a
        ' key is assigned to it.
        Id = 0
        ShareBoardMeetingId = 0
        AuthcapialMasterId = 0
        ShareAppMasterId = 0
        SAlt_RowSerial = 0
        IsShareAlloted = 0
        ' Text members start as "" rather than Nothing, so on a fresh record CurrObjVal returns an
        ' empty string for positions 6, 9, 10, 28, 32 and 37 to 40.
        FolioNumber = ""
        ' The allotment date is held as a whole number, not a Date, and is saved as BigInt at
        ' position 7; 0 is the value a new record carries.
        DateofAllotment = 0
        ' ShareAllotted is a Double, so the allotted share count is stored and saved as a floating
        ' value rather than an integer count.
        ShareAllotted = 0.0
        DistintiveNoFrom = ""
        DistintiveNoTo = ""
        SAltd_CIsSingMultpl = 0
        SAltd_NoofCertific = 0
        SAltd_NoofSharePerCertific = 0
        SAltd_NoofShareInEndCertific = 0
        SAltd_Amt_PType = 0
        SAltd_Amt_Premi = 0.0
        SAltd_Amt_Pable = 0.0
        SAltd_Amt_Paid = 0.0
        SAltd_Amt_Due = 0.0
        SAltd_Amt_Adj_Cal = 0.0
        SAltd_Amt_IfRefund = 0.0
        SAltd_Amt_Premi_1Cal = 0.0
        SAltd_Amt_Pable_1Cal = 0.0
        SAltd_Amt_Premi_2Cal = 0.0
        SAltd_Amt_Pable_2Cal = 0.0
        SAltd_Amt_Premi_3Cal = 0.0
        SAltd_Amt_Pable_3Cal = 0.0
        SAltd_Amt_PaidDetails = ""
        SAltd_Amt_DueType = 0
        SAltd_Amt_SHeld = 0.0
        SAltd_Amt_PSHeld = 0.0
        SAltd_Amt_LockperiodIfAny = ""
        ' The spare numeric flags start at 0.0 and the spare text flags at "". Both are saved like
        ' any other column: positions 33 to 36 as Double and 37 to 40 as VarChar.
        FlagN1 = 0.0
        FlagN2 = 0.0
        FlagN3 = 0.0
        FlagN4 = 0.0
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagC4 = ""
        ' Delflag is saved at position 41. DeleteRow is reported only through IsDeleteRow and is
        ' never returned by the positional methods.
        Delflag = 0
        DeleteRow = 0
    End Sub
#End Region

#Region "PropertiesLoal"

    ''' <summary>
    ''' Backing fields, declared in the same order as the positions in the Methods region. The field
    ''' type decides the OleDb type chosen there: Int64 maps to BigInt, Integer to Integer, Double
    ''' to Double and String to VarChar.
    ''' </summary>
    Private _Id As Int64

    ''' <summary>
    ''' Parent key of the allotment, saved at position 1. SetMasterId overwrites it with whatever
    ''' master key it is given.
    ''' </summary>
    Private _ShareBoardMeetingId As Int64

    ''' <summary>
    ''' Link keys saved at positions 2 and 3 as BigInt; nothing in this class checks that they point
    ''' at an existing row.
    ''' </summary>
    Private _AuthcapialMasterId As Int64

    Private _ShareAppMasterId As Int64

    ''' <summary>
    ''' Integer columns at positions 4 and 5; any integer is accepted, and no range is enforced
    ''' here.
    ''' </summary>
    Private _SAlt_RowSerial As Integer

    Private _IsShareAlloted As Integer

    ''' <summary>
    ''' Folio number kept as free text at position 6; no length or format is checked before it is
    ''' saved as VarChar.
    ''' </summary>
    Private _FolioNumber As String

    Private _DateofAllotment As Int64

    Private _ShareAllotted As Double

    ''' <summary>
    ''' The distinctive number range is kept as two strings at positions 9 and 10. Nothing here
    ''' compares From with To or checks that they are numeric.
    ''' </summary>
    Private _DistintiveNoFrom As String

    Private _DistintiveNoTo As String

    Private _SAltd_CIsSingMultpl As Integer

    ''' <summary>
    ''' Certificate counts at positions 12 to 14 are stored as given; no rule in this class relates
    ''' them to each other or to ShareAllotted.
    ''' </summary>
    Private _SAltd_NoofCertific As Integer

    Private _SAltd_NoofSharePerCertific As Integer

    Private _SAltd_NoofShareInEndCertific As Integer

    Private _SAltd_Amt_PType As Integer

    Private _SAltd_Amt_Premi As Double

    Private _SAltd_Amt_Pable As Double

    ''' <summary>
    ''' Amounts at positions 16 to 21 are plain stored values. The class computes none of them, so
    ''' the due amount is not derived here from the payable and paid amounts.
    ''' </summary>
    Private _SAltd_Amt_Paid As Double

    Private _SAltd_Amt_Due As Double

    Private _SAltd_Amt_Adj_Cal As Double

    Private _SAltd_Amt_IfRefund As Double

    ''' <summary>
    ''' Three pairs of premium and payable amounts alternate at positions 22 to 27: premium first,
    ''' then payable, for 1Cal, 2Cal and 3Cal in turn.
    ''' </summary>
    Private _SAltd_Amt_Premi_1Cal As Double

    Private _SAltd_Amt_Pable_1Cal As Double

    Private _SAltd_Amt_Premi_2Cal As Double

    Private _SAltd_Amt_Pable_2Cal As Double

    Private _SAltd_Amt_Premi_3Cal As Double

    Private _SAltd_Amt_Pable_3Cal As Double

    ''' <summary>
    ''' Free-text payment details and lock period, saved as VarChar at positions 28 and 32.
    ''' </summary>
    Private _SAltd_Amt_PaidDetails As String

    Private _SAltd_Amt_DueType As Integer

    Private _SAltd_Amt_SHeld As Double

    Private _SAltd_Amt_PSHeld As Double

    Private _SAltd_Amt_LockperiodIfAny As String

    Private _FlagN1 As Double

    Private _FlagN2 As Double

    Private _FlagN3 As Double

    Private _FlagN4 As Double

    Private _FlagC1 As String

    Private _FlagC2 As String

    Private _FlagC3 As String

    Private _FlagC4 As String

    Private _Delflag As Integer

    ''' <summary>
    ''' DeleteRow has no position in the Methods region; only IsDeleteRow exposes it.
    ''' </summary>
    Private _DeleteRow As Integer

#End Region

#Region "Properties"

    ''' <summary>
    ''' Id is saved as a column at position 0 and is also returned by GetId, so the same value
    ''' serves as both a stored field and the record key.
    ''' </summary>
    Public Property Id() As Int64
        Get
            Return _Id
        End Get
        Set(ByVal value As Int64)
            _Id = value
        End Set
    End Property

    ''' <summary>
    ''' Besides direct assignment, SetMasterId writes this property, and a later call replaces any
    ''' earlier value.
    ''' </summary>
    Public Property ShareBoardMeetingId() As Int64
        Get
            Return _ShareBoardMeetingId
        End Get
        Set(ByVal value As Int64)
            _ShareBoardMeetingId = value
        End Set
    End Property

    Public Property AuthcapialMasterId() As Int64
        Get
            Return _AuthcapialMasterId
        End Get
        Set(ByVal value As Int64)
            _AuthcapialMasterId = value
        End Set
    End Property

    Public Property ShareAppMasterId() As Int64
        Get
            Return _ShareAppMasterId
        End Get
        Set(ByVal value As Int64)
            _ShareAppMasterId = value
        End Set
    End Property

    Public Property SAlt_RowSerial() As Integer
        Get
            Return _SAlt_RowSerial
        End Get
        Set(ByVal value As Integer)
            _SAlt_RowSerial = value
        End Set
    End Property

    Public Property IsShareAlloted() As Integer
        Get
            Return _IsShareAlloted
        End Get
        Set(ByVal value As Integer)
            _IsShareAlloted = value
        End Set
    End Property

    Public Property FolioNumber() As String
        Get
            Return _FolioNumber
        End Get
        Set(ByVal value As String)
            _FolioNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Holds whatever Int64 the caller supplies; no conversion to or from a calendar date happens
    ''' in this class.
    ''' </summary>
    Public Property DateofAllotment() As Int64
        Get
            Return _DateofAllotment
        End Get
        Set(ByVal value As Int64)
            _DateofAllotment = value
        End Set
    End Property

    ''' <summary>
    ''' Setting a fractional value is accepted because the type is Double; nothing rounds it.
    ''' </summary>
    Public Property ShareAllotted() As Double
        Get
            Return _ShareAllotted
        End Get
        Set(ByVal value As Double)
            _ShareAllotted = value
        End Set
    End Property

    Public Property DistintiveNoFrom() As String
        Get
            Return _DistintiveNoFrom
        End Get
        Set(ByVal value As String)
            _DistintiveNoFrom = value
        End Set
    End Property

    Public Property DistintiveNoTo() As String
        Get
            Return _DistintiveNoTo
        End Get
        Set(ByVal value As String)
            _DistintiveNoTo = value
        End Set
    End Property

    ''' <summary>
    ''' Integer columns 11 to 15; each setter stores the value unchanged, including zero or negative
    ''' numbers.
    ''' </summary>
    Public Property SAltd_CIsSingMultpl() As Integer
        Get
            Return _SAltd_CIsSingMultpl
        End Get
        Set(ByVal value As Integer)
            _SAltd_CIsSingMultpl = value
        End Set
    End Property

    Public Property SAltd_NoofCertific() As Integer
        Get
            Return _SAltd_NoofCertific
        End Get
        Set(ByVal value As Integer)
            _SAltd_NoofCertific = value
        End Set
    End Property

    Public Property SAltd_NoofSharePerCertific() As Integer
        Get
            Return _SAltd_NoofSharePerCertific
        End Get
        Set(ByVal value As Integer)
            _SAltd_NoofSharePerCertific = value
        End Set
    End Property

    Public Property SAltd_NoofShareInEndCertific() As Integer
        Get
            Return _SAltd_NoofShareInEndCertific
        End Get
        Set(ByVal value As Integer)
            _SAltd_NoofShareInEndCertific = value
        End Set
    End Property

    Public Property SAltd_Amt_PType() As Integer
        Get
            Return _SAltd_Amt_PType
        End Get
        Set(ByVal value As Integer)
            _SAltd_Amt_PType = value
        End Set
    End Property

    Public Property SAltd_Amt_Premi() As Double
        Get
            Return _SAltd_Amt_Premi
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_Premi = value
        End Set
    End Property

    Public Property SAltd_Amt_Pable() As Double
        Get
            Return _SAltd_Amt_Pable
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_Pable = value
        End Set
    End Property

    Public Property SAltd_Amt_Paid() As Double
        Get
            Return _SAltd_Amt_Paid
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_Paid = value
        End Set
    End Property

    ''' <summary>
    ''' The due amount is not recalculated when the payable or paid amounts change; each setter
    ''' touches only its own field.
    ''' </summary>
    Public Property SAltd_Amt_Due() As Double
        Get
            Return _SAltd_Amt_Due
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_Due = value
        End Set
    End Property

    Public Property SAltd_Amt_Adj_Cal() As Double
        Get
            Return _SAltd_Amt_Adj_Cal
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_Adj_Cal = value
        End Set
    End Property

    Public Property SAltd_Amt_IfRefund() As Double
        Get
            Return _SAltd_Amt_IfRefund
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_IfRefund = value
        End Set
    End Property

    Public Property SAltd_Amt_Premi_1Cal() As Double
        Get
            Return _SAltd_Amt_Premi_1Cal
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_Premi_1Cal = value
        End Set
    End Property

    Public Property SAltd_Amt_Pable_1Cal() As Double
        Get
            Return _SAltd_Amt_Pable_1Cal
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_Pable_1Cal = value
        End Set
    End Property

    Public Property SAltd_Amt_Premi_2Cal() As Double
        Get
            Return _SAltd_Amt_Premi_2Cal
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_Premi_2Cal = value
        End Set
    End Property

    Public Property SAltd_Amt_Pable_2Cal() As Double
        Get
            Return _SAltd_Amt_Pable_2Cal
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_Pable_2Cal = value
        End Set
    End Property

    Public Property SAltd_Amt_Premi_3Cal() As Double
        Get
            Return _SAltd_Amt_Premi_3Cal
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_Premi_3Cal = value
        End Set
    End Property

    Public Property SAltd_Amt_Pable_3Cal() As Double
        Get
            Return _SAltd_Amt_Pable_3Cal
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_Pable_3Cal = value
        End Set
    End Property

    Public Property SAltd_Amt_PaidDetails() As String
        Get
            Return _SAltd_Amt_PaidDetails
        End Get
        Set(ByVal value As String)
            _SAltd_Amt_PaidDetails = value
        End Set
    End Property

    Public Property SAltd_Amt_DueType() As Integer
        Get
            Return _SAltd_Amt_DueType
        End Get
        Set(ByVal value As Integer)
            _SAltd_Amt_DueType = value
        End Set
    End Property

    Public Property SAltd_Amt_SHeld() As Double
        Get
            Return _SAltd_Amt_SHeld
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_SHeld = value
        End Set
    End Property

    Public Property SAltd_Amt_PSHeld() As Double
        Get
            Return _SAltd_Amt_PSHeld
        End Get
        Set(ByVal value As Double)
            _SAltd_Amt_PSHeld = value
        End Set
    End Property

    Public Property SAltd_Amt_LockperiodIfAny() As String
        Get
            Return _SAltd_Amt_LockperiodIfAny
        End Get
        Set(ByVal value As String)
            _SAltd_Amt_LockperiodIfAny = value
        End Set
    End Property

    ''' <summary>
    ''' Spare numeric columns 33 to 36, saved as Double like the amount fields.
    ''' </summary>
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Double)
            _FlagN1 = value
        End Set
    End Property

    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Double)
            _FlagN2 = value
        End Set
    End Property

    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Double)
            _FlagN3 = value
        End Set
    End Property

    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal value As Double)
            _FlagN4 = value
        End Set
    End Property

    ''' <summary>
    ''' Spare text columns 37 to 40; a Nothing assigned here replaces the "" set by the constructor.
    ''' </summary>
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

    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal value As String)
            _FlagC4 = value
        End Set
    End Property

    ''' <summary>
    ''' Saved at position 41. GetDelFlag returns this column's name, not its value.
    ''' </summary>
    Public Property Delflag() As Integer
        Get
            Return _Delflag
        End Get
        Set(ByVal value As Integer)
            _Delflag = value
        End Set
    End Property

    ''' <summary>
    ''' Kept apart from the saved columns; the base reads it through IsDeleteRow.
    ''' </summary>
    Public Property DeleteRow() As Integer
        Get
            Return _DeleteRow
        End Get
        Set(ByVal value As Integer)
            _DeleteRow = value
        End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Returns the current field's value, chosen by the inherited Position, boxed into Object for
    ''' value types. For example, Position 8 yields ShareAllotted as a boxed Double. A Position
    ''' outside 0 to 41 matches no case and the function ends without a Return, so it yields
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object

        ' This case order must match GetObjName and CurrObjOleDataType index for index. A new
        ' field needs the same new index added in all three methods, or values get paired with the
        ' wrong column name or type.
        Select Case Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.ShareBoardMeetingId
            Case 2
                Return Me.AuthcapialMasterId
            Case 3
                Return Me.ShareAppMasterId
            Case 4
                Return Me.SAlt_RowSerial
            Case 5
                Return Me.IsShareAlloted
            Case 6
                Return Me.FolioNumber
            Case 7
                Return Me.DateofAllotment
            Case 8
                ' Position 8 returns a Double, and CurrObjOleDataType reports Double for the same
                ' index.
                Return Me.ShareAllotted
            Case 9
                Return Me.DistintiveNoFrom
            Case 10
                Return Me.DistintiveNoTo
            Case 11
                Return Me.SAltd_CIsSingMultpl
            Case 12
                Return Me.SAltd_NoofCertific
            Case 13
                Return Me.SAltd_NoofSharePerCertific
            Case 14
                Return Me.SAltd_NoofShareInEndCertific
            Case 15
                Return Me.SAltd_Amt_PType
            Case 16
                Return Me.SAltd_Amt_Premi
            Case 17
                Return Me.SAltd_Amt_Pable
            Case 18
                Return Me.SAltd_Amt_Paid
            Case 19
                Return Me.SAltd_Amt_Due
            Case 20
                Return Me.SAltd_Amt_Adj_Cal
            Case 21
                Return Me.SAltd_Amt_IfRefund
            Case 22
                Return Me.SAltd_Amt_Premi_1Cal
            Case 23
                Return Me.SAltd_Amt_Pable_1Cal
            Case 24
                Return Me.SAltd_Amt_Premi_2Cal
            Case 25
                Return Me.SAltd_Amt_Pable_2Cal
            Case 26
                Return Me.SAltd_Amt_Premi_3Cal
            Case 27
                Return Me.SAltd_Amt_Pable_3Cal
            Case 28
                ' Position 28 returns a String, which is Nothing if the caller assigned Nothing
                ' after construction.
                Return Me.SAltd_Amt_PaidDetails
            Case 29
                Return Me.SAltd_Amt_DueType
            Case 30
                Return Me.SAltd_Amt_SHeld
            Case 31
                Return Me.SAltd_Amt_PSHeld
            Case 32
                Return Me.SAltd_Amt_LockperiodIfAny
            Case 33
                Return Me.FlagN1
            Case 34
                Return Me.FlagN2
            Case 35
                Return Me.FlagN3
            Case 36
                Return Me.FlagN4
            Case 37
                Return Me.FlagC1
            Case 38
                Return Me.FlagC2
            Case 39
                Return Me.FlagC3
            Case 40
                Return Me.FlagC4
            Case 41
                ' Position 41 is the last case; DeleteRow follows no case, so it is never offered
                ' as a column value.
                Return Me.Delflag
        End Select

    End Function

    ''' <summary>
    ''' Returns the column name for the current Position, spelled exactly as the property name.
    ''' Renaming a property does not change these strings, so they have to be kept in step by hand.
    ''' An out-of-range Position matches no case and yields Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object

        Select Case Position
            Case 0
                Return "Id"
            Case 1
                Return "ShareBoardMeetingId"
            Case 2
                Return "AuthcapialMasterId"
            Case 3
                Return "ShareAppMasterId"
            Case 4
                Return "SAlt_RowSerial"
            Case 5
                Return "IsShareAlloted"
            Case 6
                ' Trace for Position 6: CurrObjVal gives FolioNumber, this gives "FolioNumber",
                ' and CurrObjOleDataType gives VarChar.
                Return "FolioNumber"
            Case 7
                Return "DateofAllotment"
            Case 8
                Return "ShareAllotted"
            Case 9
                Return "DistintiveNoFrom"
            Case 10
                Return "DistintiveNoTo"
            Case 11
                Return "SAltd_CIsSingMultpl"
            Case 12
                Return "SAltd_NoofCertific"
            Case 13
                Return "SAltd_NoofSharePerCertific"
            Case 14
                Return "SAltd_NoofShareInEndCertific"
            Case 15
                Return "SAltd_Amt_PType"
            Case 16
                Return "SAltd_Amt_Premi"
            Case 17
                Return "SAltd_Amt_Pable"
            Case 18
                Return "SAltd_Amt_Paid"
            Case 19
                Return "SAltd_Amt_Due"
            Case 20
                Return "SAltd_Amt_Adj_Cal"
            Case 21
                Return "SAltd_Amt_IfRefund"
            Case 22
                Return "SAltd_Amt_Premi_1Cal"
            Case 23
                Return "SAltd_Amt_Pable_1Cal"
            Case 24
                Return "SAltd_Amt_Premi_2Cal"
            Case 25
                Return "SAltd_Amt_Pable_2Cal"
            Case 26
                Return "SAltd_Amt_Premi_3Cal"
            Case 27
                Return "SAltd_Amt_Pable_3Cal"
            Case 28
                Return "SAltd_Amt_PaidDetails"
            Case 29
                Return "SAltd_Amt_DueType"
            Case 30
                Return "SAltd_Amt_SHeld"
            Case 31
                Return "SAltd_Amt_PSHeld"
            Case 32
                Return "SAltd_Amt_LockperiodIfAny"
            Case 33
                Return "FlagN1"
            Case 34
                Return "FlagN2"
            Case 35
                Return "FlagN3"
            Case 36
                Return "FlagN4"
            Case 37
                Return "FlagC1"
            Case 38
                Return "FlagC2"
            Case 39
                Return "FlagC3"
            Case 40
                Return "FlagC4"
            Case 41
                ' Must equal the string returned by GetDelFlag, since both name the same delete
                ' flag column.
                Return "Delflag"
        End Select

    End Function

    ''' <summary>
    ''' Returns the OleDb type for the current Position, matching the .NET type of the value
    ''' CurrObjVal gives at that index. A Position outside 0 to 41 falls through, so the function
    ''' returns the enum's default value 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType

        Select Case Position
            Case 0
                Return OleDb.OleDbType.BigInt
            Case 1
                Return OleDb.OleDbType.BigInt
            Case 2
                Return OleDb.OleDbType.BigInt
            Case 3
                Return OleDb.OleDbType.BigInt
            Case 4
                Return OleDb.OleDbType.Integer
            Case 5
                Return OleDb.OleDbType.Integer
            Case 6
                Return OleDb.OleDbType.VarChar
            Case 7
                ' Trace for Position 7: the value is the Int64 DateofAllotment, the name is
                ' "DateofAllotment", and the type here is BigInt.
                Return OleDb.OleDbType.BigInt
            Case 8
                ' Position 8 is Double, not an integer type, because ShareAllotted is a Double.
                Return OleDb.OleDbType.Double
            Case 9
                Return OleDb.OleDbType.VarChar
            Case 10
                Return OleDb.OleDbType.VarChar
            Case 11
                Return OleDb.OleDbType.Integer
            Case 12
                Return OleDb.OleDbType.Integer
            Case 13
                Return OleDb.OleDbType.Integer
            Case 14
                Return OleDb.OleDbType.Integer
            Case 15
                Return OleDb.OleDbType.Integer
            Case 16
                Return OleDb.OleDbType.Double
            Case 17
                Return OleDb.OleDbType.Double
            Case 18
                Return OleDb.OleDbType.Double
            Case 19
                Return OleDb.OleDbType.Double
            Case 20
                Return OleDb.OleDbType.Double
            Case 21
                Return OleDb.OleDbType.Double
            Case 22
                Return OleDb.OleDbType.Double
            Case 23
                Return OleDb.OleDbType.Double
            Case 24
                Return OleDb.OleDbType.Double
            Case 25
                Return OleDb.OleDbType.Double
            Case 26
                Return OleDb.OleDbType.Double
            Case 27
                Return OleDb.OleDbType.Double
            Case 28
                Return OleDb.OleDbType.VarChar
            Case 29
                Return OleDb.OleDbType.Integer
            Case 30
                Return OleDb.OleDbType.Double
            Case 31
                Return OleDb.OleDbType.Double
            Case 32
                Return OleDb.OleDbType.VarChar
            Case 33
                Return OleDb.OleDbType.Double
            Case 34
                Return OleDb.OleDbType.Double
            Case 35
                Return OleDb.OleDbType.Double
            Case 36
                Return OleDb.OleDbType.Double
            Case 37
                Return OleDb.OleDbType.VarChar
            Case 38
                Return OleDb.OleDbType.VarChar
            Case 39
                Return OleDb.OleDbType.VarChar
            Case 40
                Return OleDb.OleDbType.VarChar
            Case 41
                ' Delflag is an Integer column, so position 41 reports Integer.
                Return OleDb.OleDbType.Integer
        End Select

    End Function

    ''' <summary>
    ''' Returns a fixed table name for every instance; all allotment records go to the same table.
    ''' </summary>
    Public Overrides Function GetTableName() As String

        Return "Share_Allotment"

    End Function

    ''' <summary>
    ''' Returns Id directly; Int64 and Long are the same type, so no conversion happens.
    ''' </summary>
    Public Overrides Function GetId() As Long

        Return Me.Id

    End Function

    ''' <summary>
    ''' Returns the DeleteRow integer unchanged, with no mapping to Boolean, so a caller has to
    ''' compare it numerically.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Integer

        Return Me.DeleteRow

    End Function

    ''' <summary>
    ''' Returns the name of the delete flag column, not the flag's value.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String

        Return "Delflag"

    End Function

    ''' <summary>
    ''' Writes the given master key into ShareBoardMeetingId and leaves every other link key
    ''' unchanged. For example, SetMasterId(15) makes position 1 save 15.
    ''' </summary>
    Public Overrides Sub SetMasterId(ByVal MasterID As Long)

        Me.ShareBoardMeetingId = MasterID

    End Sub

#End Region


    End Class
