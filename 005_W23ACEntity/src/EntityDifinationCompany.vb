''' <summary>
''' Three Integer columns at positions 0 to 2: ID, CompanyMasterId and AddressID. The name lookup
''' spells "ID" in upper case.
''' </summary>
<Serializable()> _
Public Class CompanyCorpoffAdd
    Inherits Entity_BaseClass

    Private _ID As Integer
    Private _CompanyMasterId As Integer
    Private _AddressID As Integer

    Public Sub New()
        ' Passes "CompanyCorpoffAdd", the class name, to the base constructor. All three keys then
        ' start at 0.
        MyBase.New("CompanyCorpoffAdd")
        ID = 0
        CompanyMasterId = 0
        AddressID = 0

    End Sub

    Public Property ID() As Integer

        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property

    Public Property CompanyMasterId() As Integer

        Get
            Return _CompanyMasterId
        End Get
        Set(ByVal value As Integer)
            _CompanyMasterId = value
        End Set
    End Property

    Public Property AddressID() As Integer

        Get
            Return _AddressID
        End Get
        Set(ByVal value As Integer)
            _AddressID = value
        End Set
    End Property

    ''' <summary>
    ''' Returns ID, CompanyMasterId or AddressID for positions 0 to 2, boxed as Object. Any other
    ''' position returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return CompanyMasterId
            Case 2
                Return AddressID
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' All three positions report OleDbType.Integer. Out of range, the result is the enum default,
    ''' OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.Integer
            Case 1
                Return OleDb.OleDbType.Integer
            Case 2
                Return OleDb.OleDbType.Integer
            Case Else
        End Select
    End Function

    ''' <summary>
    ''' The names must stay in the same case order as CurrObjVal, so Pvt_Position 1 pairs the
    ''' CompanyMasterId value with "CompanyMasterId".
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "CompanyMasterId"
            Case 2
                Return "AddressID"
            Case Else
        End Select
    End Function
End Class
''' <summary>
''' Same three Integer columns at the same positions as CompanyCorpoffAdd. Only the string passed to
''' the base constructor differs, so a layout change made in one class does not carry over to the
''' other.
''' </summary>
<Serializable()> _
Public Class CompanyRegoffAdd
    Inherits Entity_BaseClass

    Private _ID As Integer
    Private _CompanyMasterId As Integer
    Private _AddressID As Integer

    Public Sub New()
        ' Passes "CompanyRegoffAdd", the class name, to the base constructor. All three keys then
        ' start at 0.
        MyBase.New("CompanyRegoffAdd")
        ID = 0
        CompanyMasterId = 0
        AddressID = 0
    End Sub

    Public Property ID() As Integer

        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property

    Public Property CompanyMasterId() As Integer

        Get
            Return _CompanyMasterId
        End Get
        Set(ByVal value As Integer)
            _CompanyMasterId = value
        End Set
    End Property

    Public Property AddressID() As Integer

        Get
            Return _AddressID
        End Get
        Set(ByVal value As Integer)
            _AddressID = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 0 to 2 return ID, CompanyMasterId and AddressID. Any other position returns
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return CompanyMasterId
            Case 2
                Return AddressID
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Every valid position maps to Integer. Others give OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.Integer
            Case 1
                Return OleDb.OleDbType.Integer
            Case 2
                Return OleDb.OleDbType.Integer
            Case Else
        End Select
    End Function

    ''' <summary>
    ''' Position 2 reports "AddressID" with a capital D, the same spelling as in CompanyCorpoffAdd.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "CompanyMasterId"
            Case 2
                Return "AddressID"
            Case Else
        End Select
    End Function
End Class
