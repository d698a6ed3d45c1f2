''' <summary>
''' Record for one row of the IssuedCapitalMaster table. Every persisted column is addressed by the
''' inherited Position index. CurrObjVal, GetObjName and CurrObjOleDataType all switch on that same
''' index, so for any one position the three return the value, the column name and the OleDb type of
''' the same column.
''' </summary>
<Serializable()> Public Class IssuedCapitalMaster
    Inherits EntityBaseNew

    Public Sub New()
        ' The 25 passed to the base equals the number of positions handled below (0 to 24), one
        ' per persisted property. DeleteRow has no position, so it is not counted. Adding or
        ' removing a column means changing this count and all three Select blocks together, or the
        ' positions and the count fall out of step.
        MyBase.New(25)
    End Sub
    ''' <summary>
    ''' Long fields pair with OleDbType.BigInt (64-bit) in the type map at positions 0 to 2. A field
    ''' whose VB type is changed here needs its OleDbType case changed to match.
    ''' </summary>
    Private _Id As Long = 0
    Private _AuthcapID As Long = 0
    ''' <summary>
    ''' shrIssuedate is a Long, not a Date, and is reported as BigInt at position 2. Whatever number
    ''' a caller stores is passed through unchanged, with no date conversion anywhere in this class.
    ''' </summary>
    Private _shrIssuedate As Long = 0

    ''' <summary>
    ''' Amounts and share counts are Double and start at 0.0. An unset amount is therefore handed
    ''' out by CurrObjVal as 0.0, never as Nothing.
    ''' </summary>
    Private _totalshrIssued As Double = 0.0
    Private _totalshrissueothcash As Double = 0.0
    ''' <summary>
    ''' SIssuedCap_PType is the only Integer column in this record; position 5 reports it as
    ''' OleDbType.Integer to match.
    ''' </summary>
    Private _SIssuedCap_PType As Integer = 0
    Private _fullpaidup_atpar As Double = 0.0
    Private _fullpaidup_prm As Double = 0.0
    Private _applamount_atpar As Double = 0.0
    Private _applamount_prm As Double = 0.0
    Private _allotamount_atpar As Double = 0.0
    Private _allotamount_prm As Double = 0.0
    ''' <summary>
    ''' The declaration order here mixes call numbers and at-par/premium pairs (Istcallamt_atpar,
    ''' IIndcallamt_prm, IIndcallamt_atpar, Istcallamt_prm). Positions 12 to 15 follow this
    ''' declaration order, not a naming pattern, so check case numbers rather than names when
    ''' editing the Select blocks.
    ''' </summary>
    Private _Istcallamt_atpar As Double = 0.0
    Private _IIndcallamt_prm As Double = 0.0
    Private _IIndcallamt_atpar As Double = 0.0
    Private _Istcallamt_prm As Double = 0.0
    Private _IIIcallamt_prm As Double = 0.0
    Private _IIIcallamt_atpar As Double = 0.0
    ''' <summary>
    ''' Strings start as "" rather than Nothing. Positions 18 to 21 therefore return an empty string
    ''' unless a caller assigns Nothing through a setter.
    ''' </summary>
    Private _SIssuedCap_IssueDetails As String = ""
    ''' <summary>
    ''' FlagC1 to FlagC3 (VarChar, positions 19 to 21) and FlagN1 to FlagN3 (Double, positions 22 to
    ''' 24) are generic columns; nothing in this class reads them or gives them meaning.
    ''' </summary>
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0

    ''' <summary>
    ''' DeleteRow is left out of the positional map, so CurrObjVal never returns it as a column
    ''' value; the base sees it only through IsDeleteRow.
    ''' </summary>
    Private _DeleteRow As Integer = 0

    ''' <summary>
    ''' Properties are plain pass-throughs with no validation or conversion. CurrObjVal reads these
    ''' properties rather than the backing fields, so any logic later added to a getter also changes
    ''' what is handed out by position.
    ''' </summary>
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal Value As Long)
            _Id = Value
        End Set
    End Property
    Public Property AuthcapID() As Long
        Get
            Return _AuthcapID
        End Get
        Set(ByVal Value As Long)
            _AuthcapID = Value
        End Set
    End Property
    Public Property shrIssuedate() As Long
        Get
            Return _shrIssuedate
        End Get
        Set(ByVal Value As Long)
            _shrIssuedate = Value
        End Set
    End Property
    Public Property totalshrIssued() As Double
        Get
            Return _totalshrIssued
        End Get
        Set(ByVal Value As Double)
            _totalshrIssued = Value
        End Set
    End Property
    Public Property totalshrissueothcash() As Double
        Get
            Return _totalshrissueothcash
        End Get
        Set(ByVal Value As Double)
            _totalshrissueothcash = Value
        End Set
    End Property
    Public Property SIssuedCap_PType() As Integer
        Get
            Return _SIssuedCap_PType
        End Get
        Set(ByVal Value As Integer)
            _SIssuedCap_PType = Value
        End Set
    End Property
    Public Property fullpaidup_atpar() As Double
        Get
            Return _fullpaidup_atpar
        End Get
        Set(ByVal Value As Double)
            _fullpaidup_atpar = Value
        End Set
    End Property
    Public Property fullpaidup_prm() As Double
        Get
            Return _fullpaidup_prm
        End Get
        Set(ByVal Value As Double)
            _fullpaidup_prm = Value
        End Set
    End Property
    Public Property applamount_atpar() As Double
        Get
            Return _applamount_atpar
        End Get
        Set(ByVal Value As Double)
            _applamount_atpar = Value
        End Set
    End Property
    Public Property applamount_prm() As Double
        Get
            Return _applamount_prm
        End Get
        Set(ByVal Value As Double)
            _applamount_prm = Value
        End Set
    End Property
    Public Property allotamount_atpar() As Double
        Get
            Return _allotamount_atpar
        End Get
        Set(ByVal Value As Double)
            _allotamount_atpar = Value
        End Set
    End Property
    Public Property allotamount_prm() As Double
        Get
            Return _allotamount_prm
        End Get
        Set(ByVal Value As Double)
            _allotamount_prm = Value
        End Set
    End Property
    Public Property Istcallamt_atpar() As Double
        Get
            Return _Istcallamt_atpar
        End Get
        Set(ByVal Value As Double)
            _Istcallamt_atpar = Value
        End Set
    End Property
    Public Property IIndcallamt_prm() As Double
        Get
            Return _IIndcallamt_prm
        End Get
        Set(ByVal Value As Double)
            _IIndcallamt_prm = Value
        End Set
    End Property
    Public Property IIndcallamt_atpar() As Double
        Get
            Return _IIndcallamt_atpar
        End Get
        Set(ByVal Value As Double)
            _IIndcallamt_atpar = Value
        End Set
    End Property
    Public Property Istcallamt_prm() As Double
        Get
            Return _Istcallamt_prm
        End Get
        Set(ByVal Value As Double)
            _Istcallamt_prm = Value
        End Set
    End Property
    Public Property IIIcallamt_prm() As Double
        Get
            Return _IIIcallamt_prm
        End Get
        Set(ByVal Value As Double)
            _IIIcallamt_prm = Value
        End Set
    End Property
    Public Property IIIcallamt_atpar() As Double
        Get
            Return _IIIcallamt_atpar
        End Get
        Set(ByVal Value As Double)
            _IIIcallamt_atpar = Value
        End Set
    End Property
    Public Property SIssuedCap_IssueDetails() As String
        Get
            Return _SIssuedCap_IssueDetails
        End Get
        Set(ByVal Value As String)
            _SIssuedCap_IssueDetails = Value
        End Set
    End Property
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal Value As String)
            _FlagC2 = Value
        End Set
    End Property
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal Value As String)
            _FlagC3 = Value
        End Set
    End Property
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal Value As Double)
            _FlagN3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Any Integer is accepted and returned unchanged by IsDeleteRow; this class attaches no
    ''' meaning to particular values.
    ''' </summary>
    Public Property DeleteRow() As Integer
        Get
            Return _DeleteRow
        End Get
        Set(ByVal Value As Integer)
            _DeleteRow = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the current column's value boxed as Object. For example, with Position 3 it yields
    ''' the Double held in totalshrIssued, and with Position 5 an Integer.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' Me.Position is inherited and is never changed in this class, so it must be set before
        ' each call to select the column.
        Select Case Me.Position
            Case 0
                Return Id
            Case 1
                Return AuthcapID
            Case 2
                Return shrIssuedate
            Case 3
                Return totalshrIssued
            Case 4
                Return totalshrissueothcash
            Case 5
                Return SIssuedCap_PType
            Case 6
                Return fullpaidup_atpar
            Case 7
                Return fullpaidup_prm
            Case 8
                Return applamount_atpar
            Case 9
                Return applamount_prm
            Case 10
                Return allotamount_atpar
            Case 11
                Return allotamount_prm
            Case 12
                Return Istcallamt_atpar
            Case 13
                Return IIndcallamt_prm
            Case 14
                Return IIndcallamt_atpar
            Case 15
                Return Istcallamt_prm
            Case 16
                Return IIIcallamt_prm
            Case 17
                Return IIIcallamt_atpar
            Case 18
                Return SIssuedCap_IssueDetails
            Case 19
                Return FlagC1
            Case 20
                Return FlagC2
            Case 21
                Return FlagC3
            Case 22
                Return FlagN1
            Case 23
                Return FlagN2
            Case 24
                Return FlagN3
        End Select
        ' Reached for any position outside 0 to 24, including negative ones, so an out-of-range
        ' index yields Nothing instead of raising an error.
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the column name as a String typed as Object. The strings copy the property names
    ''' exactly, casing included, such as "totalshrissueothcash" beside "totalshrIssued".
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        ' Uses the same numbering as CurrObjVal. Position 18 gives "SIssuedCap_IssueDetails" here,
        ' while CurrObjVal gives that property's String value at the same position.
        Select Case Me.Position
            Case 0
                Return "Id"
            Case 1
                Return "AuthcapID"
            Case 2
                Return "shrIssuedate"
            Case 3
                Return "totalshrIssued"
            Case 4
                Return "totalshrissueothcash"
            Case 5
                Return "SIssuedCap_PType"
            Case 6
                Return "fullpaidup_atpar"
            Case 7
                Return "fullpaidup_prm"
            Case 8
                Return "applamount_atpar"
            Case 9
                Return "applamount_prm"
            Case 10
                Return "allotamount_atpar"
            Case 11
                Return "allotamount_prm"
            Case 12
                Return "Istcallamt_atpar"
            Case 13
                Return "IIndcallamt_prm"
            Case 14
                Return "IIndcallamt_atpar"
            Case 15
                Return "Istcallamt_prm"
            Case 16
                Return "IIIcallamt_prm"
            Case 17
                Return "IIIcallamt_atpar"
            Case 18
                Return "SIssuedCap_IssueDetails"
            Case 19
                Return "FlagC1"
            Case 20
                Return "FlagC2"
            Case 21
                Return "FlagC3"
            Case 22
                Return "FlagN1"
            Case 23
                Return "FlagN2"
            Case 24
                Return "FlagN3"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Maps each position to an OleDbType: BigInt for the three Long columns (0 to 2), Integer for
    ''' position 5, VarChar for the four text columns (18 to 21), and Double for all the rest. For
    ''' example, position 22 is FlagN1 and reports Double.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Me.Position
            Case 0
                Return System.Data.OleDb.OleDbType.BigInt
            Case 1
                Return System.Data.OleDb.OleDbType.BigInt
            Case 2
                Return System.Data.OleDb.OleDbType.BigInt
            Case 3
                Return System.Data.OleDb.OleDbType.Double
            Case 4
                Return System.Data.OleDb.OleDbType.Double
            Case 5
                Return System.Data.OleDb.OleDbType.Integer
            Case 6
                Return System.Data.OleDb.OleDbType.Double
            Case 7
                Return System.Data.OleDb.OleDbType.Double
            Case 8
                Return System.Data.OleDb.OleDbType.Double
            Case 9
                Return System.Data.OleDb.OleDbType.Double
            Case 10
                Return System.Data.OleDb.OleDbType.Double
            Case 11
                Return System.Data.OleDb.OleDbType.Double
            Case 12
                Return System.Data.OleDb.OleDbType.Double
            Case 13
                Return System.Data.OleDb.OleDbType.Double
            Case 14
                Return System.Data.OleDb.OleDbType.Double
            Case 15
                Return System.Data.OleDb.OleDbType.Double
            Case 16
                Return System.Data.OleDb.OleDbType.Double
            Case 17
                Return System.Data.OleDb.OleDbType.Double
            Case 18
                Return System.Data.OleDb.OleDbType.VarChar
            Case 19
                Return System.Data.OleDb.OleDbType.VarChar
            Case 20
                Return System.Data.OleDb.OleDbType.VarChar
            Case 21
                Return System.Data.OleDb.OleDbType.VarChar
            Case 22
                Return System.Data.OleDb.OleDbType.Double
            Case 23
                Return System.Data.OleDb.OleDbType.Double
            Case 24
                Return System.Data.OleDb.OleDbType.Double
        End Select
        ' The function returns an enum, so Nothing converts to its default value 0, which is
        ' OleDbType.Empty. An out-of-range position therefore yields Empty rather than a null
        ' reference.
        Return Nothing
    End Function

    ''' <summary>
    ''' The table name is a fixed literal, independent of the class name; renaming the class does
    ''' not change the table name handed out.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return "IssuedCapitalMaster"
    End Function
    ''' <summary>
    ''' Returns the same Id that CurrObjVal hands out at position 0; its default is 0 until a caller
    ''' sets it.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return Me.Id
    End Function
    Public Overrides Function IsDeleteRow() As Integer
        Return Me.DeleteRow
    End Function
    ''' <summary>
    ''' "isDeleted" is a column name that is not among the 25 positional columns, so no value for it
    ''' ever comes through CurrObjVal; only the name is supplied here.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return "isDeleted"
    End Function
End Class

''' <summary>
''' Record for PaidUpShareCapital rows, built on the same pattern as IssuedCapitalMaster: 14
''' positional columns selected by Position, with DeleteRow kept outside the map and reported only
''' through IsDeleteRow.
''' </summary>
<Serializable()> Public Class PaidUpShareCapital
    Inherits EntityBaseNew

    Public Sub New()
        ' The 14 matches positions 0 to 13 in the three Select blocks. ShareType (12) and
        ' NoofShared (13) come after the flag columns, so appending a column means using position
        ' 14 and raising this count to 15.
        MyBase.New(14)
    End Sub
    Private _ID As Long = 0
    ''' <summary>
    ''' AuthcapialMasterID is a Long reported as BigInt at position 1. Its spelling is used as
    ''' written in the name returned for that position.
    ''' </summary>
    Private _AuthcapialMasterID As Long = 0
    ''' <summary>
    ''' PaidUpVal and PaidUpTotal are independent fields; nothing in this class computes the total
    ''' from the value or from NoofShared.
    ''' </summary>
    Private _PaidUpVal As Double = 0.0
    Private _PaidUpTotal As Double = 0.0
    ''' <summary>
    ''' Numeric flags come before text flags in this class (positions 4 to 7, then 8 to 11), the
    ''' reverse of IssuedCapitalMaster. Copy edits between the classes by position, not by the order
    ''' of the flag names.
    ''' </summary>
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    Private _FlagN3 As Double = 0.0
    Private _FlagN4 As Double = 0.0
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""
    ''' <summary>
    ''' ShareType is the only Integer column here and maps to OleDbType.Integer at position 12.
    ''' NoofShared is a Double even though it counts shares.
    ''' </summary>
    Private _ShareType As Integer = 0
    Private _NoofShared As Double = 0.0
    ''' <summary>
    ''' Not part of the positional map; read only through IsDeleteRow.
    ''' </summary>
    Private _DeleteRow As Integer = 0

    ''' <summary>
    ''' The property is spelled ID here but Id in the other two records. VB ignores the case when
    ''' binding Me.ID, but the string "ID" returned for position 0 keeps this exact casing.
    ''' </summary>
    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal Value As Long)
            _ID = Value
        End Set
    End Property
    Public Property AuthcapialMasterID() As Long
        Get
            Return _AuthcapialMasterID
        End Get
        Set(ByVal Value As Long)
            _AuthcapialMasterID = Value
        End Set
    End Property
    Public Property PaidUpVal() As Double
        Get
            Return _PaidUpVal
        End Get
        Set(ByVal Value As Double)
            _PaidUpVal = Value
        End Set
    End Property
    Public Property PaidUpTotal() As Double
        Get
            Return _PaidUpTotal
        End Get
        Set(ByVal Value As Double)
            _PaidUpTotal = Value
        End Set
    End Property
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal Value As Double)
            _FlagN3 = Value
        End Set
    End Property
    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal Value As Double)
            _FlagN4 = Value
        End Set
    End Property
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal Value As String)
            _FlagC2 = Value
        End Set
    End Property
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal Value As String)
            _FlagC3 = Value
        End Set
    End Property
    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal Value As String)
            _FlagC4 = Value
        End Set
    End Property
    Public Property ShareType() As Integer
        Get
            Return _ShareType
        End Get
        Set(ByVal Value As Integer)
            _ShareType = Value
        End Set
    End Property
    Public Property NoofShared() As Double
        Get
            Return _NoofShared
        End Get
        Set(ByVal Value As Double)
            _NoofShared = Value
        End Set
    End Property
    Public Property DeleteRow() As Integer
        Get
            Return _DeleteRow
        End Get
        Set(ByVal Value As Integer)
            _DeleteRow = Value
        End Set
    End Property
    ''' <summary>
    ''' For example, position 13 yields NoofShared as a boxed Double. Position 14 or above, or any
    ''' negative value, falls through to Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Me.Position
            Case 0
                Return ID
            Case 1
                Return AuthcapialMasterID
            Case 2
                Return PaidUpVal
            Case 3
                Return PaidUpTotal
            Case 4
                Return FlagN1
            Case 5
                Return FlagN2
            Case 6
                Return FlagN3
            Case 7
                Return FlagN4
            Case 8
                Return FlagC1
            Case 9
                Return FlagC2
            Case 10
                Return FlagC3
            Case 11
                Return FlagC4
            Case 12
                Return ShareType
            Case 13
                Return NoofShared
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the same strings as the property names, in the same order as CurrObjVal, so position
    ''' 12 names "ShareType" while CurrObjVal gives its Integer value.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Me.Position
            Case 0
                Return "ID"
            Case 1
                Return "AuthcapialMasterID"
            Case 2
                Return "PaidUpVal"
            Case 3
                Return "PaidUpTotal"
            Case 4
                Return "FlagN1"
            Case 5
                Return "FlagN2"
            Case 6
                Return "FlagN3"
            Case 7
                Return "FlagN4"
            Case 8
                Return "FlagC1"
            Case 9
                Return "FlagC2"
            Case 10
                Return "FlagC3"
            Case 11
                Return "FlagC4"
            Case 12
                Return "ShareType"
            Case 13
                Return "NoofShared"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Type map: BigInt for positions 0 and 1, Double for 2 to 7 and 13, VarChar for 8 to 11, and
    ''' Integer for 12.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Me.Position
            Case 0
                Return System.Data.OleDb.OleDbType.BigInt
            Case 1
                Return System.Data.OleDb.OleDbType.BigInt
            Case 2
                Return System.Data.OleDb.OleDbType.Double
            Case 3
                Return System.Data.OleDb.OleDbType.Double
            Case 4
                Return System.Data.OleDb.OleDbType.Double
            Case 5
                Return System.Data.OleDb.OleDbType.Double
            Case 6
                Return System.Data.OleDb.OleDbType.Double
            Case 7
                Return System.Data.OleDb.OleDbType.Double
            Case 8
                Return System.Data.OleDb.OleDbType.VarChar
            Case 9
                Return System.Data.OleDb.OleDbType.VarChar
            Case 10
                Return System.Data.OleDb.OleDbType.VarChar
            Case 11
                Return System.Data.OleDb.OleDbType.VarChar
            Case 12
                Return System.Data.OleDb.OleDbType.Integer
            Case 13
                Return System.Data.OleDb.OleDbType.Double
        End Select
        ' As in the other records, Nothing for this enum return becomes OleDbType.Empty (0) for an
        ' unknown position.
        Return Nothing
    End Function

    Public Overrides Function GetTableName() As String
        Return "PaidUpShareCapital"
    End Function
    ''' <summary>
    ''' Returns the ID property, the same value handed out at position 0.
    ''' </summary>
    Public Overrides Function GetId() As Long
        Return Me.ID
    End Function
    Public Overrides Function IsDeleteRow() As Integer
        Return Me.DeleteRow
    End Function
    ''' <summary>
    ''' Names the same "isDeleted" column as the other records; it is not one of the 14 positional
    ''' columns.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return "isDeleted"
    End Function
End Class

''' <summary>
''' Address record with 26 positional columns. Unlike the other two records, it overrides
''' SetMasterId, so a caller holding only the base type can write the MasterId column at position 1.
''' </summary>
<Serializable()> Public Class AddressNew
    Inherits EntityBaseNew

    Public Sub New()
        ' The 26 covers positions 0 to 25. delFlag is inside this count at position 10, while
        ' DeleteRow is not counted.
        MyBase.New(26)
    End Sub
    Private _Id As Long = 0
    ''' <summary>
    ''' MasterId is a Long, reported as BigInt at position 1. It is the only field the base type can
    ''' write, through SetMasterId.
    ''' </summary>
    Private _MasterId As Long = 0
    Private _Line1 As String = ""
    Private _Line2 As String = ""
    Private _City As String = ""
    ''' <summary>
    ''' Pin is text (VarChar), so a value such as "007" keeps its leading zeros. It is not checked
    ''' for length or digits.
    ''' </summary>
    Private _Pin As String = ""
    ''' <summary>
    ''' CountryID and StateId are Integer, while Id and MasterId are Long; their type entries at
    ''' positions 6 and 7 are OleDbType.Integer to match.
    ''' </summary>
    Private _CountryID As Integer = 0
    Private _StateId As Integer = 0
    ''' <summary>
    ''' StateDetail is free text stored beside StateId; no code here ties the two together or checks
    ''' one against the other.
    ''' </summary>
    Private _StateDetail As String = ""
    Private _District As String = ""
    ''' <summary>
    ''' delFlag is an ordinary persisted Integer column at position 10. It is separate from
    ''' DeleteRow, which is not persisted, and from the "isDeleted" name returned by GetDelFlag.
    ''' Setting delFlag does not change what IsDeleteRow returns.
    ''' </summary>
    Private _delFlag As Integer = 0
    ''' <summary>
    ''' Contact fields (Fax, email, PhoneCode, Phone, Mobile) are all plain strings with no format
    ''' checks, handed out as VarChar at positions 11 to 15.
    ''' </summary>
    Private _Fax As String = ""
    Private _email As String = ""
    Private _PhoneCode As String = ""
    Private _Phone As String = ""
    Private _Mobile As String = ""
    ''' <summary>
    ''' This record has five text flags (positions 16 to 20) and five numeric flags (21 to 25), more
    ''' than the other two records, so flag positions differ between the classes.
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
    ''' Kept out of the 26 positions and reported only through IsDeleteRow.
    ''' </summary>
    Private _DeleteRow As Integer = 0

    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal Value As Long)
            _Id = Value
        End Set
    End Property
    Public Property MasterId() As Long
        Get
            Return _MasterId
        End Get
        Set(ByVal Value As Long)
            _MasterId = Value
        End Set
    End Property
    Public Property Line1() As String
        Get
            Return _Line1
        End Get
        Set(ByVal Value As String)
            _Line1 = Value
        End Set
    End Property
    Public Property Line2() As String
        Get
            Return _Line2
        End Get
        Set(ByVal Value As String)
            _Line2 = Value
        End Set
    End Property
    Public Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal Value As String)
            _City = Value
        End Set
    End Property
    Public Property Pin() As String
        Get
            Return _Pin
        End Get
        Set(ByVal Value As String)
            _Pin = Value
        End Set
    End Property
    Public Property CountryID() As Integer
        Get
            Return _CountryID
        End Get
        Set(ByVal Value As Integer)
            _CountryID = Value
        End Set
    End Property
    Public Property StateId() As Integer
        Get
            Return _StateId
        End Get
        Set(ByVal Value As Integer)
            _StateId = Value
        End Set
    End Property
    Public Property StateDetail() As String
        Get
            Return _StateDetail
        End Get
        Set(ByVal Value As String)
            _StateDetail = Value
        End Set
    End Property
    Public Property District() As String
        Get
            Return _District
        End Get
        Set(ByVal Value As String)
            _District = Value
        End Set
    End Property
    Public Property delFlag() As Integer
        Get
            Return _delFlag
        End Get
        Set(ByVal Value As Integer)
            _delFlag = Value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return _Fax
        End Get
        Set(ByVal Value As String)
            _Fax = Value
        End Set
    End Property
    Public Property email() As String
        Get
            Return _email
        End Get
        Set(ByVal Value As String)
            _email = Value
        End Set
    End Property
    Public Property PhoneCode() As String
        Get
            Return _PhoneCode
        End Get
        Set(ByVal Value As String)
            _PhoneCode = Value
        End Set
    End Property
    Public Property Phone() As String
        Get
            Return _Phone
        End Get
        Set(ByVal Value As String)
            _Phone = Value
        End Set
    End Property
    Public Property Mobile() As String
        Get
            Return _Mobile
        End Get
        Set(ByVal Value As String)
            _Mobile = Value
        End Set
    End Property
    Public Property FlagC1() As String
        Get
            Return _FlagC1
        End Get
        Set(ByVal Value As String)
            _FlagC1 = Value
        End Set
    End Property
    Public Property FlagC2() As String
        Get
            Return _FlagC2
        End Get
        Set(ByVal Value As String)
            _FlagC2 = Value
        End Set
    End Property
    Public Property FlagC3() As String
        Get
            Return _FlagC3
        End Get
        Set(ByVal Value As String)
            _FlagC3 = Value
        End Set
    End Property
    Public Property FlagC4() As String
        Get
            Return _FlagC4
        End Get
        Set(ByVal Value As String)
            _FlagC4 = Value
        End Set
    End Property
    Public Property FlagC5() As String
        Get
            Return _FlagC5
        End Get
        Set(ByVal Value As String)
            _FlagC5 = Value
        End Set
    End Property
    Public Property FlagN1() As Double
        Get
            Return _FlagN1
        End Get
        Set(ByVal Value As Double)
            _FlagN1 = Value
        End Set
    End Property
    Public Property FlagN2() As Double
        Get
            Return _FlagN2
        End Get
        Set(ByVal Value As Double)
            _FlagN2 = Value
        End Set
    End Property
    Public Property FlagN3() As Double
        Get
            Return _FlagN3
        End Get
        Set(ByVal Value As Double)
            _FlagN3 = Value
        End Set
    End Property
    Public Property FlagN4() As Double
        Get
            Return _FlagN4
        End Get
        Set(ByVal Value As Double)
            _FlagN4 = Value
        End Set
    End Property
    Public Property FlagN5() As Double
        Get
            Return _FlagN5
        End Get
        Set(ByVal Value As Double)
            _FlagN5 = Value
        End Set
    End Property
    Public Property DeleteRow() As Integer
        Get
            Return _DeleteRow
        End Get
        Set(ByVal Value As Integer)
            _DeleteRow = Value
        End Set
    End Property
    ''' <summary>
    ''' For example, position 10 yields delFlag as a boxed Integer, and position 1 yields MasterId
    ''' as a boxed Long. Position 26 or any negative value returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Me.Position
            Case 0
                Return Id
            Case 1
                Return MasterId
            Case 2
                Return Line1
            Case 3
                Return Line2
            Case 4
                Return City
            Case 5
                Return Pin
            Case 6
                Return CountryID
            Case 7
                Return StateId
            Case 8
                Return StateDetail
            Case 9
                Return District
            Case 10
                Return delFlag
            Case 11
                Return Fax
            Case 12
                Return email
            Case 13
                Return PhoneCode
            Case 14
                Return Phone
            Case 15
                Return Mobile
            Case 16
                Return FlagC1
            Case 17
                Return FlagC2
            Case 18
                Return FlagC3
            Case 19
                Return FlagC4
            Case 20
                Return FlagC5
            Case 21
                Return FlagN1
            Case 22
                Return FlagN2
            Case 23
                Return FlagN3
            Case 24
                Return FlagN4
            Case 25
                Return FlagN5
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' The names keep their exact casing, including lower-case "email" and "delFlag", and follow
    ''' the same position order as CurrObjVal.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Me.Position
            Case 0
                Return "Id"
            Case 1
                Return "MasterId"
            Case 2
                Return "Line1"
            Case 3
                Return "Line2"
            Case 4
                Return "City"
            Case 5
                Return "Pin"
            Case 6
                Return "CountryID"
            Case 7
                Return "StateId"
            Case 8
                Return "StateDetail"
            Case 9
                Return "District"
            Case 10
                Return "delFlag"
            Case 11
                Return "Fax"
            Case 12
                Return "email"
            Case 13
                Return "PhoneCode"
            Case 14
                Return "Phone"
            Case 15
                Return "Mobile"
            Case 16
                Return "FlagC1"
            Case 17
                Return "FlagC2"
            Case 18
                Return "FlagC3"
            Case 19
                Return "FlagC4"
            Case 20
                Return "FlagC5"
            Case 21
                Return "FlagN1"
            Case 22
                Return "FlagN2"
            Case 23
                Return "FlagN3"
            Case 24
                Return "FlagN4"
            Case 25
                Return "FlagN5"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Type map: BigInt for 0 and 1, Integer for 6, 7 and 10, Double for 21 to 25, and VarChar for
    ''' every other position.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Me.Position
            Case 0
                Return System.Data.OleDb.OleDbType.BigInt
            Case 1
                Return System.Data.OleDb.OleDbType.BigInt
            Case 2
                Return System.Data.OleDb.OleDbType.VarChar
            Case 3
                Return System.Data.OleDb.OleDbType.VarChar
            Case 4
                Return System.Data.OleDb.OleDbType.VarChar
            Case 5
                Return System.Data.OleDb.OleDbType.VarChar
            Case 6
                Return System.Data.OleDb.OleDbType.Integer
            Case 7
                Return System.Data.OleDb.OleDbType.Integer
            Case 8
                Return System.Data.OleDb.OleDbType.VarChar
            Case 9
                Return System.Data.OleDb.OleDbType.VarChar
            Case 10
                Return System.Data.OleDb.OleDbType.Integer
            Case 11
                Return System.Data.OleDb.OleDbType.VarChar
            Case 12
                Return System.Data.OleDb.OleDbType.VarChar
            Case 13
                Return System.Data.OleDb.OleDbType.VarChar
            Case 14
                Return System.Data.OleDb.OleDbType.VarChar
            Case 15
                Return System.Data.OleDb.OleDbType.VarChar
            Case 16
                Return System.Data.OleDb.OleDbType.VarChar
            Case 17
                Return System.Data.OleDb.OleDbType.VarChar
            Case 18
                Return System.Data.OleDb.OleDbType.VarChar
            Case 19
                Return System.Data.OleDb.OleDbType.VarChar
            Case 20
                Return System.Data.OleDb.OleDbType.VarChar
            Case 21
                Return System.Data.OleDb.OleDbType.Double
            Case 22
                Return System.Data.OleDb.OleDbType.Double
            Case 23
                Return System.Data.OleDb.OleDbType.Double
            Case 24
                Return System.Data.OleDb.OleDbType.Double
            Case 25
                Return System.Data.OleDb.OleDbType.Double
        End Select
        ' Nothing here becomes OleDbType.Empty (0), since the return type is an enum.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns "Address", not the class name AddressNew, so the table name and the class name
    ''' differ for this record.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return "Address"
    End Function
    Public Overrides Function GetId() As Long
        Return Me.Id
    End Function
    Public Overrides Function IsDeleteRow() As Integer
        Return Me.DeleteRow
    End Function
    ''' <summary>
    ''' Returns "isDeleted", which is not the delFlag column at position 10; the two names refer to
    ''' different columns.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        Return "isDeleted"
    End Function
    ''' <summary>
    ''' Overwrites only MasterId and leaves Id and every other field unchanged. Any Long is
    ''' accepted, including 0 or a negative value. For example, after SetMasterId(42), CurrObjVal at
    ''' position 1 returns 42.
    ''' </summary>
    Public Overrides Sub SetMasterId(ByVal mstrid As Long)
        Me.MasterId = mstrid
    End Sub
End Class
