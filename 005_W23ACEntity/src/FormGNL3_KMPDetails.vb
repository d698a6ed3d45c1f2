''' <summary>
''' Holds one row of values in private fields and exposes them by position. CurrObjVal,
''' CurrObjOleDataType and GetObjName each switch on the inherited Pvt_Position over the same range,
''' 0 to 24, so a given position means the same column in all three. Adding, removing or reordering
''' a property means editing all three Select Case blocks together; if one is missed, a value is
''' paired with the wrong column name or type.
''' </summary>
<Serializable()> Public Class FormGNL3_KMPDetails
    Inherits Entity_BaseClass

    Public Sub New()
        ' Passes the class name as a literal to the base constructor. The literal has no
        ' underscore after "GNL", unlike the file name, and renaming the class does not change it.
        MyBase.New("FormGNL3_KMPDetails")
    End Sub

    ''' <summary>
    ''' Starts at the inherited BlankValueL marker rather than 0, so an unset ID reaches position 0
    ''' as that marker. As a Long it pairs with OleDbType.BigInt, a 64-bit integer.
    ''' </summary>
    Private _ID As Long = BlankValueL
    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal value As Long)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at the inherited BlankValueD marker. It is read back as a Double at position 1 with
    ''' OleDbType.Double.
    ''' </summary>
    Private _Amount As Double = BlankValueD
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property

    Private _ElementName As String = ""
    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal value As String)
            _ElementName = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a Long, so position 3 is sent as BigInt. Until it is set, it holds BlankValueL.
    ''' </summary>
    Private _FYear As Long = BlankValueL
    Public Property FYear() As Long
        Get
            Return _FYear
        End Get
        Set(ByVal value As Long)
            _FYear = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to "GNL_3", so a new instance reports that value at position 4 even if the caller
    ''' never sets it. The setter accepts any other string.
    ''' </summary>
    Private _FrmType As String = "GNL_3"
    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal value As String)
            _FrmType = value
        End Set
    End Property

    ''' <summary>
    ''' String fields start as "". The setters do no checking, so assigning Nothing stores Nothing,
    ''' and CurrObjVal then returns Nothing for that position.
    ''' </summary>
    Private _Consent_AcceptanceWithdrawl As String = ""
    Public Property Consent_AcceptanceWithdrawl() As String
        Get
            Return _Consent_AcceptanceWithdrawl
        End Get
        Set(ByVal value As String)
            _Consent_AcceptanceWithdrawl = value
        End Set
    End Property

    Private _FNameOrHName As String = ""
    Public Property FNameOrHName() As String
        Get
            Return _FNameOrHName
        End Get
        Set(ByVal value As String)
            _FNameOrHName = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as its own column at position 7, next to FNameOrHName at position 6. Neither property
    ''' reads or changes the other.
    ''' </summary>
    Private _FNameOrHNameText As String = ""
    Public Property FNameOrHNameText() As String
        Get
            Return _FNameOrHNameText
        End Get
        Set(ByVal value As String)
            _FNameOrHNameText = value
        End Set
    End Property

    ''' <summary>
    ''' No code in this class links this value to the address fields that follow. The address lines
    ''' are stored and returned as given, whatever this holds.
    ''' </summary>
    Private _PrsntAddrsSame As String = ""
    Public Property PrsntAddrsSame() As String
        Get
            Return _PrsntAddrsSame
        End Get
        Set(ByVal value As String)
            _PrsntAddrsSame = value
        End Set
    End Property

    Private _PrsntAddrs_LineI As String = ""
    Public Property PrsntAddrs_LineI() As String
        Get
            Return _PrsntAddrs_LineI
        End Get
        Set(ByVal value As String)
            _PrsntAddrs_LineI = value
        End Set
    End Property

    Private _PrsntAddrs_LineII As String = ""
    Public Property PrsntAddrs_LineII() As String
        Get
            Return _PrsntAddrs_LineII
        End Get
        Set(ByVal value As String)
            _PrsntAddrs_LineII = value
        End Set
    End Property

    Private _PrsntAddrs_City As String = ""
    Public Property PrsntAddrs_City() As String
        Get
            Return _PrsntAddrs_City
        End Get
        Set(ByVal value As String)
            _PrsntAddrs_City = value
        End Set
    End Property

    ''' <summary>
    ''' Held as text, so the class keeps leading zeros and any spacing exactly as supplied. It goes
    ''' out as VarWChar at position 12.
    ''' </summary>
    Private _PrsntAddrs_PinCode As String = ""
    Public Property PrsntAddrs_PinCode() As String
        Get
            Return _PrsntAddrs_PinCode
        End Get
        Set(ByVal value As String)
            _PrsntAddrs_PinCode = value
        End Set
    End Property

    Private _PrsntAddrs_State As String = ""
    Public Property PrsntAddrs_State() As String
        Get
            Return _PrsntAddrs_State
        End Get
        Set(ByVal value As String)
            _PrsntAddrs_State = value
        End Set
    End Property

    Private _PrsntAddrs_Country As String = ""
    Public Property PrsntAddrs_Country() As String
        Get
            Return _PrsntAddrs_Country
        End Get
        Set(ByVal value As String)
            _PrsntAddrs_Country = value
        End Set
    End Property

    Private _PrsntAddrs_Phn As String = ""
    Public Property PrsntAddrs_Phn() As String
        Get
            Return _PrsntAddrs_Phn
        End Get
        Set(ByVal value As String)
            _PrsntAddrs_Phn = value
        End Set
    End Property

    Private _PrsntAddrs_Fax As String = ""
    Public Property PrsntAddrs_Fax() As String
        Get
            Return _PrsntAddrs_Fax
        End Get
        Set(ByVal value As String)
            _PrsntAddrs_Fax = value
        End Set
    End Property

    ''' <summary>
    ''' A date kept as a plain string with no parsing or format check. Whatever text the caller sets
    ''' is returned unchanged at position 17 as VarWChar.
    ''' </summary>
    Private _DateOfConsent As String = ""
    Public Property DateOfConsent() As String
        Get
            Return _DateOfConsent
        End Get
        Set(ByVal value As String)
            _DateOfConsent = value
        End Set
    End Property

    Private _Provision As String = ""
    Public Property Provision() As String
        Get
            Return _Provision
        End Get
        Set(ByVal value As String)
            _Provision = value
        End Set
    End Property

    Private _Type As String = ""
    Public Property Type() As String
        Get
            Return _Type
        End Get
        Set(ByVal value As String)
            _Type = value
        End Set
    End Property


    ''' <summary>
    ''' The two text flags occupy positions 20 and 21, both VarWChar.
    ''' </summary>
    Private _FlagC1 As String = ""
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property

    Private _FlagC2 As String = ""
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property

    ''' <summary>
    ''' The numeric flags are Doubles that start at BlankValueD. They occupy positions 22 to 24,
    ''' each typed OleDbType.Double.
    ''' </summary>
    Private _FlagN1 As Double = BlankValueD
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Double)
            _FlagN1 = value
        End Set
    End Property


    Private _FlagN2 As Double = BlankValueD
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Double)
            _FlagN2 = value
        End Set
    End Property

    Private _FlagN3 As Double = BlankValueD
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Double)
            _FlagN3 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the property matching Pvt_Position, boxed as Object, so Long and Double values
    ''' arrive boxed. A position outside 0 to 24 matches no Case, and because the function then ends
    ''' without a Return it yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' For example, Pvt_Position = 12 returns PrsntAddrs_PinCode. GetObjName gives
        ' "PrsntAddrs_PinCode" for the same position, and CurrObjOleDataType gives VarWChar.
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return Amount
            Case 2
                Return ElementName
            Case 3
                Return FYear
            Case 4
                Return FrmType
            Case 5
                Return Consent_AcceptanceWithdrawl
            Case 6
                Return FNameOrHName
            Case 7
                Return FNameOrHNameText
            Case 8
                Return PrsntAddrsSame
            Case 9
                Return PrsntAddrs_LineI
            Case 10
                Return PrsntAddrs_LineII
            Case 11
                Return PrsntAddrs_City
            Case 12
                Return PrsntAddrs_PinCode
            Case 13
                Return PrsntAddrs_State
            Case 14
                Return PrsntAddrs_Country
            Case 15
                Return PrsntAddrs_Phn
            Case 16
                Return PrsntAddrs_Fax
            Case 17
                Return DateOfConsent
            Case 18
                Return Provision
            Case 19
                Return Type
            Case 20
                Return FlagC1
            Case 21
                Return FlagC2
            Case 22
                Return FlagN1
            Case 23
                Return FlagN2
            Case 24
                Return FlagN3
        End Select

    End Function

    ''' <summary>
    ''' Gives the OLE DB type for the column at Pvt_Position: BigInt for the Long fields, Double for
    ''' the Double fields and VarWChar for strings. A position outside 0 to 24 falls through with no
    ''' Return, yielding the enum's default value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        ' For example, position 3 returns BigInt, which matches FYear being a Long. Position 22
        ' returns Double for FlagN1.
        Select Case Pvt_Position
            Case 0
                Return System.Data.OleDb.OleDbType.BigInt
            Case 1
                Return System.Data.OleDb.OleDbType.Double
            Case 2
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 3
                Return System.Data.OleDb.OleDbType.BigInt
            Case 4
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 5
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 6
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 7
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 8
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 9
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 10
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 11
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 12
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 13
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 14
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 15
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 16
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 17
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 18
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 19
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 20
                Return System.Data.OleDb.OleDbType.VarWChar

            Case 21
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 22
                Return System.Data.OleDb.OleDbType.Double
            Case 23
                Return System.Data.OleDb.OleDbType.Double
            Case 24
                Return System.Data.OleDb.OleDbType.Double
        End Select
    End Function

    ''' <summary>
    ''' Returns the column name for Pvt_Position, spelled the same as the property it pairs with in
    ''' CurrObjVal. The value is a String typed as Object. An unmatched position yields Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        ' For example, position 19 returns "Type", naming the value that CurrObjVal returns from
        ' the Type property.
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "Amount"
            Case 2
                Return "ElementName"
            Case 3
                Return "FYear"
            Case 4
                Return "FrmType"
            Case 5
                Return "Consent_AcceptanceWithdrawl"
            Case 6
                Return "FNameOrHName"
            Case 7
                Return "FNameOrHNameText"
            Case 8
                Return "PrsntAddrsSame"
            Case 9
                Return "PrsntAddrs_LineI"
            Case 10
                Return "PrsntAddrs_LineII"
            Case 11
                Return "PrsntAddrs_City"
            Case 12
                Return "PrsntAddrs_PinCode"
            Case 13
                Return "PrsntAddrs_State"
            Case 14
                Return "PrsntAddrs_Country"
            Case 15
                Return "PrsntAddrs_Phn"
            Case 16
                Return "PrsntAddrs_Fax"
            Case 17
                Return "DateOfConsent"
            Case 18
                Return "Provision"
            Case 19
                Return "Type"
            Case 20
                Return "FlagC1"
            Case 21
                Return "FlagC2"
            Case 22
                Return "FlagN1"
            Case 23
                Return "FlagN2"
            Case 24
                Return "FlagN3"
        End Select
    End Function

End Class
