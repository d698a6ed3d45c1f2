''' <summary>
''' Record for form inputs whose column values are read one position at a time through the three
''' overridden functions below. Every field is a primitive or a String, so none of this class's own
''' fields stands in the way of the Serializable marking.
''' </summary>
<Serializable()> _
Public Class Form8_2
    Inherits Entity_BaseClass

#Region "Property Location Enumerator.. For Indexing Each Property.."


#End Region


#Region "Properties.."
    ''' <summary>
    ''' The order of these fields has no effect on persistence. What ties a field to a column is the
    ''' m_Form8_2 position it is matched against in the three Select Case blocks below.
    ''' </summary>
    Private _ID As Int64
    Private _FrmType As String
    Private _DataInput1 As String
    Private _DataInput2 As String
    Private _DataInput3 As String
    Private _DataInput4 As String
    Private _FlagC1 As String
    Private _FlagC2 As String
    ''' <summary>
    ''' FlagN1 and FlagN2 are Double here, unlike the Int64 flag numbers in the other records, so
    ''' CurrObjVal boxes them as Double.
    ''' </summary>
    Private _FlagN1 As [Double]
    Private _FlagN2 As [Double]
    Private _DelFlag As Int64

#End Region

#Region " Property Get/Set Method "
    Public Property ID() As Int64
        Get
            Return _ID
        End Get
        Set(ByVal value As Int64)
            _ID = value
        End Set
    End Property
    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal value As String)
            _FrmType = value
        End Set
    End Property
    Public Property DataInput1() As String
        Get
            Return _DataInput1
        End Get
        Set(ByVal value As String)
            _DataInput1 = value
        End Set
    End Property
    Public Property DataInput2() As String
        Get
            Return _DataInput2
        End Get
        Set(ByVal value As String)
            _DataInput2 = value
        End Set
    End Property
    Public Property DataInput3() As String
        Get
            Return _DataInput3
        End Get
        Set(ByVal value As String)
            _DataInput3 = value
        End Set
    End Property
    Public Property DataInput4() As String
        Get
            Return _DataInput4
        End Get
        Set(ByVal value As String)
            _DataInput4 = value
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
    Public Property FlagN1() As [Double]
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As [Double])
            _FlagN1 = value
        End Set
    End Property
    Public Property FlagN2() As [Double]
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As [Double])
            _FlagN2 = value
        End Set
    End Property
    Public Property DelFlag() As Int64
        Get
            Return _DelFlag
        End Get
        Set(ByVal value As Int64)
            _DelFlag = value
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Seeds every field so a new record never hands Nothing to the base class. Strings start empty
    ''' and numbers start at zero, but FrmType starts as "Normal" rather than empty.
    ''' </summary>
    Public Sub New()
        ' The base constructor receives the class name as a string, as every record class in this
        ' namespace does with its own name.
        MyBase.New("Form8_2")
        _ID = 0
        _FrmType = "Normal"
        _DataInput1 = ""
        _DataInput2 = ""
        _DataInput3 = ""
        _DataInput4 = ""
        _FlagC1 = ""
        _FlagC2 = ""
        _FlagN1 = 0
        _FlagN2 = 0
        _DelFlag = 0
    End Sub

    ''' <summary>
    ''' Returns the boxed value for whichever column Pvt_Position currently selects, so the position
    ''' must be set before the call. For example, at m_Form8_2.FlagN1 on a new record the result is
    ''' the Double 0.
    ''' </summary>
    Public Overrides Function CurrObjVal() As [Object]

        Select Case Pvt_Position

            Case m_Form8_2.ID
                Return ID
            Case m_Form8_2.FrmType
                Return FrmType
            Case m_Form8_2.DataInput1
                Return DataInput1
            Case m_Form8_2.DataInput2
                Return DataInput2
            Case m_Form8_2.DataInput3
                Return DataInput3
            Case m_Form8_2.DataInput4
                Return DataInput4
            Case m_Form8_2.FlagC1
                Return FlagC1
            Case m_Form8_2.FlagC2
                Return FlagC2
            Case m_Form8_2.FlagN1
                Return FlagN1
            Case m_Form8_2.FlagN2
                Return FlagN2
            Case m_Form8_2.DelFlag
                Return DelFlag
            ' A position outside the eleven listed yields Nothing instead of raising. A loop that
            ' runs past the last column therefore gets Nothing back rather than an error.
            Case Else
                Return Nothing
        End Select
    End Function


    ''' <summary>
    ''' Must list exactly the same positions as CurrObjVal and GetObjName. A column added to only
    ''' one of the three Select Case blocks ends up with a missing value, type or name.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType

        Select Case Pvt_Position
            Case m_Form8_2.ID
                Return OleDb.OleDbType.Integer
            Case m_Form8_2.FrmType
                Return OleDb.OleDbType.VarChar
            Case m_Form8_2.DataInput1
                Return OleDb.OleDbType.VarChar
            Case m_Form8_2.DataInput2
                Return OleDb.OleDbType.VarChar
            Case m_Form8_2.DataInput3
                Return OleDb.OleDbType.VarChar
            Case m_Form8_2.DataInput4
                Return OleDb.OleDbType.VarChar
            Case m_Form8_2.FlagC1
                Return OleDb.OleDbType.VarChar
            Case m_Form8_2.FlagC2
                Return OleDb.OleDbType.VarChar
            Case m_Form8_2.FlagN1
                Return OleDb.OleDbType.Double
            Case m_Form8_2.FlagN2
                Return OleDb.OleDbType.Double
            Case m_Form8_2.DelFlag
                Return OleDb.OleDbType.Integer
            ' Nothing converted to the OleDbType enum is its zero member, OleDbType.Empty, so an
            ' unknown position reports Empty rather than failing.
            Case Else

                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' The strings returned here are the column names and match the property names letter for
    ''' letter. Renaming a property does not update them, so they must be edited by hand whenever
    ''' the column changes.
    ''' </summary>
    Public Overrides Function GetObjName() As [Object]
        Select Case Pvt_Position
            Case m_Form8_2.ID
                Return "ID"
            Case m_Form8_2.FrmType
                Return "FrmType"
            Case m_Form8_2.DataInput1
                Return "DataInput1"
            Case m_Form8_2.DataInput2
                Return "DataInput2"
            Case m_Form8_2.DataInput3
                Return "DataInput3"
            Case m_Form8_2.DataInput4
                Return "DataInput4"
            Case m_Form8_2.FlagC1
                Return "FlagC1"
            Case m_Form8_2.FlagC2
                Return "FlagC2"
            Case m_Form8_2.FlagN1
                Return "FlagN1"
            Case m_Form8_2.FlagN2
                Return "FlagN2"
            Case m_Form8_2.DelFlag
                Return "DelFlag"

            Case Else
                Return Nothing
        End Select
    End Function
End Class
