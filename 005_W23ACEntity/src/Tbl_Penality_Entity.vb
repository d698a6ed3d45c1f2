Imports System
Imports System.Data.OleDb

''' <summary>
''' Marked Serializable; all fields are Long, String or Integer, so the record serializes as a
''' whole.
''' </summary>
<Serializable()> _
Public Class Tbl_Penality_Entity
    Inherits Entity_BaseClass
    Public Sub New()
        ' The 13 given to the base equals the positions 0 through 12 that the three Select
        ' Case methods cover. Adding a field means raising this count and adding one case to
        ' each method.
        MyBase.New(13)
        Id = 0
        ' All six descriptive text properties start at "". A new record therefore yields an
        ' empty string, not Nothing, at every VarChar position.
        DirName = ""
        AuthName = ""
        ' Dateorder is a Long set to 0. It maps to BigInt at position 3, and its value is
        ' stored as given.
        Dateorder = 0
        NameofAct = ""
        DetailPanlity = ""
        DetailsofAppel = ""
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = 0
        FlagN2 = 0
        FlagN3 = 0
        ' DeleteRow is outside the positional mapping and is not produced as a column.
        DeleteRow = 0
    End Sub
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property
    Private _Id As Long

    Public Property DirName() As String
        Get
            Return _DirName
        End Get
        Set(ByVal value As String)
            _DirName = value
        End Set
    End Property
    Private _DirName As String
    Public Property AuthName() As String
        Get
            Return _AuthName
        End Get
        Set(ByVal value As String)
            _AuthName = value
        End Set
    End Property
    Private _AuthName As String
    ''' <summary>
    ''' Any Long is accepted. The class does no validation or conversion before the value
    ''' reaches the BigInt column.
    ''' </summary>
    Public Property Dateorder() As Long
        Get
            Return _Dateorder
        End Get
        Set(ByVal value As Long)
            _Dateorder = value
        End Set
    End Property
    Private _Dateorder As Long
    Public Property NameofAct() As String
        Get
            Return _NameofAct
        End Get
        Set(ByVal value As String)
            _NameofAct = value
        End Set
    End Property
    Private _NameofAct As String

    ''' <summary>
    ''' Free text mapped to VarChar at position 5. The class sets no length limit, so any limit
    ''' comes only from the column.
    ''' </summary>
    Public Property DetailPanlity() As String
        Get
            Return _DetailPanlity
        End Get
        Set(ByVal value As String)
            _DetailPanlity = value
        End Set
    End Property
    Private _DetailPanlity As String

    Public Property DetailsofAppel() As String
        Get
            Return _DetailsofAppel
        End Get
        Set(ByVal value As String)
            _DetailsofAppel = value
        End Set
    End Property
    Private _DetailsofAppel As String

    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property
    Private _FlagC1 As String

    Public Property FlagC2() As String

        Get
            Return _FlagC2

        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property
    Private _FlagC2 As String

    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property
    Private _FlagC3 As String

    Public Property FlagN1() As Long
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Long)
            _FlagN1 = value
        End Set
    End Property
    Private _FlagN1 As Long

    Public Property FlagN2() As Long
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Long)
            _FlagN2 = value
        End Set
    End Property
    Private _FlagN2 As Long

    Public Property FlagN3() As Long
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Long)
            _FlagN3 = value
        End Set
    End Property
    Private _FlagN3 As Long

    ''' <summary>
    ''' A public field rather than a property, and not part of the positional mapping.
    ''' </summary>
    Public DeleteRow As Integer
    ''' <summary>
    ''' Reads Pvt_Position from the base to choose which property to return. Read together with
    ''' GetObjName and CurrObjOleDataType at the same position, it gives one column. For
    ''' example, position 6 yields DetailsofAppel, "DetailsofAppel" and OleDbType.VarChar.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case MyBase.Pvt_Position
            Case 0
                Return Id
            Case 1
                Return DirName
            Case 2
                Return AuthName
            Case 3
                Return Dateorder
            Case 4
                Return NameofAct
            Case 5
                Return DetailPanlity
            Case 6
                Return DetailsofAppel
            Case 7
                Return FlagC1
            Case 8
                Return FlagC2
            Case 9
                Return FlagC3
            Case 10
                Return FlagN1
            Case 11
                Return FlagN2
            Case 12
                Return FlagN3
            ' A position outside 0–12 reaches no Return and yields Nothing.
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' The spellings here, such as "DetailPanlity" and "DetailsofAppel", must match the column
    ''' names exactly. Changing only the property name leaves these strings unchanged.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case MyBase.Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "DirName"
            Case 2
                Return "AuthName"
            Case 3
                Return "Dateorder"
            Case 4
                Return "NameofAct"
            Case 5
                Return "DetailPanlity"
            Case 6
                Return "DetailsofAppel"
            Case 7
                Return "FlagC1"
            Case 8
                Return "FlagC2"
            Case 9
                Return "FlagC3"
            Case 10
                Return "FlagN1"
            Case 11
                Return "FlagN2"
            Case 12
                Return "FlagN3"
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Only three positions map to non-text types: 0 and 3, which are Id and Dateorder, map to
    ''' BigInt. Positions 1 to 9 map to VarChar and cover all the String properties, and 10 to
    ''' 12 map to BigInt for the numeric flags.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType

        Select Case MyBase.Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.VarChar
            Case 3
                Return OleDbType.BigInt
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.VarChar
            Case 10
                Return OleDbType.BigInt
            Case 11
                Return OleDbType.BigInt
            Case 12
                Return OleDbType.BigInt
            ' An unhandled position yields the enum value 0, OleDbType.Empty, because no
            ' Return runs.
            Case Else
        End Select
    End Function
End Class
