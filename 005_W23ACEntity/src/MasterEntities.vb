' Three entity classes expose their properties to the OleDb layer as an ordered list of columns.
' Each class passes its table name to the Entity_BaseClass constructor and overrides CurrObjVal,
' CurrObjOleDataType and GetObjName with matching Select Case blocks on Pvt_Position. A caller
' starts with InitPos at position 0 and steps forward with MoveNext. At each position it reads the
' column name, its OleDbType and the property value, and it stops at the first position where
' GetObjName returns Nothing. In each class the three Select blocks must stay aligned case by
' case: a new property needs the same case number in all three, or a value gets paired with the
' wrong column or type.
Imports System.Data.OleDb

''' <summary>
''' One auditor of the auditor master (Frm_AuditorMaster), saved with its Address through AuditorAddress.
''' </summary>
<Serializable()> _
Public Class AuditorMaster
    Inherits Entity_BaseClass

    ''' <summary>
    ''' The text "AuditorMaster" becomes EntityName. Because it is a String, GetTableName returns
    ''' it, and the base constructor sets Pvt_Position to 0.
    ''' </summary>
    Public Sub New()
        MyBase.New("AuditorMaster")
    End Sub

    ''' <summary>
    ''' ID is position 0 and typed OleDbType.Integer; it stays 0 until the caller sets it.
    ''' </summary>
    Private _ID As Integer = 0
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            Me._ID = value
        End Set
    End Property

    Private _AuditorName As String = ""
    Public Property AuditorName() As String
        Get
            Return Me._AuditorName
        End Get
        Set(ByVal value As String)
            Me._AuditorName = value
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

    Private _Auditorcategory As Integer = 0
    Public Property Auditorcategory() As Integer
        Get
            Return Me._Auditorcategory
        End Get
        Set(ByVal value As Integer)
            Me._Auditorcategory = value
        End Set
    End Property

    Private _MembershipNum As String = ""
    Public Property MembershipNum() As String
        Get
            Return Me._MembershipNum
        End Get
        Set(ByVal value As String)
            Me._MembershipNum = value
        End Set
    End Property

    ''' <summary>
    ''' PAN maps to the column "PanNo", not "PAN". Renaming the property does not change the column
    ''' name, which comes only from GetObjName.
    ''' </summary>
    Private _PAN As String = ""
    Public Property PAN() As String
        Get
            Return Me._PAN
        End Get
        Set(ByVal value As String)
            Me._PAN = value
        End Set
    End Property

    Private _FlagC1 As String = ""
    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal value As String)
            Me._FlagC1 = value
        End Set
    End Property

    Private _FlagC2 As String = ""
    Public Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal value As String)
            Me._FlagC2 = value
        End Set
    End Property

    ''' <summary>
    ''' Integer values come back boxed and strings come back as they are. For example, after InitPos
    ''' and three MoveNext calls Pvt_Position is 3. This function then returns Auditorcategory,
    ''' GetObjName gives "auditor_category", and the type is Integer.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.AuditorName
            Case 2
                Return Me.DisplayName
            Case 3
                Return Me.Auditorcategory
            Case 4
                Return Me.MembershipNum
            Case 5
                Return Me.PAN
            Case 6
                Return Me.FlagC1
            Case 7
                Return Me.FlagC2
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' In a function typed OleDbType, Return Nothing gives the enum's zero value (OleDbType.Empty),
    ''' not a null reference. Past the last column a caller cannot see the end here; it must rely on
    ''' GetObjName.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return System.Data.OleDb.OleDbType.Integer
            Case 1
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 2
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 3
                Return System.Data.OleDb.OleDbType.Integer
            Case 4
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 5
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 6
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 7
                Return System.Data.OleDb.OleDbType.VarWChar
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Position 8 returns Nothing, which ends the walk: MoveNext from 7 gives False and IsLastItem
    ''' at 7 gives True. InitPos returns False because position 0 names "id".
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "id"
            Case 1
                Return "auditor_name"
            Case 2
                Return "display_name"
            Case 3
                Return "auditor_category"
            Case 4
                Return "membership_num"
            Case 5
                Return "PanNo"
            Case 6
                Return "FlagC1"
            Case 7
                Return "FlagC2"
            Case Else
                Return Nothing
        End Select
    End Function

End Class

''' <summary>
''' One designation of the designation master; IsActive holds "D" once the row is deleted.
''' </summary>
<Serializable()> _
Public Class DesignationMas
    Inherits Entity_BaseClass

    ''' <summary>
    ''' "DesignationMas" becomes the table name that GetTableName returns.
    ''' </summary>
    Public Sub New()
        MyBase.New("DesignationMas")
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

    Private _Designation As String = ""
    Public Property Designation() As String
        Get
            Return Me._Designation
        End Get
        Set(ByVal value As String)
            Me._Designation = value
        End Set
    End Property

    Private _DesignationCode As String = ""
    Public Property DesignationCode() As String
        Get
            Return Me._DesignationCode
        End Get
        Set(ByVal value As String)
            Me._DesignationCode = value
        End Set
    End Property

    Private _IsActive As String = ""
    Public Property IsActive() As String
        Get
            Return Me._IsActive
        End Get
        Set(ByVal value As String)
            Me._IsActive = value
        End Set
    End Property

    ''' <summary>
    ''' There are four columns, 0 to 3. A MoveNext from 3 moves to 4, where GetObjName is Nothing,
    ''' so it returns False.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.Designation
            Case 2
                Return Me.DesignationCode
            Case 3
                Return Me.IsActive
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

    ''' <summary>
    ''' "Id" at position 0 is the same text as Entity_BaseClass.Parameters.ID. Note the case differs
    ''' from the "id" that AuditorMaster uses.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "Designation"
            Case 2
                Return "DesignationCode"
            Case 3
                Return "IsActive"
            Case Else
                Return Nothing
        End Select
    End Function

End Class

''' <summary>
''' One product group (code and name) of the product master.
''' </summary>
<Serializable()> _
Public Class ProductGroupMaster
    Inherits Entity_BaseClass

    ''' <summary>
    ''' "ProductGroupMaster" becomes the table name that GetTableName returns.
    ''' </summary>
    Public Sub New()
        MyBase.New("ProductGroupMaster")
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

    Private _ProductGroupCode As String = ""
    Public Property ProductGroupCode() As String
        Get
            Return Me._ProductGroupCode
        End Get
        Set(ByVal value As String)
            Me._ProductGroupCode = value
        End Set
    End Property

    Private _ProductGroupName As String = ""
    Public Property ProductGroupName() As String
        Get
            Return Me._ProductGroupName
        End Get
        Set(ByVal value As String)
            Me._ProductGroupName = value
        End Set
    End Property

    Private _FlagC1 As String = ""
    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal value As String)
            Me._FlagC1 = value
        End Set
    End Property

    ''' <summary>
    ''' This is the only Double column among the three classes; position 4 pairs it with
    ''' OleDbType.Double. It stays 0 until set.
    ''' </summary>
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
    ''' The valid positions are 0 to 4; FlagN1 at position 4 comes back as a boxed Double.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.ProductGroupCode
            Case 2
                Return Me.ProductGroupName
            Case 3
                Return Me.FlagC1
            Case 4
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
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 4
                Return System.Data.OleDb.OleDbType.Double
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' ProductGroupCode maps to "productCode" and ProductGroupName to "ProductName". A query built
    ''' from these names has to use these spellings, not the property names.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "productCode"
            Case 2
                Return "ProductName"
            Case 3
                Return "FlagC1"
            Case 4
                Return "FlagN1"
            Case Else
                Return Nothing
        End Select
    End Function

End Class

