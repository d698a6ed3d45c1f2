''' <summary>
''' Record for designer field definitions, persisted like the other records here by answering with a
''' value, an OLE DB type and a column name for the current Pvt_Position.
''' </summary>
<Serializable()> _
Public Class DesignerMas
    Inherits Entity_BaseClass

#Region "Property Location Enumerator.. For Indexing Each Property.."


#End Region

#Region "Properties.."

    ''' <summary>
    ''' Id and the three numeric flags are Int64, while Delflag and the three field-setting values
    ''' are 32-bit Integer. Their values therefore box as different types when CurrObjVal returns
    ''' them.
    ''' </summary>
    Private _Id As Int64
    Private _FName As String
    Private _FDisplaytxt As String
    Private _FBookmarkName As String
    Private _Delflag As Integer
    ''' <summary>
    ''' FieldType, FieldCntrlType and IsReadOnly hold plain integer codes. Nothing in this class
    ''' checks their range, so any Integer, negatives included, passes straight through to the
    ''' column.
    ''' </summary>
    Private _FieldType As Integer
    Private _FieldCntrlType As Integer
    ''' <summary>
    ''' IsReadOnly is an Integer, not a Boolean, so callers compare it with numbers. The constructor
    ''' starts it at 0.
    ''' </summary>
    Private _IsReadOnly As Integer

    ''' <summary>
    ''' Three text flags and three numeric flags sit at the end. Each one is saved only because it
    ''' has an m_DesignerMas position and a case in all three Select Case blocks.
    ''' </summary>
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagN1 As Int64
    Private _FlagN2 As Int64
    Private _FlagN3 As Int64

#End Region

#Region " Property Get/Set Method "

    Public Property Id() As Int64
        Get
            Return _Id
        End Get
        Set(ByVal value As Int64)
            _Id = value
        End Set
    End Property
    Public Property FName() As String
        Get
            Return _FName
        End Get
        Set(ByVal value As String)
            _FName = value
        End Set
    End Property
    Public Property FDisplaytxt() As String
        Get
            Return _FDisplaytxt
        End Get
        Set(ByVal value As String)
            _FDisplaytxt = value
        End Set
    End Property
    Public Property FBookmarkName() As String
        Get
            Return _FBookmarkName
        End Get
        Set(ByVal value As String)
            _FBookmarkName = value
        End Set
    End Property


    Public Property Delflag() As Integer
        Get
            Return _Delflag
        End Get
        Set(ByVal value As Integer)
            _Delflag = value
        End Set
    End Property
    Public Property FieldType() As Integer
        Get
            Return _FieldType
        End Get
        Set(ByVal value As Integer)
            _FieldType = value
        End Set
    End Property
    Public Property FieldCntrlType() As Integer
        Get
            Return _FieldCntrlType
        End Get
        Set(ByVal value As Integer)
            _FieldCntrlType = value
        End Set
    End Property

    Public Property IsReadOnly() As Integer
        Get
            Return _IsReadOnly
        End Get
        Set(ByVal value As Integer)
            _IsReadOnly = value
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
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal value As String)
            _FlagC3 = value
        End Set
    End Property
    Public Property FlagN1() As Int64
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Int64)
            _FlagN1 = value
        End Set
    End Property
    Public Property FlagN2() As Int64
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Int64)
            _FlagN2 = value
        End Set
    End Property
    Public Property FlagN3() As Int64
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Int64)
            _FlagN3 = value
        End Set
    End Property

