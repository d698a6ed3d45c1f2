' Defines three serializable row objects for company setup: the company, a login, and a row that
' links the two by their ids. Each class passes a name to Entity_BaseClass in its constructor and
' then answers three questions per column, keyed by the inherited Pvt_Position: the value at that
' position, its OleDb type and its column name. The value, type and name for one position come
' from three separate methods, so the three Select Case blocks in a class must number the columns
' alike. Positions 0 to 3 are answered, and any other position gives Nothing.
Imports System.Data.OleDb

''' <summary>
''' One company of the organisation list: the row that Frm_CompanyMas saves first, whose id names the company database.
''' </summary>
<Serializable()> _
Public Class CompanyList
    Inherits Entity_BaseClass

    ''' <summary>
    ''' This is the text handed to the base constructor, and here it matches the class name.
    ''' </summary>
    Public Sub New()
        MyBase.New("CompanyList")
    End Sub

    Private _ID As Integer = 0
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            Me._ID = value
        End Set
    End Property

    Private _CompanyName As String = ""
    Public Property CompanyName() As String
        Get
            Return Me._CompanyName
        End Get
        Set(ByVal value As String)
            Me._CompanyName = value
        End Set
    End Property

    Private _DisplayName As String = ""
    Public Property DisplayName() As String
        Get
            Return Me._DisplayName
        End Get
        Set(ByVal value As String)
            Me._DisplayName = value
        End Set
    End Property

    Private _FlagN1 As Double = 0
    Public Property FlagN1() As Double
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal value As Double)
            Me._FlagN1 = value
        End Set
    End Property

    ''' <summary>
    ''' For example, with Pvt_Position at 1 this gives CompanyName, CurrObjOleDataType gives
    ''' VarWChar and GetObjName gives "CompanyName". A position of 4 or more falls to Case Else in
    ''' all three methods.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.CompanyName
            Case 2
                Return Me.DisplayName
            Case 3
                Return Me.FlagN1
            Case Else
                Return Nothing
        End Select
    End Function

    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return System.Data.OleDb.OleDbType.Integer
            Case 1
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 2
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 3
                Return System.Data.OleDb.OleDbType.Double
            Case Else
                ' Nothing converted to OleDbType becomes the enum's zero member, Empty. An
                ' out-of-range position therefore reads as OleDbType.Empty here, not as a missing
                ' value.
                Return Nothing
        End Select
    End Function

    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                ' The id column name is written in lower case, unlike the property name. The other
                ' three names match their properties exactly.
                Return "id"
            Case 1
                Return "CompanyName"
            Case 2
                Return "DisplayName"
            Case 3
                Return "FlagN1"
            Case Else
                Return Nothing
        End Select
    End Function

End Class

''' <summary>
''' The login saved with a new company (user name and password).
''' </summary>
<Serializable()> _
Public Class Login
    Inherits Entity_BaseClass

    Public Sub New()
        MyBase.New("Login")
    End Sub

    Private _Id As Integer = 0
    Public Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            Me._Id = value
        End Set
    End Property

    Private _LoginName As String = ""
    Public Property LoginName() As String
        Get
            Return Me._LoginName
        End Get
        Set(ByVal value As String)
            Me._LoginName = value
        End Set
    End Property

    Private _LoginPassword As String = ""
    Public Property LoginPassword() As String
        Get
            Return Me._LoginPassword
        End Get
        Set(ByVal value As String)
            Me._LoginPassword = value
        End Set
    End Property

    ''' <summary>
    ''' This is set to the local time when the object is built, as text in year-month-day
    ''' hour:minute:second form on a 24-hour clock. It keeps that text until it is set, so an object
    ''' built well before it is saved carries its build time.
    ''' </summary>
    Private _DateCreated As String = Now.ToString("yyyy-MM-dd HH:mm:ss")
    Public Property DateCreated() As String
        Get
            Return Me._DateCreated
        End Get
        Set(ByVal value As String)
            Me._DateCreated = value
        End Set
    End Property

    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.LoginName
            Case 2
                Return Me.LoginPassword
            Case 3
                ' DateCreated goes out as VarWChar text, the same as the name and password, and
                ' not as a date type.
                Return Me.DateCreated
            Case Else
                Return Nothing
        End Select
    End Function

    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return System.Data.OleDb.OleDbType.Integer
            Case 1
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 2
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 3
                Return System.Data.OleDb.OleDbType.VarWChar
            Case Else
                Return Nothing
        End Select
    End Function

    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "id"
            Case 1
                Return "LoginName"
            Case 2
                Return "LoginPassword"
            Case 3
                Return "DateCreated"
            Case Else
                Return Nothing
        End Select
    End Function

End Class

''' <summary>
''' Links a company (AssesseeID) with its login (LoginID).
''' </summary>
<Serializable()> _
Public Class AsseesseeLogin
    Inherits Entity_BaseClass

    Public Sub New()
        ' Unlike CompanyList and Login, this class hands "Assessee" to the base constructor rather
        ' than its own name.
        MyBase.New("Assessee")
    End Sub

    Private _Id As Integer = 0
    Public Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            Me._Id = value
        End Set
    End Property

    Private _AssesseeID As Integer = 0
    Public Property AssesseeID() As Integer
        Get
            Return Me._AssesseeID
        End Get
        Set(ByVal value As Integer)
            Me._AssesseeID = value
        End Set
    End Property

    Private _LoginID As Integer = 0
    Public Property LoginID() As Integer
        Get
            Return Me._LoginID
        End Get
        Set(ByVal value As Integer)
            Me._LoginID = value
        End Set
    End Property

    Private _DisplayName As String = ""
    Public Property DisplayName() As String
        Get
            Return Me._DisplayName
        End Get
        Set(ByVal value As String)
            Me._DisplayName = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 1 and 2 carry the two ids that tie a company row to a login row, and both go out
    ''' as Integer in CurrObjOleDataType.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.Id
            Case 1
                Return Me.AssesseeID
            Case 2
                Return Me.LoginID
            Case 3
                Return Me.DisplayName
            Case Else
                Return Nothing
        End Select
    End Function

    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return System.Data.OleDb.OleDbType.Integer
            Case 1
                Return System.Data.OleDb.OleDbType.Integer
            Case 2
                Return System.Data.OleDb.OleDbType.Integer
            Case 3
                Return System.Data.OleDb.OleDbType.VarWChar
            Case Else
                Return Nothing
        End Select
    End Function

    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "id"
            Case 1
                Return "AssesseeID"
            Case 2
                Return "LoginID"
            Case 3
                Return "DisplayName"
            Case Else
                Return Nothing
        End Select
    End Function

End Class

