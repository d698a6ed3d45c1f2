Imports System.Data.OleDb

''' <summary>
''' Marked serializable; every backing field below is an Integer or a String, so nothing in this
''' class's own state prevents it from being serialized.
''' </summary>
<Serializable()> _
Public Class GeneralInformation
    Inherits Entity_BaseClass

    ''' <summary>
    ''' The backing fields are declared in position order. _ID is position 0 and _FlagN2 is
    ''' position 7 in CurrObjVal, CurrObjOleDataType and GetObjName.
    ''' </summary>
    Private _ID As Integer
    Private _Data As String
    Private _Fyear As Integer
    Private _Elementname As String
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagN1 As Integer
    Private _FlagN2 As Integer

    Public Sub New()
        ' The 8 passed to the base constructor equals the number of positions, 0 to 7, handled
        ' by the three positional functions below. Adding a field means raising this count and
        ' adding a Case at the same index to each of those functions.
        MyBase.New(8)
        Me.ID = 0
        ' Strings start as empty text rather than Nothing. A new record therefore returns a
        ' non-null String from CurrObjVal at positions 1, 3, 4 and 5 unless a caller later
        ' assigns Nothing.
        Me.Data = ""
        Me.Fyear = 0
        Me.Elementname = ""
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.FlagN1 = 0
        Me.FlagN2 = 0
    End Sub

    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property

    Public Property Data() As String
        Get
            Return _Data
        End Get
        Set(ByVal value As String)
            _Data = value
        End Set
    End Property

    Public Property Fyear() As Integer
        Get
            Return _Fyear
        End Get
        Set(ByVal value As Integer)
            _Fyear = value
        End Set
    End Property

    Public Property Elementname() As String
        Get
            Return _Elementname
        End Get
        Set(ByVal value As String)
            _Elementname = value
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

    Public Property FlagN1() As Integer
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Integer)
            _FlagN1 = value
        End Set
    End Property

    Public Property FlagN2() As Integer
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Integer)
            _FlagN2 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the field selected by the inherited Pvt_Position, boxed as Object. For example,
    ''' with Pvt_Position at 2 and Fyear set to 7, it returns a boxed Integer 7. A position
    ''' outside 0 to 7 matches no Case, so the function ends without a Return and yields
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.Data
            Case 2
                Return Me.Fyear
            Case 3
                Return Me.Elementname
            Case 4
                Return Me.FlagC1
            Case 5
                Return Me.FlagC2
            Case 6
                Return Me.FlagN1
            Case 7
                Return Me.FlagN2
        End Select
    End Function

    ''' <summary>
    ''' Every position reports VarWChar, including the Integer fields ID, Fyear, FlagN1 and
    ''' FlagN2, so the reported type never follows the property's .NET type. A position outside
    ''' 0 to 7 returns the enum default 0, which is OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.VarWChar
            Case 1
                Return OleDbType.VarWChar
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.VarWChar
            Case 4
                Return OleDbType.VarWChar
            Case 5
                Return OleDbType.VarWChar
            Case 6
                Return OleDbType.VarWChar
            Case 7
                Return OleDbType.VarWChar
        End Select
    End Function

    ''' <summary>
    ''' Returns the column name for the current position, spelled exactly like the matching
    ''' property. Position 6 yields "FlagN1", the same field CurrObjVal returns at 6, so the two
    ''' functions must stay aligned index by index. Outside 0 to 7 it returns Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "Data"
            Case 2
                Return "Fyear"
            Case 3
                Return "Elementname"
            Case 4
                Return "FlagC1"
            Case 5
                Return "FlagC2"
            Case 6
                Return "FlagN1"
            Case 7
                Return "FlagN2"
        End Select
    End Function
End Class
