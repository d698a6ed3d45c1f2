''' <summary>
''' Record for the tbl_Detail_Of_Material table that exposes eighteen columns at positions 0 to 17
''' through the three lookups in the Common Properties region. It is marked Serializable, so runtime
''' serializers can copy its private fields.
''' </summary>
<Serializable()> Public Class DetailOfMaterial : Inherits Entity_BaseClass

#Region "Constructor"
    ''' <summary>
    ''' Every field gets an explicit starting value. Strings begin as "" rather than Nothing, so a
    ''' fresh record returns empty text from CurrObjVal at positions 1 to 3, 10 and 12 to 14.
    ''' Numeric fields begin at zero.
    ''' </summary>
    Public Sub New()
        ' The base constructor receives the table that the names from GetObjName belong to.
        MyBase.New("tbl_Detail_Of_Material")
        Me._ID = 0
        Me._Description = ""
        Me._Nature = ""
        Me._Unit = ""
        Me._Rate = 0.0
        Me._Quantity = 0.0
        Me._Amount = 0.0
        Me._PreYear_1 = 0.0
        Me._PreYear_2 = 0.0
        Me._Product_Id = 0
        Me._LabelName = ""
        Me._Fyear = 0
        Me._DetailType = ""
        Me._FlagC1 = ""
        Me._FlagC2 = ""
        Me._FlagN1 = 0.0
        Me._FlagN2 = 0.0
        Me._FlagN3 = 0.0
    End Sub
#End Region

