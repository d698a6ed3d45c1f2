Imports System.Data.OleDb
''' <summary>
''' Serializable record for tbl_PartyMaster with sixteen columns at positions 0 to 15. FYear sits
''' last at position 15, after DelFlag at 14.
''' </summary>
<Serializable()> Public Class PartyMaster : Inherits Entity_BaseClass
#Region "Constructor"
    ''' <summary>
    ''' Every string, including Flag_C3, starts as "" and every number at zero, so no position
    ''' returns Nothing on a fresh record.
    ''' </summary>
    Public Sub New()
        MyBase.New("tbl_PartyMaster")
        Me._Id = 0
        Me._Name = ""
        Me._CIN = ""
        Me._PAN = ""
        Me._IdentifiNo = ""
        Me._Nature = ""
        Me._Type = ""
        Me._Countary = ""
        Me._Flag_C1 = ""
        Me._Flag_C2 = ""
        Me._Flag_C3 = ""
        Me._Flag_N1 = 0.0
        Me._Flag_N2 = 0.0
        Me._Flag_N3 = 0.0
        Me._DelFlag = 0
        Me._FYear = 0
    End Sub
#End Region
    ''' <summary>
    ''' Position 0, an Integer tagged BigInt.
    ''' </summary>
    Private _Id As Integer
    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
        End Set
    End Property
    ''' <summary>
    ''' Positions 1 to 7 (Name, CIN, PAN, IdentifiNo, Nature, Type, Countary) are Strings tagged
    ''' VarChar.
    ''' </summary>
    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value
        End Set
    End Property
    Private _CIN As String
    Public Property CIN() As String
        Get
            Return _CIN
        End Get
        Set(value As String)
            _CIN = value
        End Set
    End Property
    Private _PAN As String
    Public Property PAN() As String
        Get
            Return _PAN
        End Get
        Set(value As String)
            _PAN = value
        End Set
    End Property
    Private _IdentifiNo As String
    Public Property IdentifiNo() As String
        Get
            Return _IdentifiNo
        End Get
        Set(value As String)
            _IdentifiNo = value
        End Set
    End Property
    Private _Nature As String
    Public Property Nature() As String
        Get
            Return _Nature
        End Get
        Set(value As String)
            _Nature = value
        End Set
    End Property
    Private _Type As String
    Public Property Type() As String
        Get
            Return _Type
        End Get
        Set(value As String)
            _Type = value
        End Set
    End Property
    Private _Countary As String
    Public Property Countary() As String
        Get
            Return _Countary
        End Get
        Set(value As String)
            _Countary = value
        End Set
    End Property
    ''' <summary>
    ''' Positions 8 to 10 (Flag_C1 to Flag_C3) are Strings tagged VarChar.
    ''' </summary>
    Private _Flag_C1 As String
    Public Property Flag_C1() As String
        Get
            Return _Flag_C1
        End Get
        Set(value As String)
            _Flag_C1 = value
        End Set
    End Property
    Private _Flag_C2 As String
    Public Property Flag_C2() As String
        Get
            Return _Flag_C2
        End Get
        Set(value As String)
            _Flag_C2 = value
        End Set
    End Property
    Private _Flag_C3 As String
    Public Property Flag_C3() As String
        Get
            Return _Flag_C3
        End Get
        Set(value As String)
            _Flag_C3 = value
        End Set
    End Property
    ''' <summary>
    ''' Positions 11 to 13 (Flag_N1 to Flag_N3) hold Doubles, which CurrObjVal returns boxed.
    ''' </summary>
    Private _Flag_N1 As Double
    Public Property Flag_N1() As Double
        Get
            Return _Flag_N1
        End Get
        Set(value As Double)
            _Flag_N1 = value
        End Set
    End Property
    Private _Flag_N2 As Double
    Public Property Flag_N2() As Double
        Get
            Return _Flag_N2
        End Get
        Set(value As Double)
            _Flag_N2 = value
        End Set
    End Property
    Private _Flag_N3 As Double
    Public Property Flag_N3() As Double
        Get
            Return _Flag_N3
        End Get
        Set(value As Double)
            _Flag_N3 = value
        End Set
    End Property
    ''' <summary>
    ''' Position 14, an Integer tagged BigInt.
    ''' </summary>
    Private _DelFlag As Integer
    Public Property DelFlag() As Integer
        Get
            Return _DelFlag
        End Get
        Set(value As Integer)
            _DelFlag = value
        End Set
    End Property
    ''' <summary>
    ''' Position 15, the last column, an Integer tagged BigInt whose column name is "FYear".
    ''' </summary>
    Private _FYear As Integer
    Public Property FYear() As Integer
        Get
            Return _FYear
        End Get
        Set(value As Integer)
            _FYear = value
        End Set
    End Property

#Region "Common Properties of Entity"
    ''' <summary>
    ''' Returns the value at the current Pvt_Position as an Object. Together with the type and name
    ''' lookups at the same position, it describes one column. For Pvt_Position = 3 the three give
    ''' PAN's value, OleDbType.VarChar and "PAN". A new column needs Case 16 in all three functions,
    ''' or value, type and name fall out of step.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' Positions outside 0 to 15 return Nothing.
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return Name
            Case 2
                Return CIN
            Case 3
                Return PAN
            Case 4
                Return IdentifiNo
            Case 5
                Return Nature
            Case 6
                Return Type
            Case 7
                Return Countary
            Case 8
                Return Flag_C1
            Case 9
                Return Flag_C2
            Case 10
                Return Flag_C3
            Case 11
                Return Flag_N1
            Case 12
                Return Flag_N2
            Case 13
                Return Flag_N3
            Case 14
                Return DelFlag
            Case 15
                Return FYear
        End Select
    End Function

    ''' <summary>
    ''' Positions 0, 14 and 15 are tagged BigInt, and every other position is tagged VarChar. An
    ''' unmatched position returns OleDbType.Empty, the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.BigInt
            Case 1
                Return OleDb.OleDbType.VarChar
            Case 2
                Return OleDb.OleDbType.VarChar
            Case 3
                Return OleDb.OleDbType.VarChar
            Case 4
                Return OleDb.OleDbType.VarChar
            Case 5
                Return OleDb.OleDbType.VarChar
            Case 6
                Return OleDb.OleDbType.VarChar
            Case 7
                Return OleDb.OleDbType.VarChar
            Case 8
                Return OleDb.OleDbType.VarChar
            Case 9
                Return OleDb.OleDbType.VarChar
            Case 10
                Return OleDb.OleDbType.VarChar
            Case 11
                Return OleDb.OleDbType.VarChar
            Case 12
                Return OleDb.OleDbType.VarChar
            Case 13
                Return OleDb.OleDbType.VarChar
            Case 14
                Return OleDb.OleDbType.BigInt
            Case 15
                Return OleDb.OleDbType.BigInt
        End Select
    End Function

    ''' <summary>
    ''' Names are literal strings spelled like the properties, including Countary and the
    ''' underscored Flag names. Positions outside 0 to 15 return Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "Name"
            Case 2
                Return "CIN"
            Case 3
                Return "PAN"
            Case 4
                Return "IdentifiNo"
            Case 5
                Return "Nature"
            Case 6
                Return "Type"
            Case 7
                Return "Countary"
            Case 8
                Return "Flag_C1"
            Case 9
                Return "Flag_C2"
            Case 10
                Return "Flag_C3"
            Case 11
                Return "Flag_N1"
            Case 12
                Return "Flag_N2"
            Case 13
                Return "Flag_N3"
            Case 14
                Return "DelFlag"
            Case 15
                Return "FYear"
        End Select
    End Function

#End Region


End Class
