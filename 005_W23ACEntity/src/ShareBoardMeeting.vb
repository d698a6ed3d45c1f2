Imports System.Data.OleDb

''' <summary>
''' Marked Serializable so .NET serialization can copy an instance. Every field is a Long, Int32,
''' Double or String.
''' </summary>
<Serializable()> _
Public Class ShareBoardMeeting
    Inherits W23ACEntity.EntityBaseNew

    ''' <summary>
    ''' Row key. GetId returns it, and it is saved at position 0 as BigInt.
    ''' </summary>
    Private _Id As Long = 0
    ''' <summary>
    ''' The spelling is used as it stands and is repeated as the position 1 column name. A rename
    ''' therefore has to change GetObjName as well.
    ''' </summary>
    Private _AuthcapialMasterId As Long = 0
    ''' <summary>
    ''' Kept as a String, so position 2 is a VarChar sitting between BigInt columns. Its type entry
    ''' must stay VarChar.
    ''' </summary>
    Private _BoardMeetingNumber As String = ""
    ''' <summary>
    ''' Both dates are held as Long, not Date, and go out as BigInt at positions 3 and 4. Nothing
    ''' here converts them: the number assigned is the number saved, and zero is the unset default.
    ''' </summary>
    Private _DateofBoardMeeting As Long = 0
    Private _DateofAllotment As Long = 0
    ''' <summary>
    ''' Share totals held as Double at positions 5 and 6. No relation between the two is enforced in
    ''' this class.
    ''' </summary>
    Private _TotShrAllot As Double = 0.0
    Private _ActualShrAllot As Double = 0.0
    ''' <summary>
    ''' Int32 values at positions 7 and 8, typed Integer.
    ''' </summary>
    Private _SBMeet_CIsSingleMultpl As Int32 = 0
    Private _SBMeet_NoofSharePerCertif As Int32 = 0
    ''' <summary>
    ''' Free text at position 9, sent as VarChar. It starts as an empty string.
    ''' </summary>
    Private _SBMeet_Alt_Details As String = ""
    ''' <summary>
    ''' Spare slots: FlagN1 to FlagN4 are Double at positions 10 to 13, and FlagC1 to FlagC4 are
    ''' VarChar at 14 to 17.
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
    ''' Last saved column, position 18. GetDelFlag returns its name.
    ''' </summary>
    Private _Delflag As Int32 = 0
    ''' <summary>
    ''' Not listed at any position, so it is never saved as a column. It is read through IsDeleteRow
    ''' instead.
    ''' </summary>
    Private _DeleteRow As Int32 = 0

    ''' <summary>
    ''' Passes the column count, 19, which must match the Case branches 0 to 18 in all three
    ''' lookups. Adding a field without raising this leaves its position unreached.
    ''' </summary>
    Public Sub New()
        MyBase.New(19)
    End Sub
    ''' <summary>
    ''' Plain pass-through properties with no validation.
    ''' </summary>
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal Value As Long)
            _Id = Value
        End Set
    End Property

    Public Property AuthcapialMasterId() As Long
        Get
            Return _AuthcapialMasterId
        End Get
        Set(ByVal Value As Long)
            _AuthcapialMasterId = Value
        End Set
    End Property

    Public Property BoardMeetingNumber() As String
        Get
            Return _BoardMeetingNumber
        End Get
        Set(ByVal Value As String)
            _BoardMeetingNumber = Value
        End Set
    End Property

    Public Property DateofBoardMeeting() As Long
        Get
            Return _DateofBoardMeeting
        End Get
        Set(ByVal Value As Long)
            _DateofBoardMeeting = Value
        End Set
    End Property

    Public Property DateofAllotment() As Long
        Get
            Return _DateofAllotment
        End Get
        Set(ByVal Value As Long)
            _DateofAllotment = Value
        End Set
    End Property

    Public Property TotShrAllot() As Double
        Get
            Return _TotShrAllot
        End Get
        Set(ByVal Value As Double)
            _TotShrAllot = Value
        End Set
    End Property

    Public Property ActualShrAllot() As Double
        Get
            Return _ActualShrAllot
        End Get
        Set(ByVal Value As Double)
            _ActualShrAllot = Value
        End Set
    End Property

    Public Property SBMeet_CIsSingleMultpl() As Int32
        Get
            Return _SBMeet_CIsSingleMultpl
        End Get
        Set(ByVal Value As Int32)
            _SBMeet_CIsSingleMultpl = Value
        End Set
    End Property

    Public Property SBMeet_NoofSharePerCertif() As Int32
        Get
            Return _SBMeet_NoofSharePerCertif
        End Get
        Set(ByVal Value As Int32)
            _SBMeet_NoofSharePerCertif = Value
        End Set
    End Property

    Public Property SBMeet_Alt_Details() As String
        Get
            Return _SBMeet_Alt_Details
        End Get
        Set(ByVal Value As String)
            _SBMeet_Alt_Details = Value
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
    ''' Returns the boxed value for the inherited Position. For example, Position 3 gives
    ''' DateofBoardMeeting as a boxed Long. Positions past 18 match no Case and return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return AuthcapialMasterId
            Case 2
                Return BoardMeetingNumber
            Case 3
                Return DateofBoardMeeting
            Case 4
                Return DateofAllotment
            Case 5
                Return TotShrAllot
            Case 6
                Return ActualShrAllot
            Case 7
                Return SBMeet_CIsSingleMultpl
            Case 8
                Return SBMeet_NoofSharePerCertif
            Case 9
                Return SBMeet_Alt_Details
            Case 10
                Return FlagN1
            Case 11
                Return FlagN2
            Case 12
                Return FlagN3
            Case 13
                Return FlagN4
            Case 14
                Return FlagC1
            Case 15
                Return FlagC2
            Case 16
                Return FlagC3
            Case 17
                Return FlagC4
            Case 18
                Return Delflag

        End Select
    End Function

    ''' <summary>
    ''' Column names, in the same order as CurrObjVal. Position 3 gives "DateofBoardMeeting" to go
    ''' with that value. Reordering one lookup without the others would pair names with the wrong
    ''' values.
    ''' </summary>
    Public Overrides Function GetObjName() As Object

        Select Case Position
            Case 0
                Return "Id"
            Case 1
                Return "AuthcapialMasterId"
            Case 2
                Return "BoardMeetingNumber"
            Case 3
                Return "DateofBoardMeeting"
            Case 4
                Return "DateofAllotment"
            Case 5
                Return "TotShrAllot"
            Case 6
                Return "ActualShrAllot"
            Case 7
                Return "SBMeet_CIsSingleMultpl"
            Case 8
                Return "SBMeet_NoofSharePerCertif"
            Case 9
                Return "SBMeet_Alt_Details"
            Case 10
                Return "FlagN1"
            Case 11
                Return "FlagN2"
            Case 12
                Return "FlagN3"
            Case 13
                Return "FlagN4"
            Case 14
                Return "FlagC1"
            Case 15
                Return "FlagC2"
            Case 16
                Return "FlagC3"
            Case 17
                Return "FlagC4"
            Case 18
                Return "Delflag"

        End Select
    End Function

    ''' <summary>
    ''' Types follow the field types: Long to BigInt, String to VarChar, Double to Double and Int32
    ''' to Integer. So Position 2 is VarChar while 3 and 4 are BigInt. An unmatched Position returns
    ''' the enum default, OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Position
            Case 0
                Return OleDb.OleDbType.BigInt
            Case 1
                Return OleDb.OleDbType.BigInt
            Case 2
                Return OleDb.OleDbType.VarChar
            Case 3
                Return OleDb.OleDbType.BigInt
            Case 4
                Return OleDb.OleDbType.BigInt
            Case 5
                Return OleDb.OleDbType.Double
            Case 6
                Return OleDb.OleDbType.Double
            Case 7
                Return OleDb.OleDbType.Integer
            Case 8
                Return OleDb.OleDbType.Integer
            Case 9
                Return OleDb.OleDbType.VarChar
            Case 10
                Return OleDb.OleDbType.Double
            Case 11
                Return OleDb.OleDbType.Double
            Case 12
                Return OleDb.OleDbType.Double
            Case 13
                Return OleDb.OleDbType.Double
            Case 14
                Return OleDb.OleDbType.VarChar
            Case 15
                Return OleDb.OleDbType.VarChar
            Case 16
                Return OleDb.OleDbType.VarChar
            Case 17
                Return OleDb.OleDbType.VarChar
            Case 18
                Return OleDb.OleDbType.Integer

        End Select
    End Function

    ''' <summary>
    ''' The table name differs from the class name. Saving code that relies on this method will
    ''' target "SBMeet", not "ShareBoardMeeting".
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return "SBMeet"
    End Function

    ''' <summary>
    ''' Same value as Id and as column 0.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return _Id
    End Function

    ''' <summary>
    ''' Exposes the DeleteRow marker, which is not among the saved columns.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Int32
        Return _DeleteRow
    End Function

    ''' <summary>
    ''' Returns the column name used at position 18. The two must stay identical.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return "Delflag"
    End Function

End Class
