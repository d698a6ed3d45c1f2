Imports System.Data.OleDb

''' <summary>
''' Describes a user login record as 14 positional columns for shared storage code. For the
''' inherited Pvt_Position, CurrObjVal gives the value, CurrObjOleDataType its OLE DB type and
''' GetObjName the column name, so the three must agree for each of positions 0 to 13. Properties
''' wrap private fields, and every position reads its value through the public property rather than
''' through the field.
''' </summary>
<Serializable()> _
Public Class Login_Entity
    Inherits Entity_BaseClass

    Public Sub New()
        ' 14 is the number of positions 0 to 13 handled by each Select below.
        MyBase.New(14)
    End Sub

    Dim mdl_ID As Integer = 0
    ''' <summary>
    ''' UserID here is a String stored as VarChar, whereas the certificate records keep an Integer
    ''' UserID. creationDate is an Integer and is declared Integer, not a date type.
    ''' </summary>
    Dim mdl_UserID As String = ""
    Dim mdl_Pwd As String = ""
    Dim mdl_PwdHelp As String = ""
    Dim mdl_email As String = ""
    Dim mdl_creationDate As Integer = 0
    Dim mdl_DelFlag As Integer = 0
    Dim mdl_UserType As Integer = 0
    ''' <summary>
    ''' Like the other string fields, this one starts empty, so a new
    ''' Login_Entity reports an empty value at position 8 unless Admin_Pwd is set first.
    ''' </summary>
    Dim mdl_Admin_Pwd As String = ""

    ''' <summary>
    ''' FlagC1 to FlagC5 fill columns 9 to 13 as VarChar, after Admin_Pwd at column 8.
    ''' </summary>
    Public Property FlagC1 As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property
    Public Property FlagC2 As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property
    Public Property FlagC3 As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property
    Public Property FlagC4 As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal value As String)
            _FlagC4 = value
        End Set
    End Property
    Public Property FlagC5 As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal value As String)
            _FlagC5 = value
        End Set
    End Property
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""
    Private _FlagC5 As String = ""

    Public Property ID() As Integer
        Set(ByVal value As Integer)
            mdl_ID = value
        End Set
        Get
            Return mdl_ID
        End Get
    End Property

    Public Property UserID() As String
        Set(ByVal value As String)
            mdl_UserID = value
        End Set
        Get
            Return mdl_UserID
        End Get
    End Property
    Public Property Pwd() As String
        Set(ByVal value As String)
            mdl_Pwd = value
        End Set
        Get
            Return mdl_Pwd
        End Get
    End Property
    Public Property PwdHelp() As String
        Set(ByVal value As String)
            mdl_PwdHelp = value
        End Set
        Get
            Return mdl_PwdHelp
        End Get
    End Property
    Public Property email() As String
        Set(ByVal value As String)
            mdl_email = value
        End Set
        Get
            Return mdl_email
        End Get
    End Property
    Public Property creationDate() As Integer
        Set(ByVal value As Integer)
            mdl_creationDate = value
        End Set
        Get
            Return mdl_creationDate
        End Get
    End Property
    Public Property DelFlag() As Integer
        Set(ByVal value As Integer)
            mdl_DelFlag = value
        End Set
        Get
            Return mdl_DelFlag
        End Get
    End Property
    Public Property UserType() As Integer
        Set(ByVal value As Integer)
            mdl_UserType = value
        End Set
        Get
            Return mdl_UserType
        End Get
    End Property
    Public Property Admin_Pwd() As String
        Set(ByVal value As String)
            mdl_Admin_Pwd = value
        End Set
        Get
            Return mdl_Admin_Pwd
        End Get
    End Property

    ''' <summary>
    ''' Reads each value through its property, so the stored value is whatever that getter returns.
    ''' For example, position 5 returns creationDate boxed as Integer. Positions outside 0 to 13
    ''' return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return UserID
            Case 2
                Return Pwd
            Case 3
                Return PwdHelp
            Case 4
                Return email
            Case 5
                Return creationDate
            Case 6
                Return DelFlag
            Case 7
                Return UserType
            Case 8
                Return Admin_Pwd


            Case 9
                Return FlagC1
            Case 10
                Return FlagC2
            Case 11
                Return FlagC3
            Case 12
                Return FlagC4
            Case 13
                Return FlagC5

        End Select
    End Function

    ''' <summary>
    ''' Integer for positions 0 and 5 to 7, VarChar for the others. An unmatched position yields
    ''' OleDbType.Empty, the enum default 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position

            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.Integer
            Case 6
                Return OleDbType.Integer
            Case 7
                Return OleDbType.Integer
            Case 8
                Return OleDbType.VarChar


            Case 9
                Return OleDbType.VarChar
            Case 10
                Return OleDbType.VarChar
            Case 11
                Return OleDbType.VarChar
            Case 12
                Return OleDbType.VarChar
            Case 13
                Return OleDbType.VarChar

        End Select
    End Function

    ''' <summary>
    ''' Names follow the same order as CurrObjVal; for example, position 8 pairs "Admin_Pwd" with
    ''' the Admin_Pwd property and VarChar. Position 0 is spelt "ID" here but "Id" in the
    ''' certificate records.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "UserID"
            Case 2
                Return "Pwd"
            Case 3
                Return "PwdHelp"
            Case 4
                Return "email"
            Case 5
                Return "creationDate"
            Case 6
                Return "DelFlag"
            Case 7
                Return "UserType"

            Case 8
                Return "Admin_Pwd"


            Case 9
                Return "FlagC1"
            Case 10
                Return "FlagC2"
            Case 11
                Return "FlagC3"
            Case 12
                Return "FlagC4"
            Case 13
                Return "FlagC5"

        End Select
    End Function
End Class
