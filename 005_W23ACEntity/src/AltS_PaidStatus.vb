Imports System.Data.OleDb

''' <summary>
''' Marked Serializable so .NET serialization can copy an instance whole. Every field below is a
''' Long, Int32, Double or String, so each one is carried along with it.
''' </summary>
<Serializable()> _
Public Class AltS_PaidStatus
    Inherits W23ACEntity.EntityBaseNew

    ''' <summary>
    ''' Row key. GetId returns this same field, and it is also written as column position 0 with
    ''' type BigInt.
    ''' </summary>
    Private _Id As Long = 0
    ''' <summary>
    ''' The three Long keys here go out as BigInt at positions 1 to 3. They start at zero, not
    ''' Nothing, so an unset key is saved as 0.
    ''' </summary>
    Private _ShareAllotmentId As Long = 0
    Private _AuthcapMastId As Long = 0
    Private _ShareApplicantMastId As Long = 0
    ''' <summary>
    ''' ICSlb_IsPaid through ICSlb_Prmi_PayRate are Int32 and map to OLE DB Integer at positions 4
    ''' to 7.
    ''' </summary>
    Private _ICSlb_IsPaid As Int32 = 0
    Private _ICSlb_Serial As Int32 = 0
    Private _ICSlb_Atpr_PayRate As Int32 = 0
    Private _ICSlb_Prmi_PayRate As Int32 = 0
    ''' <summary>
    ''' The five amounts are Double at positions 8 to 12 and are sent as OleDbType.Double. No
    ''' property derives one amount from another; each holds whatever was last assigned.
    ''' </summary>
    Private _ICSlb_AtPr_PableAmt As Double = 0.0
    Private _ICSlb_Prmi_PableAmt As Double = 0.0
    Private _ICSlb_Sum_PableAmt As Double = 0.0
    Private _ICSlb_PaidAmt As Double = 0.0
    Private _ICSlb_DueAmt As Double = 0.0
    ''' <summary>
    ''' Spare slots: FlagN1 to FlagN4 are Double at positions 13 to 16, and FlagC1 to FlagC4 are
    ''' VarChar at 17 to 20. The string slots start as empty strings rather than Nothing.
    ''' </summary>
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    Private _FlagN4 As Double = 0.0
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""
    ''' <summary>
    ''' Saved as the last column, position 21. GetDelFlag returns this column's name.
    ''' </summary>
    Private _Delflag As Int32 = 0
    ''' <summary>
    ''' Has no position in the three lookups, so it is never written as a column. The base class can
    ''' only see it through IsDeleteRow.
    ''' </summary>
    Private _DeleteRow As Int32 = 0

    ''' <summary>
    ''' The base constructor gets the column count, 22. It must equal the number of Case branches (0
    ''' to 21) in each lookup below. To add a column, raise this count and add the same position to
    ''' all three lookups.
    ''' </summary>
    Public Sub New()
        MyBase.New(22)
    End Sub
    ''' <summary>
    ''' Each property is a plain pass-through with no checks. Negative numbers or a Nothing string
    ''' are stored exactly as given.
    ''' </summary>
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal Value As Long)
            _Id = Value
        End Set
    End Property

    Public Property ShareAllotmentId() As Long
        Get
            Return _ShareAllotmentId
        End Get
        Set(ByVal Value As Long)
            _ShareAllotmentId = Value
        End Set
    End Property

    Public Property AuthcapMastId() As Long
        Get
            Return _AuthcapMastId
        End Get
        Set(ByVal Value As Long)
            _AuthcapMastId = Value
        End Set
    End Property

    Public Property ShareApplicantMastId() As Long
        Get
            Return _ShareApplicantMastId
        End Get
        Set(ByVal Value As Long)
            _ShareApplicantMastId = Value
        End Set
    End Property

    Public Property ICSlb_IsPaid() As Int32
        Get
            Return _ICSlb_IsPaid
        End Get
        Set(ByVal Value As Int32)
            _ICSlb_IsPaid = Value
        End Set
    End Property

    Public Property ICSlb_Serial() As Int32
        Get
            Return _ICSlb_Serial
        End Get
        Set(ByVal Value As Int32)
            _ICSlb_Serial = Value
        End Set
    End Property

    Public Property ICSlb_Atpr_PayRate() As Int32
        Get
            Return _ICSlb_Atpr_PayRate
        End Get
        Set(ByVal Value As Int32)
            _ICSlb_Atpr_PayRate = Value
        End Set
    End Property

    Public Property ICSlb_Prmi_PayRate() As Int32
        Get
            Return _ICSlb_Prmi_PayRate
        End Get
        Set(ByVal Value As Int32)
            _ICSlb_Prmi_PayRate = Value
        End Set
    End Property

    Public Property ICSlb_AtPr_PableAmt() As Double
        Get
            Return _ICSlb_AtPr_PableAmt
        End Get
        Set(ByVal Value As Double)
            _ICSlb_AtPr_PableAmt = Value
        End Set
    End Property

    Public Property ICSlb_Prmi_PableAmt() As Double
        Get
            Return _ICSlb_Prmi_PableAmt
        End Get
        Set(ByVal Value As Double)
            _ICSlb_Prmi_PableAmt = Value
        End Set
    End Property

    Public Property ICSlb_Sum_PableAmt() As Double
        Get
            Return _ICSlb_Sum_PableAmt
        End Get
        Set(ByVal Value As Double)
            _ICSlb_Sum_PableAmt = Value
        End Set
    End Property

    Public Property ICSlb_PaidAmt() As Double
        Get
            Return _ICSlb_PaidAmt
        End Get
        Set(ByVal Value As Double)
            _ICSlb_PaidAmt = Value
        End Set
    End Property

    Public Property ICSlb_DueAmt() As Double
        Get
            Return _ICSlb_DueAmt
        End Get
        Set(ByVal Value As Double)
            _ICSlb_DueAmt = Value
        End Set
    End Property

    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property

    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property

    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal Value As Double)
            _FlagN3 = Value
        End Set
    End Property

    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal Value As Double)
            _FlagN4 = Value
        End Set
    End Property

    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property

    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal Value As String)
            _FlagC2 = Value
        End Set
    End Property

    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal Value As String)
            _FlagC3 = Value
        End Set
    End Property

    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal Value As String)
            _FlagC4 = Value
        End Set
    End Property

    Public Property Delflag() As Int32
        Get
            Return _Delflag
        End Get
        Set(ByVal Value As Int32)
            _Delflag = Value
        End Set
    End Property

    Public Property DeleteRow() As Int32
        Get
            Return _DeleteRow
        End Get
        Set(ByVal Value As Int32)
            _DeleteRow = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the value for the inherited Position, boxed as Object. For example, Position 8
    ''' yields ICSlb_AtPr_PableAmt as a boxed Double. A Position outside 0 to 21 matches no Case, so
    ''' the function returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return ShareAllotmentId
            Case 2
                Return AuthcapMastId
            Case 3
                Return ShareApplicantMastId
            Case 4
                Return ICSlb_IsPaid
            Case 5
                Return ICSlb_Serial
            Case 6
                Return ICSlb_Atpr_PayRate
            Case 7
                Return ICSlb_Prmi_PayRate
            Case 8
                Return ICSlb_AtPr_PableAmt
            Case 9
                Return ICSlb_Prmi_PableAmt
            Case 10
                Return ICSlb_Sum_PableAmt
            Case 11
                Return ICSlb_PaidAmt
            Case 12
                Return ICSlb_DueAmt
            Case 13
                Return FlagN1
            Case 14
                Return FlagN2
            Case 15
                Return FlagN3
            Case 16
                Return FlagN4
            Case 17
                Return FlagC1
            Case 18
                Return FlagC2
            Case 19
                Return FlagC3
            Case 20
                Return FlagC4
            Case 21
                Return Delflag

        End Select
    End Function

    ''' <summary>
    ''' Gives the column name for Position, spelled exactly as the property. It must stay in step
    ''' with CurrObjVal, so that Position 11 pairs the name "ICSlb_PaidAmt" with that property's
    ''' value. Positions outside 0 to 21 return Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object

        Select Case Position
            Case 0
                Return "Id"
            Case 1
                Return "ShareAllotmentId"
            Case 2
                Return "AuthcapMastId"
            Case 3
                Return "ShareApplicantMastId"
            Case 4
                Return "ICSlb_IsPaid"
            Case 5
                Return "ICSlb_Serial"
            Case 6
                Return "ICSlb_Atpr_PayRate"
            Case 7
                Return "ICSlb_Prmi_PayRate"
            Case 8
                Return "ICSlb_AtPr_PableAmt"
            Case 9
                Return "ICSlb_Prmi_PableAmt"
            Case 10
                Return "ICSlb_Sum_PableAmt"
            Case 11
                Return "ICSlb_PaidAmt"
            Case 12
                Return "ICSlb_DueAmt"
            Case 13
                Return "FlagN1"
            Case 14
                Return "FlagN2"
            Case 15
                Return "FlagN3"
            Case 16
                Return "FlagN4"
            Case 17
                Return "FlagC1"
            Case 18
                Return "FlagC2"
            Case 19
                Return "FlagC3"
            Case 20
                Return "FlagC4"
            Case 21
                Return "Delflag"

        End Select
    End Function

    ''' <summary>
    ''' Chooses the OLE DB type from each field's .NET type: Long to BigInt, Int32 to Integer,
    ''' Double to Double and String to VarChar. For example, Position 3 gives BigInt and Position 17
    ''' gives VarChar. An unmatched Position falls through to the enum default of zero,
    ''' OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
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
                Return OleDb.OleDbType.Integer
            Case 7
                Return OleDb.OleDbType.Integer
            Case 8
                Return OleDb.OleDbType.Double
            Case 9
                Return OleDb.OleDbType.Double
            Case 10
                Return OleDb.OleDbType.Double
            Case 11
                Return OleDb.OleDbType.Double
            Case 12
                Return OleDb.OleDbType.Double
            Case 13
                Return OleDb.OleDbType.Double
            Case 14
                Return OleDb.OleDbType.Double
            Case 15
                Return OleDb.OleDbType.Double
            Case 16
                Return OleDb.OleDbType.Double
            Case 17
                Return OleDb.OleDbType.VarChar
            Case 18
                Return OleDb.OleDbType.VarChar
            Case 19
                Return OleDb.OleDbType.VarChar
            Case 20
                Return OleDb.OleDbType.VarChar
            Case 21
                Return OleDb.OleDbType.Integer

        End Select
    End Function

    ''' <summary>
    ''' Name of the table this entity's columns belong to; here it matches the class name.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return "AltS_PaidStatus"
    End Function

    ''' <summary>
    ''' Reads the backing field directly, so it always equals Id and the value at position 0.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return _Id
    End Function

    ''' <summary>
    ''' Hands out the DeleteRow marker, which is kept out of the column list. This lets the saving
    ''' code read it without writing it as a column.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Int32
        Return _DeleteRow
    End Function

    ''' <summary>
    ''' Returns a column name, not a value. It must match the name GetObjName gives for position 21,
    ''' or the two will point at different columns.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return "Delflag"
    End Function

End Class
