Imports System.Data.OleDb
''' <summary>
''' Marked serializable so the .NET runtime serializers can capture the fields declared here,
''' including strings that were never set and so still hold "".
''' </summary>
<Serializable()> _
Public Class Form23
    Inherits Entity_BaseClass


    ''' <summary>
    ''' Takes no arguments, so every property starts at its declared default until a caller sets it;
    ''' the string "tblForm23" is the only thing handed to the base class.
    ''' </summary>
    Public Sub New()
        MyBase.New("tblForm23")
    End Sub


    'BaseFields===============================================
    Private _ID As Long = 0
    ''' <summary>
    ''' ID is position 0 in all three positional functions below and is sent as BigInt, which
    ''' matches the 64-bit Long it holds.
    ''' </summary>
    Public Property ID() As Long
        Set(ByVal Value As Long)
            _ID = Value
        End Set
        Get
            Return _ID
        End Get
    End Property

    ''' <summary>
    ''' Held as a Double but reported as OleDbType.Currency at position 1, so the value goes to the
    ''' database typed as currency rather than as a floating-point double.
    ''' </summary>
    Private _Amount As Double = 0
    Public Property Amount() As Double
        Set(ByVal Value As Double)
            _Amount = Value
        End Set
        Get
            Return _Amount
        End Get
    End Property

    Private _ElementName As String = ""
    ''' <summary>
    ''' ElementName is position 2 and goes out as VarChar; an unset name is returned as "" rather
    ''' than Nothing.
    ''' </summary>
    Public Property ElementName() As String
        Set(ByVal Value As String)
            _ElementName = Value
        End Set
        Get
            Return _ElementName
        End Get
    End Property

    Private _FYear As Long = 0
    ''' <summary>
    ''' FYear is a Long mapped to BigInt at position 3; a year that was never set is returned as 0.
    ''' </summary>
    Public Property FYear() As Long
        Set(ByVal Value As Long)
            _FYear = Value
        End Set
        Get
            Return _FYear
        End Get
    End Property


    ''' <summary>
    ''' Field initializers run on every construction, after the base constructor, so each new record
    ''' takes whatever cProjITOwnership.GetFormNumber() returns at that moment; a later assignment
    ''' to FrmType replaces it. At position 4 this value is paired with the column name
    ''' cdbc_FORMNUMBER, not a name built from FrmType.
    ''' </summary>
    Private _FrmType As String = cProjITOwnership.GetFormNumber()
    Public Property FrmType() As String
        Set(ByVal Value As String)
            _FrmType = Value
        End Set
        Get
            Return _FrmType
        End Get
    End Property

    'AdditionalFields===============================================

    Private _DataInput1 As String = ""
    ''' <summary>
    ''' DataInput1 is position 5, but DataInput2 does not follow it: positions 6 to 9 belong to the
    ''' four flag fields, so the input numbers do not run in step with their positions.
    ''' </summary>
    Public Property DataInput1() As String
        Set(ByVal Value As String)
            _DataInput1 = Value
        End Set
        Get
            Return _DataInput1
        End Get
    End Property

    Private _FlagC1 As String = ""
    ''' <summary>
    ''' Text flag at position 6, sent as VarChar; like the other strings it defaults to "", so an
    ''' unset flag comes back empty, not Nothing.
    ''' </summary>
    Public Property FlagC1() As String
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
        Get
            Return _FlagC1
        End Get
    End Property

    Private _FlagC2 As String = ""
    ''' <summary>
    ''' FlagC2 takes position 7, directly after FlagC1, with the same VarChar type.
    ''' </summary>
    Public Property FlagC2() As String
        Set(ByVal Value As String)
            _FlagC2 = Value
        End Set
        Get
            Return _FlagC2
        End Get
    End Property


    Private _FlagN1 As Double = 0
    ''' <summary>
    ''' FlagN1 and FlagN2, at positions 8 and 9, are the only slots typed OleDbType.Double; Amount
    ''' is also a Double but goes out as Currency.
    ''' </summary>
    Public Property FlagN1() As Double
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
        Get
            Return _FlagN1
        End Get
    End Property

    Private _FlagN2 As Double = 0
    Public Property FlagN2() As Double
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
        Get
            Return _FlagN2
        End Get
    End Property

    Private _DataInput2 As String = ""
    ''' <summary>
    ''' From here on, DataInput(n) sits at position n + 8; for example DataInput2 is 10 and
    ''' DataInput22 is 30.
    ''' </summary>
    Public Property DataInput2() As String
        Set(ByVal Value As String)
            _DataInput2 = Value
        End Set
        Get
            Return _DataInput2
        End Get
    End Property

    Private _DataInput3 As String = ""
    Public Property DataInput3() As String
        Set(ByVal Value As String)
            _DataInput3 = Value
        End Set
        Get
            Return _DataInput3
        End Get
    End Property

    Private _DataInput4 As String = ""
    Public Property DataInput4() As String
        Set(ByVal Value As String)
            _DataInput4 = Value
        End Set
        Get
            Return _DataInput4
        End Get
    End Property

    Private _DataInput5 As String = ""
    Public Property DataInput5() As String
        Set(ByVal Value As String)
            _DataInput5 = Value
        End Set
        Get
            Return _DataInput5
        End Get
    End Property

    Private _DataInput6 As String = ""
    Public Property DataInput6() As String
        Set(ByVal Value As String)
            _DataInput6 = Value
        End Set
        Get
            Return _DataInput6
        End Get
    End Property

    Private _DataInput7 As String = ""
    Public Property DataInput7() As String
        Set(ByVal Value As String)
            _DataInput7 = Value
        End Set
        Get
            Return _DataInput7
        End Get
    End Property

    Private _DataInput8 As String = ""
    Public Property DataInput8() As String
        Set(ByVal Value As String)
            _DataInput8 = Value
        End Set
        Get
            Return _DataInput8
        End Get
    End Property

    Private _DataInput9 As String = ""
    Public Property DataInput9() As String
        Set(ByVal Value As String)
            _DataInput9 = Value
        End Set
        Get
            Return _DataInput9
        End Get
    End Property

    Private _DataInput10 As String = ""
    Public Property DataInput10() As String
        Set(ByVal Value As String)
            _DataInput10 = Value
        End Set
        Get
            Return _DataInput10
        End Get
    End Property

    Private _DataInput11 As String = ""
    Public Property DataInput11() As String
        Set(ByVal Value As String)
            _DataInput11 = Value
        End Set
        Get
            Return _DataInput11
        End Get
    End Property

    Private _DataInput12 As String = ""
    Public Property DataInput12() As String
        Set(ByVal Value As String)
            _DataInput12 = Value
        End Set
        Get
            Return _DataInput12
        End Get
    End Property

    Private _DataInput13 As String = ""
    Public Property DataInput13() As String
        Set(ByVal Value As String)
            _DataInput13 = Value
        End Set
        Get
            Return _DataInput13
        End Get
    End Property

    Private _DataInput14 As String = ""
    Public Property DataInput14() As String
        Set(ByVal Value As String)
            _DataInput14 = Value
        End Set
        Get
            Return _DataInput14
        End Get
    End Property

    Private _DataInput15 As String = ""
    Public Property DataInput15() As String
        Set(ByVal Value As String)
            _DataInput15 = Value
        End Set
        Get
            Return _DataInput15
        End Get
    End Property

    Private _DataInput16 As String = ""
    Public Property DataInput16() As String
        Set(ByVal Value As String)
            _DataInput16 = Value
        End Set
        Get
            Return _DataInput16
        End Get
    End Property

    Private _DataInput17 As String = ""
    Public Property DataInput17() As String
        Set(ByVal Value As String)
            _DataInput17 = Value
        End Set
        Get
            Return _DataInput17
        End Get
    End Property

    Private _DataInput18 As String = ""
    Public Property DataInput18() As String
        Set(ByVal Value As String)
            _DataInput18 = Value
        End Set
        Get
            Return _DataInput18
        End Get
    End Property

    Private _DataInput19 As String = ""
    Public Property DataInput19() As String
        Set(ByVal Value As String)
            _DataInput19 = Value
        End Set
        Get
            Return _DataInput19
        End Get
    End Property

    Private _DataInput20 As String = ""
    Public Property DataInput20() As String
        Set(ByVal Value As String)
            _DataInput20 = Value
        End Set
        Get
            Return _DataInput20
        End Get
    End Property

    Private _DataInput21 As String = ""
    Public Property DataInput21() As String
        Set(ByVal Value As String)
            _DataInput21 = Value
        End Set
        Get
            Return _DataInput21
        End Get
    End Property

    Private _DataInput22 As String = ""
    ''' <summary>
    ''' DataInput22 occupies position 30, the last slot that any of the three functions answers for.
    ''' </summary>
    Public Property DataInput22() As String
        Set(ByVal Value As String)
            _DataInput22 = Value
        End Set
        Get
            Return _DataInput22
        End Get
    End Property

    ''' <summary>
    ''' Returns the value for the slot chosen by Pvt_Position, which is not declared in this class
    ''' and is only read here, never moved. Its cases must stay aligned with CurrObjOleDataType and
    ''' GetObjName, because a caller pairing the three by the same position would otherwise write a
    ''' value under the wrong column or type. For any position outside 0 to 30 no case matches and
    ''' the function returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0 : Return ID
            Case 1 : Return Amount
            Case 2 : Return ElementName
            Case 3 : Return FYear
            Case 4 : Return FrmType

            ' Worked example: with Pvt_Position = 6 this returns FlagC1, CurrObjOleDataType gives
            ' VarChar and GetObjName gives cdbc_flagC1.
            Case 5 : Return DataInput1
            Case 6 : Return FlagC1
            Case 7 : Return FlagC2
            Case 8 : Return FlagN1
            Case 9 : Return FlagN2
            Case 10 : Return DataInput2
            Case 11 : Return DataInput3
            Case 12 : Return DataInput4
            Case 13 : Return DataInput5
            Case 14 : Return DataInput6
            Case 15 : Return DataInput7
            Case 16 : Return DataInput8
            Case 17 : Return DataInput9
            Case 18 : Return DataInput10
            Case 19 : Return DataInput11
            Case 20 : Return DataInput12
            Case 21 : Return DataInput13
            Case 22 : Return DataInput14
            Case 23 : Return DataInput15
            Case 24 : Return DataInput16
            Case 25 : Return DataInput17
            Case 26 : Return DataInput18
            Case 27 : Return DataInput19
            Case 28 : Return DataInput20
            Case 29 : Return DataInput21
            Case 30 : Return DataInput22

        End Select

    End Function

    ''' <summary>
    ''' Gives the OleDbType for the slot at Pvt_Position. Outside 0 to 30 no case matches, so the
    ''' function returns the enum's default value 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0 : Return OleDb.OleDbType.BigInt
            ' Position 1 pairs the Double Amount with Currency.
            Case 1 : Return OleDb.OleDbType.Currency
            Case 2 : Return OleDb.OleDbType.VarChar
            Case 3 : Return OleDb.OleDbType.BigInt
            Case 4 : Return OleDb.OleDbType.VarChar

            Case 5 : Return OleDb.OleDbType.VarChar
            Case 6 : Return OleDb.OleDbType.VarChar
            Case 7 : Return OleDb.OleDbType.VarChar
            ' Positions 8 and 9 are the only Double slots; every other text slot is VarChar.
            Case 8 : Return OleDb.OleDbType.Double
            Case 9 : Return OleDb.OleDbType.Double
            Case 10 : Return OleDb.OleDbType.VarChar
            Case 11 : Return OleDb.OleDbType.VarChar
            Case 12 : Return OleDb.OleDbType.VarChar
            Case 13 : Return OleDb.OleDbType.VarChar
            Case 14 : Return OleDb.OleDbType.VarChar
            Case 15 : Return OleDb.OleDbType.VarChar
            Case 16 : Return OleDb.OleDbType.VarChar
            Case 17 : Return OleDb.OleDbType.VarChar
            Case 18 : Return OleDb.OleDbType.VarChar
            Case 19 : Return OleDb.OleDbType.VarChar
            Case 20 : Return OleDb.OleDbType.VarChar
            Case 21 : Return OleDb.OleDbType.VarChar
            Case 22 : Return OleDb.OleDbType.VarChar
            Case 23 : Return OleDb.OleDbType.VarChar
            Case 24 : Return OleDb.OleDbType.VarChar
            Case 25 : Return OleDb.OleDbType.VarChar
            Case 26 : Return OleDb.OleDbType.VarChar
            Case 27 : Return OleDb.OleDbType.VarChar
            Case 28 : Return OleDb.OleDbType.VarChar
            Case 29 : Return OleDb.OleDbType.VarChar
            Case 30 : Return OleDb.OleDbType.VarChar

        End Select

    End Function

    ''' <summary>
    ''' Returns the column-name constant for the slot at Pvt_Position; the cdbc_ constants are not
    ''' declared in this class. The result is typed Object and is Nothing for any position below 0
    ''' or above 30.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0 : Return cdbc_ID
            Case 1 : Return cdbc_AMOUNT
            Case 2 : Return cdbc_ELEMENTNAME
            Case 3 : Return cdbc_fYEAR
            ' Position 4 reports cdbc_FORMNUMBER for the FrmType value.
            Case 4 : Return cdbc_FORMNUMBER

            Case 5 : Return cdbc_dataInput1
            Case 6 : Return cdbc_flagC1
            Case 7 : Return cdbc_flagC2
            Case 8 : Return cdbc_flagN1
            Case 9 : Return cdbc_flagN2
            ' Position 10 names cdbc_dataInput2, making the same jump past the flags that
            ' CurrObjVal makes after DataInput1.
            Case 10 : Return cdbc_dataInput2
            Case 11 : Return cdbc_dataInput3
            Case 12 : Return cdbc_dataInput4
            Case 13 : Return cdbc_dataInput5
            Case 14 : Return cdbc_dataInput6
            Case 15 : Return cdbc_dataInput7
            Case 16 : Return cdbc_dataInput8
            Case 17 : Return cdbc_dataInput9
            Case 18 : Return cdbc_dataInput10
            Case 19 : Return cdbc_dataInput11
            Case 20 : Return cdbc_dataInput12
            Case 21 : Return cdbc_dataInput13
            Case 22 : Return cdbc_dataInput14
            Case 23 : Return cdbc_dataInput15
            Case 24 : Return cdbc_dataInput16
            Case 25 : Return cdbc_dataInput17
            Case 26 : Return cdbc_dataInput18
            Case 27 : Return cdbc_dataInput19
            Case 28 : Return cdbc_dataInput20
            Case 29 : Return cdbc_dataInput21
            ' A new field needs a case at the same new position in all three functions; here the
            ' highest position is 30.
            Case 30 : Return cdbc_dataInput22
        End Select
    End Function

End Class
