''' <summary>
''' A smaller record using the same positional pattern, with positions 0 to 10. It has no Amount,
''' ElementName or FYear. It holds ID, the form type, place, date, director, a data-input value,
''' flags and DelFlag last. Each of the three Select Case blocks must keep that order.
''' </summary>
<Serializable()> Public Class FormMBP1_2
    Inherits Entity_BaseClass

    Public Sub New()
        ' Passes the class name as a literal to the base constructor.
        MyBase.New("FormMBP1_2")
    End Sub

    Private _ID As Long = BlankValueL
    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal value As Long)
            _ID = value
        End Set
    End Property


    ''' <summary>
    ''' Starts empty, with no default form type. It stays "" at position 1 unless the caller sets
    ''' it.
    ''' </summary>
    Private _FrmType As String = ""
    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal value As String)
            _FrmType = value
        End Set
    End Property

    ''' <summary>
    ''' Place, DateOfForm, DirectorID and DataInput are plain strings at positions 2 to 5. None of
    ''' them is parsed or checked here.
    ''' </summary>
    Private _Place As String = ""
    Public Property Place() As String
        Get
            Return _Place
        End Get
        Set(ByVal value As String)
            _Place = value
        End Set
    End Property

    Private _DateOfForm As String = ""
    Public Property DateOfForm() As String
        Get
            Return _DateOfForm
        End Get
        Set(ByVal value As String)
            _DateOfForm = value
        End Set
    End Property

    ''' <summary>
    ''' Held as a string, unlike the Long ID at position 0, so no numeric conversion happens here.
    ''' </summary>
    Private _DirectorID As String = ""
    Public Property DirectorID() As String
        Get
            Return _DirectorID
        End Get
        Set(ByVal value As String)
            _DirectorID = value
        End Set
    End Property

    Private _DataInput As String = ""
    Public Property DataInput() As String
        Get
            Return _DataInput
        End Get
        Set(ByVal value As String)
            _DataInput = value
        End Set
    End Property


    Private _FlagC1 As String = ""
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal value As String)
            _FlagC1 = value
        End Set
    End Property

    Private _FlagC2 As String = ""
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal value As String)
            _FlagC2 = value
        End Set
    End Property

    Private _FlagN1 As Double = BlankValueD
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Double)
            _FlagN1 = value
        End Set
    End Property


    Private _FlagN2 As Double = BlankValueD
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Double)
            _FlagN2 = value
        End Set
    End Property
    ''' <summary>
    ''' A Long starting at BlankValueL. It is the last position, 10, in CurrObjVal and GetObjName.
    ''' </summary>
    Private _DelFlag As Long = BlankValueL
    Public Property DelFlag() As Long
        Get
            Return _DelFlag
        End Get
        Set(ByVal value As Long)
            _DelFlag = value
        End Set
    End Property

    ''' <summary>The financial year the notice is filed for, which CheckRecordExist counts by (position 11).</summary>
    Private _Flag_n2 As Integer = 0
    Public Property Flag_n2() As Integer
        Get
            Return _Flag_n2
        End Get
        Set(ByVal value As Integer)
            _Flag_n2 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the property at Pvt_Position as a boxed Object. Positions outside 0 to 10 yield
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' For example, Pvt_Position = 4 returns DirectorID, and GetObjName returns "DirectorID"
        ' for the same position.
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return FrmType
            Case 2
                Return Place
            Case 3
                Return DateOfForm
            Case 4
                Return DirectorID
            Case 5
                Return DataInput
            Case 6
                Return FlagC1
            Case 7
                Return FlagC2
            Case 8
                Return FlagN1
            Case 9
                Return FlagN2
            Case 10
                Return DelFlag
            Case 11
                Return Flag_n2
        End Select

    End Function

    ''' <summary>
    ''' Positions 1 to 7 cover the seven string properties, all VarWChar, and positions 8 and 9
    ''' cover the Double flags. An unmatched position yields the enum's default value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return System.Data.OleDb.OleDbType.BigInt
            Case 1
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 2
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 3
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 4
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 5
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 6
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 7
                Return System.Data.OleDb.OleDbType.VarWChar
            Case 8
                Return System.Data.OleDb.OleDbType.Double
            Case 9
                Return System.Data.OleDb.OleDbType.Double
            Case 10
                Return System.Data.OleDb.OleDbType.Double
            Case 11
                Return System.Data.OleDb.OleDbType.Integer

        End Select
    End Function

    ''' <summary>
    ''' Returns the name paired with each position in CurrObjVal, from "ID" at 0 to "DelFlag" at 10.
    ''' An unmatched position yields Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "FrmType"
            Case 2
                Return "Place"
            Case 3
                Return "DateOfForm"
            Case 4
                Return "DirectorID"
            Case 5
                Return "DataInput"
            Case 6
                Return "FlagC1"
            Case 7
                Return "FlagC2"
            Case 8
                Return "FlagN1"
            Case 9
                Return "FlagN2"
            Case 10
                Return "DelFlag"
            Case 11
                Return "Flag_n2"
        End Select
    End Function

End Class
