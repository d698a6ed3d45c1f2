''' <summary>
''' Marked Serializable so .NET formatters accept instances; every field in this class is an Integer
''' or a String.
''' </summary>
<Serializable()> _
Public Class Address
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Backing fields in the order of positions 0 to 18 used by the three lookups at the end. No
    ''' property checks or trims its value, so any number, and Nothing for the strings, is stored as
    ''' given.
    ''' </summary>
    Private _Id As Integer
    Private _Line1 As String
    Private _Line2 As String
    Private _City As String
    Private _Pin As String
    Private _StateId As Integer
    Private _delFlag As Integer
    Private _Fax As String
    Private _email As String
    Private _CountryID As Integer
    Private _Phone As String
    Private _District As String
    Private _StateDetail As String
    Private _Mobile As String
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagN1 As Integer
    Private _FlagN2 As Integer
    Private _PhoneCode As String

    ''' <summary>
    ''' Sets every property to 0 or "", so a new record has a value at all 19 positions. A string
    ''' column reads back through CurrObjVal as "" rather than Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        ' Passes "Address", the same text as the class name, to the base constructor before any
        ' field is set.
        MyBase.New("Address")
        Id = 0
        Line1 = ""
        Line2 = ""
        City = ""
        Pin = ""
        StateId = 0
        delFlag = 0
        Fax = ""
        email = ""
        CountryID = 0
        Phone = ""
        District = ""
        StateDetail = ""
        Mobile = ""
        FlagC1 = ""
        FlagC2 = ""
        FlagN1 = 0
        FlagN2 = 0
        PhoneCode = ""
    End Sub

    ''' <summary>
    ''' Position 0 in the lookups, reported as an Integer named "Id".
    ''' </summary>
    Public Property Id As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
        End Set
    End Property
    ''' <summary>
    ''' Positions 1 to 4 (Line1, Line2, City, Pin) are all VarChar.
    ''' </summary>
    Public Property Line1 As String
        Get
            Return _Line1
        End Get
        Set(value As String)
            _Line1 = value
        End Set
    End Property
    Public Property Line2 As String
        Get
            Return _Line2
        End Get
        Set(value As String)
            _Line2 = value
        End Set
    End Property
    Public Property City As String
        Get
            Return _City
        End Get
        Set(value As String)
            _City = value
        End Set
    End Property
    Public Property Pin As String
        Get
            Return _Pin
        End Get
        Set(value As String)
            _Pin = value
        End Set
    End Property
    ''' <summary>
    ''' Position 5, an Integer. CountryID at 9 is the only other Integer before the flag fields,
    ''' apart from Id and delFlag.
    ''' </summary>
    Public Property StateId As Integer
        Get
            Return _StateId
        End Get
        Set(value As Integer)
            _StateId = value
        End Set
    End Property
    ''' <summary>
    ''' Position 6, typed Integer and named "delFlag" in lower case. No code in this class acts on
    ''' its value.
    ''' </summary>
    Public Property delFlag As Integer
        Get
            Return _delFlag
        End Get
        Set(value As Integer)
            _delFlag = value
        End Set
    End Property
    ''' <summary>
    ''' Positions 7 and 8 (Fax, email) are VarChar. GetObjName reports "email" in lower case,
    ''' exactly as the property is spelled.
    ''' </summary>
    Public Property Fax As String
        Get
            Return _Fax
        End Get
        Set(value As String)
            _Fax = value
        End Set
    End Property
    Public Property email As String
        Get
            Return _email
        End Get
        Set(value As String)
            _email = value
        End Set
    End Property
    Public Property CountryID As Integer
        Get
            Return _CountryID
        End Get
        Set(value As Integer)
            _CountryID = value
        End Set
    End Property
    ''' <summary>
    ''' Positions 10 to 13 (Phone, District, StateDetail, Mobile) are VarChar.
    ''' </summary>
    Public Property Phone As String
        Get
            Return _Phone
        End Get
        Set(value As String)
            _Phone = value
        End Set
    End Property
    Public Property District As String
        Get
            Return _District
        End Get
        Set(value As String)
            _District = value
        End Set
    End Property
    Public Property StateDetail As String
        Get
            Return _StateDetail
        End Get
        Set(value As String)
            _StateDetail = value
        End Set
    End Property
    Public Property Mobile As String
        Get
            Return _Mobile
        End Get
        Set(value As String)
            _Mobile = value
        End Set
    End Property
    ''' <summary>
    ''' FlagC1 and FlagC2 sit at positions 14 and 15 as VarChar. FlagN1 and FlagN2 follow at 16 and
    ''' 17 as Integer.
    ''' </summary>
    Public Property FlagC1 As String
        Get
            Return _FlagC1
        End Get
        Set(value As String)
            _FlagC1 = value
        End Set
    End Property
    Public Property FlagC2 As String
        Get
            Return _FlagC2
        End Get
        Set(value As String)
            _FlagC2 = value
        End Set
    End Property
    Public Property FlagN1 As Integer
        Get
            Return _FlagN1
        End Get
        Set(value As Integer)
            _FlagN1 = value
        End Set
    End Property
    Public Property FlagN2 As Integer
        Get
            Return _FlagN2
        End Get
        Set(value As Integer)
            _FlagN2 = value
        End Set
    End Property
    ''' <summary>
    ''' Last column, position 18, VarChar. A new field has to take position 19 in all three lookups
    ''' at once, or the value, type and name for a position stop agreeing.
    ''' </summary>
    Public Property PhoneCode As String
        Get
            Return _PhoneCode
        End Get
        Set(value As String)
            _PhoneCode = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the property at the current Pvt_Position, boxed as Object. Positions follow
    ''' declaration order, so Pvt_Position 5 returns StateId as an Integer, and 12 returns
    ''' StateDetail as a String.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return Line1
            Case 2
                Return Line2
            Case 3
                Return City
            Case 4
                Return Pin
            Case 5
                Return StateId
            Case 6
                Return delFlag
            Case 7
                Return Fax
            Case 8
                Return email
            Case 9
                Return CountryID
            Case 10
                Return Phone
            Case 11
                Return District
            Case 12
                Return StateDetail
            Case 13
                Return Mobile
            Case 14
                Return FlagC1
            Case 15
                Return FlagC2
            Case 16
                Return FlagN1
            Case 17
                Return FlagN2
            Case 18
                Return PhoneCode
            ' No case matches a position outside 0 to 18, so no Return runs and the function gives
            ' Nothing.
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Gives the OleDbType for the same position that CurrObjVal reads, so each case here must stay
    ''' in step with the matching case there and in GetObjName. Integer properties map to
    ''' OleDbType.Integer and String properties to VarChar; for Pvt_Position 9 the result is
    ''' Integer, matching CountryID.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.Integer
            Case 1
                Return OleDb.OleDbType.VarChar
            Case 2
                Return OleDb.OleDbType.VarChar
            Case 3
                Return OleDb.OleDbType.VarChar
            Case 4
                Return OleDb.OleDbType.VarChar
            Case 5
                Return OleDb.OleDbType.Integer
            Case 6
                Return OleDb.OleDbType.Integer
            Case 7
                Return OleDb.OleDbType.VarChar
            Case 8
                Return OleDb.OleDbType.VarChar
            Case 9
                Return OleDb.OleDbType.Integer
            Case 10
                Return OleDb.OleDbType.VarChar
            Case 11
                Return OleDb.OleDbType.VarChar
            Case 12
                Return OleDb.OleDbType.VarChar
            Case 13
                Return OleDb.OleDbType.VarChar
            Case 14
                Return OleDb.OleDbType.VarChar
            Case 15
                Return OleDb.OleDbType.VarChar
            Case 16
                Return OleDb.OleDbType.Integer
            Case 17
                Return OleDb.OleDbType.Integer
            Case 18
                Return OleDb.OleDbType.VarChar
            ' Out of range, no Return runs and the result is the enum's default 0, which is
            ' OleDbType.Empty.
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Gives the column name for the position as a literal string boxed in Object. Each name is
    ''' spelled like its property, so Pvt_Position 8 yields the email value, VarChar and "email".
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "Line1"
            Case 2
                Return "Line2"
            Case 3
                Return "City"
            Case 4
                Return "Pin"
            Case 5
                Return "StateId"
            Case 6
                Return "delFlag"
            Case 7
                Return "Fax"
            Case 8
                Return "email"
            Case 9
                Return "CountryID"
            Case 10
                Return "Phone"
            Case 11
                Return "District"
            Case 12
                Return "StateDetail"
            Case 13
                Return "Mobile"
            Case 14
                Return "FlagC1"
            Case 15
                Return "FlagC2"
            Case 16
                Return "FlagN1"
            Case 17
                Return "FlagN2"
            Case 18
                Return "PhoneCode"
            ' Positions outside 0 to 18 return Nothing here too.
            Case Else
        End Select
    End Function
End Class
