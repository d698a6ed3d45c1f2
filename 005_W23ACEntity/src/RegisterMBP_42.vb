Imports System.Data.OleDb

''' <summary>
''' Marked for binary serialization, which writes the private fields below by name, so renaming or
''' retyping one changes what a serialized record holds.
''' </summary>
<Serializable()> _
Public Class RegisterMBP_42
    Inherits Entity_BaseClass
    ''' <summary>
    ''' Ten fields, each read at the position given by its order here: Id is 0 and FlagN2 is 9.
    ''' </summary>
    Private PVT_Id As Int64 = 0
    ''' <summary>
    ''' The text fields start as an empty string, so a new record gives "" rather than Nothing from
    ''' CurrObjVal until a setter is handed Nothing.
    ''' </summary>
    Private PVT_NameofCom As String = ""
    Private PVT_NameDirector As String = ""
    Private PVT_NatureConsern As String = ""
    Private PVT_Shareholding As String = ""
    ''' <summary>
    ''' dateofInterst is a whole number rather than a Date, and the type table reports it at
    ''' position 5 as BigInt.
    ''' </summary>
    Private PVT_dateofInterst As Int64 = 0
    Private PVT_FlagC1 As String = ""
    Private PVT_FlagC2 As String = ""
    ''' <summary>
    ''' FlagN1 and FlagN2 are held as Int64 while their properties take and give Double, so
    ''' fractions do not survive a set.
    ''' </summary>
    Private PVT_FlagN1 As Int64 = 0
    Private PVT_FlagN2 As Int64 = 0
    Public Sub New()
        ' Hands a fixed integer to the Entity_BaseClass constructor; every instance passes the
        ' same one.
        MyBase.New(135)
    End Sub


    Public Property Id() As Int64
        Get
            Return PVT_Id
        End Get
        Set(ByVal Value As Int64)
            PVT_Id = Value
        End Set
    End Property

    Public Property NameofCom() As String
        Get
            Return PVT_NameofCom
        End Get
        Set(ByVal Value As String)
            PVT_NameofCom = Value
        End Set
    End Property

    Public Property NameDirector() As String
        Get
            Return PVT_NameDirector
        End Get
        Set(ByVal Value As String)
            PVT_NameDirector = Value
        End Set
    End Property

    Public Property NatureConsern() As String
        Get
            Return PVT_NatureConsern
        End Get
        Set(ByVal Value As String)
            PVT_NatureConsern = Value
        End Set
    End Property


    Public Property Shareholding() As String
        Get
            Return PVT_Shareholding
        End Get
        Set(ByVal Value As String)
            PVT_Shareholding = Value
        End Set
    End Property

    Public Property dateofInterst() As Int64
        Get
            Return PVT_dateofInterst
        End Get
        Set(ByVal Value As Int64)
            PVT_dateofInterst = Value
        End Set
    End Property

    Public Property FlagC1() As String
        Get
            Return PVT_FlagC1
        End Get
        Set(ByVal Value As String)
            PVT_FlagC1 = Value
        End Set
    End Property

    Public Property FlagC2() As String
        Get
            Return PVT_FlagC2
        End Get
        Set(ByVal Value As String)
            PVT_FlagC2 = Value
        End Set
    End Property

    Public Property FlagN1() As Double
        Get
            Return PVT_FlagN1
        End Get
        Set(ByVal value As Double)
            ' CLng rounds to the nearest whole number and sends halves to the even one, so 2.5
            ' stores 2, 3.5 stores 4 and 7.6 stores 8; a value beyond the Int64 range raises
            ' OverflowException.
            PVT_FlagN1 = CLng(value)
        End Set
    End Property


    Public Property FlagN2() As Double
        Get
            Return PVT_FlagN2
        End Get
        Set(ByVal value As Double)
            ' Same rounding as FlagN1: setting 0.5 stores 0 and reading gives back 0.0.
            PVT_FlagN2 = CLng(value)
        End Set
    End Property

    ''' <summary>
    ''' Gives the OLE DB type for the slot picked by the inherited Pvt_Position; its cases line up
    ''' index for index with CurrObjVal and GetObjName, so adding or moving a field means editing
    ''' all three tables together.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.VarWChar
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.VarWChar
            Case 4
                Return OleDbType.VarWChar
            Case 5
                Return OleDbType.BigInt
            Case 6
                Return OleDbType.VarWChar
            Case 7
                Return OleDbType.VarWChar
            Case 8
                Return OleDbType.BigInt
            Case 9
                Return OleDbType.BigInt
            ' Nothing in a function typed OleDbType becomes the enum's zero value,
            ' OleDbType.Empty, for any position outside 0 to 9.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns the field for Pvt_Position boxed as Object; at positions 8 and 9 that is the stored
    ''' Int64, not the Double the property shows.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return PVT_Id
            Case 1
                Return PVT_NameofCom
            Case 2
                Return PVT_NameDirector
            Case 3
                Return PVT_NatureConsern
            Case 4
                Return PVT_Shareholding
            Case 5
                Return PVT_dateofInterst
            Case 6
                Return PVT_FlagC1
            Case 7
                Return PVT_FlagC2
            Case 8
                Return PVT_FlagN1
            Case 9
                Return PVT_FlagN2
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Names the field at the same position, so position 5 pairs "dateofInterst" with BigInt and
    ''' the stored number.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "NameofCom"
            Case 2
                Return "NameDirector"
            Case 3
                Return "NatureConsern"
            Case 4
                Return "Shareholding"
            Case 5
                Return "dateofInterst"
            Case 6
                Return "FlagC1"
            Case 7
                Return "FlagC2"
            Case 8
                Return "FlagN1"
            Case 9
                Return "FlagN2"
            Case Else
                Return Nothing
        End Select
    End Function
End Class
