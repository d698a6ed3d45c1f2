Imports System.Data.OleDb

''' <summary>
''' Serializable; the binary serializer writes the hidden backing fields of the auto-implemented
''' properties below.
''' </summary>
<Serializable()> _
Public Class Form_AOC4

    Inherits Entity_BaseClass

    ''' <summary>
    ''' Auto-implemented properties: numbers start at 0 and the text ones at "" through their
    ''' initializers, and CurrObjVal reads them in this declared order as positions 0 to 10.
    ''' </summary>
    Public Property Id() As Int64
    Public Property FYear() As Int64
    Public Property DataInput() As String = ""
    Public Property DataInput1() As String = ""
    ''' <summary>
    ''' DataInput2 holds a whole number, unlike its two text neighbours.
    ''' </summary>
    Public Property DataInput2() As Int64
    Public Property FlagC1() As String = ""
    Public Property FlagC2() As String = ""
    Public Property FlagC3() As String = ""
    Public Property FlagN1() As Int64
    Public Property FlagN2() As Int64
    Public Property FlagN3() As Int64

    Public Sub New()
        ' Passes a fixed integer to the Entity_BaseClass constructor.
        MyBase.New(133)

        'Constructor
    End Sub


    ''' <summary>
    ''' Goes through the property getters, which return the backing fields unchanged, so a value set
    ''' on a property is what this returns for its position.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return FYear
            Case 2
                Return DataInput
            Case 3
                Return DataInput1
            Case 4
                Return DataInput2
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
            ' Any position outside 0 to 10 gives Nothing.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Types for the same eleven positions; positions 0, 1, 4 and 8 to 10 report BigInt, the rest
    ''' VarWChar.
    ''' </summary>
    Public Overrides Function CurrObjOleDataType() As OleDb.OleDbType
        Select Case Pvt_Position
            Case 0
                Return OleDbType.BigInt
            Case 1
                Return OleDbType.BigInt
            Case 2
                Return OleDbType.VarWChar
            Case 3
                Return OleDbType.VarWChar
            Case 4
                Return OleDbType.BigInt
            Case 5
                Return OleDbType.VarWChar
            Case 6
                Return OleDbType.VarWChar
            Case 7
                Return OleDbType.VarWChar
            Case 8
                Return OleDbType.BigInt
            Case 9
                Return OleDbType.BigInt
            Case 10
                Return OleDbType.BigInt
            ' Nothing here becomes OleDbType.Empty, the enum's zero value.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Names match the property names exactly, e.g. position 4 gives "DataInput2".
    ''' </summary>
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "FYear"
            Case 2
                Return "DataInput"
            Case 3
                Return "DataInput1"
            Case 4
                Return "DataInput2"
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
            Case Else
                Return Nothing
        End Select
    End Function
End Class
