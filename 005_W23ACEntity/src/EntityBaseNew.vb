''' <summary>
''' Base for the Word entities. It keeps a column count (TotalItem) and a zero-based cursor
''' (Position). Subclasses override CurrObjVal, GetObjName and the type functions keyed on Position,
''' and GetTableName, GetId and IsDeleteRow describe the row as a whole. The walk goes: call
''' InitPos, read the current column, then call MoveNext and go on while it returns True.
''' </summary>
<Serializable()> Public Class EntityBaseNew
    Implements ICloneable
    ''' <summary>
    ''' In the shown code, only DBNullConvert uses this enum, and only through its member names in
    ''' lower case. Person and CompUser have no branch there, so they fall to the default.
    ''' </summary>
    Public Enum IdentityType
        Corporate = 0
        Company = 1
        Person = 2
        Location = 3
        CompUser = 4
    End Enum
    ''' <summary>
    ''' The number of columns a subclass exposes, passed in through the constructor. A value of 0
    ''' makes InitPos report that there is nothing to walk.
    ''' </summary>
    Private m_TotalItem As Integer
    ''' <summary>
    ''' The cursor that every subclass Select table switches on. Valid columns are 0 to TotalItem -
    ''' 1.
    ''' </summary>
    Private m_Position As Integer

    Public Property TotalItem() As Integer
        Get
            Return m_TotalItem
        End Get
        Set(value As Integer)
            m_TotalItem = value
        End Set
    End Property
    Public Property Position() As Integer
        Get
            Return m_Position
        End Get
        Set(ByVal value As Integer)
            m_Position = value
        End Set
    End Property
    ''' <summary>
    ''' The cursor starts on the first column, so a new instance can be read without calling
    ''' InitPos.
    ''' </summary>
    Public Sub New(ByVal TotalItemParam As Integer)
        Me.TotalItem = TotalItemParam
        Me.Position = 0
    End Sub
