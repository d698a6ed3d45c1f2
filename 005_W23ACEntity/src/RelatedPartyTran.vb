Imports System.Data.OleDb

''' <summary>
''' Marked serializable; every field is an Integer, a Double or a String.
''' </summary>
<Serializable()> _
Public Class RelatedPartyTran
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Fields are declared in position order, from _ID at 0 to _DelFlag at 18, matching the
    ''' Case numbers in CurrObjVal, CurrObjOleDataType and GetObjName.
    ''' </summary>
    Private _ID As Integer
    Private _PartyName As String
    Private _ProductName As String
    Private _ProductCode As String
    ''' <summary>
    ''' Quantity, TransferPrice, Amount, NormalPrice and Difference (positions 4 to 8) are
    ''' independent stored Doubles. Nothing in this class computes Amount or Difference from the
    ''' other values, so a caller that changes Quantity or a price must set those fields itself.
    ''' </summary>
    Private _Quantity As Double
    Private _TransferPrice As Double
    Private _Amount As Double
    Private _NormalPrice As Double
    Private _Difference As Double
    ''' <summary>
    ''' BasicAdopted and Description (positions 9 and 10) are free text that this class stores
    ''' without checking length or content.
    ''' </summary>
    Private _BasicAdopted As String
    Private _Description As String
    ''' <summary>
    ''' Fyear is position 11 here but position 2 in GeneralInformation. Position numbers belong
    ''' to each class, and code that indexes fields must use the numbers of the class it holds.
    ''' </summary>
    Private _Fyear As Integer
    ''' <summary>
    ''' Three text flags (positions 12 to 14) and three Double flags (positions 15 to 17) are
    ''' read and named like any other field. This class gives them no meaning of its own.
    ''' </summary>
    Private _Flag_C1 As String
    Private _Flag_C2 As String
    Private _Flag_C3 As String
    Private _Flag_N1 As Double
    Private _Flag_N2 As Double
    Private _Flag_N3 As Double
    ''' <summary>
    ''' DelFlag is the last position, 18, and starts at 0. This class only stores it and never
    ''' reads it.
    ''' </summary>
    Private _DelFlag As Integer

    Public Sub New()
        ' The 19 is the field count and must equal the number of positions, 0 to 18, handled
        ' by CurrObjVal, CurrObjOleDataType and GetObjName. If it drifts from the Case lists,
        ' positions and names stop matching.
        MyBase.New(19)
        Me.ID = 0
        ' Text fields start as empty strings rather than Nothing. A new record therefore
        ' yields empty strings, not null, at positions 1 to 3, 9, 10 and 12 to 14.
        Me.PartyName = ""
        Me.ProductName = ""
        Me.ProductCode = ""
        ' Numeric fields start at zero, so a new record returns 0 for every Double position,
        ' not Nothing.
        Me.Quantity = 0.0
        Me.TransferPrice = 0.0
        Me.Amount = 0.0
        Me.NormalPrice = 0.0
        Me.Difference = 0.0
        Me.BasicAdopted = ""
        Me.Description = ""
        Me.Fyear = 0
        Me.Flag_C1 = ""
        Me.Flag_C2 = ""
        Me.Flag_C3 = ""
        Me.Flag_N1 = 0.0
        Me.Flag_N2 = 0.0
        Me.Flag_N3 = 0.0
        Me.DelFlag = 0
    End Sub

    ''' <summary>
    ''' All properties are plain get and set pairs with no checks. Negative or NaN Doubles and
    ''' Nothing strings are stored exactly as given.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property

    Public Property PartyName() As String
        Get
            Return _PartyName
        End Get
        Set(ByVal value As String)
            _PartyName = value
        End Set
    End Property

    Public Property ProductName() As String
        Get
            Return _ProductName
        End Get
        Set(ByVal value As String)
            _ProductName = value
        End Set
    End Property

    Public Property ProductCode() As String
        Get
            Return _ProductCode
        End Get
        Set(ByVal value As String)
            _ProductCode = value
        End Set
    End Property

    Public Property Quantity() As Double
        Get
            Return _Quantity
        End Get
        Set(ByVal value As Double)
            _Quantity = value
        End Set
    End Property

    Public Property TransferPrice() As Double
        Get
            Return _TransferPrice
        End Get
        Set(ByVal value As Double)
            _TransferPrice = value
        End Set
    End Property

    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property

    Public Property NormalPrice() As Double
        Get
            Return _NormalPrice
        End Get
        Set(ByVal value As Double)
            _NormalPrice = value
        End Set
    End Property

    Public Property Difference() As Double
        Get
            Return _Difference
        End Get
        Set(ByVal value As Double)
            _Difference = value
        End Set
    End Property

    Public Property BasicAdopted() As String
        Get
            Return _BasicAdopted
        End Get
        Set(ByVal value As String)
            _BasicAdopted = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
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

    Public Property Flag_C1() As String
        Get
            Return _Flag_C1
        End Get
        Set(ByVal value As String)
            _Flag_C1 = value
        End Set
    End Property

    Public Property Flag_C2() As String
        Get
            Return _Flag_C2
        End Get
        Set(ByVal value As String)
            _Flag_C2 = value
        End Set
    End Property

    Public Property Flag_C3() As String
        Get
            Return _Flag_C3
        End Get
        Set(ByVal value As String)
            _Flag_C3 = value
        End Set
    End Property

    Public Property Flag_N1() As Double
        Get
            Return _Flag_N1
        End Get
        Set(ByVal value As Double)
            _Flag_N1 = value
        End Set
    End Property

    Public Property Flag_N2() As Double
        Get
            Return _Flag_N2
        End Get
        Set(ByVal value As Double)
            _Flag_N2 = value
        End Set
    End Property

    Public Property Flag_N3() As Double
        Get
            Return _Flag_N3
        End Get
        Set(ByVal value As Double)
            _Flag_N3 = value
        End Set
    End Property

    Public Property DelFlag() As Integer
        Get
            Return _DelFlag
        End Get
        Set(ByVal value As Integer)
            _DelFlag = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the field at Pvt_Position, boxed as Object. Doubles come back as boxed Doubles:
    ''' a Quantity of 2.5 at position 4 returns 2.5. A position outside 0 to 18 matches no Case
    ''' and returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.PartyName
            Case 2
                Return Me.ProductName
            Case 3
                Return Me.ProductCode
            Case 4
                Return Me.Quantity
            Case 5
                Return Me.TransferPrice
            Case 6
                Return Me.Amount
            Case 7
                Return Me.NormalPrice
            Case 8
                Return Me.Difference
            Case 9
                Return Me.BasicAdopted
            Case 10
                Return Me.Description
            Case 11
                Return Me.Fyear
            Case 12
                Return Me.Flag_C1
            Case 13
                Return Me.Flag_C2
            Case 14
                Return Me.Flag_C3
            Case 15
                Return Me.Flag_N1
            Case 16
                Return Me.Flag_N2
            Case 17
                Return Me.Flag_N3
            Case 18
                Return Me.DelFlag
        End Select
    End Function

    ''' <summary>
    ''' All 19 positions report VarWChar, including the numeric fields Quantity through
    ''' Difference, Fyear, Flag_N1 to Flag_N3 and DelFlag. Outside 0 to 18 it returns the enum
    ''' default 0, which is OleDbType.Empty.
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
            Case 8
                Return OleDbType.VarWChar
            Case 9
                Return OleDbType.VarWChar
            Case 10
                Return OleDbType.VarWChar
            Case 11
                Return OleDbType.VarWChar
            Case 12
                Return OleDbType.VarWChar
            Case 13
                Return OleDbType.VarWChar
            Case 14
                Return OleDbType.VarWChar
            Case 15
                Return OleDbType.VarWChar
            Case 16
                Return OleDbType.VarWChar
            Case 17
                Return OleDbType.VarWChar
            Case 18
                Return OleDbType.VarWChar
        End Select
    End Function

    ''' <summary>
    ''' Column names match the property names exactly, keeping the underscores in Flag_C1 to
    ''' Flag_N3. Position 11 gives "Fyear", and each Case must name the same field that
    ''' CurrObjVal returns at that index.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "PartyName"
            Case 2
                Return "ProductName"
            Case 3
                Return "ProductCode"
            Case 4
                Return "Quantity"
            Case 5
                Return "TransferPrice"
            Case 6
                Return "Amount"
            Case 7
                Return "NormalPrice"
            Case 8
                Return "Difference"
            Case 9
                Return "BasicAdopted"
            Case 10
                Return "Description"
            Case 11
                Return "Fyear"
            Case 12
                Return "Flag_C1"
            Case 13
                Return "Flag_C2"
            Case 14
                Return "Flag_C3"
            Case 15
                Return "Flag_N1"
            Case 16
                Return "Flag_N2"
            Case 17
                Return "Flag_N3"
            Case 18
                Return "DelFlag"
        End Select
    End Function
End Class
