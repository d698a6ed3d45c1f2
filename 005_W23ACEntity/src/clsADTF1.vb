Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports W23ACEntity.FormADT1


''' <summary>
''' ADT1_AuditorDetails holds fourteen scalar fields at positions 0 to 13, exposed through the three
''' positional functions, plus a list field. The list has no position, so the positional database
''' layer never sees it; callers reach it only through its property.
''' </summary>
<Serializable()> _
Public Class ADT1_AuditorDetails
    Inherits Entity_BaseClass

#Region "Constructor"
    Public Sub New()
        ' The base constructor receives this class's own code string, which differs from the ones
        ' used by the other classes in these files.
        MyBase.New("I000001")

    End Sub


#End Region

#Region " Properties "
    ''' <summary>
    ''' _ID starts at 7. _AuditorId, _NoofFYear, _auditorsection3g and _MasterID have no
    ''' initializer, so they start at 0. Those starting values are what positions 0, 1, 4, 5 and 6
    ''' report for an object whose properties were never set.
    ''' </summary>
    Private _ID As Long = 7
    Private _AuditorId As Long
    ''' <summary>
    ''' PeriodForm and PeriodTo start as empty strings rather than Nothing, so positions 2 and 3
    ''' return an empty string for an unset object.
    ''' </summary>
    Private _PeriodForm As String = ""
    Private _PeriodTo As String = ""
    Private _NoofFYear As Long
    Private _auditorsection3g As Long
    Private _MasterID As Long

    ''' <summary>
    ''' The FlagN fields start at nonzero Doubles and are reported as Currency at positions 7 to 9.
    ''' The FlagC fields start empty and are reported as WChar at positions 10 to 13.
    ''' </summary>
    Private _FlagN1 As Double = 5.3734647545927821E-311
    Private _FlagN2 As Double = 5.3734648066660934E-311
    Private _FlagN3 As Double = 5.3734648587394047E-311

    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""

    ''' <summary>
    ''' The list is created with each instance, so a new object starts with an empty ArrayList, not
    ''' Nothing. Because the class is marked Serializable, binary serialization of this object also
    ''' walks every element in this ArrayList, so anything added must itself be serializable.
    ''' </summary>
    Private _AudTenureDetaisADT1lst As ArrayList = New ArrayList

    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal value As Long)
            _ID = value
        End Set
    End Property

    Public Property AuditorId() As Long
        Get
            Return _AuditorId
        End Get
        Set(ByVal value As Long)
            _AuditorId = value
        End Set
    End Property

    Public Property PeriodForm() As String
        Get
            Return _PeriodForm
        End Get
        Set(ByVal value As String)
            _PeriodForm = value
        End Set
    End Property

    Public Property PeriodTo() As String
        Get
            Return _PeriodTo
        End Get
        Set(ByVal value As String)
            _PeriodTo = value
        End Set
    End Property
    Public Property NoofFYear() As Long
        Get
            Return _NoofFYear
        End Get
        Set(ByVal value As Long)
            _NoofFYear = value
        End Set
    End Property
    Public Property auditorsection3g() As Long
        Get
            Return _auditorsection3g
        End Get
        Set(ByVal value As Long)
            _auditorsection3g = value
        End Set
    End Property

    Public Property MasterID() As Long
        Get
            Return _MasterID
        End Get
        Set(ByVal value As Long)
            _MasterID = value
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
    ''' <summary>
    ''' The getter returns the stored ArrayList itself, so items a caller adds to the returned list
    ''' land in this object. The setter replaces the whole list and will also store Nothing if given
    ''' it.
    ''' </summary>
    Public Property AudTenureDetaisADT1lst() As ArrayList
        Get
            Return _AudTenureDetaisADT1lst
        End Get
        Set(ByVal value As ArrayList)
            _AudTenureDetaisADT1lst = value
        End Set
    End Property

#End Region
#Region "Functions"
    ''' <summary>
    ''' Positions run from 0 to 13. For example, Pvt_Position = 4 returns _NoofFYear boxed as a
    ''' Long. Anything past 13 returns Nothing. No Case returns the tenure list, so saving through
    ''' this layer writes only these fourteen fields.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me._ID
            Case 1
                Return Me._AuditorId
            Case 2
                Return Me._PeriodForm
            Case 3
                Return Me._PeriodTo
            Case 4
                Return Me._NoofFYear
            Case 5
                Return Me._auditorsection3g
            Case 6
                Return Me._MasterID
            Case 7
                Return Me._FlagN1
            Case 8
                Return Me._FlagN2
            Case 9
                Return Me._FlagN3
            Case 10
                Return Me._FlagC1
            Case 11
                Return Me._FlagC2
            Case 12
                Return Me._FlagC3
            Case 13
                Return Me._FlagC4
        End Select
    End Function

    ''' <summary>
    ''' Each Case must stay aligned with CurrObjVal and GetObjName. For example, position 6 is
    ''' MasterID in all three and is reported here as BigInt. A position outside 0 to 13 returns
    ''' OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType


        Select Case Pvt_Position

            Case 0
                Return OleDbType.Double
            Case 1
                Return OleDbType.Currency
            Case 2
                Return OleDbType.DBTimeStamp
            Case 3
                Return OleDbType.DBTimeStamp
            Case 4
                Return OleDbType.BigInt
            Case 5
                Return OleDbType.Currency
            Case 6
                Return OleDbType.BigInt
            Case 7
                Return OleDbType.Currency 'Flagn1
            Case 8
                Return OleDbType.Currency 'Flagn2
            Case 9
                Return OleDbType.Currency 'Flagn3

            Case 10
                Return OleDbType.WChar 'FlagC1
            Case 11
                Return OleDbType.WChar 'FlagC2
            Case 12
                Return OleDbType.WChar 'FlagC3
            Case 13
                Return OleDbType.WChar 'FlagC4


        End Select

    End Function

    ''' <summary>
    ''' The names copy the property spelling exactly, including the lower-case start of
    ''' "auditorsection3g" at position 5 and "PeriodForm" at position 2. Changing either spelling
    ''' changes the column the layer uses.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position

            Case 0
                Return "ID"
            Case 1
                Return "AuditorId"
            Case 2
                Return "PeriodForm"
            Case 3
                Return "PeriodTo"
            Case 4
                Return "NoofFYear"
            Case 5
                Return "auditorsection3g"
            Case 6
                Return "MasterID"
            Case 7
                Return "FlagN1"
            Case 8
                Return "FlagN2"
            Case 9
                Return "FlagN3"
            Case 10
                Return "FlagC1"
            Case 11
                Return "FlagC2"
            Case 12
                Return "FlagC3"
            Case 13
                Return "FlagC4"


        End Select

    End Function

