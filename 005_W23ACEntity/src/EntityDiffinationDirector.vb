''' <summary>
''' Marked Serializable like the other records. Its fields are Integer, Long, Double and String
''' only.
''' </summary>
<Serializable()> _
Public Class DirectorMas
    Inherits Entity_BaseClass

    ''' <summary>
    ''' Backing fields in the order of positions 0 to 33 used by the three lookups at the end. The
    ''' properties store values unchecked, so Nothing or any number is kept as given.
    ''' </summary>
    Private _ID As Integer
    Private _DIN As String
    Private _FName As String
    Private _MName As String
    Private _LName As String
    Private _DesignationID As Integer
    Private _PAN As String
    Private _PassPortNo As String
    Private _DOB As Long
    Private _Gender As Integer
    Private _Flag_N1 As Integer
    Private _Flag_N2 As Integer
    Private _Flag_N3 As Integer
    Private _Flag_C1 As String
    Private _Flag_C2 As String
    Private _Flag_C3 As String
    Private _Flag_C4 As String
    Private _Flag_C5 As String
    Private _Flag_C6 As String
    Private _Flag_N4 As Double
    Private _Flag_C7 As String
    Private _Flag_C8 As String
    Private _OcupationArea As String
    Private _DLNO As String
    Private _FlagC9 As String
    Private _FlagC10 As String
    Private _FlagC11 As String
    Private _FlagC12 As String
    Private _FlagC13 As String
    Private _FlagC14 As String
    Private _FlagC15 As String
    Private _DateCessation As Double
    Private _DateResignation As Double
    Private _DateChangeDesignation As Double
    ''' <summary>
    ''' Sets every numeric field to zero and every string to "", so all 34 positions report a value
    ''' before anything is assigned. The Double fields take 0.0 and DOB takes 0.
    ''' </summary>
    Public Sub New()
        ' Passes "DirectorMas", the class name, to the base constructor first.
        MyBase.New("DirectorMas")
        ID = 0
        DIN = ""
        FName = ""
        MName = ""
        LName = ""
        DesignationID = 0
        PAN = ""
        PassPortNo = ""
        DOB = 0
        Gender = 0
        Flag_N1 = 0
        Flag_N2 = 0
        Flag_N3 = 0
        Flag_C1 = ""
        Flag_C2 = ""
        Flag_C3 = ""
        Flag_C4 = ""
        Flag_C5 = ""
        Flag_C6 = ""
        Flag_N4 = 0.0
        Flag_C7 = ""
        Flag_C8 = ""
        OcupationArea = ""
        DLNO = ""
        FlagC9 = ""
        FlagC10 = ""
        FlagC11 = ""
        FlagC12 = ""
        FlagC13 = ""
        FlagC14 = ""
        FlagC15 = ""
        DateCessation = 0.0
        DateResignation = 0.0
        DateChangeDesignation = 0.0

    End Sub

    ''' <summary>
    ''' Position 0, reported as an Integer column named "ID" in upper case, unlike the "Id" of
    ''' Address and DirectorAddress.
    ''' </summary>
    Public Property ID() As Integer

        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 1 to 4 (DIN, FName, MName, LName) are all VarChar.
    ''' </summary>
    Public Property DIN() As String

        Get
            Return _DIN
        End Get
        Set(ByVal value As String)
            _DIN = value
        End Set
    End Property

    Public Property FName() As String

        Get
            Return _FName
        End Get
        Set(ByVal value As String)
            _FName = value
        End Set
    End Property


    Public Property MName() As String

        Get
            Return _MName
        End Get
        Set(ByVal value As String)
            _MName = value
        End Set
    End Property


    Public Property LName() As String

        Get
            Return _LName
        End Get
        Set(ByVal value As String)
            _LName = value
        End Set
    End Property


    ''' <summary>
    ''' Position 5, an Integer that lies between the VarChar runs at 1 to 4 and 6 to 7.
    ''' </summary>
    Public Property DesignationID() As Integer

        Get
            Return _DesignationID
        End Get
        Set(ByVal value As Integer)
            _DesignationID = value
        End Set
    End Property


    ''' <summary>
    ''' Positions 6 and 7 (PAN, PassPortNo) are VarChar.
    ''' </summary>
    Public Property PAN() As String

        Get
            Return _PAN
        End Get
        Set(ByVal value As String)
            _PAN = value
        End Set
    End Property


    Public Property PassPortNo() As String

        Get
            Return _PassPortNo
        End Get
        Set(ByVal value As String)
            _PassPortNo = value
        End Set
    End Property

    ''' <summary>
    ''' Position 8 in the lookups, named "DOB". It is the only Long field and starts at 0.
    ''' </summary>
    Public Property DOB() As Long

        Get
            Return _DOB
        End Get
        Set(ByVal value As Long)
            _DOB = value
        End Set
    End Property


    ''' <summary>
    ''' Position 9. Gender and Flag_N1 to Flag_N3 form a run of Integer columns covering positions 9
    ''' to 12.
    ''' </summary>
    Public Property Gender() As Integer

        Get
            Return _Gender
        End Get
        Set(ByVal value As Integer)
            _Gender = value
        End Set
    End Property


    ''' <summary>
    ''' Flag_N1 is position 10, and Flag_N2 and Flag_N3 are 11 and 12. This class gives no meaning
    ''' to their values.
    ''' </summary>
    Public Property Flag_N1() As Integer

        Get
            Return _Flag_N1
        End Get
        Set(ByVal value As Integer)
            _Flag_N1 = value
        End Set
    End Property


    Public Property Flag_N2() As Integer

        Get
            Return _Flag_N2
        End Get
        Set(ByVal value As Integer)
            _Flag_N2 = value
        End Set
    End Property


    Public Property Flag_N3() As Integer

        Get
            Return _Flag_N3
        End Get
        Set(ByVal value As Integer)
            _Flag_N3 = value
        End Set
    End Property


    ''' <summary>
    ''' Positions 13 to 18 run from Flag_C1 to Flag_C6, all VarChar, and GetObjName spells them with
    ''' the underscore.
    ''' </summary>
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


    Public Property Flag_C4() As String

        Get
            Return _Flag_C4
        End Get
        Set(ByVal value As String)
            _Flag_C4 = value
        End Set
    End Property


    Public Property Flag_C5() As String

        Get
            Return _Flag_C5
        End Get
        Set(ByVal value As String)
            _Flag_C5 = value
        End Set
    End Property


    Public Property Flag_C6() As String

        Get
            Return _Flag_C6
        End Get
        Set(ByVal value As String)
            _Flag_C6 = value
        End Set
    End Property


    ''' <summary>
    ''' Position 19 sits between Flag_C6 and Flag_C7 rather than after Flag_N3. It is a Double, so
    ''' its type lookup gives OleDbType.Double, while Flag_N1 to Flag_N3 give Integer.
    ''' </summary>
    Public Property Flag_N4() As Double

        Get
            Return _Flag_N4
        End Get
        Set(ByVal value As Double)
            _Flag_N4 = value
        End Set
    End Property


    ''' <summary>
    ''' Positions 20 and 21 hold Flag_C7 and Flag_C8 as VarChar, still spelled with the underscore.
    ''' </summary>
    Public Property Flag_C7() As String

        Get
            Return _Flag_C7
        End Get
        Set(ByVal value As String)
            _Flag_C7 = value
        End Set
    End Property


    Public Property Flag_C8() As String

        Get
            Return _Flag_C8
        End Get
        Set(ByVal value As String)
            _Flag_C8 = value
        End Set
    End Property

    ''' <summary>
    ''' Position 22, VarChar. GetObjName reports the literal "OcupationArea", so renaming the
    ''' property alone leaves the reported name unchanged.
    ''' </summary>
    Public Property OcupationArea() As String

        Get
            Return _OcupationArea
        End Get
        Set(ByVal value As String)
            _OcupationArea = value
        End Set
    End Property


    ''' <summary>
    ''' Position 23, VarChar.
    ''' </summary>
    Public Property DLNO() As String

        Get
            Return _DLNO
        End Get
        Set(ByVal value As String)
            _DLNO = value
        End Set
    End Property


    ''' <summary>
    ''' Positions 24 to 30 run from FlagC9 to FlagC15 as VarChar. Unlike Flag_C1 to Flag_C8, their
    ''' reported names carry no underscore, so each field's spelling must be kept when editing
    ''' GetObjName.
    ''' </summary>
    Public Property FlagC9() As String

        Get
            Return _FlagC9
        End Get
        Set(ByVal value As String)
            _FlagC9 = value
        End Set
    End Property


    Public Property FlagC10() As String

        Get
            Return _FlagC10
        End Get
        Set(ByVal value As String)
            _FlagC10 = value
        End Set
    End Property


    Public Property FlagC11() As String

        Get
            Return _FlagC11
        End Get
        Set(ByVal value As String)
            _FlagC11 = value
        End Set
    End Property


    Public Property FlagC12() As String

        Get
            Return _FlagC12
        End Get
        Set(ByVal value As String)
            _FlagC12 = value
        End Set
    End Property


    Public Property FlagC13() As String

        Get
            Return _FlagC13
        End Get
        Set(ByVal value As String)
            _FlagC13 = value
        End Set
    End Property


    Public Property FlagC14() As String

        Get
            Return _FlagC14
        End Get
        Set(ByVal value As String)
            _FlagC14 = value
        End Set
    End Property


    Public Property FlagC15() As String

        Get
            Return _FlagC15
        End Get
        Set(ByVal value As String)
            _FlagC15 = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 31 to 33 hold DateCessation, DateResignation and DateChangeDesignation. Each is a
    ''' Double, reported as OleDbType.Double, and starts at 0.0.
    ''' </summary>
    Public Property DateCessation() As Double

        Get
            Return _DateCessation
        End Get
        Set(ByVal value As Double)
            _DateCessation = value
        End Set
    End Property


    Public Property DateResignation() As Double

        Get
            Return _DateResignation
        End Get
        Set(ByVal value As Double)
            _DateResignation = value
        End Set
    End Property


    Public Property DateChangeDesignation() As Double

        Get
            Return _DateChangeDesignation
        End Get
        Set(ByVal value As Double)
            _DateChangeDesignation = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the property at the current Pvt_Position, boxed as Object. Pvt_Position 22 gives
    ''' OcupationArea, and 31 gives DateCessation as a Double. Each case number must match the same
    ''' case in CurrObjOleDataType and GetObjName, since a caller reading all three at one position
    ''' gets the value, type and name together.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return DIN
            Case 2
                Return FName
            Case 3
                Return MName
            Case 4
                Return LName
            Case 5
                Return DesignationID
            Case 6
                Return PAN
            Case 7
                Return PassPortNo
            Case 8
                Return DOB
            Case 9
                Return Gender
            Case 10
                Return Flag_N1
            Case 11
                Return Flag_N2
            Case 12
                Return Flag_N3
            Case 13
                Return Flag_C1
            Case 14
                Return Flag_C2
            Case 15
                Return Flag_C3
            Case 16
                Return Flag_C4
            Case 17
                Return Flag_C5
            Case 18
                Return Flag_C6
            Case 19
                Return Flag_N4
            Case 20
                Return Flag_C7
            Case 21
                Return Flag_C8
            Case 22
                Return OcupationArea
            Case 23
                Return DLNO
            Case 24
                Return FlagC9
            Case 25
                Return FlagC10
            Case 26
                Return FlagC11
            Case 27
                Return FlagC12
            Case 28
                Return FlagC13
            Case 29
                Return FlagC14
            Case 30
                Return FlagC15
            Case 31
                Return DateCessation
            Case 32
                Return DateResignation
            Case 33
                Return DateChangeDesignation
            ' Any position outside 0 to 33 reaches this empty branch, and the function returns
            ' Nothing.
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Maps each position to its OleDbType. Positions 0, 5 and 8 to 12 give Integer, and 19 and 31
    ''' to 33 give Double; every other position from 1 to 30 gives VarChar. For Pvt_Position 19 the
    ''' result is Double, matching Flag_N4.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.Integer
            Case 1
                Return OleDb.OleDbType.VarChar
            Case 2
                Return OleDb.OleDbType.VarChar
            Case 3
                Return OleDb.OleDbType.VarChar
            Case 4
                Return OleDb.OleDbType.VarChar
            Case 5
                Return OleDb.OleDbType.Integer
            Case 6
                Return OleDb.OleDbType.VarChar
            Case 7
                Return OleDb.OleDbType.VarChar
            Case 8
                Return OleDb.OleDbType.Integer
            Case 9
                Return OleDb.OleDbType.Integer
            Case 10
                Return OleDb.OleDbType.Integer
            Case 11
                Return OleDb.OleDbType.Integer
            Case 12
                Return OleDb.OleDbType.Integer
            Case 13
                Return OleDb.OleDbType.VarChar
            Case 14
                Return OleDb.OleDbType.VarChar
            Case 15
                Return OleDb.OleDbType.VarChar
            Case 16
                Return OleDb.OleDbType.VarChar
            Case 17
                Return OleDb.OleDbType.VarChar
            Case 18
                Return OleDb.OleDbType.VarChar
            Case 19
                Return OleDb.OleDbType.Double
            Case 20
                Return OleDb.OleDbType.VarChar
            Case 21
                Return OleDb.OleDbType.VarChar
            Case 22
                Return OleDb.OleDbType.VarChar
            Case 23
                Return OleDb.OleDbType.VarChar
            Case 24
                Return OleDb.OleDbType.VarChar
            Case 25
                Return OleDb.OleDbType.VarChar
            Case 26
                Return OleDb.OleDbType.VarChar
            Case 27
                Return OleDb.OleDbType.VarChar
            Case 28
                Return OleDb.OleDbType.VarChar
            Case 29
                Return OleDb.OleDbType.VarChar
            Case 30
                Return OleDb.OleDbType.VarChar
            Case 31
                Return OleDb.OleDbType.Double
            Case 32
                Return OleDb.OleDbType.Double
            Case 33
                Return OleDb.OleDbType.Double
            ' Out of range, no Return runs, and the result is the enum default 0, OleDbType.Empty.
            Case Else
        End Select
    End Function

    ''' <summary>
    ''' Gives each column's name as a literal string boxed in Object. The texts equal the property
    ''' names, so Pvt_Position 24 yields "FlagC9" and 13 yields "Flag_C1".
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "DIN"
            Case 2
                Return "FName"
            Case 3
                Return "MName"
            Case 4
                Return "LName"
            Case 5
                Return "DesignationID"
            Case 6
                Return "PAN"
            Case 7
                Return "PassPortNo"
            Case 8
                Return "DOB"
            Case 9
                Return "Gender"
            Case 10
                Return "Flag_N1"
            Case 11
                Return "Flag_N2"
            Case 12
                Return "Flag_N3"
            Case 13
                Return "Flag_C1"
            Case 14
                Return "Flag_C2"
            Case 15
                Return "Flag_C3"
            Case 16
                Return "Flag_C4"
            Case 17
                Return "Flag_C5"
            Case 18
                Return "Flag_C6"
            Case 19
                Return "Flag_N4"
            Case 20
                Return "Flag_C7"
            Case 21
                Return "Flag_C8"
            Case 22
                Return "OcupationArea"
            Case 23
                Return "DLNO"
            Case 24
                Return "FlagC9"
            Case 25
                Return "FlagC10"
            Case 26
                Return "FlagC11"
            Case 27
                Return "FlagC12"
            Case 28
                Return "FlagC13"
            Case 29
                Return "FlagC14"
            Case 30
                Return "FlagC15"
            Case 31
                Return "DateCessation"
            Case 32
                Return "DateResignation"
            Case 33
                Return "DateChangeDesignation"
            ' Positions beyond 33 return Nothing.
            Case Else
        End Select
    End Function
End Class
''' <summary>
''' Holds three Integer columns at positions 0 to 2: Id, DirectorMasterId and AddressId. It follows
''' the same pattern as AuditorAddress.
''' </summary>
<Serializable()> _
Public Class DirectorAddress
    Inherits Entity_BaseClass

    Private _Id As Integer
    Private _DirectorMasterId As Integer
    Private _AddressId As Integer

    Public Sub New()
        ' Passes "DirectorAddress", the class name, to the base constructor. All three keys then
        ' start at 0.
        MyBase.New("DirectorAddress")
        Id = 0
        DirectorMasterId = 0
        AddressId = 0
    End Sub

    Public Property Id As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
        End Set
    End Property
    Public Property DirectorMasterId As Integer
        Get
            Return _DirectorMasterId
        End Get
        Set(value As Integer)
            _DirectorMasterId = value
        End Set
    End Property
    Public Property AddressId As Integer
        Get
            Return _AddressId
        End Get
        Set(value As Integer)
            _AddressId = value
        End Set
    End Property

    ''' <summary>
    ''' Positions 0 to 2 return Id, DirectorMasterId and AddressId. Any other position returns
    ''' Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return DirectorMasterId
            Case 2
                Return AddressId
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Every valid position maps to Integer. Others give OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.Integer
            Case 1
                Return OleDb.OleDbType.Integer
            Case 2
                Return OleDb.OleDbType.Integer
            Case Else
        End Select
    End Function

    ''' <summary>
    ''' Position 2 reports "AddressId" with a lower-case d, unlike the "AddressID" of AuditorAddress
    ''' and the two company classes.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "DirectorMasterId"
            Case 2
                Return "AddressId"
            Case Else
        End Select
    End Function
End Class