#Region "ICloneable Members"

    ''' <summary>
    ''' This method is Private, so it can only be reached by casting to ICloneable. MemberwiseClone
    ''' makes a shallow copy: TotalItem, Position and all subclass fields are copied, and any
    ''' reference-typed field still points at the same object.
    ''' </summary>
    Private Function Clone() As Object Implements System.ICloneable.Clone
        Return Me.MemberwiseClone
    End Function

#End Region
#Region "Visayan position all exlusive"
    ''' <summary>
    ''' Does the same reset as InitPos, but unconditionally and without reporting whether any
    ''' columns exist.
    ''' </summary>
    Public Sub ResetPosition()
        Position = 0
    End Sub

    ''' <summary>
    ''' Returns True only when TotalItem is 0, meaning the entity is empty. Otherwise it moves the
    ''' cursor to column 0 and returns False. In the empty case, Position is left as it was.
    ''' </summary>
    Public Function InitPos() As Boolean
        InitPos = False
        If Me.TotalItem = 0 Then
            InitPos = True
        Else
            Me.Position = 0
        End If
    End Function

    ''' <summary>
    ''' Advances the cursor first, then returns True while it stands on a column, like
    ''' IEnumerator.MoveNext, so the DALC walks with Do ... Loop While MoveNext. For example, with
    ''' TotalItem 19, the call made on position 18 moves to 19 and returns False, so column 18 is
    ''' read before that call.
    ''' </summary>
    Public Function MoveNext() As Boolean
        MoveNext = False
        Me.Position += 1
        If Me.Position < Me.TotalItem Then
            MoveNext = True
        End If
    End Function

    ''' <summary>
    ''' True only at column 0. This lets a caller, for example, omit a separator before the first
    ''' column.
    ''' </summary>
    Public Function IsFirstItem() As Boolean
        IsFirstItem = False
        If Me.Position = 0 Then
            IsFirstItem = True
        End If
    End Function

    ''' <summary>
    ''' True when the cursor is on column TotalItem - 1. For example, with TotalItem 19 that is
    ''' position 18.
    ''' </summary>
    Public Function IsLastItem() As Boolean
        IsLastItem = False
        If Me.Position + 1 = Me.TotalItem Then
            IsLastItem = True
        End If
    End Function
#End Region

#Region "coming from Entity bas class "
    ''' <summary>
    ''' The defaults below are what the base returns when a subclass does not override them. A plain
    ''' new Object here is not a usable column value.
    ''' </summary>
    Public Overridable Function CurrObjVal() As Object
        CurrObjVal = New Object
    End Function

    ''' <summary>
    ''' New on an enum gives its zero value, which is SqlDbType.BigInt. None of the entities shown
    ''' override this or CurrObjDbType, so these defaults are what they return.
    ''' </summary>
    Public Overridable Function CurrObjSqlDbType() As System.Data.SqlDbType
        CurrObjSqlDbType = New System.Data.SqlDbType
    End Function

    ''' <summary>
    ''' The zero value of OleDbType is Empty. The Word entities override this function with a real
    ''' type per column.
    ''' </summary>
    Public Overridable Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        CurrObjOleDataType = New System.Data.OleDb.OleDbType
    End Function

    ''' <summary>
    ''' The zero value of DbType is AnsiString.
    ''' </summary>
    Public Overridable Function CurrObjDbType() As System.Data.DbType
        CurrObjDbType = New System.Data.DbType
    End Function

    ''' <summary>
    ''' The default is an Object rather than a string, so code that expects a column name needs the
    ''' subclass override.
    ''' </summary>
    Public Overridable Function GetObjName() As Object
        GetObjName = New Object
    End Function

    ''' <summary>
    ''' The empty string is the default. Each Word entity overrides it with its table name.
    ''' </summary>
    Public Overridable Function GetTableName() As String
        GetTableName = ""
    End Function

    ''' <summary>
    ''' Replaces Nothing or DBNull with a default chosen by the name in ConvertType, compared
    ''' case-insensitively against IdentityType member names. Examples: (DBNull.Value, "Company")
    ''' gives 0, (5, "corporate") gives "5", and (5, "Person") gives "".
    ''' </summary>
    Public Overloads Shared Function DBNullConvert(ByVal Value As Object, ByVal ConvertType As String) As Object
        ' ConvertType is lower-cased before the comparison, so it must not be Nothing, or the call
        ' throws a NullReferenceException.
        Select Case ConvertType.ToLower
            Case IdentityType.Corporate.ToString.ToLower
                ' The "corporate" branch always produces a String, either "" or the result of
                ' Convert.ToString.
                If Value Is Nothing Then DBNullConvert = "" : Exit Function
                If IsDBNull(Value) Then : DBNullConvert = "" : Else : DBNullConvert = Convert.ToString(Value) : End If

            ' The "company" and "location" branches return 0 for missing values, but return any
            ' other value unchanged, with no conversion to a number.
            Case IdentityType.Company.ToString.ToLower, IdentityType.Location.ToString.ToLower
                If Value Is Nothing Then DBNullConvert = 0 : Exit Function
                If IsDBNull(Value) Then : DBNullConvert = 0 : Else : DBNullConvert = Value : End If
            ' Any other type name, including "person" and "compuser", returns "" and ignores Value
            ' entirely.
            Case Else
                DBNullConvert = ""
        End Select

    End Function

    ''' <summary>
    ''' Subclasses override this to expose their key column without casting. The base default is 0.
    ''' </summary>
    Public Overridable Function GetId() As Long
        GetId = 0
    End Function

    ''' <summary>
    ''' A nonzero result from an override reports the row's DeleteRow flag. The base default is 0.
    ''' </summary>
    Public Overridable Function IsDeleteRow() As Integer
        IsDeleteRow = 0
    End Function

    Public Overridable Function GetDelFlag() As String
        GetDelFlag = ""
    End Function

    ''' <summary>
    ''' Does nothing in the base. Only entities that carry a parent key, such as Dirpresent_Word,
    ''' override it to store the parent's id.
    ''' </summary>
    Public Overridable Sub SetMasterId(ByVal MasterID As Long)
    End Sub

#End Region

End Class

''' <summary>
''' Pairs one parent entity with a list of child entities, and keeps its own cursor over the
''' children.
''' </summary>
<Serializable()> Public Class EntityPChild
    Implements ICloneable
    Private m_Parents As EntityBaseNew
    Private m_Childs As List(Of EntityBaseNew)
    ''' <summary>
    ''' Creates an empty child list so that Childs.Count can be read at once. Parents stays Nothing
    ''' until it is set.
    ''' </summary>
    Public Sub New()
        Childs = New List(Of EntityBaseNew)
    End Sub
#Region "ICloneable Members"

    ''' <summary>
    ''' Shallow copy through ICloneable only. The clone shares the same Parents object and the same
    ''' Childs list, so adding a child through one is visible through the other.
    ''' </summary>
    Private Function Clone() As Object Implements System.ICloneable.Clone
        Return Me.MemberwiseClone
    End Function

