Imports System.Data.OleDb
''' <summary>
''' Marked Serializable, so runtime serialization writes every field, including the two ArrayLists;
''' anything a caller puts into those lists must itself be serializable for serialization to
''' succeed.
''' </summary>
<System.Serializable> _
Public Class Tbl_FirstSubscriber
    Inherits Entity_BaseClass
    ''' <summary>
    ''' Each instance is tied to the literal "Tbl_FirstSubscriber", which is handed to the base
    ''' constructor before any field initializer below has any effect on the caller.
    ''' </summary>
    Public Sub New()
        ' The string passed here is the only table-related name this class gives its base, so
        ' changing it changes what the base receives for every instance of this record.
        MyBase.New("Tbl_FirstSubscriber")
    End Sub
    ''' <summary>
    ''' Reported at position 0 as a boxed Long with type BigInt; both Long fields map to the 64-bit
    ''' OleDb type, so values beyond the Integer range round-trip without loss.
    ''' </summary>
    Private _Id As Long = 0
    Private _dirId As Long = 0
    ''' <summary>
    ''' Held as Integer and reported at position 2 with type Integer; it starts at 0, so a record
    ''' that is never set reports 0 rather than Nothing.
    ''' </summary>
    Private _IsFirstSubscriber As Integer = 0
    ''' <summary>
    ''' The three string flags start as "" so positions 3 to 5 report an empty string, not Nothing,
    ''' unless a caller explicitly assigns Nothing through the setter.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    ''' <summary>
    ''' The numeric flags are Double here and are reported at positions 6 to 8 with type Double;
    ''' they start at 0.0.
    ''' </summary>
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    ''' <summary>
    ''' Created fresh for each instance but given no position, so CurrObjVal, CurrObjOleDataType and
    ''' GetObjName never report it and it is never part of the positional column set.
    ''' </summary>
    Private _IsFirstSub As New ArrayList
    ''' <summary>
    ''' Like IsFirstSub, this list has no position and is never reported by the three positional
    ''' methods; it is carried only in memory and through serialization.
    ''' </summary>
    Private _IsEntiled As New ArrayList
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property
    Public Property dirId() As Long
        Get
            Return _dirId
        End Get
        Set(ByVal value As Long)
            _dirId = value
        End Set
    End Property
    Public Property IsFirstSubscriber() As Integer
        Get
            Return _IsFirstSubscriber
        End Get
        Set(ByVal value As Integer)
            _IsFirstSubscriber = value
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
    ''' <summary>
    ''' The getter hands out the same list instance it holds, so a caller that adds or removes items
    ''' changes this record's list directly without going through the setter.
    ''' </summary>
    Public Property IsFirstSub() As ArrayList
        Get
            Return _IsFirstSub
        End Get
        Set(ByVal value As ArrayList)
            _IsFirstSub = value
        End Set
    End Property
    ''' <summary>
    ''' Shares the behaviour of IsFirstSub: the live list is returned, not a copy, and the setter
    ''' swaps the reference.
    ''' </summary>
    Public Property IsEntiled() As ArrayList
        Get
            Return _IsEntiled
        End Get
        Set(ByVal value As ArrayList)
            _IsEntiled = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the boxed value of the column chosen by Pvt_Position, covering positions 0 to 8. For
    ''' example, with Pvt_Position at 2 it returns IsFirstSubscriber as a boxed Integer. A position
    ''' outside 0 to 8 matches no case, so the function ends without a Return and yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return dirId
            Case 2
                Return IsFirstSubscriber
            Case 3
                Return FlagC1
            Case 4
                Return FlagC2
            Case 5
                Return FlagC3
            Case 6
                Return FlagN1
            Case 7
                Return FlagN2
            Case 8
                Return FlagN3
        End Select
    End Function
    ''' <summary>
    ''' Gives the OleDb type for the same position CurrObjVal uses, and each type matches the .NET
    ''' type returned there: Long to BigInt, Integer to Integer, String to VarChar, Double to
    ''' Double. An unmatched position returns the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.BigInt
            Case 2
                Return OleDbType.Integer
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.Double
            Case 7
                Return OleDbType.Double
            Case 8
                Return OleDbType.Double
        End Select
    End Function
    ''' <summary>
    ''' Gives the column name for the current position. The three positional methods must agree case
    ''' for case; a new column needs the same case number added to all three, or value, type and
    ''' name will describe different columns.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "dirId"
            Case 2
                Return "IsFirstSubscriber"
            Case 3
                Return "FlagC1"
            Case 4
                Return "FlagC2"
            Case 5
                Return "FlagC3"
            Case 6
                Return "FlagN1"
            Case 7
                Return "FlagN2"
            Case 8
                Return "FlagN3"
        End Select
    End Function
