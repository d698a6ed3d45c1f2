Imports System.Data.SqlClient
Imports System.Data.OleDb


''' <summary>
''' Master_Form_DPT3 uses the same positional contract with thirteen positions, 0 to 12. Here
''' FrmType sits at 6 and the FlagC fields come before the FlagN fields, so position 6 is "FrmType"
''' here but "FlagN1" in MasterFormADT1.
''' </summary>
<Serializable()> _
Public Class Master_Form_DPT3
    Inherits Entity_BaseClass

#Region "Constructor"
    Public Sub New()
        ' This code string is this class's own and differs from the ones passed by the auditor
        ' form classes.
        MyBase.New("I000236")

    End Sub


#End Region
#Region " Properties "
    ''' <summary>
    ''' Id, Fyear and the FlagN fields start at nonzero values, and every string field starts empty.
    ''' An unset object therefore sends those values rather than Nothing.
    ''' </summary>
    Private _Id As Long = -66552
    Private _DataInput As String = ""
    Private _DataInput1 As String = ""
    Private _DataInput2 As String = ""
    Private _DataInput3 As String = ""
    Private _Fyear As Integer = -66548
    ''' <summary>
    ''' FrmType is an ordinary string field, reported as WChar at position 6 with the column name
    ''' "FrmType".
    ''' </summary>
    Private _FrmType As String = ""
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagC3 As String = ""

    Private _FlagN1 As Double = 5.3732889035906E-311

    Private _FlagN2 As Double = 5.3732897460332E-311
    Private _FlagN3 As Double = 5.3732905884758E-311


    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property

    Public Property DataInput() As String
        Get
            Return _DataInput
        End Get
        Set(ByVal value As String)
            _DataInput = value
        End Set
    End Property

    Public Property DataInput1() As String
        Get
            Return _DataInput1
        End Get
        Set(ByVal value As String)
            _DataInput1 = value
        End Set
    End Property
    Public Property DataInput2() As String
        Get
            Return _DataInput2
        End Get
        Set(ByVal value As String)
            _DataInput2 = value
        End Set
    End Property
    Public Property DataInput3() As String
        Get
            Return _DataInput3
        End Get
        Set(ByVal value As String)
            _DataInput3 = value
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

    Public Property FrmType() As String
        Get
            Return _FrmType
        End Get
        Set(ByVal value As String)
            _FrmType = value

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
#End Region
#Region "Functions"
    ''' <summary>
    ''' For example, Pvt_Position = 5 returns _Fyear boxed as an Integer, and position 10 returns
    ''' _FlagN1 as a Double. A position past 12 returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Me._Id
            Case 1
                Return Me._DataInput
            Case 2
                Return Me._DataInput1

            Case 3
                Return Me._DataInput2
            Case 4
                Return Me._DataInput3
            Case 5
                Return Me._Fyear
            Case 6
                Return Me._FrmType
            Case 7
                Return Me._FlagC1
            Case 8
                Return Me._FlagC2
            Case 9
                Return Me._FlagC3

            Case 10
                Return Me._FlagN1
            Case 11
                Return Me._FlagN2
            Case 12
                Return Me._FlagN3

        End Select
    End Function

    ''' <summary>
    ''' Fyear at position 5 is reported as SmallInt, the three FlagN fields at 10 to 12 as Currency,
    ''' and the strings as WChar. A position outside 0 to 12 returns OleDbType.Empty.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType


        Select Case Pvt_Position

            Case 0
                Return OleDbType.Integer
            Case 1
                Return OleDbType.WChar
            Case 2
                Return OleDbType.WChar
            Case 3
                Return OleDbType.WChar

            Case 4
                Return OleDbType.WChar
            Case 5
                Return OleDbType.SmallInt
            Case 6
                Return OleDbType.WChar
            Case 7
                Return OleDbType.WChar
            Case 8
                Return OleDbType.WChar
            Case 9
                Return OleDbType.WChar
            Case 10
                Return OleDbType.Currency
            Case 11
                Return OleDbType.Currency
            Case 12
                Return OleDbType.Currency


        End Select
    End Function

    ''' <summary>
    ''' These names must stay in the same order as CurrObjVal. Moving FrmType or the FlagC fields
    ''' requires the same move in all three functions, or values would be written under the wrong
    ''' column names.
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "DataInput"
            Case 2
                Return "DataInput1"
            Case 3
                Return "DataInput2"
            Case 4
                Return "DataInput3"
            Case 5
                Return "Fyear"
            Case 6
                Return "FrmType"
            Case 7
                Return "FlagC1"
            Case 8
                Return "FlagC2"
            Case 9
                Return "FlagC3"

            Case 10
                Return "FlagN1"
            Case 11
                Return "FlagN2"
            Case 12
                Return "FlagN3"


        End Select
    End Function


#End Region


End Class