#End Region
    Public Property Parents() As EntityBaseNew
        Get
            Return m_Parents
        End Get
        Set(ByVal value As EntityBaseNew)
            m_Parents = value
        End Set
    End Property
    ''' <summary>
    ''' Childs must not be Nothing when InitPos, MoveNext or IsLastItem run, because all three read
    ''' Childs.Count.
    ''' </summary>
    Public Property Childs() As List(Of EntityBaseNew)
        Get
            Return m_Childs
        End Get
        Set(ByVal value As List(Of EntityBaseNew))
            m_Childs = value
        End Set
    End Property
    ''' <summary>
    ''' An index into Childs. It starts at 0 because Integer fields default to 0.
    ''' </summary>
    Private m_Position As Integer
    Public Property Position() As Integer
        Get
            Return m_Position
        End Get
        Set(value As Integer)
            m_Position = value
        End Set
    End Property

#Region "Visayan position all exlusive"

    ''' <summary>
    ''' Returns True when the list is empty (Count - 1 = -1). Otherwise it sets the cursor to the
    ''' first child and returns False.
    ''' </summary>
    Public Function InitPos() As Boolean
        InitPos = False
        If Childs.Count - 1 = -1 Then
            InitPos = True
        Else
            Me.Position = 0
        End If
    End Function

    ''' <summary>
    ''' Increments, then compares against Count - 1. With 3 children, starting at 0, the first call
    ''' moves to 1 and returns False, and the second moves to 2 and returns True. With 1 child, the
    ''' first call moves to 1 and returns True.
    ''' </summary>
    Public Function MoveNext() As Boolean
        MoveNext = False
        Me.Position += 1
        If Me.Position >= Me.Childs.Count - 1 Then
            MoveNext = True
        End If
    End Function

    Public Function IsFirstItem() As Boolean
        IsFirstItem = False
        If Me.Position = 0 Then
            IsFirstItem = True
        End If
    End Function

    ''' <summary>
    ''' Compares Position + 1 with Count - 1. With 3 children, this is True at position 1.
    ''' </summary>
    Public Function IsLastItem() As Boolean
        IsLastItem = False
        If Me.Position + 1 = Me.Childs.Count - 1 Then
            IsLastItem = True
        End If
    End Function
#End Region
End Class
''' <summary>
''' One board meeting row, written to table Meetmain_Word. Columns 0 to 18 are exposed through the
''' cursor. DeleteRow is kept out of the column list and reported only through IsDeleteRow.
''' </summary>
<Serializable()> Public Class BMeetMas_Word
    Inherits EntityBaseNew
    Private _Id As Long
    Private _FYear As Long
    ''' <summary>
    ''' The meeting date, the previous meeting date and the start and end times are held as Long and
    ''' sent as BigInt. Their encoding is not shown here.
    ''' </summary>
    Private _Dateofmeeting As Long
    Private _place As String
    Private _meetingtype As Int32
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    ''' <summary>
    ''' The FlagN values are Double and are sent as OleDbType.Numeric.
    ''' </summary>
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    Private _Timeofmeeting As Long
    Private _Dateofprvmeeting As Long
    Private _totaldirector As Int32
    ''' <summary>
    ''' This field is not one of the 19 columns, so it is never written as a column. It only tells
    ''' generic code through IsDeleteRow whether the row is marked for deletion.
    ''' </summary>
    Private _DeleteRow As Int32
    Private _NoMeetng As String
    Private _EndTimeMeeting As Long
    Private _FlagC4 As String
    Private _FlagC5 As String
    Private _FlagC6 As String

    ''' <summary>
    ''' TotalItem 19 matches positions 0 to 18 in the three tables, so MoveNext returns True after
    ''' column 18, which is FlagC6.
    ''' </summary>
    Public Sub New()
        MyBase.New(19)
        Id = 0
        FYear = 0
        Dateofmeeting = 0
        place = ""
        meetingtype = 0
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = 0.0
        FlagN2 = 0.0
        FlagN3 = 0.0
        Timeofmeeting = 0
        Dateofprvmeeting = 0
        totaldirector = 0
        DeleteRow = 0
        NoMeetng = ""
        EndTimeMeeting = 0
        FlagC4 = ""
        FlagC5 = ""
        FlagC6 = ""
    End Sub
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property
    Public Property FYear() As Long
        Get
            Return _FYear
        End Get
        Set(ByVal value As Long)
            _FYear = value
        End Set
    End Property
    Public Property Dateofmeeting() As Long
        Get
            Return _Dateofmeeting
        End Get
        Set(ByVal value As Long)
            _Dateofmeeting = value
        End Set
    End Property
    Public Property place() As String
        Get
            Return _place
        End Get
        Set(ByVal value As String)
            _place = value
        End Set
    End Property
    Public Property meetingtype() As Int32
        Get
            Return _meetingtype
        End Get
        Set(ByVal value As Int32)
            _meetingtype = value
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
    Public Property Timeofmeeting() As Long
        Get
            Return _Timeofmeeting
        End Get
        Set(ByVal value As Long)
            _Timeofmeeting = value
        End Set
    End Property
    Public Property Dateofprvmeeting() As Long
        Get
            Return _Dateofprvmeeting
        End Get
        Set(ByVal value As Long)
            _Dateofprvmeeting = value
        End Set
    End Property
    Public Property totaldirector() As Int32
        Get
            Return _totaldirector
        End Get
        Set(ByVal value As Int32)
            _totaldirector = value
        End Set
    End Property
    Public Property DeleteRow() As Int32
        Get
            Return _DeleteRow
        End Get
        Set(ByVal value As Int32)
            _DeleteRow = value
        End Set
    End Property
    Public Property NoMeetng() As String
        Get
            Return _NoMeetng
        End Get
        Set(ByVal value As String)
            _NoMeetng = value
        End Set
    End Property
    Public Property EndTimeMeeting() As Long
        Get
            Return _EndTimeMeeting
        End Get
        Set(ByVal value As Long)
            _EndTimeMeeting = value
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
    Public Property FlagC6() As String
        Get
            Return _FlagC6
        End Get
        Set(ByVal value As String)
            _FlagC6 = value
        End Set
    End Property

    ''' <summary>
    ''' Maps Position to the field value, in declaration order except DeleteRow. For example,
    ''' Position 14 skips DeleteRow and returns NoMeetng.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 1 - 1 : Return Id
            Case 2 - 1 : Return FYear
            Case 3 - 1 : Return Dateofmeeting
            Case 4 - 1 : Return place
            Case 5 - 1 : Return meetingtype
            Case 6 - 1 : Return FlagC1
            Case 7 - 1 : Return FlagC2
            Case 8 - 1 : Return FlagC3
            Case 9 - 1 : Return FlagN1
            Case 10 - 1 : Return FlagN2
            Case 11 - 1 : Return FlagN3
            Case 12 - 1 : Return Timeofmeeting
            Case 13 - 1 : Return Dateofprvmeeting
            Case 14 - 1 : Return totaldirector
            Case 15 - 1 : Return NoMeetng
            Case 16 - 1 : Return EndTimeMeeting
            Case 17 - 1 : Return FlagC4
            Case 18 - 1 : Return FlagC5
            Case 19 - 1 : Return FlagC6

        End Select
    End Function

    ''' <summary>
    ''' Column names match the property names exactly, including their spelling and case, such as
    ''' "place" and "NoMeetng".
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 1 - 1 : Return "Id"
            Case 2 - 1 : Return "FYear"
            Case 3 - 1 : Return "Dateofmeeting"
            Case 4 - 1 : Return "place"
            Case 5 - 1 : Return "meetingtype"
            Case 6 - 1 : Return "FlagC1"
            Case 7 - 1 : Return "FlagC2"
            Case 8 - 1 : Return "FlagC3"
            Case 9 - 1 : Return "FlagN1"
            Case 10 - 1 : Return "FlagN2"
            Case 11 - 1 : Return "FlagN3"
            Case 12 - 1 : Return "Timeofmeeting"
            Case 13 - 1 : Return "Dateofprvmeeting"
            Case 14 - 1 : Return "totaldirector"
            Case 15 - 1 : Return "NoMeetng"
            Case 16 - 1 : Return "EndTimeMeeting"
            Case 17 - 1 : Return "FlagC4"
            Case 18 - 1 : Return "FlagC5"
            Case 19 - 1 : Return "FlagC6"

        End Select
    End Function
    ''' <summary>
    ''' Long fields map to BigInt, Int32 fields to Integer, Double fields to Numeric and String
    ''' fields to VarChar. This table must stay aligned with the two above.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position
            Case 1 - 1 : Return OleDb.OleDbType.BigInt
            Case 2 - 1 : Return OleDb.OleDbType.BigInt
            Case 3 - 1 : Return OleDb.OleDbType.BigInt
            Case 4 - 1 : Return OleDb.OleDbType.VarChar
            Case 5 - 1 : Return OleDb.OleDbType.Integer
            Case 6 - 1 : Return OleDb.OleDbType.VarChar
            Case 7 - 1 : Return OleDb.OleDbType.VarChar
            Case 8 - 1 : Return OleDb.OleDbType.VarChar
            Case 9 - 1 : Return OleDb.OleDbType.Numeric
            Case 10 - 1 : Return OleDb.OleDbType.Numeric
            Case 11 - 1 : Return OleDb.OleDbType.Numeric
            Case 12 - 1 : Return OleDb.OleDbType.BigInt
            Case 13 - 1 : Return OleDb.OleDbType.BigInt
            Case 14 - 1 : Return OleDb.OleDbType.Integer
            Case 15 - 1 : Return OleDb.OleDbType.VarChar
            Case 16 - 1 : Return OleDb.OleDbType.BigInt
            Case 17 - 1 : Return OleDb.OleDbType.VarChar
            Case 18 - 1 : Return OleDb.OleDbType.VarChar
            Case 19 - 1 : Return OleDb.OleDbType.VarChar

        End Select
    End Function
    ''' <summary>
    ''' The table that generic code targets for this entity.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        GetTableName = "Meetmain_Word"
    End Function
    ''' <summary>
    ''' Exposes Id through the base signature so that code holding only an EntityBaseNew can read
    ''' the key.
    ''' </summary>
    Public Overrides Function GetId() As Long
        GetId = Id
    End Function
    ''' <summary>
    ''' Returns DeleteRow as set by the caller. It is 0 for a new instance.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Integer
        IsDeleteRow = DeleteRow
    End Function

    ''' <summary>
    ''' Always returns "". Deletion state for this entity is carried by IsDeleteRow instead.
    ''' </summary>
    Public Overrides Function GetDelFlag() As String
        GetDelFlag = ""
    End Function