#End Region
    ''' <summary>
    ''' Gives every field a value before use: strings start as empty text and numbers as 0. A new
    ''' record read through CurrObjVal therefore yields "" or 0 for each column, never Nothing.
    ''' </summary>
    Public Sub New()
        ' The string handed to the base constructor is the class name, following the same pattern
        ' as the other record classes.
        MyBase.New("DesignerMas")
        _Id = 0
        _FName = ""
        _FDisplaytxt = ""
        _FBookmarkName = ""
        _Delflag = 0
        _FieldType = 0
        _FieldCntrlType = 0
        _IsReadOnly = 0
        _FlagC1 = ""
        _FlagC2 = ""
        _FlagC3 = ""
        _FlagN1 = 0
        _FlagN2 = 0
        _FlagN3 = 0
    End Sub
    ''' <summary>
    ''' Maps the current position to its boxed property value across fourteen cases. For example,
    ''' position m_DesignerMas.FieldType on a new record returns the Integer 0.
    ''' </summary>
    Public Overrides Function CurrObjVal() As [Object]
        Select Case Pvt_Position
            Case m_DesignerMas.Id
                Return Id
            Case m_DesignerMas.FName
                Return FName
            Case m_DesignerMas.FDisplaytxt
                Return FDisplaytxt
            Case m_DesignerMas.FBookmarkName
                Return FBookmarkName
            Case m_DesignerMas.Delflag
                Return Delflag
            Case m_DesignerMas.FieldType
                Return FieldType
            Case m_DesignerMas.FieldCntrlType
                Return FieldCntrlType
            Case m_DesignerMas.IsReadOnly
                Return IsReadOnly
            Case m_DesignerMas.FlagC1
                Return FlagC1
            Case m_DesignerMas.FlagC2
                Return FlagC2
            Case m_DesignerMas.FlagC3
                Return FlagC3
            Case m_DesignerMas.FlagN1
                Return FlagN1
            Case m_DesignerMas.FlagN2
                Return FlagN2
            Case m_DesignerMas.FlagN3
                Return FlagN3

            ' Any position not named above returns Nothing, which the caller receives in place of
            ' a value.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Answers for the same fourteen positions as CurrObjVal. If a case were missing here, the
    ''' column would still have a value but would report the fallback type instead of its own.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case m_DesignerMas.Id
                Return OleDb.OleDbType.Integer
            Case m_DesignerMas.FName
                Return OleDb.OleDbType.VarChar
            Case m_DesignerMas.FDisplaytxt
                Return OleDb.OleDbType.VarChar
            Case m_DesignerMas.FBookmarkName
                Return OleDb.OleDbType.VarChar
            Case m_DesignerMas.Delflag
                Return OleDb.OleDbType.Integer
            Case m_DesignerMas.FieldType
                Return OleDb.OleDbType.Integer
            Case m_DesignerMas.FieldCntrlType
                Return OleDb.OleDbType.Integer
            Case m_DesignerMas.IsReadOnly
                Return OleDb.OleDbType.Integer
            Case m_DesignerMas.FlagC1
                Return OleDb.OleDbType.VarChar
            Case m_DesignerMas.FlagC2
                Return OleDb.OleDbType.VarChar
            Case m_DesignerMas.FlagC3
                Return OleDb.OleDbType.VarChar
            Case m_DesignerMas.FlagN1
                Return OleDb.OleDbType.Numeric
            Case m_DesignerMas.FlagN2
                Return OleDb.OleDbType.Numeric
            Case m_DesignerMas.FlagN3
                Return OleDb.OleDbType.Numeric
            ' Returning Nothing from a function typed as OleDbType gives the enum's zero value,
            ' OleDbType.Empty.
            Case Else

                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Column names come back as literal strings equal to the property names. A column rename in
    ''' the database must be mirrored in these literals, because nothing in the property code
    ''' supplies them.
    ''' </summary>
    Public Overrides Function GetObjName() As [Object]
        Select Case Pvt_Position

            Case m_DesignerMas.Id
                Return "Id"
            Case m_DesignerMas.FName
                Return "FName"
            Case m_DesignerMas.FDisplaytxt
                Return "FDisplaytxt"
            Case m_DesignerMas.FBookmarkName
                Return "FBookmarkName"
            Case m_DesignerMas.Delflag
                Return "Delflag"
            Case m_DesignerMas.FieldType
                Return "FieldType"
            Case m_DesignerMas.FieldCntrlType
                Return "FieldCntrlType"
            Case m_DesignerMas.IsReadOnly
                Return "IsReadOnly"
            Case m_DesignerMas.FlagC1
                Return "FlagC1"
            Case m_DesignerMas.FlagC2
                Return "FlagC2"
            Case m_DesignerMas.FlagC3
                Return "FlagC3"
            Case m_DesignerMas.FlagN1
                Return "FlagN1"
            Case m_DesignerMas.FlagN2
                Return "FlagN2"
            Case m_DesignerMas.FlagN3
                Return "FlagN3"

            Case Else
                Return Nothing
        End Select
    End Function

End Class
