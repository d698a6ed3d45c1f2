Imports System.Data.OleDb

''' <summary>
''' Serializable: the binary serializer writes each private field below by name.
''' </summary>
<Serializable()> _
Public Class FormNo15
    Inherits Entity_BaseClass
    ''' <summary>
    ''' Eleven fields, read by CurrObjVal at positions 0 to 10 in the order declared here.
    ''' </summary>
    Private PVT_Id As Int64 = 0
    Private PVT_ElementName As String = ""
    ''' <summary>
    ''' FYear is a whole number at position 2, between ElementName and FrmType, which is why the
    ''' type table shows BigInt there.
    ''' </summary>
    Private PVT_FYear As Int64 = 0
    Private PVT_FrmType As String = ""
    Private PVT_DataInput As String = ""
    ''' <summary>
    ''' The three text flags fill positions 5 to 7 and start as "", so they read back as empty text,
    ''' not Nothing, until set.
    ''' </summary>
    Private PVT_FlagC1 As String = ""
    Private PVT_FlagC2 As String = ""
    Private PVT_FlagC3 As String=""
    ''' <summary>
    ''' The Double flags start at 0.0 and keep fractions, unlike the rounding Int64 flags of
    ''' RegisterMBP_42.
    ''' </summary>
    Private PVT_FlagN1 As Double = 0.0
    Private PVT_FlagN2 As Double = 0.0
    Private PVT_FlagN3 As Double = 0.0

    Public Sub New()

        ' Passes a fixed integer to the Entity_BaseClass constructor, the same for every instance.
        MyBase.New(116)
    End Sub

    Public Property Id() As Int64
        Get
            Return PVT_Id
        End Get
        Set(ByVal Value As Int64)
            PVT_Id = Value
        End Set
    End Property

    Public Property ElementName() As String
        Get
            Return PVT_ElementName
        End Get
        Set(ByVal Value As String)
            PVT_ElementName = Value
        End Set
    End Property

    Public Property Fyear() As Int64
        Get
            Return PVT_FYear
        End Get
        Set(ByVal Value As Int64)
            PVT_FYear = Value
        End Set
    End Property

    Public Property DataInput() As String
        Get
            Return PVT_DataInput
        End Get
        Set(ByVal Value As String)
            PVT_DataInput = Value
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

    Public Property FlagC3() As String
        Get
            Return PVT_FlagC3
        End Get
        Set(ByVal Value As String)
            PVT_FlagC3 = Value
        End Set
    End Property



    ''' <summary>
    ''' The Double setters store the value as given, so 1.25 reads back as 1.25.
    ''' </summary>
    Public Property FlagN1() As Double
        Get
            Return PVT_FlagN1
        End Get
        Set(ByVal value As Double)
            PVT_FlagN1 = value
        End Set
    End Property


    Public Property FlagN2() As Double
        Get
            Return PVT_FlagN2
        End Get
        Set(ByVal value As Double)
            PVT_FlagN2 = value
        End Set
    End Property

    Public Property FlagN3() As Double
        Get
            Return PVT_FlagN3
        End Get
        Set(ByVal value As Double)
            PVT_FlagN3 = value
        End Set
    End Property

    ''' <summary>
    ''' Type table for the inherited Pvt_Position; its eleven cases must stay aligned with
    ''' CurrObjVal and GetObjName, since each position names one field in all three.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.VarWChar
            Case 2
                Return OleDbType.BigInt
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
            Case 8
                Return OleDbType.Double
            Case 9
                Return OleDbType.Double
            Case 10
                Return OleDbType.Double
            ' Position 11 or higher, or a negative one, falls through to Nothing, which this
            ' OleDbType function turns into OleDbType.Empty.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns the field for Pvt_Position, boxing numbers into Object; position 3 reads the FrmType
    ''' field directly.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return PVT_Id
            Case 1
                Return PVT_ElementName
            Case 2
                Return PVT_FYear
            Case 3
                Return PVT_FrmType
            Case 4
                Return PVT_DataInput
            Case 5
                Return PVT_FlagC1
            Case 6
                Return PVT_FlagC2
            Case 7
                Return PVT_FlagC3
            Case 8
                ' Positions 8 to 10 hand back boxed Double values, e.g. 0.0 on a fresh record.
                Return PVT_FlagN1
            Case 9
                Return PVT_FlagN2
            Case 10
                Return PVT_FlagN3
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Names the field at each position, giving "FYear" at 2 and "FlagN3" at 10; outside 0 to 10 it
    ''' gives Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "ElementName"
            Case 2
                Return "FYear"
            Case 3
                Return "FrmType"
            Case 4
                Return "DataInput"
            Case 5
                Return "FlagC1"
            Case 6
                Return "FlagC2"
            Case 7
                Return "FlagC3"
            Case 8
                Return "FlagN1"
            Case 9
                Return "FlagN2"
            Case 10
                Return "FlagN3"
            Case Else
                Return Nothing
        End Select
    End Function
End Class