End Class
''' <summary>
''' One director attendance row for a meeting, written to table Dirpresent_Word. It is linked to its
''' meeting through MeetmasterId, which SetMasterId fills.
''' </summary>
<Serializable()> Public Class Dirpresent_Word
    Inherits EntityBaseNew
    Private _Id As Long
    ''' <summary>
    ''' The Attend and Is... fields are Int32 values sent as Integer. The code here does not
    ''' restrict their range.
    ''' </summary>
    Private _DirectorID As Int32
    Private _Attend As Int32
    Private _Isnotentitled As Int32
    Private _Isfirstmeeting As Int32
    Private _Ischairman As Int32
    Private _FlagC1 As String
    Private _FlagC2 As String
    Private _FlagC3 As String
    Private _FlagN1 As Double
    Private _FlagN2 As Double
    Private _FlagN3 As Double
    ''' <summary>
    ''' The key of the parent meeting row. It is written as column 12 and set through SetMasterId.
    ''' </summary>
    Private _MeetmasterId As Long
    Private _Fyear As Long
    ''' <summary>
    ''' Like BMeetMas_Word, DeleteRow is not among the columns. It is reported only through
    ''' IsDeleteRow.
    ''' </summary>
    Private _DeleteRow As Int32

    ''' <summary>
    ''' Zeroes every field, so MeetmasterId stays 0 until SetMasterId or the property assigns it.
    ''' </summary>
    Public Sub New()
        MyBase.New(14)
        Id = 0
        DirectorID = 0
        Attend = 0
        Isnotentitled = 0
        Isfirstmeeting = 0
        Ischairman = 0
        FlagC1 = ""
        FlagC2 = ""
        FlagC3 = ""
        FlagN1 = 0.0
        FlagN2 = 0.0
        FlagN3 = 0.0
        MeetmasterId = 0
        Fyear = 0
        DeleteRow = 0
    End Sub
    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property
    Public Property DirectorID() As Int32
        Get
            Return _DirectorID
        End Get
        Set(ByVal value As Int32)
            _DirectorID = value
        End Set
    End Property
    Public Property Attend() As Int32
        Get
            Return _Attend
        End Get
        Set(ByVal value As Int32)
            _Attend = value
        End Set
    End Property
    Public Property Isnotentitled() As Int32
        Get
            Return _Isnotentitled
        End Get
        Set(ByVal value As Int32)
            _Isnotentitled = value
        End Set
    End Property
    Public Property Isfirstmeeting() As Int32
        Get
            Return _Isfirstmeeting
        End Get
        Set(ByVal value As Int32)
            _Isfirstmeeting = value
        End Set
    End Property
    Public Property Ischairman() As Int32
        Get
            Return _Ischairman
        End Get
        Set(ByVal value As Int32)
            _Ischairman = value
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
    Public Property MeetmasterId() As Long
        Get
            Return _MeetmasterId
        End Get
        Set(ByVal value As Long)
            _MeetmasterId = value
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
    Public Property DeleteRow() As Int32
        Get
            Return _DeleteRow
        End Get
        Set(ByVal value As Int32)
            _DeleteRow = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 0 to 13 map to the fields in declaration order, with Id first and Fyear last.
    ''' DeleteRow is not included.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position
            Case 1 - 1 : Return Id
            Case 2 - 1 : Return DirectorID
            Case 3 - 1 : Return Attend
            Case 4 - 1 : Return Isnotentitled
            Case 5 - 1 : Return Isfirstmeeting
            Case 6 - 1 : Return Ischairman
            Case 7 - 1 : Return FlagC1
            Case 8 - 1 : Return FlagC2
            Case 9 - 1 : Return FlagC3
            Case 10 - 1 : Return FlagN1
            Case 11 - 1 : Return FlagN2
            Case 12 - 1 : Return FlagN3
            ' MeetmasterId is column 12 and is sent as BigInt to match its Long type.
            Case 13 - 1 : Return MeetmasterId
            Case 14 - 1 : Return Fyear

        End Select
    End Function

    Public Overrides Function GetObjName() As Object
        Select Case Position
            Case 1 - 1 : Return "Id"
            Case 2 - 1 : Return "DirectorID"
            Case 3 - 1 : Return "Attend"
            Case 4 - 1 : Return "Isnotentitled"
            Case 5 - 1 : Return "Isfirstmeeting"
            Case 6 - 1 : Return "Ischairman"
            Case 7 - 1 : Return "FlagC1"
            Case 8 - 1 : Return "FlagC2"
            Case 9 - 1 : Return "FlagC3"
            Case 10 - 1 : Return "FlagN1"
            Case 11 - 1 : Return "FlagN2"
            Case 12 - 1 : Return "FlagN3"
            Case 13 - 1 : Return "MeetmasterId"
            Case 14 - 1 : Return "Fyear"

        End Select
    End Function
    ''' <summary>
    ''' Must stay aligned with CurrObjVal and GetObjName. Id, MeetmasterId and Fyear are BigInt, the
    ''' director flags are Integer, the FlagC fields are VarChar and the FlagN fields are Numeric.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position
            Case 1 - 1 : Return OleDb.OleDbType.BigInt
            Case 2 - 1 : Return OleDb.OleDbType.Integer
            Case 3 - 1 : Return OleDb.OleDbType.Integer
            Case 4 - 1 : Return OleDb.OleDbType.Integer
            Case 5 - 1 : Return OleDb.OleDbType.Integer
            Case 6 - 1 : Return OleDb.OleDbType.Integer
            Case 7 - 1 : Return OleDb.OleDbType.VarChar
            Case 8 - 1 : Return OleDb.OleDbType.VarChar
            Case 9 - 1 : Return OleDb.OleDbType.VarChar
            Case 10 - 1 : Return OleDb.OleDbType.Numeric
            Case 11 - 1 : Return OleDb.OleDbType.Numeric
            Case 12 - 1 : Return OleDb.OleDbType.Numeric
            Case 13 - 1 : Return OleDb.OleDbType.BigInt
            Case 14 - 1 : Return OleDb.OleDbType.BigInt

        End Select
    End Function

    ''' <summary>
    ''' The table that generic code targets for attendance rows.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        GetTableName = "Dirpresent_Word"
    End Function

    ''' <summary>
    ''' Returns the row's own Id, not MeetmasterId.
    ''' </summary>
    Public Overrides Function GetId() As Long
        GetId = Id
    End Function

    ''' <summary>
    ''' Returns DeleteRow as set by the caller. It is 0 for a new instance.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Integer
        IsDeleteRow = DeleteRow
    End Function

    Public Overrides Function GetDelFlag() As String
        GetDelFlag = ""
    End Function


    ''' <summary>
    ''' Copies the given id into MeetmasterId. Through the base signature, code holding only an
    ''' EntityBaseNew can therefore point each attendance row at its meeting once that meeting's id
    ''' is known.
    ''' </summary>
    Public Overrides Sub SetMasterId(ByVal MasterID As Long)
        MeetmasterId = MasterID
    End Sub
End Class
