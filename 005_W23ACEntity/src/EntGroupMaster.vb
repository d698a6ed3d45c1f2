Imports System.Data.OleDb
Imports System.Data.SqlClient


''' <summary>
''' Holds one group master row in 21 fields. Generic command-building code reads it one column at a
''' time through the three Select tables below, using the inherited Pvt_Position as the zero-based
''' column index.
''' </summary>
<Serializable()> _
Public Class EntGroupMaster
    Inherits Entity_BaseClass


    ''' <summary>
    ''' Int32 here is paired with OleDbType.Integer at position 0, so changing the field type means
    ''' changing that type entry as well.
    ''' </summary>
    Private _Id As Int32
    Private _GroupName As String
    Private _HouseNo As String
    Private _Premises As String
    Private _Road As String
    Private _Area As String
    Private _Town As String
    Private _StateCode As String
    Private _StateName As String
    Private _Pincode As String
    Private _StdCode As String
    Private _PhoneNo As String
    Private _Emailid As String
    Private _CircleName As String
    Private _FileNo As String
    Private _GroupNo As String
    ''' <summary>
    ''' FlagC1 and FlagC2 are strings, and FlagN1 and FlagN2 are integers. They are sent at
    ''' positions 16 to 19 as VarChar, VarChar, Integer and Integer.
    ''' </summary>
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagN1 As Int32
    Private _FlagN2 As Int32
    ''' <summary>
    ''' Delflag is an ordinary column at position 20, so it is written along with every other field.
    ''' BMeetMas_Word's DeleteRow, by contrast, is kept out of the column list.
    ''' </summary>
    Private _Delflag As Int32

    ''' <summary>
    ''' Sets every string to "" and every number to 0. A fresh instance therefore returns no Nothing
    ''' value at any position, and a new record carries Id 0.
    ''' </summary>
    Public Sub New()
        MyBase.New(17)
        Id = 0
        GroupName = ""
        HouseNo = ""
        Premises = ""
        Road = ""
        Area = ""
        Town = ""
        StateCode = ""
        StateName = ""
        Pincode = ""
        StdCode = ""
        PhoneNo = ""
        Emailid = ""
        CircleName = ""
        FileNo = ""
        GroupNo = ""
        FlagC1 = ""
        FlagC2 = ""
        FlagN1 = 0
        FlagN2 = 0
        Delflag = 0
    End Sub
    Public Property Id() As Int32
        Get
            Return _Id
        End Get
        Set(ByVal value As Int32)
            _Id = value
        End Set
    End Property
    Public Property GroupName() As String
        Get
            Return _GroupName
        End Get
        Set(ByVal value As String)
            _GroupName = value
        End Set
    End Property
    Public Property HouseNo() As String
        Get
            Return _HouseNo
        End Get
        Set(ByVal value As String)
            _HouseNo = value
        End Set
    End Property
    Public Property Premises() As String
        Get
            Return _Premises
        End Get
        Set(ByVal value As String)
            _Premises = value
        End Set
    End Property
    Public Property Road() As String
        Get
            Return _Road
        End Get
        Set(ByVal value As String)
            _Road = value
        End Set
    End Property
    Public Property Area() As String
        Get
            Return _Area
        End Get
        Set(ByVal value As String)
            _Area = value
        End Set
    End Property
    Public Property Town() As String
        Get
            Return _Town
        End Get
        Set(ByVal value As String)
            _Town = value
        End Set
    End Property
    Public Property StateCode() As String
        Get
            Return _StateCode
        End Get
        Set(ByVal value As String)
            _StateCode = value
        End Set
    End Property
    Public Property StateName() As String
        Get
            Return _StateName
        End Get
        Set(ByVal value As String)
            _StateName = value
        End Set
    End Property
    Public Property Pincode() As String
        Get
            Return _Pincode
        End Get
        Set(ByVal value As String)
            _Pincode = value
        End Set
    End Property
    Public Property StdCode() As String
        Get
            Return _StdCode
        End Get
        Set(ByVal value As String)
            _StdCode = value
        End Set
    End Property
    Public Property PhoneNo() As String
        Get
            Return _PhoneNo
        End Get
        Set(ByVal value As String)
            _PhoneNo = value
        End Set
    End Property
    Public Property Emailid() As String
        Get
            Return _Emailid
        End Get
        Set(ByVal value As String)
            _Emailid = value
        End Set
    End Property
    Public Property CircleName() As String
        Get
            Return _CircleName
        End Get
        Set(ByVal value As String)
            _CircleName = value
        End Set
    End Property
    Public Property FileNo() As String
        Get
            Return _FileNo
        End Get
        Set(ByVal value As String)
            _FileNo = value
        End Set
    End Property
    Public Property GroupNo() As String
        Get
            Return _GroupNo
        End Get
        Set(ByVal value As String)
            _GroupNo = value
        End Set
    End Property
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property
    Public Property FlagN1() As Int32
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Int32)
            _FlagN1 = value
        End Set
    End Property
    Public Property FlagN2() As Int32
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Int32)
            _FlagN2 = value
        End Set
    End Property
    Public Property Delflag() As Int32
        Get
            Return _Delflag
        End Get
        Set(ByVal value As Int32)
            _Delflag = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the value of the column at Pvt_Position, boxed as Object. Writing "Case n - 1" keeps
    ''' the one-based column number visible while matching the zero-based position. For example,
    ''' Pvt_Position 9 matches "Case 10 - 1" and returns Pincode. A position outside 0 to 20 matches
    ''' no case, and the function returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 1 - 1 : Return Id
            Case 2 - 1 : Return GroupName
            Case 3 - 1 : Return HouseNo
            Case 4 - 1 : Return Premises
            Case 5 - 1 : Return Road
            Case 6 - 1 : Return Area
            Case 7 - 1 : Return Town
            Case 8 - 1 : Return StateCode
            Case 9 - 1 : Return StateName
            Case 10 - 1 : Return Pincode
            Case 11 - 1 : Return StdCode
            Case 12 - 1 : Return PhoneNo
            Case 13 - 1 : Return Emailid
            Case 14 - 1 : Return CircleName
            Case 15 - 1 : Return FileNo
            Case 16 - 1 : Return GroupNo
            Case 17 - 1 : Return FlagC1
            Case 18 - 1 : Return FlagC2
            Case 19 - 1 : Return FlagN1
            Case 20 - 1 : Return FlagN2
            ' Position 20 is the last column handled by all three tables.
            Case 21 - 1 : Return Delflag

        End Select
    End Function
    ''' <summary>
    ''' Returns the OLE DB parameter type for the column at Pvt_Position. This table must stay
    ''' row-for-row aligned with CurrObjVal and GetObjName, because a command builder pairs the
    ''' name, value and type at the same position. An unmatched position returns the enum's default
    ''' value 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            ' Id and the three numeric flags (positions 18 to 20) are the only Integer columns.
            ' Every other position is VarChar, matching the String fields.
            Case 1 - 1 : Return OleDbType.Integer
            Case 2 - 1 : Return OleDbType.VarChar
            Case 3 - 1 : Return OleDbType.VarChar
            Case 4 - 1 : Return OleDbType.VarChar
            Case 5 - 1 : Return OleDbType.VarChar
            Case 6 - 1 : Return OleDbType.VarChar
            Case 7 - 1 : Return OleDbType.VarChar
            Case 8 - 1 : Return OleDbType.VarChar
            Case 9 - 1 : Return OleDbType.VarChar
            Case 10 - 1 : Return OleDbType.VarChar
            Case 11 - 1 : Return OleDbType.VarChar
            Case 12 - 1 : Return OleDbType.VarChar
            Case 13 - 1 : Return OleDbType.VarChar
            Case 14 - 1 : Return OleDbType.VarChar
            Case 15 - 1 : Return OleDbType.VarChar
            Case 16 - 1 : Return OleDbType.VarChar
            Case 17 - 1 : Return OleDbType.VarChar
            Case 18 - 1 : Return OleDbType.VarChar
            Case 19 - 1 : Return OleDbType.Integer
            Case 20 - 1 : Return OleDbType.Integer
            Case 21 - 1 : Return OleDbType.Integer

        End Select
    End Function
    ''' <summary>
    ''' Returns the column name at Pvt_Position as a string boxed in Object. Each name equals its
    ''' property name. For example, position 12 gives "Emailid", whose value comes from Emailid and
    ''' whose type is VarChar. An unmatched position returns Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 1 - 1 : Return "Id"
            Case 2 - 1 : Return "GroupName"
            Case 3 - 1 : Return "HouseNo"
            Case 4 - 1 : Return "Premises"
            Case 5 - 1 : Return "Road"
            Case 6 - 1 : Return "Area"
            Case 7 - 1 : Return "Town"
            Case 8 - 1 : Return "StateCode"
            Case 9 - 1 : Return "StateName"
            Case 10 - 1 : Return "Pincode"
            Case 11 - 1 : Return "StdCode"
            Case 12 - 1 : Return "PhoneNo"
            Case 13 - 1 : Return "Emailid"
            Case 14 - 1 : Return "CircleName"
            Case 15 - 1 : Return "FileNo"
            Case 16 - 1 : Return "GroupNo"
            Case 17 - 1 : Return "FlagC1"
            Case 18 - 1 : Return "FlagC2"
            Case 19 - 1 : Return "FlagN1"
            Case 20 - 1 : Return "FlagN2"
            Case 21 - 1 : Return "Delflag"

        End Select
    End Function
End Class
