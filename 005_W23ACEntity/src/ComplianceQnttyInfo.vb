Imports System.Data.OleDb
''' <summary>
''' Serializable record for tbl_Production_COMPLIANCEQNTTYINFO with thirteen columns at positions 0
''' to 12. Its Int32 columns use two tags: Id is BigInt, while FYear, ProductId and DelFlag are
''' Integer.
''' </summary>
<Serializable()> Public Class ComplianceQnttyInfo : Inherits Entity_BaseClass

#Region "Constructor"
    ''' <summary>
    ''' Strings start as "" and numbers at zero, including DelFlag. A fresh record therefore reports
    ''' DelFlag as 0 at position 12 and empty text at positions 1, 7 and 8.
    ''' </summary>
    Public Sub New()
        MyBase.New("tbl_Production_COMPLIANCEQNTTYINFO")
        Me._Id = 0
        Me._Unit = ""
        Me._AnnualPro = 0.0
        Me._NetSaleQty = 0.0
        Me._NetSaleValue = 0.0
        Me._FYear = 0
        Me._ProductId = 0
        Me._FlagC1 = ""
        Me._FlagC2 = ""
        Me._FlagN1 = 0.0
        Me._FlagN2 = 0.0
        Me._FlagN3 = 0.0
        Me._DelFlag = 0
    End Sub
#End Region

#Region "Property Members Of Tbl_Production_COMPLIANCEQNTTYINFO "

    ''' <summary>
    ''' Position 0, an Int32 tagged BigInt.
    ''' </summary>
    Private _Id As Int32
    Public Property Id() As Int32
        Get
            Return _Id
        End Get
        Set(value As Int32)
            _Id = value
        End Set
    End Property

    ''' <summary>
    ''' Position 1, tagged VarChar.
    ''' </summary>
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
    ''' Positions 2 to 4 (AnnualPro, NetSaleQty, NetSaleValue) are Doubles tagged Double.
    ''' </summary>
    Private _AnnualPro As Double
    Public Property AnnualPro() As Double
        Get
            Return _AnnualPro
        End Get
        Set(value As Double)
            _AnnualPro = value
        End Set
    End Property

    Private _NetSaleQty As Double
    Public Property NetSaleQty() As Double
        Get
            Return _NetSaleQty
        End Get
        Set(value As Double)
            _NetSaleQty = value
        End Set
    End Property

    Private _NetSaleValue As Double
    Public Property NetSaleValue() As Double
        Get
            Return _NetSaleValue
        End Get
        Set(value As Double)
            _NetSaleValue = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 5 and 6 (FYear, ProductId) are Int32 values tagged OleDbType.Integer.
    ''' </summary>
    Private _FYear As Int32
    Public Property FYear() As Int32
        Get
            Return _FYear
        End Get
        Set(value As Int32)
            _FYear = value
        End Set
    End Property

    Private _ProductId As Int32
    Public Property ProductId() As Int32
        Get
            Return _ProductId
        End Get
        Set(value As Int32)
            _ProductId = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 7 and 8 (FlagC1, FlagC2) are tagged VarChar.
    ''' </summary>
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
    ''' Positions 9 to 11 (FlagN1 to FlagN3) are Doubles tagged Double.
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

    ''' <summary>
    ''' Position 12, the last column, an Int32 tagged Integer.
    ''' </summary>
    Private _DelFlag As Int32
    Public Property DelFlag() As Int32
        Get
            Return _DelFlag
        End Get
        Set(value As Int32)
            _DelFlag = value
        End Set
    End Property
#End Region

#Region "Common Properties of Entity"

    ''' <summary>
    ''' Returns the value at the current Pvt_Position. Read with CurrObjOleDataType and GetObjName
    ''' at the same position, it describes one column. For Pvt_Position = 5 the three give FYear's
    ''' value, OleDbType.Integer and "FYear". Adding a column means adding Case 13 to all three
    ''' functions.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' Positions outside 0 to 12 match no Case and return Nothing.
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return Unit
            Case 2
                Return AnnualPro
            Case 3
                Return NetSaleQty
            Case 4
                Return NetSaleValue
            Case 5
                Return FYear
            Case 6
                Return ProductId
            Case 7
                Return FlagC1
            Case 8
                Return FlagC2
            Case 9
                Return FlagN1
            Case 10
                Return FlagN2
            Case 11
                Return FlagN3
            Case 12
                Return DelFlag

        End Select
    End Function

    ''' <summary>
    ''' Int32 columns are tagged Integer except Id, which is BigInt. Strings are VarChar and Doubles
    ''' are Double. An unmatched position returns OleDbType.Empty, the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.BigInt
            Case 1
                Return OleDb.OleDbType.VarChar
            Case 2
                Return OleDb.OleDbType.Double
            Case 3
                Return OleDb.OleDbType.Double
            Case 4
                Return OleDb.OleDbType.Double
            Case 5
                Return OleDb.OleDbType.Integer
            Case 6
                Return OleDb.OleDbType.Integer
            Case 7
                Return OleDb.OleDbType.VarChar
            Case 8
                Return OleDb.OleDbType.VarChar
            Case 9
                Return OleDb.OleDbType.Double
            Case 10
                Return OleDb.OleDbType.Double
            Case 11
                Return OleDb.OleDbType.Double
            Case 12
                Return OleDb.OleDbType.Integer
        End Select
    End Function

    ''' <summary>
    ''' Names are literal strings with this exact casing, such as Id and FYear. Positions outside 0
    ''' to 12 return Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "Unit"
            Case 2
                Return "AnnualPro"
            Case 3
                Return "NetSaleQty"
            Case 4
                Return "NetSaleValue"
            Case 5
                Return "FYear"
            Case 6
                Return "ProductId"
            Case 7
                Return "FlagC1"
            Case 8
                Return "FlagC2"
            Case 9
                Return "FlagN1"
            Case 10
                Return "FlagN2"
            Case 11
                Return "FlagN3"
            Case 12
                Return "DelFlag"
        End Select
    End Function
#End Region

End Class