#Region "Property Members Of Tbl_Detail_Of_Material"

    ''' <summary>
    ''' Position 0 in the column lookups. CurrObjVal returns it as a boxed Integer, while
    ''' CurrObjOleDataType tags it BigInt.
    ''' </summary>
    Private _ID As Integer
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(value As Integer)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 1 to 3 (Description, Nature, Unit) are all Strings tagged VarChar.
    ''' </summary>
    Private _Description As String
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(value As String)
            _Description = value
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

    Private _Unit As String
    Public Property Unit() As String
        Get
            Return _Unit
        End Get
        Set(value As String)
            _Unit = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 4 to 8 (Rate, Quantity, Amount, PreYear_1, PreYear_2) are Doubles tagged
    ''' OleDbType.Double.
    ''' </summary>
    Private _Rate As Double
    Public Property Rate() As Double
        Get
            Return _Rate
        End Get
        Set(value As Double)
            _Rate = value
        End Set
    End Property

    Private _Quantity As Double
    Public Property Quantity() As Double
        Get
            Return _Quantity
        End Get
        Set(value As Double)
            _Quantity = value
        End Set
    End Property

    Private _Amount As Double
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(value As Double)
            _Amount = value
        End Set
    End Property

    Private _PreYear_1 As Double
    Public Property PreYear_1() As Double
        Get
            Return _PreYear_1
        End Get
        Set(value As Double)
            _PreYear_1 = value
        End Set
    End Property

    Private _PreYear_2 As Double
    Public Property PreYear_2() As Double
        Get
            Return _PreYear_2
        End Get
        Set(value As Double)
            _PreYear_2 = value
        End Set
    End Property

    ''' <summary>
    ''' Position 9, an Integer tagged BigInt like ID.
    ''' </summary>
    Private _Product_Id As Integer
    Public Property Product_Id() As Integer
        Get
            Return _Product_Id
        End Get
        Set(value As Integer)
            _Product_Id = value
        End Set
    End Property

    ''' <summary>
    ''' Position 10, tagged VarChar.
    ''' </summary>
    Private _LabelName As String
    Public Property LabelName() As String
        Get
            Return _LabelName
        End Get
        Set(value As String)
            _LabelName = value
        End Set
    End Property

    ''' <summary>
    ''' Position 11, an Integer tagged BigInt.
    ''' </summary>
    Private _Fyear As Integer
    Public Property Fyear() As Integer
        Get
            Return _Fyear
        End Get
        Set(value As Integer)
            _Fyear = value
        End Set
    End Property

    ''' <summary>
    ''' Position 12. This field and FlagC1 and FlagC2 at positions 13 and 14 are tagged VarChar.
    ''' </summary>
    Private _DetailType As String
    Public Property DetailType() As String
        Get
            Return _DetailType
        End Get
        Set(value As String)
            _DetailType = value
        End Set
    End Property

    Private _FlagC1 As String
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(value As String)
            _FlagC1 = value
        End Set
    End Property

    Private _FlagC2 As String
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(value As String)
            _FlagC2 = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 15 to 17 (FlagN1 to FlagN3) are the last columns in the numbering, all Doubles
    ''' tagged Double.
    ''' </summary>
    Private _FlagN1 As Double
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(value As Double)
            _FlagN1 = value
        End Set
    End Property

    Private _FlagN2 As Double
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(value As Double)
            _FlagN2 = value
        End Set
    End Property

    Private _FlagN3 As Double
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(value As Double)
            _FlagN3 = value
        End Set
    End Property

#End Region

#Region "Common Properties of Entity"

    ''' <summary>
    ''' Returns the property value for the current Pvt_Position. Read together with
    ''' CurrObjOleDataType and GetObjName at the same position, it describes one column by value,
    ''' type and name. For example, with Pvt_Position = 6 the three give Amount's value,
    ''' OleDbType.Double and "Amount". All three Select Case blocks must keep the same numbering, so
    ''' adding a column means adding Case 18 to each of them.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' There is no Case Else. A position outside 0 to 17 falls through to End Function, so the
        ' function returns Nothing. A string property assigned Nothing by a caller also comes back
        ' as Nothing.
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return Description
            Case 2
                Return Nature
            Case 3
                Return Unit
            Case 4
                Return Rate
            Case 5
                Return Quantity
            Case 6
                Return Amount
            Case 7
                Return PreYear_1
            Case 8
                Return PreYear_2
            Case 9
                Return Product_Id
            Case 10
                Return LabelName
            Case 11
                Return Fyear
            Case 12
                Return DetailType
            Case 13
                Return FlagC1
            Case 14
                Return FlagC2
            Case 15
                Return FlagN1
            Case 16
                Return FlagN2
            Case 17
                Return FlagN3
        End Select
    End Function

    ''' <summary>
    ''' Gives the OleDbType for the column at the current Pvt_Position. Integer columns map to
    ''' BigInt, String columns to VarChar and Double columns to Double.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        ' An unmatched position returns the enum's default of 0, which is OleDbType.Empty.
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
                Return OleDb.OleDbType.Double
            Case 5
                Return OleDb.OleDbType.Double
            Case 6
                Return OleDb.OleDbType.Double
            Case 7
                Return OleDb.OleDbType.Double
            Case 8
                Return OleDb.OleDbType.Double
            Case 9
                Return OleDb.OleDbType.BigInt
            Case 10
                Return OleDb.OleDbType.VarChar
            Case 11
                Return OleDb.OleDbType.BigInt
            Case 12
                Return OleDb.OleDbType.VarChar
            Case 13
                Return OleDb.OleDbType.VarChar
            Case 14
                Return OleDb.OleDbType.VarChar
            Case 15
                Return OleDb.OleDbType.Double
            Case 16
                Return OleDb.OleDbType.Double
            Case 17
                Return OleDb.OleDbType.Double
        End Select
    End Function

    ''' <summary>
    ''' Gives the column name at the current Pvt_Position as a literal string spelled like its
    ''' property. Renaming a property therefore leaves its column name unchanged unless the string
    ''' here is edited too.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        ' Positions outside 0 to 17 match no Case and return Nothing.
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "Description"
            Case 2
                Return "Nature"
            Case 3
                Return "Unit"
            Case 4
                Return "Rate"
            Case 5
                Return "Quantity"
            Case 6
                Return "Amount"
            Case 7
                Return "PreYear_1"
            Case 8
                Return "PreYear_2"
            Case 9
                Return "Product_Id"
            Case 10
                Return "LabelName"
            Case 11
                Return "Fyear"
            Case 12
                Return "DetailType"
            Case 13
                Return "FlagC1"
            Case 14
                Return "FlagC2"
            Case 15
                Return "FlagN1"
            Case 16
                Return "FlagN2"
            Case 17
                Return "FlagN3"
        End Select
    End Function


#End Region

End Class
