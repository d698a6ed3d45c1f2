Imports System.Data.OleDb

''' <summary>
''' Serializable, so the twelve private fields below, with their names and types, make up the
''' serialized form.
''' </summary>
<Serializable()> _
Public Class Form1A_tbl2 : Inherits Entity_BaseClass
    ''' <summary>
    ''' The name passed to the base constructor, "tblForm1A", differs from the class name
    ''' Form1A_tbl2, so the two cannot be matched by spelling alone.
    ''' </summary>
    Public Sub New()
        MyBase.New("tblForm1A")
    End Sub

    ''' <summary>
    ''' This record has no Amount, ElementName or FYear. Position 1 is FrmType here, where the other
    ''' records put Amount, so a caller must not reuse another class's positions.
    ''' </summary>
    Private _ID As Integer = 0
    Private _FrmType As String = ""
    Private _DataInput1 As String = ""
    Private _DataInput2 As String = ""
    Private _DataInput3 As String = ""
    Private _DataInput4 As String = ""
    Private _DataInput5 As String = ""
    Private _FlagC1 As String = ""
    Private _FlagC2 As String = ""
    Private _FlagN1 As Double = 0.0
    Private _FlagN2 As Double = 0.0
    ''' <summary>
    ''' DelFlag is a Double and the last field, at position 11. Like FlagN1 and FlagN2 at 9 and 10,
    ''' it is reported as Double.
    ''' </summary>
    Private _DelFlag As Double = 0.0

    ''' <summary>
    ''' The properties are plain pass-throughs to their fields and validate nothing.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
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
    Public Property DataInput4() As String
        Get
            Return _DataInput4
        End Get
        Set(ByVal value As String)
            _DataInput4 = value
        End Set
    End Property
    Public Property DataInput5() As String
        Get
            Return _DataInput5
        End Get
        Set(ByVal value As String)
            _DataInput5 = value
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
    Public Property DelFlag() As Double
        Get
            Return _DelFlag
        End Get
        Set(ByVal value As Double)
            _DelFlag = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the field at Pvt_Position 0 to 11 as an Object. Position 2 gives DataInput1 and
    ''' position 11 gives DelFlag as a boxed Double. Position 12, or any negative value, matches
    ''' nothing and returns Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal()
        Select Case Pvt_Position
            Case 0
                Return ID
            Case 1
                Return FrmType
            Case 2
                Return DataInput1
            Case 3
                Return DataInput2
            Case 4
                Return DataInput3
            Case 5
                Return DataInput4
            Case 6
                Return DataInput5
            Case 7
                Return FlagC1
            Case 8
                Return FlagC2
            Case 9
                Return FlagN1
            Case 10
                Return FlagN2
            Case 11
                Return DelFlag

        End Select
    End Function

    ''' <summary>
    ''' ID at 0 is BigInt. FrmType, DataInput1 to DataInput5 and FlagC1 to FlagC2, at 1 to 8, are
    ''' VarChar. Positions 9 to 11 are Double. Out-of-range positions give OleDbType.Empty, the
    ''' enum's value 0.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDb.OleDbType.BigInt
            Case 1
                Return OleDb.OleDbType.VarChar
            Case 2
                Return OleDb.OleDbType.VarChar
            Case 3
                Return OleDb.OleDbType.VarChar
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
                Return OleDb.OleDbType.Double
            Case 10
                Return OleDb.OleDbType.Double
            Case 11
                Return OleDb.OleDbType.Double

        End Select
    End Function

    ''' <summary>
    ''' Names match the property names at each of the 12 positions. Adding a field after DelFlag
    ''' means adding Case 12 here and in both methods above.
    ''' </summary>
    Public Overrides Function GetObjName()
        Select Case Pvt_Position
            Case 0
                Return "ID"
            Case 1
                Return "FrmType"
            Case 2
                Return "DataInput1"
            Case 3
                Return "DataInput2"
            Case 4
                Return "DataInput3"
            Case 5
                Return "DataInput4"
            Case 6
                Return "DataInput5"
            Case 7
                Return "FlagC1"
            Case 8
                Return "FlagC2"
            Case 9
                Return "FlagN1"
            Case 10
                Return "FlagN2"
            Case 11
                Return "DelFlag"

        End Select
    End Function

End Class