End Class
''' <summary>
''' Same positional scheme as Tbl_FirstSubscriber, but with fifteen positions, 0 to 14, and no list
''' fields, so every field it declares is reported.
''' </summary>
<System.Serializable> _
Public Class Tbl_durPsntAdd
    Inherits Entity_BaseClass
    ''' <summary>
    ''' Passes the literal "Tbl_durPsntAdd" to the base constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New("Tbl_durPsntAdd")
    End Sub
    Private _Id As Long = 0
    ''' <summary>
    ''' Spelled MasteId, and GetObjName reports that same spelling at position 1.
    ''' </summary>
    Private _MasteId As Long = 0
    ''' <summary>
    ''' Years and Month are both Long and are reported as BigInt at positions 2 and 3, not as
    ''' Integer.
    ''' </summary>
    Private _Years As Long = 0
    Private _Month As Long = 0
    ''' <summary>
    ''' The only text field before the flags; reported at position 4 as VarChar and starting as "".
    ''' </summary>
    Private _PreviousAdd As String = ""
    ''' <summary>
    ''' The four share figures are independent Doubles at positions 5 to 8; nothing in this class
    ''' relates a number of shares to its amount, so callers must keep them consistent themselves.
    ''' </summary>
    Private _EqtNumSh As Double = 0.0
    Private _EqtAmtSh As Double = 0.0
    Private _PreNumSh As Double = 0.0
    Private _PreAmtSh As Double = 0.0
    ''' <summary>
    ''' The flag block follows the share figures: strings at positions 9 to 11, Doubles at positions
    ''' 12 to 14.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property
    Public Property MasteId() As Long
        Get
            Return _MasteId
        End Get
        Set(ByVal value As Long)
            _MasteId = value
        End Set
    End Property
    Public Property Years() As Long
        Get
            Return _Years
        End Get
        Set(ByVal value As Long)
            _Years = value
        End Set
    End Property
    Public Property Month() As Long
        Get
            Return _Month
        End Get
        Set(ByVal value As Long)
            _Month = value
        End Set
    End Property
    Public Property PreviousAdd() As String
        Get
            Return _PreviousAdd
        End Get
        Set(ByVal value As String)
            _PreviousAdd = value
        End Set
    End Property
    Public Property EqtNumSh() As Double
        Get
            Return _EqtNumSh
        End Get
        Set(ByVal value As Double)
            _EqtNumSh = value
        End Set
    End Property
    Public Property EqtAmtSh() As Double
        Get
            Return _EqtAmtSh
        End Get
        Set(ByVal value As Double)
            _EqtAmtSh = value
        End Set
    End Property
    Public Property PreNumSh() As Double
        Get
            Return _PreNumSh
        End Get
        Set(ByVal value As Double)
            _PreNumSh = value
        End Set
    End Property
    Public Property PreAmtSh() As Double
        Get
            Return _PreAmtSh
        End Get
        Set(ByVal value As Double)
            _PreAmtSh = value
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
    ''' <summary>
    ''' Returns the boxed value for positions 0 to 14. For example, Pvt_Position 5 returns EqtNumSh
    ''' as a boxed Double, and position 9 returns FlagC1. Position 15 or higher matches nothing and
    ''' yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return MasteId
            Case 2
                Return Years
            Case 3
                Return Month
            Case 4
                Return PreviousAdd
            Case 5
                Return EqtNumSh
            Case 6
                Return EqtAmtSh
            Case 7
                Return PreNumSh
            Case 8
                Return PreAmtSh
            Case 9
                Return FlagC1
            Case 10
                Return FlagC2
            Case 11
                Return FlagC3
            Case 12
                Return FlagN1
            Case 13
                Return FlagN2
            Case 14
                Return FlagN3
        End Select
    End Function
    ''' <summary>
    ''' Positions 0 to 3 are all BigInt because Id, MasteId, Years and Month are all Long. Position
    ''' 4 and positions 9 to 11 are VarChar, and the rest are Double, in step with CurrObjVal.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.BigInt
            Case 2
                Return OleDbType.BigInt
            Case 3
                Return OleDbType.BigInt
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.Double
            Case 6
                Return OleDbType.Double
            Case 7
                Return OleDbType.Double
            Case 8
                Return OleDbType.Double
            Case 9
                Return OleDbType.VarChar
            Case 10
                Return OleDbType.VarChar
            Case 11
                Return OleDbType.VarChar
            Case 12
                Return OleDbType.Double
            Case 13
                Return OleDbType.Double
            Case 14
                Return OleDbType.Double
        End Select
    End Function
    ''' <summary>
    ''' Names follow the same fifteen positions. Tracing position 7 through all three methods gives
    ''' PreNumSh, a Double and "PreNumSh".
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "MasteId"
            Case 2
                Return "Years"
            Case 3
                Return "Month"
            Case 4
                Return "PreviousAdd"
            Case 5
                Return "EqtNumSh"
            Case 6
                Return "EqtAmtSh"
            Case 7
                Return "PreNumSh"
            Case 8
                Return "PreAmtSh"
            Case 9
                Return "FlagC1"
            Case 10
                Return "FlagC2"
            Case 11
                Return "FlagC3"
            Case 12
                Return "FlagN1"
            Case 13
                Return "FlagN2"
            Case 14
                Return "FlagN3"
        End Select
    End Function
End Class
''' <summary>
''' Another positional record with twelve positions, 0 to 11: three Long keys, three text fields,
''' then three string flags and three Double flags.
''' </summary>
<System.Serializable> _
Public Class Tbl_dirothInforMation
    Inherits Entity_BaseClass
    ''' <summary>
    ''' Passes the literal "Tbl_dirothInforMation", mixed case as written, to the base constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New("Tbl_dirothInforMation")
    End Sub
    Private _Id As Long = 0
    Private _MasteId As Long = 0
    ''' <summary>
    ''' Fyear is Long here and reported as BigInt, unlike DetlSpecBnkNotes and AOC4_SBN, which hold
    ''' their Fyear as Integer.
    ''' </summary>
    Private _Fyear As Long = 0
    ''' <summary>
    ''' Name, CIN and designation are reported at positions 3 to 5 as VarChar; each starts as "".
    ''' </summary>
    Private _Name As String = ""
    Private _CIN As String = ""
    Private _designation As String = ""
    ''' <summary>
    ''' Unlike Tbl_durPsntAdd, the string flags here come directly after the text fields, at
    ''' positions 6 to 8.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property
    Public Property MasteId() As Long
        Get
            Return _MasteId
        End Get
        Set(ByVal value As Long)
            _MasteId = value
        End Set
    End Property
    Public Property Fyear() As Long
        Get
            Return _Fyear
        End Get
        Set(ByVal value As Long)
            _Fyear = value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Public Property CIN() As String
        Get
            Return _CIN
        End Get
        Set(ByVal value As String)
            _CIN = value
        End Set
    End Property
    Public Property designation() As String
        Get
            Return _designation
        End Get
        Set(ByVal value As String)
            _designation = value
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
    ''' <summary>
    ''' Returns the boxed value for positions 0 to 11. For example, position 4 returns CIN and
    ''' position 9 returns FlagN1 as a Double. Any other position yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return MasteId
            Case 2
                Return Fyear
            Case 3
                Return Name
            Case 4
                Return CIN
            Case 5
                Return designation
            Case 6
                Return FlagC1
            Case 7
                Return FlagC2
            Case 8
                Return FlagC3
            Case 9
                Return FlagN1
            Case 10
                Return FlagN2
            Case 11
                Return FlagN3
        End Select
    End Function
    ''' <summary>
    ''' Type blocks follow the field layout: 0 to 2 are BigInt, 3 to 8 are VarChar and 9 to 11 are
    ''' Double. Inserting a field in the middle shifts every later case in all three methods.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.BigInt
            Case 2
                Return OleDbType.BigInt
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.VarChar
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.Double
            Case 10
                Return OleDbType.Double
            Case 11
                Return OleDbType.Double
        End Select
    End Function
    ''' <summary>
    ''' Names for positions 0 to 11, including the lower-case "designation" exactly as the property
    ''' is spelled.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "MasteId"
            Case 2
                Return "Fyear"
            Case 3
                Return "Name"
            Case 4
                Return "CIN"
            Case 5
                Return "designation"
            Case 6
                Return "FlagC1"
            Case 7
                Return "FlagC2"
            Case 8
                Return "FlagC3"
            Case 9
                Return "FlagN1"
            Case 10
                Return "FlagN2"
            Case 11
                Return "FlagN3"
        End Select
    End Function
