Imports System.Data.SqlClient
Imports System.Data.OleDb

''' <summary>
''' Marks the record for runtime serialization; its fields are Longs, Integers, Doubles and strings.
''' </summary>
<Serializable()>
Public Class AltS_NextPayment
    Inherits EntityBaseNew

    Private _Id As Long
    Private _ShareAllotmentId As Long
    Private _AuthcapialMasterId As Long
    Private _ApplicantMasterId As Long
    ''' <summary>
    ''' Integer held in a SmallInt column at position 4, so its column range is -32768 to 32767.
    ''' </summary>
    Private _NPay_ICSlb_Serial As Integer
    ''' <summary>
    ''' Integer code stored in a SmallInt column at position 5; this class neither checks nor
    ''' interprets the values.
    ''' </summary>
    Private _ModeofPayment As Integer
    ''' <summary>
    ''' Amount kept as a Double and written at position 6 as OleDbType.Double, so it carries binary
    ''' floating-point rounding, not fixed decimals.
    ''' </summary>
    Private _NextPayment_PayAmt As Double
    ''' <summary>
    ''' Kept as a Long number, not a Date, and declared OleDbType.Integer at position 7; this class
    ''' does no date conversion, so callers choose how the number is read.
    ''' </summary>
    Private _NP_ICSL_PayDate As Long
    Private _NextPayment_PayDetails As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    Private _FlagN4 As Double
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagC4 As String
    ''' <summary>
    ''' Last column, at position 17, typed SmallInt; its name in GetObjName is written "Delflag".
    ''' </summary>
    Private _Delflag As Integer
    ''' <summary>
    ''' Has no position among 0 to 17, so it is never a listed column and is read only through
    ''' IsDeleteRow.
    ''' </summary>
    Private _DeleteRow As Integer

    Sub New()
        ' 18 equals the count of positions 0 to 17 each Select Case method answers; adding a
        ' column means raising this and adding a case at the same index in all three.
        MyBase.New(18)
        ' Every number starts at 0, including the payment date and amount, and every string at "".
        Id = 0
        ShareAllotmentId = 0
        AuthcapialMasterId = 0
        ApplicantMasterId = 0
        NPay_ICSlb_Serial = 0
        ModeofPayment = 0
        NextPayment_PayAmt = 0
        NP_ICSL_PayDate = 0
        NextPayment_PayDetails = ""
        FlagN1 = 0
        FlagN2 = 0
        FlagN3 = 0
        FlagN4 = 0
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagC4 = ""
        Delflag = 0
        DeleteRow = 0
    End Sub

    Public Property Id As Long
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Long)
            Me._Id = value
        End Set
    End Property

    Public Property ShareAllotmentId() As Long
        Get
            Return Me._ShareAllotmentId
        End Get
        Set(ByVal value As Long)
            Me._ShareAllotmentId = value
        End Set
    End Property

    Public Property AuthcapialMasterId() As Long
        Get
            Return Me._AuthcapialMasterId
        End Get
        Set(ByVal value As Long)
            Me._AuthcapialMasterId = value
        End Set
    End Property

    Public Property ApplicantMasterId() As Long
        Get
            Return Me._ApplicantMasterId
        End Get
        Set(ByVal value As Long)
            Me._ApplicantMasterId = value
        End Set
    End Property

    Public Property NPay_ICSlb_Serial() As Integer
        Get
            Return Me._NPay_ICSlb_Serial
        End Get
        Set(ByVal value As Integer)
            Me._NPay_ICSlb_Serial = value
        End Set
    End Property

    Public Property ModeofPayment() As Integer
        Get
            Return Me._ModeofPayment
        End Get
        Set(ByVal value As Integer)
            Me._ModeofPayment = value
        End Set
    End Property

    Public Property NextPayment_PayAmt() As Double
        Get
            Return Me._NextPayment_PayAmt
        End Get
        Set(ByVal value As Double)
            Me._NextPayment_PayAmt = value
        End Set
    End Property

    Public Property NP_ICSL_PayDate() As Long
        Get
            Return Me._NP_ICSL_PayDate
        End Get
        Set(ByVal value As Long)
            Me._NP_ICSL_PayDate = value
        End Set
    End Property

    Public Property NextPayment_PayDetails() As String
        Get
            Return Me._NextPayment_PayDetails
        End Get
        Set(ByVal value As String)
            Me._NextPayment_PayDetails = value
        End Set
    End Property

    Public Property FlagN1() As Double
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal value As Double)
            Me._FlagN1 = value
        End Set
    End Property

    Public Property FlagN2() As Double
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal value As Double)
            Me._FlagN2 = value
        End Set
    End Property

    Public Property FlagN3() As Double
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal value As Double)
            Me._FlagN3 = value
        End Set
    End Property

    Public Property FlagN4() As Double
        Get
            Return Me._FlagN4
        End Get
        Set(ByVal value As Double)
            Me._FlagN4 = value
        End Set
    End Property

    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal value As String)
            Me._FlagC1 = value
        End Set
    End Property

    Public Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal value As String)
            Me._FlagC2 = value
        End Set
    End Property

    Public Property FlagC3() As String
        Get
            Return Me._FlagC3
        End Get
        Set(ByVal value As String)
            Me._FlagC3 = value
        End Set
    End Property

    Public Property FlagC4() As String
        Get
            Return Me._FlagC4
        End Get
        Set(ByVal value As String)
            Me._FlagC4 = value
        End Set
    End Property

    Public Property Delflag() As Integer
        Get
            Return Me._Delflag
        End Get
        Set(ByVal value As Integer)
            Me._Delflag = value
        End Set
    End Property

    Public Property DeleteRow() As Integer
        Get
            Return Me._DeleteRow
        End Get
        Set(ByVal value As Integer)
            Me._DeleteRow = value
        End Set
    End Property

    ''' <summary>
    ''' Positions run four numeric keys, then serial, mode, amount, date and details, then FlagN1 to
    ''' FlagN4, FlagC1 to FlagC4 and Delflag; Position 6, for example, returns NextPayment_PayAmt
    ''' boxed as a Double.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return ShareAllotmentId
            Case 2
                Return AuthcapialMasterId
            Case 3
                Return ApplicantMasterId
            Case 4
                Return NPay_ICSlb_Serial
            Case 5
                Return ModeofPayment
            Case 6
                Return NextPayment_PayAmt
            Case 7
                Return NP_ICSL_PayDate
            Case 8
                Return NextPayment_PayDetails
            Case 9
                Return FlagN1
            Case 10
                Return FlagN2
            Case 11
                Return FlagN3
            Case 12
                Return FlagN4
            Case 13
                Return FlagC1
            Case 14
                Return FlagC2
            Case 15
                Return FlagC3
            Case 16
                Return FlagC4
            Case 17
                Return Delflag
        End Select
        ' Any Position outside 0 to 17 yields Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Names match the property names letter for letter, for example Position 7 gives
    ''' "NP_ICSL_PayDate"; each must share its index with its value in CurrObjVal.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return "Id"
            Case 1
                Return "ShareAllotmentId"
            Case 2
                Return "AuthcapialMasterId"
            Case 3
                Return "ApplicantMasterId"
            Case 4
                Return "NPay_ICSlb_Serial"
            Case 5
                Return "ModeofPayment"
            Case 6
                Return "NextPayment_PayAmt"
            Case 7
                Return "NP_ICSL_PayDate"
            Case 8
                Return "NextPayment_PayDetails"
            Case 9
                Return "FlagN1"
            Case 10
                Return "FlagN2"
            Case 11
                Return "FlagN3"
            Case 12
                Return "FlagN4"
            Case 13
                Return "FlagC1"
            Case 14
                Return "FlagC2"
            Case 15
                Return "FlagC3"
            Case 16
                Return "FlagC4"
            Case 17
                Return "Delflag"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Traced for Position 7, the value is the Long NP_ICSL_PayDate and the declared type is
    ''' Integer; Position 6, the amount, is the only Double before the FlagN block.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        Select Case Position
            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.Integer
            Case 2
                Return OleDbType.Integer
            Case 3
                Return OleDbType.Integer
            Case 4
                Return OleDbType.SmallInt
            Case 5
                Return OleDbType.SmallInt
            Case 6
                Return OleDbType.Double
            Case 7
                Return OleDbType.Integer
            Case 8
                Return OleDbType.VarWChar
            Case 9
                Return OleDbType.Double
            Case 10
                Return OleDbType.Double
            Case 11
                Return OleDbType.Double
            Case 12
                Return OleDbType.Double
            Case 13
                Return OleDbType.VarWChar
            Case 14
                Return OleDbType.VarWChar
            Case 15
                Return OleDbType.VarWChar
            Case 16
                Return OleDbType.VarWChar
            Case 17
                Return OleDbType.SmallInt
        End Select
        ' For a Position outside 0 to 17, Nothing converts to OleDbType.Empty.
        Return Nothing
    End Function

    Public Overrides Function GetTableName() As String
        ' Table name literal, spelled the same as the class.
        Return "AltS_NextPayment"
    End Function

    Public Overrides Function GetId() As Long
        Return Id
    End Function

    Public Overrides Function IsDeleteRow() As Integer
        ' Returns DeleteRow unchanged; it is 0 until a caller sets it.
        Return DeleteRow
    End Function

    Public Overrides Function GetDelFlag() As String
        ' Returns the literal "DelFlag" as a column name, in the same casing the other two records
        ' use.
        Return "DelFlag"
    End Function

End Class 'Class AltS_NextPayment
