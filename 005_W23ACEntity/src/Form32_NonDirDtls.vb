Option Explicit On

Imports W23ACEntityUtility
''' <summary>
''' Marked serializable so instances can go through the .NET serializers; every field is a primitive
''' or a string, and binary serialization also needs Entity_BaseClass to carry the same attribute.
''' </summary>
<Serializable()> _
Public Class Form32_NonDirDtls 
Inherits Entity_BaseClass
    ''' <summary>
    ''' The fields are declared in the same order as positions 0 to 20 of the three position-based
    ''' functions at the end of the class.
    ''' </summary>
    Private _ID As Integer
    Private _Amount As Double
    Private _ElementName As String
    Private _FYear As Integer
    Private _FrmType As String
    Private _DIN As String
    Private _PAN As String
    Private _NameOfDir As String
    Private _Appntmnt_Cessation As String
    ''' <summary>
    ''' Holds the appointment or cessation date as plain text and is reported as Str at position 9,
    ''' so this class does no date parsing or format check on it.
    ''' </summary>
    Private _DateOfAppntmntOrCessation As String
    Private _ID_MainRcrd As Integer
    ''' <summary>
    ''' FlagC1 to FlagC5 are strings and FlagN1 to FlagN5 are doubles with no logic attached; being
    ''' private, they are reached only through their properties and through positions 11 to 20.
    ''' </summary>
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagC4 As String
    Private _FlagC5 As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    Private _FlagN4 As Double
    Private _FlagN5 As Double

    ''' <summary>
    ''' Builds an empty record. The base constructor runs first with the argument 1, and then every
    ''' field is set through its property setter.
    ''' </summary>
    Public Sub New()
        MyBase.New(1)
        ' In VB, assigning Nothing to a numeric property gives its zero value, so ID, FYear and
        ' ID_MainRcrd start at 0, and Amount and FlagN1 to FlagN5 start at 0.0. A fresh record's
        ' ID of 0 therefore looks the same as an ID a caller set to 0.
        Me.ID = Nothing
        Me.Amount = Nothing
        ' String properties start as empty strings, not Nothing, so CurrObjVal returns non-null
        ' text for positions 2, 4 to 9 and 11 to 15 until a caller assigns Nothing.
        Me.ElementName = ""
        Me.FYear = Nothing
        Me.FrmType = ""
        Me.DIN = ""
        Me.PAN = ""
        Me.NameOfDir = ""
        Me.Appntmnt_Cessation = ""
        Me.DateOfAppntmntOrCessation = ""
        Me.ID_MainRcrd = Nothing
        Me.FlagC1 = ""
        Me.FlagC2 = ""
        Me.FlagC3 = ""
        Me.FlagC4 = ""
        Me.FlagC5 = ""
        Me.FlagN1 = Nothing
        Me.FlagN2 = Nothing
        Me.FlagN3 = Nothing
        Me.FlagN4 = Nothing
        Me.FlagN5 = Nothing
    End Sub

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

    Public Property DIN() As String
        Get
            Return _DIN
        End Get
        Set(ByVal value As String)
            _DIN = value
        End Set
    End Property

    Public Property PAN() As String
        Get
            Return _PAN
        End Get
        Set(ByVal value As String)
            _PAN = value
        End Set
    End Property

    Public Property NameOfDir() As String
        Get
            Return _NameOfDir
        End Get
        Set(ByVal value As String)
            _NameOfDir = value
        End Set
    End Property

    Public Property Appntmnt_Cessation() As String
        Get
            Return _Appntmnt_Cessation
        End Get
        Set(ByVal value As String)
            _Appntmnt_Cessation = value
        End Set
    End Property

    Public Property DateOfAppntmntOrCessation() As String
        Get
            Return _DateOfAppntmntOrCessation
        End Get
        Set(ByVal value As String)
            _DateOfAppntmntOrCessation = value
        End Set
    End Property

    Public Property ID_MainRcrd() As Integer
        Get
            Return _ID_MainRcrd
        End Get
        Set(ByVal value As Integer)
            _ID_MainRcrd = value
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
    ''' Returns the value of the field at the position held in Pvt_Position, which comes from
    ''' Entity_BaseClass, boxed as Object. Integers and doubles come back as boxed copies, so
    ''' changing the returned object does not touch the record. A caller reads value, type and name
    ''' for one column by calling this function, CurrObjOleDataType and GetObjName at the same
    ''' position.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
' For example, with Pvt_Position at 9 the three functions return the DateOfAppntmntOrCessation
' text, Str and FldNames.DateOfAppntmntOrCessation. Each number must map to the same field in all
' three functions, or a value would be paired with another column's type or name.
Select Case Pvt_Position
            Case 0
                Return Me.ID
            Case 1
                Return Me.Amount
            Case 2
                Return Me.ElementName
            Case 3
                Return Me.FYear
            Case 4
                Return Me.FrmType
            Case 5
                Return Me.DIN
            Case 6
                Return Me.PAN
            Case 7
                Return Me.NameOfDir
            Case 8
                Return Me.Appntmnt_Cessation
            Case 9
                Return Me.DateOfAppntmntOrCessation
            Case 10
                Return Me.ID_MainRcrd
            Case 11
                Return Me.FlagC1
            Case 12
                Return Me.FlagC2
            Case 13
                Return Me.FlagC3
            Case 14
                Return Me.FlagC4
            Case 15
                Return Me.FlagC5
            Case 16
                Return Me.FlagN1
            Case 17
                Return Me.FlagN2
            Case 18
                Return Me.FlagN3
            Case 19
                Return Me.FlagN4
            Case 20
                Return Me.FlagN5
            ' Positions outside 0 to 20, negatives included, return Nothing. That is the same
            ' result as a string field set to Nothing, so the value alone does not show that the
            ' position ran past the last column.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Maps each position to a W23ACEntityUtility.Utility_Data.OleDataType member that follows the
    ''' property's type. The Integer fields at 0, 3 and 10 get count, the Double fields at 1 and 16
    ''' to 20 get Dbl, and every String field gets Str.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
Select Case Pvt_Position
            Case 0
                Return W23ACEntityUtility.Utility_Data.OleDataType.count
            Case 1
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 2
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 3
                Return W23ACEntityUtility.Utility_Data.OleDataType.count
            Case 4
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 5
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 6
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 7
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 8
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 9
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 10
                Return W23ACEntityUtility.Utility_Data.OleDataType.count
            Case 11
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 12
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 13
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 14
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 15
                Return W23ACEntityUtility.Utility_Data.OleDataType.Str
            Case 16
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 17
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 18
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 19
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            Case 20
                Return W23ACEntityUtility.Utility_Data.OleDataType.Dbl
            ' Returning Nothing from a function typed OleDb.OleDbType gives the enum's zero value,
            ' OleDbType.Empty, so an out-of-range position yields Empty and not a null reference.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns the FldNames member named after the field at the current position, so the column
    ''' name comes from FldNames and not from the property itself. Renaming a property leaves the
    ''' name returned here unchanged.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
Select Case Pvt_Position
            Case 0
                Return FldNames.ID
            Case 1
                Return FldNames.Amount
            Case 2
                Return FldNames.ElementName
            Case 3
                Return FldNames.FYear
            Case 4
                Return FldNames.FrmType
            Case 5
                Return FldNames.DIN
            Case 6
                Return FldNames.PAN
            Case 7
                Return FldNames.NameOfDir
            Case 8
                Return FldNames.Appntmnt_Cessation
            Case 9
                Return FldNames.DateOfAppntmntOrCessation
            Case 10
                Return FldNames.ID_MainRcrd
            Case 11
                Return FldNames.FlagC1
            Case 12
                Return FldNames.FlagC2
            Case 13
                Return FldNames.FlagC3
            Case 14
                Return FldNames.FlagC4
            Case 15
                Return FldNames.FlagC5
            Case 16
                Return FldNames.FlagN1
            Case 17
                Return FldNames.FlagN2
            Case 18
                Return FldNames.FlagN3
            Case 19
                Return FldNames.FlagN4
            Case 20
                Return FldNames.FlagN5
            ' Positions past 20 return Nothing, matching the out-of-range result of CurrObjVal.
            Case Else
                Return Nothing
        End Select
    End Function 
End Class