End Class
''' <summary>
''' Positional record with twelve positions, 0 to 11. Its key is Integer rather than Long, and its
''' flags run numeric first and then string, the reverse of the classes above.
''' </summary>
<System.Serializable> _
Public Class DetlSpecBnkNotes
    Inherits Entity_BaseClass
    ''' <summary>
    ''' Passes the literal "DetlSpecBnkNotes" to the base constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New("DetlSpecBnkNotes")
    End Sub
    ''' <summary>
    ''' Id is Integer and is reported as OleDbType.Integer, so it holds only 32-bit values, unlike
    ''' the Long keys of the first three classes.
    ''' </summary>
    Private _Id As Integer = 0
    ''' <summary>
    ''' SpecBnkNote, OtherDenoNote and TotAmt are separate Doubles at positions 1 to 3.
    ''' </summary>
    Private _SpecBnkNote As Double = 0.0
    Private _OtherDenoNote As Double = 0.0
    ''' <summary>
    ''' TotAmt is stored exactly as assigned; no code here derives it from SpecBnkNote and
    ''' OtherDenoNote, so a caller that changes either amount must also set TotAmt.
    ''' </summary>
    Private _TotAmt As Double = 0.0
    ''' <summary>
    ''' TagName is the only text before the flags, at position 4.
    ''' </summary>
    Private _TagName As String = ""
    ''' <summary>
    ''' FlagN1 and FlagN2 come at positions 5 and 6, before the string flags at 7 and 8.
    ''' </summary>
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    ''' <summary>
    ''' Fyear is Integer here and is reported at position 9 as OleDbType.Integer.
    ''' </summary>
    Private _Fyear As Integer = 0
    ''' <summary>
    ''' Delflag is reported at position 10 as Integer and starts at 0; nothing in this class reads
    ''' or changes it apart from the property.
    ''' </summary>
    Private _Delflag As Integer = 0
    ''' <summary>
    ''' frmtype is the last position, 11, and is reported as VarChar.
    ''' </summary>
    Private _frmtype As String = ""

    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property
    Public Property SpecBnkNote() As Double
        Get
            Return _SpecBnkNote
        End Get
        Set(ByVal value As Double)
            _SpecBnkNote = value
        End Set
    End Property
    Public Property OtherDenoNote() As Double
        Get
            Return _OtherDenoNote
        End Get
        Set(ByVal value As Double)
            _OtherDenoNote = value
        End Set
    End Property
    Public Property TotAmt() As Double
        Get
            Return _TotAmt
        End Get
        Set(ByVal value As Double)
            _TotAmt = value
        End Set
    End Property
    Public Property TagName() As String
        Get
            Return _TagName
        End Get
        Set(ByVal value As String)
            _TagName = value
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
    Public Property Fyear() As Integer
        Get
            Return _Fyear
        End Get
        Set(ByVal value As Integer)
            _Fyear = value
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
    Public Property frmtype() As String
        Get
            Return _frmtype
        End Get
        Set(ByVal value As String)
            _frmtype = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the boxed value for positions 0 to 11. For example, position 7 returns FlagC1 as a
    ''' String, while the same position in Tbl_dirothInforMation returns FlagC2, so positions are
    ''' not interchangeable between classes.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return SpecBnkNote
            Case 2
                Return OtherDenoNote
            Case 3
                Return TotAmt
            Case 4
                Return TagName
            Case 5
                Return FlagN1
            Case 6
                Return FlagN2
            Case 7
                Return FlagC1
            Case 8
                Return FlagC2
            Case 9
                Return Fyear
            Case 10
                Return Delflag
            Case 11
                Return frmtype
        End Select
    End Function
    ''' <summary>
    ''' Types mirror the field types: 0 and 9 to 10 are Integer, 4, 7, 8 and 11 are VarChar, and the
    ''' rest are Double. An unmatched position gives the enum's zero value.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.Double
            Case 2
                Return OleDbType.Double
            Case 3
                Return OleDbType.Double
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.Double
            Case 6
                Return OleDbType.Double
            Case 7
                Return OleDbType.VarChar
            Case 8
                Return OleDbType.VarChar
            Case 9
                Return OleDbType.Integer
            Case 10
                Return OleDbType.Integer
            Case 11
                Return OleDbType.VarChar

        End Select
    End Function
    ''' <summary>
    ''' Names for positions 0 to 11. Note "Delflag" at position 10, with a lower-case f.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "SpecBnkNote"
            Case 2
                Return "OtherDenoNote"
            Case 3
                Return "TotAmt"
            Case 4
                Return "TagName"
            Case 5
                Return "FlagN1"
            Case 6
                Return "FlagN2"
            Case 7
                Return "FlagC1"
            Case 8
                Return "FlagC2"
            Case 9
                Return "Fyear"
            Case 10
                Return "Delflag"
            Case 11
                Return "frmtype"
        End Select
    End Function
