Option Explicit On


''' <summary>
''' Row for one foreign investor, holding name, address, incorporation date and country, share count
''' and percentage for an Fyear. It follows the same EntityBaseNew contract as FormMGT7.
''' </summary>
<Serializable()>
Public Class FormMGT7_FIIdtl
    Inherits EntityBaseNew

    ''' <summary>
    ''' Uses 15 positions, 0 to 14. DeleteRow, the sixteenth property, has no position.
    ''' </summary>
    Public Sub New()
        MyBase.New(15)
    End Sub
    Public Property Id() As Int64 = 0
    Public Property Inve_Name() As String = ""
    Public Property Address() As String = ""
    ''' <summary>
    ''' DateOfIncrop is held as an Int64 and persisted as BigInt rather than as a date type, so
    ''' callers must encode and decode the date themselves.
    ''' </summary>
    Public Property DateOfIncrop() As Int64 = 0
    Public Property CountryofIncrop() As String = ""
    ''' <summary>
    ''' Noofshare and Persentofshare are Doubles, so fractional share counts and percentages are
    ''' kept as given.
    ''' </summary>
    Public Property Noofshare() As Double = 0
    Public Property Persentofshare() As Double = 0
    Public Property Fyear() As Int64 = 0
    Public Property IsDeleted() As Integer = 0
    Public Property FlagC1() As String = ""
    Public Property FlagC2() As String = ""
    Public Property FlagC3() As String = ""
    Public Property FlagN1() As Double = 0
    Public Property FlagN2() As Double = 0
    Public Property FlagN3() As Double = 0
    Public Property DeleteRow() As Integer = 0


    ''' <summary>
    ''' Position 8 returns IsDeleted, so the delete state sits mid-row, between Fyear and the flag
    ''' columns. Positions outside 0 to 14 return Nothing.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position

            Case 0
                Return Id
            Case 1
                Return Inve_Name
            Case 2
                Return Address
            Case 3
                Return DateOfIncrop
            Case 4
                Return CountryofIncrop
            Case 5
                Return Noofshare
            Case 6
                Return Persentofshare
            Case 7
                Return Fyear
            Case 8
                Return IsDeleted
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
        Return Nothing
    End Function
    Public Overrides Function GetObjName() As Object
        Select Case Position

            Case 0
                Return "Id"
            Case 1
                Return "Inve_Name"
            Case 2
                Return "Address"
            Case 3
                Return "DateOfIncrop"
            Case 4
                Return "CountryofIncrop"
            Case 5
                Return "Noofshare"
            Case 6
                Return "Persentofshare"
            Case 7
                Return "Fyear"
            Case 8
                Return "IsDeleted"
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
        Return Nothing
    End Function
    ''' <summary>
    ''' Each case gives the OleDb type for the same position as CurrObjVal. For example, position 6
    ''' pairs Persentofshare with Double. Positions outside 0 to 14 return Nothing, the zero value
    ''' of OleDbType.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position

            Case 0
                Return OleDb.OleDbType.BigInt
            Case 1
                Return OleDb.OleDbType.VarChar
            Case 2
                Return OleDb.OleDbType.VarChar
            Case 3
                Return OleDb.OleDbType.BigInt
            Case 4
                Return OleDb.OleDbType.VarChar
            Case 5
                Return OleDb.OleDbType.Double
            Case 6
                Return OleDb.OleDbType.Double
            Case 7
                Return OleDb.OleDbType.BigInt
            Case 8
                Return OleDb.OleDbType.Integer
            Case 9
                Return OleDb.OleDbType.VarChar
            Case 10
                Return OleDb.OleDbType.VarChar
            Case 11
                Return OleDb.OleDbType.VarChar
            Case 12
                Return OleDb.OleDbType.Double
            Case 13
                Return OleDb.OleDbType.Double
            Case 14
                Return OleDb.OleDbType.Double
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Rows go to the FIIdetailMGT7 table, separate from the frmMGT7 table used by FormMGT7.
    ''' </summary>
    Public Overrides Function GetTableName() As String
        Return "FIIdetailMGT7"
    End Function

    Public Overrides Function GetId() As Int64
        Return Id
    End Function

    ''' <summary>
    ''' Returns DeleteRow, which stays 0 unless a caller sets it.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Integer
        Return DeleteRow
    End Function
    Public Overrides Function GetDelFlag() As String
        Return "ISDeleted"
    End Function
    ''' <summary>
    ''' MasterID is turned into text by an implicit conversion, then parsed back as a Double and
    ''' stored in FlagN1 at position 12. For example, 42 becomes "42" and then 42.0.
    ''' </summary>
    Public Overrides Sub SetMasterId(ByVal MasterID As Int64)

        FlagN1 = Double.Parse(MasterID)

    End Sub
End Class
