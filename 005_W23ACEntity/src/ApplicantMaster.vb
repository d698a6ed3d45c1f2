Imports System.Data.SqlClient
Imports System.Data.OleDb

''' <summary>
''' Marks the record for runtime serialization; every field it declares is a string, an Integer, a
''' Long or a Double.
''' </summary>
<Serializable()>
Public Class ApplicantMaster
    Inherits EntityBaseNew

    ''' <summary>
    ''' Record key: position 0 in the three Select Case methods and the value GetId returns.
    ''' </summary>
    Private _Id As Long
    Private _CategoryOfApplicant As String
    ''' <summary>
    ''' Held as a 32-bit Integer, but position 2 declares the column SmallInt, whose range is -32768
    ''' to 32767.
    ''' </summary>
    Private _IncaseofDirectorOrOthr As Integer
    ''' <summary>
    ''' Held as a Long, while position 3 declares the column OleDbType.Integer, a 32-bit type.
    ''' </summary>
    Private _DirectorMasId As Long
    Private _IncaseofApplCatOther As String
    Private _CIN As String
    Private _UniqueIdentNo As String
    Private _FirstApplicantName As String
    Private _ApplicantGurdName As String
    Private _Occupation As String
    Private _Qualification As String
    Private _Nationality As String
    ''' <summary>
    ''' Another Integer whose column type at position 12 is SmallInt; the class gives its numbers no
    ''' meaning and keeps no check of its range.
    ''' </summary>
    Private _MemberisMinor As Integer
    Private _NameofMinorGuard As String
    Private _PANNo As String
    ''' <summary>
    ''' FlagN1 to FlagN4 fill positions 15 to 18 as Double columns, and FlagC1 to FlagC4 fill
    ''' positions 19 to 22 as VarWChar columns.
    ''' </summary>
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    Private _FlagN4 As Double
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagC4 As String
    ''' <summary>
    ''' Last column, at position 23, typed SmallInt; GetDelFlag returns this column's name, not its
    ''' value.
    ''' </summary>
    Private _DelFlag As Integer
    ''' <summary>
    ''' Has no position in CurrObjVal, GetObjName or CurrObjOleDataType, so it is never among the
    ''' listed columns; it is read only through IsDeleteRow.
    ''' </summary>
    Private _DeleteRow As Integer

    Sub New()
        ' 24 equals the count of positions 0 to 23 that each Select Case method answers; adding a
        ' column means raising this number and adding a case at the same index in all three
        ' methods.
        MyBase.New(24)
        ' Numeric fields start at zero and string fields at "", so on a new instance CurrObjVal
        ' returns no Nothing for positions 0 to 23 until a caller sets a string to Nothing.
        Id = 0
        CategoryOfApplicant = ""
        IncaseofDirectorOrOthr = 0
        DirectorMasId = 0
        IncaseofApplCatOther = ""
        CIN = ""
        UniqueIdentNo = ""
        FirstApplicantName = ""
        ApplicantGurdName = ""
        Occupation = ""
        Qualification = ""
        Nationality = ""
        MemberisMinor = 0
        NameofMinorGuard = ""
        PANNo = ""
        FlagN1 = 0
        FlagN2 = 0
        FlagN3 = 0
        FlagN4 = 0
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagC4 = ""
        DelFlag = 0
        DeleteRow = 0
    End Sub

    ''' <summary>
    ''' Setters store the value as given; no property in this class validates or trims its input.
    ''' </summary>
    Public Property Id As Long
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Long)
            Me._Id = value
        End Set
    End Property

    Public Property CategoryOfApplicant() As String
        Get
            Return Me._CategoryOfApplicant
        End Get
        Set(ByVal value As String)
            Me._CategoryOfApplicant = value
        End Set
    End Property

    Public Property IncaseofDirectorOrOthr() As Integer
        Get
            Return Me._IncaseofDirectorOrOthr
        End Get
        Set(ByVal value As Integer)
            Me._IncaseofDirectorOrOthr = value
        End Set
    End Property

    Public Property DirectorMasId() As Long
        Get
            Return Me._DirectorMasId
        End Get
        Set(ByVal value As Long)
            Me._DirectorMasId = value
        End Set
    End Property

    Public Property IncaseofApplCatOther() As String
        Get
            Return Me._IncaseofApplCatOther
        End Get
        Set(ByVal value As String)
            Me._IncaseofApplCatOther = value
        End Set
    End Property

    Public Property CIN() As String
        Get
            Return Me._CIN
        End Get
        Set(ByVal value As String)
            Me._CIN = value
        End Set
    End Property

    Public Property UniqueIdentNo() As String
        Get
            Return Me._UniqueIdentNo
        End Get
        Set(ByVal value As String)
            Me._UniqueIdentNo = value
        End Set
    End Property

    Public Property FirstApplicantName() As String
        Get
            Return Me._FirstApplicantName
        End Get
        Set(ByVal value As String)
            Me._FirstApplicantName = value
        End Set
    End Property

    Public Property ApplicantGurdName() As String
        Get
            Return Me._ApplicantGurdName
        End Get
        Set(ByVal value As String)
            Me._ApplicantGurdName = value
        End Set
    End Property

    Public Property Occupation() As String
        Get
            Return Me._Occupation
        End Get
        Set(ByVal value As String)
            Me._Occupation = value
        End Set
    End Property

    Public Property Qualification() As String
        Get
            Return Me._Qualification
        End Get
        Set(ByVal value As String)
            Me._Qualification = value
        End Set
    End Property

    Public Property Nationality() As String
        Get
            Return Me._Nationality
        End Get
        Set(ByVal value As String)
            Me._Nationality = value
        End Set
    End Property

    Public Property MemberisMinor() As Integer
        Get
            Return Me._MemberisMinor
        End Get
        Set(ByVal value As Integer)
            Me._MemberisMinor = value
        End Set
    End Property

    Public Property NameofMinorGuard() As String
        Get
            Return Me._NameofMinorGuard
        End Get
        Set(ByVal value As String)
            Me._NameofMinorGuard = value
        End Set
    End Property

    Public Property PANNo() As String
        Get
            Return Me._PANNo
        End Get
        Set(ByVal value As String)
            Me._PANNo = value
        End Set
    End Property

    Public Property FlagN1() As Double
        Get
            Return Me._FlagN1
        End Get
        Set(ByVal value As Double)
            Me._FlagN1 = value
        End Set
    End Property

    Public Property FlagN2() As Double
        Get
            Return Me._FlagN2
        End Get
        Set(ByVal value As Double)
            Me._FlagN2 = value
        End Set
    End Property

    Public Property FlagN3() As Double
        Get
            Return Me._FlagN3
        End Get
        Set(ByVal value As Double)
            Me._FlagN3 = value
        End Set
    End Property

    Public Property FlagN4() As Double
        Get
            Return Me._FlagN4
        End Get
        Set(ByVal value As Double)
            Me._FlagN4 = value
        End Set
    End Property

    Public Property FlagC1() As String
        Get
            Return Me._FlagC1
        End Get
        Set(ByVal value As String)
            Me._FlagC1 = value
        End Set
    End Property

    Public Property FlagC2() As String
        Get
            Return Me._FlagC2
        End Get
        Set(ByVal value As String)
            Me._FlagC2 = value
        End Set
    End Property

    Public Property FlagC3() As String
        Get
            Return Me._FlagC3
        End Get
        Set(ByVal value As String)
            Me._FlagC3 = value
        End Set
    End Property

    Public Property FlagC4() As String
        Get
            Return Me._FlagC4
        End Get
        Set(ByVal value As String)
            Me._FlagC4 = value
        End Set
    End Property

    Public Property DelFlag() As Integer
        Get
            Return Me._DelFlag
        End Get
        Set(ByVal value As Integer)
            Me._DelFlag = value
        End Set
    End Property

    Public Property DeleteRow() As Integer
        Get
            Return Me._DeleteRow
        End Get
        Set(ByVal value As Integer)
            Me._DeleteRow = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the boxed value of the property at the base class's current Position, for example
    ''' Position 14 gives PANNo as a String and Position 15 gives FlagN1 as a Double.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        ' Each index here must name the same property as the same index in GetObjName and
        ' CurrObjOleDataType, or a value lands under the wrong name and type.
        Select Case Position
            Case 0
                Return Id
            Case 1
                Return CategoryOfApplicant
            Case 2
                Return IncaseofDirectorOrOthr
            Case 3
                Return DirectorMasId
            Case 4
                Return IncaseofApplCatOther
            Case 5
                Return CIN
            Case 6
                Return UniqueIdentNo
            Case 7
                Return FirstApplicantName
            Case 8
                Return ApplicantGurdName
            Case 9
                Return Occupation
            Case 10
                Return Qualification
            Case 11
                Return Nationality
            Case 12
                Return MemberisMinor
            Case 13
                Return NameofMinorGuard
            Case 14
                Return PANNo
            Case 15
                Return FlagN1
            Case 16
                Return FlagN2
            Case 17
                Return FlagN3
            Case 18
                Return FlagN4
            Case 19
                Return FlagC1
            Case 20
                Return FlagC2
            Case 21
                Return FlagC3
            Case 22
                Return FlagC4
            Case 23
                Return DelFlag
        End Select
        ' Any Position outside 0 to 23 falls through every case and yields Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the column name for the current Position as text that matches the property name, for
    ''' example Position 7 gives "FirstApplicantName"; the Object result is always a String or
    ''' Nothing.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 0
                Return "Id"
            Case 1
                Return "CategoryOfApplicant"
            Case 2
                Return "IncaseofDirectorOrOthr"
            Case 3
                Return "DirectorMasId"
            Case 4
                Return "IncaseofApplCatOther"
            Case 5
                Return "CIN"
            Case 6
                Return "UniqueIdentNo"
            Case 7
                Return "FirstApplicantName"
            Case 8
                Return "ApplicantGurdName"
            Case 9
                Return "Occupation"
            Case 10
                Return "Qualification"
            Case 11
                Return "Nationality"
            Case 12
                Return "MemberisMinor"
            Case 13
                Return "NameofMinorGuard"
            Case 14
                Return "PANNo"
            Case 15
                Return "FlagN1"
            Case 16
                Return "FlagN2"
            Case 17
                Return "FlagN3"
            Case 18
                Return "FlagN4"
            Case 19
                Return "FlagC1"
            Case 20
                Return "FlagC2"
            Case 21
                Return "FlagC3"
            Case 22
                Return "FlagC4"
            Case 23
                Return "DelFlag"
        End Select
        ' Position outside 0 to 23 gives Nothing here as well.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the OleDb type for the current Position; traced for Position 2, the value is the
    ''' Integer IncaseofDirectorOrOthr, the name is "IncaseofDirectorOrOthr" and the type is
    ''' SmallInt.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDbType
        Select Case Position
            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.VarWChar
            Case 2
                Return OleDbType.SmallInt
            Case 3
                Return OleDbType.Integer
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
                Return OleDbType.SmallInt
            Case 13
                Return OleDbType.VarWChar
            Case 14
                Return OleDbType.VarWChar
            Case 15
                Return OleDbType.Double
            Case 16
                Return OleDbType.Double
            Case 17
                Return OleDbType.Double
            Case 18
                Return OleDbType.Double
            Case 19
                Return OleDbType.VarWChar
            Case 20
                Return OleDbType.VarWChar
            Case 21
                Return OleDbType.VarWChar
            Case 22
                Return OleDbType.VarWChar
            Case 23
                Return OleDbType.SmallInt
        End Select
        ' Nothing as an enum result becomes the default member, OleDbType.Empty, for a Position
        ' outside 0 to 23.
        Return Nothing
    End Function

    Public Overrides Function GetTableName() As String
        ' Literal table name, fixed for every instance.
        Return "ApplicantMaster"
    End Function

    Public Overrides Function GetId() As Long
        ' Returns the key from position 0, the Long Id property.
        Return Id
    End Function

    Public Overrides Function IsDeleteRow() As Integer
        ' Returns the Integer DeleteRow as is, not a Boolean; the constructor sets it to 0.
        Return DeleteRow
    End Function

    Public Overrides Function GetDelFlag() As String
        ' Returns the column name "DelFlag"; the flag's value is the DelFlag property at position
        ' 23.
        Return "DelFlag"
    End Function

End Class 'Class ApplicantMaster