End Class
''' <summary>
''' Positional record with eight positions, 0 to 7. Its numeric flags are Integer rather than
''' Double, so fractional values cannot be held in them.
''' </summary>
<System.Serializable> _
Public Class AOC4_SBN
    Inherits Entity_BaseClass
    ''' <summary>
    ''' Passes the literal "AOC4_SBN" to the base constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New("AOC4_SBN")
    End Sub
    ''' <summary>
    ''' The key property is spelled ID, and GetObjName reports "ID" rather than the "Id" used by the
    ''' other classes.
    ''' </summary>
    Private _ID As Integer = 0
    ''' <summary>
    ''' Data is free text at position 1, reported as VarChar and starting as "".
    ''' </summary>
    Private _Data As String = ""
    ''' <summary>
    ''' Fyear is Integer, reported at position 2.
    ''' </summary>
    Private _Fyear As Integer = 0
    ''' <summary>
    ''' Elementname at position 3 is text, as VarChar.
    ''' </summary>
    Private _Elementname As String = ""
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    ''' <summary>
    ''' FlagN1 and FlagN2 are Integer and are reported as OleDbType.Integer at positions 6 and 7.
    ''' </summary>
    Private _FlagN1 As Integer = 0
    Private _FlagN2 As Integer = 0
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property
    Public Property Data() As String
        Get
            Return _Data
        End Get
        Set(ByVal value As String)
            _Data = value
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

    Public Property Elementname() As String
        Get
            Return _Elementname
        End Get
        Set(ByVal value As String)
            _Elementname = value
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
    Public Property FlagN1() As Integer
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Integer)
            _FlagN1 = value
        End Set
    End Property
    Public Property FlagN2() As Integer
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Integer)
            _FlagN2 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the boxed value for positions 0 to 7. For example, position 1 returns Data and
    ''' position 6 returns FlagN1 as a boxed Integer. Position 8 or higher yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return Data
            Case 2
                Return Fyear
            Case 3
                Return Elementname
            Case 4
                Return FlagC1
            Case 5
                Return FlagC2
            Case 6
                Return FlagN1
            Case 7
                Return FlagN2
        End Select
    End Function
    ''' <summary>
    ''' Only Integer and VarChar appear here because the class has no Long or Double fields. Keep
    ''' each case in step with the field type CurrObjVal returns.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.VarChar
            Case 2
                Return OleDbType.Integer
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.VarChar
            Case 6
                Return OleDbType.Integer
            Case 7
                Return OleDbType.Integer

        End Select
    End Function
    ''' <summary>
    ''' Names for positions 0 to 7, spelled exactly as the properties are.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "Data"
            Case 2
                Return "Fyear"
            Case 3
                Return "Elementname"
            Case 4
                Return "FlagC1"
            Case 5
                Return "FlagC2"
            Case 6
                Return "FlagN1"
            Case 7
                Return "FlagN2"
        End Select
    End Function
