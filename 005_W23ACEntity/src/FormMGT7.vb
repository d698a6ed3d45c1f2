Option Explicit On


''' <summary>
''' Annual-return data row keyed by Fyear and TagId. Unlike the classes above, it derives from
''' EntityBaseNew and also supplies its own table name, id, delete state and master link.
''' </summary>
<Serializable()>
Public Class FormMGT7
    Inherits EntityBaseNew

    ''' <summary>
    ''' Passes 11, the number of persisted positions 0 to 10. DeleteRow is a twelfth property but
    ''' has no position, so it is never returned as a column value.
    ''' </summary>
    Public Sub New()
        MyBase.New(11)
    End Sub
    Public Property Id() As Int64 = 0
    Public Property Fyear() As Int64 = 0
    Public Property DataInput() As String = ""
    Public Property TagId() As String = ""
    ''' <summary>The XBRL tag of the row, the same as TagId.</summary>
    Public ReadOnly Property XBRLTagId() As String
        Get
            Return TagId
        End Get
    End Property
    ''' <summary>
    ''' IsDeleted is stored as a column at position 4, while DeleteRow below is only reported
    ''' through IsDeleteRow and is not written as a column.
    ''' </summary>
    Public Property IsDeleted() As Integer = 0
    Public Property FlagC1() As String = ""
    Public Property FlagC2() As String = ""
    Public Property FlagC3() As String = ""
    Public Property FlagN1() As Double = 0
    Public Property FlagN2() As Double = 0
    Public Property FlagN3() As Double = 0
    Public Property DeleteRow() As Integer = 0


    ''' <summary>
    ''' Reads the inherited Position, not the Pvt_Position used by the Entity_BaseClass records.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Position

            Case 0
                Return Id
            Case 1
                Return Fyear
            Case 2
                Return DataInput
            Case 3
                Return TagId
            Case 4
                Return IsDeleted
            Case 5
                Return FlagC1
            Case 6
                Return FlagC2
            Case 7
                Return FlagC3
            Case 8
                Return FlagN1
            Case 9
                Return FlagN2
            Case 10
                Return FlagN3

        End Select
        Return Nothing
    End Function
    Public Overrides Function GetObjName() As Object
        Select Case Position

            Case 0
                Return "Id"
            Case 1
                Return "Fyear"
            Case 2
                Return "DataInput"
            Case 3
                Return "TagId"
            Case 4
                Return "IsDeleted"
            Case 5
                Return "FlagC1"
            Case 6
                Return "FlagC2"
            Case 7
                Return "FlagC3"
            Case 8
                Return "FlagN1"
            Case 9
                Return "FlagN2"
            Case 10
                Return "FlagN3"

        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' For a position outside 0 to 10, the final Return Nothing yields the zero value of OleDbType.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As System.Data.OleDb.OleDbType
        Select Case Position

            Case 0
                Return OleDb.OleDbType.BigInt
            Case 1
                Return OleDb.OleDbType.BigInt
            Case 2
                Return OleDb.OleDbType.VarChar
            Case 3
                Return OleDb.OleDbType.VarChar
            Case 4
                Return OleDb.OleDbType.Integer
            Case 5
                Return OleDb.OleDbType.VarChar
            Case 6
                Return OleDb.OleDbType.VarChar
            Case 7
                Return OleDb.OleDbType.VarChar
            Case 8
                Return OleDb.OleDbType.Double
            Case 9
                Return OleDb.OleDbType.Double
            Case 10
                Return OleDb.OleDbType.Double
        End Select
        Return Nothing
    End Function

    Public Overrides Function GetTableName() As String
        Return "frmMGT7"
    End Function

    Public Overrides Function GetId() As Int64
        Return Id
    End Function

    ''' <summary>
    ''' Returns the DeleteRow marker as set on this instance. It stays 0 unless a caller assigns it.
    ''' </summary>
    Public Overrides Function IsDeleteRow() As Integer
        Return DeleteRow
    End Function
    Public Overrides Function GetDelFlag() As String
        Return "ISDeleted"
    End Function
    ''' <summary>
    ''' The master link is kept in FlagN1 at position 8, a Double. The Int64 id is widened to Double
    ''' on assignment and then persisted with the other columns.
    ''' </summary>
    Public Overrides Sub SetMasterId(ByVal MasterID As Int64)

        FlagN1 = MasterID

    End Sub
End Class