#End Region


End Class

''' <summary>
''' AudTenureDetaisADT1 holds one tenure entry: the appointed person, the start year FYear, the end
''' year EndFYear, a MasterID and the usual flag fields. It exposes these at positions 0 to 11
''' through the same three functions.
''' </summary>
<Serializable()> _
Public Class AudTenureDetaisADT1
    Inherits Entity_BaseClass

#Region "Constructor"
    Public Sub New()
        ' Like the other classes, it hands its own distinct code string to Entity_BaseClass.
        MyBase.New("I000010")

    End Sub


#End Region

#Region " Properties "
    ''' <summary>
    ''' Every numeric field starts at a nonzero value, and the string fields start empty. These are
    ''' the values sent for any property left unset.
    ''' </summary>
    Private _Id As Long = -65841

    Private _PersonAppointedAuditor As String = ""
    Private _FYear As Long = -65837
    Private _EndFYear As Long = -65836


    Private _FlagN1 As Double = 5.3734540775519714E-311
    ''' <summary>
    ''' Unlike FlagN1 and FlagN3, which are Doubles, FlagN2 holds a Long, so CurrObjVal at position
    ''' 5 yields a boxed Long.
    ''' </summary>
    Private _FlagN2 As Long = -65822
    Private _FlagN3 As Double = 5.3734541296252827E-311
    ''' <summary>
    ''' MasterID is declared after the flag numbers, and the positions follow declaration order, so
    ''' it is position 7 rather than sitting next to Id.
    ''' </summary>
    Private _MasterID As Long = -65820
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""
    Private _FlagC4 As String = ""


    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property

    Public Property PersonAppointedAuditor() As String
        Get
            Return _PersonAppointedAuditor
        End Get
        Set(ByVal value As String)
            _PersonAppointedAuditor = value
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
    Public Property EndFYear() As Long
        Get
            Return _EndFYear
        End Get
        Set(ByVal value As Long)
            _EndFYear = value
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
    Public Property FlagN2() As Long
        Get
            Return _FlagN2
        End Get
        Set(ByVal value As Long)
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
    Public Property MasterID() As Long
        Get
            Return _MasterID
        End Get
        Set(ByVal value As Long)
            _MasterID = value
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

#End Region
#Region "Functions"
    ''' <summary>
    ''' For example, Pvt_Position = 3 returns _EndFYear boxed as a Long, which pairs with the name
    ''' "EndFYear" from GetObjName. Any position past 11 returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me._Id
            Case 1
                Return Me._PersonAppointedAuditor
            Case 2
                Return Me._FYear
            Case 3
                Return Me._EndFYear
            Case 4
                Return Me._FlagN1
            Case 5
                Return Me._FlagN2
            Case 6
                Return Me._FlagN3
            Case 7
                Return Me._MasterID
            Case 8
                Return Me._FlagC1
            Case 9
                Return Me._FlagC2
            Case 10
                Return Me._FlagC3
            Case 11
                Return Me._FlagC4
        End Select
    End Function

    ''' <summary>
    ''' Id and MasterID are reported as BigInt, the year fields as Currency, and the FlagC strings
    ''' as WChar. A position outside 0 to 11 returns OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType


        Select Case Pvt_Position

            Case 0
                Return OleDbType.BigInt 'Id
            Case 1
                Return OleDbType.WChar
            Case 2
                Return OleDbType.Currency
            Case 3
                Return OleDbType.Currency
            Case 4
                Return OleDbType.Currency
            Case 5
                Return OleDbType.Currency
            Case 6
                Return OleDbType.Double
            Case 7
                Return OleDbType.BigInt
            Case 8
                Return OleDbType.WChar
            Case 9
                Return OleDbType.WChar
            Case 10
                Return OleDbType.WChar
            Case 11
                Return OleDbType.WChar


        End Select

    End Function

    ''' <summary>
    ''' The literal names must track both the property spelling and the position order used in
    ''' CurrObjVal. For example, position 7 yields "MasterID".
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position

            Case 0
                Return "Id"
            Case 1
                Return "PersonAppointedAuditor"
            Case 2
                Return "FYear"
            Case 3
                Return "EndFYear"
            Case 4
                Return "FlagN1"
            Case 5
                Return "FlagN2"
            Case 6
                Return "FlagN3"
            Case 7
                Return "MasterID"
            Case 8
                Return "FlagC1"
            Case 9
                Return "FlagC2"
            Case 10
                Return "FlagC3"
            Case 11
                Return "FlagC4"


        End Select

    End Function

#End Region

End Class