End Class
''' <summary>
''' Positional record with eight positions, 0 to 7. Every non-string field is Integer, so the type
''' list holds only Integer and VarChar.
''' </summary>
<System.Serializable> _
Public Class LoginPWSetting
    Inherits Entity_BaseClass
    ''' <summary>
    ''' Passes the literal "LoginPWSetting" to the base constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New("LoginPWSetting")
    End Sub
    Private _Id As Integer = 0
    ''' <summary>
    ''' PWSetting and PWStrength are plain Integers at positions 1 and 2, both starting at 0. No
    ''' range or meaning is enforced by this class.
    ''' </summary>
    Private _PWSetting As Integer = 0
    Private _PWStrength As Integer = 0
    ''' <summary>
    ''' String flags at positions 3 and 4 start as "". Integer flags follow at positions 5 and 6.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagN1 As Integer = 0
    Private _FlagN2 As Integer = 0
    ''' <summary>
    ''' DelFlag is the last position, 7. Its name is reported with a capital F, unlike the "Delflag"
    ''' reported by DetlSpecBnkNotes.
    ''' </summary>
    Private _DelFlag As Integer = 0

    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property
    Public Property PWSetting() As Integer
        Get
            Return _PWSetting
        End Get
        Set(ByVal value As Integer)
            _PWSetting = value
        End Set
    End Property
    Public Property PWStrength() As Integer
        Get
            Return _PWStrength
        End Get
        Set(ByVal value As Integer)
            _PWStrength = value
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
    Public Property FlagN1() As Integer
        Get
            Return _FlagN1
        End Get
        Set(ByVal value As Integer)
            _FlagN1 = value
        End Set
    End Property
    Public Property FlagN2() As Integer
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Integer)
            _FlagN2 = value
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
    ''' Returns the boxed value for positions 0 to 7. For example, position 2 returns PWStrength as
    ''' a boxed Integer. Any position outside that range falls through and yields Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return PWSetting
            Case 2
                Return PWStrength
            Case 3
                Return FlagC1
            Case 4
                Return FlagC2
            Case 5
                Return FlagN1
            Case 6
                Return FlagN2
            Case 7
                Return DelFlag
        End Select
    End Function
    ''' <summary>
    ''' Positions 0 to 2 and 5 to 7 are Integer, and 3 and 4 are VarChar, matching the Integer and
    ''' String fields returned by CurrObjVal.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.Integer
            Case 2
                Return OleDbType.Integer
            Case 3
                Return OleDbType.VarChar
            Case 4
                Return OleDbType.VarChar
            Case 5
                Return OleDbType.Integer
            Case 6
                Return OleDbType.Integer
            Case 7
                Return OleDbType.Integer
        End Select
    End Function
    ''' <summary>
    ''' Names for positions 0 to 7. Moving DelFlag or adding a column means renumbering the same
    ''' cases in all three positional methods together.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "PWSetting"
            Case 2
                Return "PWStrength"
            Case 3
                Return "FlagC1"
            Case 4
                Return "FlagC2"
            Case 5
                Return "FlagN1"
            Case 6
                Return "FlagN2"
            Case 7
                Return "DelFlag"
        End Select
    End Function
End Class
