Imports System.Data.OleDb

''' <summary>
''' Serializable, so the private backing fields below are written by name in the serialized form.
''' </summary>
<Serializable()> _
Public Class Form1A_Promoter : Inherits Entity_BaseClass
    ''' <summary>
    ''' The base constructor receives "Form1A_Promoters", in the plural, not the class name. Every
    ''' field starts from its initialiser: 0 for numbers and an empty string for text.
    ''' </summary>
    Public Sub New()
        MyBase.New("Form1A_Promoters")
    End Sub

    ''' <summary>
    ''' Positions 0 to 4 hold ID, Amount, ElementName, FYear and FrmType in the same order as
    ''' Form1A, so the first five Cases agree between the two classes. The promoter fields Category,
    ''' DIN_PAN and NameOfPromoter then take 5 to 7.
    ''' </summary>
    Private _ID As Integer = 0
    Private _Amount As Double = 0.0
    Private _ElementName As String = ""
    Private _FYear As Integer = 0
    Private _FrmType As String = ""
    Private _Category As String = ""
    ''' <summary>
    ''' DIN_PAN is plain text at position 6 with no length or format check. Whatever string the
    ''' caller sets is returned unchanged.
    ''' </summary>
    Private _DIN_PAN As String = ""
    Private _NameOfPromoter As String = ""
    ''' <summary>
    ''' FlagC1 to FlagC5 sit at positions 8 to 12, after the three promoter fields. That is two
    ''' places later than in Form1A.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""
    Private _FlagC5 As String = ""
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    Private _FlagN4 As Double = 0.0
    Private _FlagN5 As Double = 0.0

    ''' <summary>
    ''' Each property simply reads or writes its backing field. Nothing is checked.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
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
    Public Property ElementName() As String
        Get
            Return _ElementName
        End Get
        Set(ByVal value As String)
            _ElementName = value
        End Set
    End Property
    Public Property FYear() As Integer
        Get
            Return _FYear
        End Get
        Set(ByVal value As Integer)
            _FYear = value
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
    Public Property Category() As String
        Get
            Return _Category
        End Get
        Set(ByVal value As String)
            _Category = value
        End Set
    End Property
    Public Property DIN_PAN() As String
        Get
            Return _DIN_PAN
        End Get
        Set(ByVal value As String)
            _DIN_PAN = value
        End Set
    End Property
    Public Property NameOfPromoter() As String
        Get
            Return _NameOfPromoter
        End Get
        Set(ByVal value As String)
            _NameOfPromoter = value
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
    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal value As String)
            _FlagC4 = value
        End Set
    End Property
    Public Property FlagC5() As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal value As String)
            _FlagC5 = value
        End Set
    End Property
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Double)
            _FlagN1 = value
        End Set
    End Property
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Double)
            _FlagN2 = value
        End Set
    End Property
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal value As Double)
            _FlagN3 = value
        End Set
    End Property
    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal value As Double)
            _FlagN4 = value
        End Set
    End Property
    Public Property FlagN5() As Double
        Get
            Return _FlagN5
        End Get
        Set(ByVal value As Double)
            _FlagN5 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the field at Pvt_Position 0 to 17 as an Object. Position 7 returns NameOfPromoter's
    ''' text and position 1 returns Amount as a boxed Double. Any other position matches no Case,
    ''' and the result is Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal()
        ' The Case numbers here, in CurrObjOleDataType and in GetObjName must stay in step.
        ' Inserting a field before FlagC1 would shift every later number in all three.
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return Amount
            Case 2
                Return ElementName
            Case 3
                Return FYear
            Case 4
                Return FrmType
            Case 5
                Return Category
            Case 6
                Return DIN_PAN
            Case 7
                Return NameOfPromoter
            Case 8
                Return FlagC1
            Case 9
                Return FlagC2
            Case 10
                Return FlagC3
            Case 11
                Return FlagC4
            Case 12
                Return FlagC5
            Case 13
                Return FlagN1
            Case 14
                Return FlagN2
            Case 15
                Return FlagN3
            Case 16
                Return FlagN4
            Case 17
                Return FlagN5
        End Select
    End Function

    ''' <summary>
    ''' ID and FYear at 0 and 3 are BigInt, and Amount at 1 is Double. ElementName, FrmType, the
    ''' three promoter fields and FlagC1 to FlagC5, at 2 and 4 to 12, are VarChar. A position with
    ''' no Case yields OleDbType.Empty, the enum's value 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.BigInt
            Case 1
                Return OleDb.OleDbType.Double
            Case 2
                Return OleDb.OleDbType.VarChar
            Case 3
                Return OleDb.OleDbType.BigInt
            Case 4
                Return OleDb.OleDbType.VarChar
            Case 5
                Return OleDb.OleDbType.VarChar
            Case 6
                Return OleDb.OleDbType.VarChar
            Case 7
                Return OleDb.OleDbType.VarChar
            Case 8
                Return OleDb.OleDbType.VarChar
            Case 9
                Return OleDb.OleDbType.VarChar
            Case 10
                Return OleDb.OleDbType.VarChar
            Case 11
                Return OleDb.OleDbType.VarChar
            Case 12
                Return OleDb.OleDbType.VarChar
            Case 13
                Return OleDb.OleDbType.Double
            Case 14
                Return OleDb.OleDbType.Double
            Case 15
                Return OleDb.OleDbType.Double
            Case 16
                Return OleDb.OleDbType.Double
            Case 17
                Return OleDb.OleDbType.Double
        End Select
    End Function

    ''' <summary>
    ''' Returns the property's own name for each of the 18 positions. For example, "NameOfPromoter"
    ''' at 7 pairs with the value CurrObjVal gives at 7. An out-of-range position gives Nothing.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "Amount"
            Case 2
                Return "ElementName"
            Case 3
                Return "FYear"
            Case 4
                Return "FrmType"
            Case 5
                Return "Category"
            Case 6
                Return "DIN_PAN"
            Case 7
                Return "NameOfPromoter"
            Case 8
                Return "FlagC1"
            Case 9
                Return "FlagC2"
            Case 10
                Return "FlagC3"
            Case 11
                Return "FlagC4"
            Case 12
                Return "FlagC5"
            Case 13
                Return "FlagN1"
            Case 14
                Return "FlagN2"
            Case 15
                Return "FlagN3"
            Case 16
                Return "FlagN4"
            ' Position 17, FlagN5, is the last. Position 18 and above return Nothing.
            Case 17
                Return "FlagN5"
        End Select
    End Function

End Class
