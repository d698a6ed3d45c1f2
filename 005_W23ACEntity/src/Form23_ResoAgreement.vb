Imports System.Data.OleDb
''' <summary>
''' Serializable, so the liquidator list is captured along with the plain values; for binary
''' serialization to succeed, any items placed in that ArrayList must themselves be serializable.
''' </summary>
<Serializable()> _
Public Class Form23_ResoAgreement
    Inherits Entity_BaseClass


    ''' <summary>
    ''' The list is not reachable through any position in the three functions below, so it never
    ''' passes through that positional path and exists only on the object and in its serialized
    ''' form.
    ''' </summary>
    Private _arrList_Liquidator As ArrayList

    ''' <summary>
    ''' Passes "tblForm23ResoAgreement" to the base class, then gives the list an empty ArrayList,
    ''' so a new record never starts with the list set to Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New("tblForm23ResoAgreement")
        ' Assigns through the property setter rather than the field; because the setter only
        ' stores the value, the result is the same.
        arrList_Liquidator = New ArrayList
    End Sub


    'BaseFields===============================================
    Private _ID As Long = 0
    Public Property ID() As Long
        Set(ByVal Value As Long)
            _ID = Value
        End Set
        Get
            Return _ID
        End Get
    End Property

    Private _Amount As Double = 0
    ''' <summary>
    ''' As in Form23, Amount is held as a Double and goes out at position 1 typed as Currency.
    ''' </summary>
    Public Property Amount() As Double
        Set(ByVal Value As Double)
            _Amount = Value
        End Set
        Get
            Return _Amount
        End Get
    End Property

    Private _ElementName As String = ""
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
    ''' FYear is a Long at position 3, sent as BigInt; it is 0 until set.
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
    ''' The same per-instance initializer as in Form23, called on every construction after the base
    ''' constructor; assigning FrmType later overrides it.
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
    ''' Here the inputs run without gaps: DataInput(n) sits at position n + 4, so DataInput1 is 5
    ''' and DataInput18 is 22. The same property names as in Form23 map to different positions in
    ''' this record.
    ''' </summary>
    Public Property DataInput1() As String
        Set(ByVal Value As String)
            _DataInput1 = Value
        End Set
        Get
            Return _DataInput1
        End Get
    End Property

    Private _DataInput2 As String = ""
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

    ''' <summary>
    ''' Type comes after the eighteen inputs at position 23 and is stored as VarChar under
    ''' cdbc_type.
    ''' </summary>
    Private _Type As String = ""
    Public Property Type() As String
        Set(ByVal Value As String)
            _Type = Value
        End Set
        Get
            Return _Type
        End Get
    End Property

    ''' <summary>
    ''' The flags sit at the end here (24 to 27), whereas Form23 places them at 6 to 9; code that
    ''' assumes one layout for both records will pick up the wrong field.
    ''' </summary>
    Private _FlagC1 As String = ""
    Public Property FlagC1() As String
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
        Get
            Return _FlagC1
        End Get
    End Property

    Private _FlagC2 As String = ""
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
    ''' FlagN1 and FlagN2, at positions 26 and 27, are the only slots typed OleDbType.Double.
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

    ''' <summary>
    ''' The setter stores whatever it receives, including Nothing, replacing the list made in the
    ''' constructor; later reads return exactly that reference.
    ''' </summary>
    Public Property arrList_Liquidator() As ArrayList
        Get
            Return _arrList_Liquidator
        End Get
        Set(ByVal Value As ArrayList)
            _arrList_Liquidator = Value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same positional contract as Form23 but with 28 slots, 0 to 27; any other
    ''' Pvt_Position falls through and returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0 : Return ID
            Case 1 : Return Amount
            Case 2 : Return ElementName
            Case 3 : Return FYear
            Case 4 : Return FrmType
            Case 5 : Return DataInput1
            Case 6 : Return DataInput2
            Case 7 : Return DataInput3
            Case 8 : Return DataInput4
            Case 9 : Return DataInput5
            Case 10 : Return DataInput6
            Case 11 : Return DataInput7
            Case 12 : Return DataInput8
            Case 13 : Return DataInput9
            Case 14 : Return DataInput10
            Case 15 : Return DataInput11
            Case 16 : Return DataInput12
            Case 17 : Return DataInput13
            Case 18 : Return DataInput14
            Case 19 : Return DataInput15
            Case 20 : Return DataInput16
            Case 21 : Return DataInput17
            Case 22 : Return DataInput18

            ' Worked example: Pvt_Position = 23 gives Type here, VarChar from CurrObjOleDataType
            ' and cdbc_type from GetObjName.
            Case 23 : Return Type
            Case 24 : Return FlagC1
            Case 25 : Return FlagC2
            Case 26 : Return FlagN1
            Case 27 : Return FlagN2


        End Select

    End Function

    ''' <summary>
    ''' Positions outside 0 to 27 match no case, so this returns OleDbType.Empty, the enum's default
    ''' value 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0 : Return OleDb.OleDbType.BigInt
            Case 1 : Return OleDb.OleDbType.Currency
            Case 2 : Return OleDb.OleDbType.VarChar
            Case 3 : Return OleDb.OleDbType.BigInt
            Case 4 : Return OleDb.OleDbType.VarChar

            Case 5 : Return OleDb.OleDbType.VarChar
            Case 6 : Return OleDb.OleDbType.VarChar
            Case 7 : Return OleDb.OleDbType.VarChar
            Case 8 : Return OleDb.OleDbType.VarChar
            Case 9 : Return OleDb.OleDbType.VarChar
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
            ' Slots 26 and 27 are Double, while the text flags at 24 and 25 stay VarChar.
            Case 26 : Return OleDb.OleDbType.Double
            Case 27 : Return OleDb.OleDbType.Double

        End Select

    End Function

    ''' <summary>
    ''' Column names follow the same order as the values in CurrObjVal; arrList_Liquidator has no
    ''' name here.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0 : Return cdbc_ID
            Case 1 : Return cdbc_AMOUNT
            Case 2 : Return cdbc_ELEMENTNAME
            Case 3 : Return cdbc_fYEAR
            Case 4 : Return cdbc_FORMNUMBER

            Case 5 : Return cdbc_dataInput1
            Case 6 : Return cdbc_dataInput2
            Case 7 : Return cdbc_dataInput3
            Case 8 : Return cdbc_dataInput4
            Case 9 : Return cdbc_dataInput5
            Case 10 : Return cdbc_dataInput6
            Case 11 : Return cdbc_dataInput7
            Case 12 : Return cdbc_dataInput8
            Case 13 : Return cdbc_dataInput9
            Case 14 : Return cdbc_dataInput10
            Case 15 : Return cdbc_dataInput11
            Case 16 : Return cdbc_dataInput12
            Case 17 : Return cdbc_dataInput13
            Case 18 : Return cdbc_dataInput14
            Case 19 : Return cdbc_dataInput15
            Case 20 : Return cdbc_dataInput16
            Case 21 : Return cdbc_dataInput17
            Case 22 : Return cdbc_dataInput18

            ' Of the two records, only this one uses cdbc_type, so it is the one slot name with no
            ' counterpart in Form23.
            Case 23 : Return cdbc_type
            Case 24 : Return cdbc_flagC1
            Case 25 : Return cdbc_flagC2
            Case 26 : Return cdbc_flagN1
            Case 27 : Return cdbc_flagN2

        End Select
    End Function

End Class
