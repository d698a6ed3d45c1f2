''' <summary>
''' Three Integer columns at positions 0 to 2: Id, AuditorMasterId and AddressID.
''' </summary>
<Serializable()> _
Public Class AuditorAddress
    Inherits Entity_BaseClass

    Private _Id As Integer
    Private _AuditorMasterId As Integer
    Private _AddressID As Integer

    Public Sub New()
        ' Passes "AuditorAddress", the class name, to the base constructor. All three keys then
        ' start at 0.
        MyBase.New("AuditorAddress")
        Id = 0
        AuditorMasterId = 0
        AddressID = 0
    End Sub

    Public Property Id As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
        End Set
    End Property


    Public Property AuditorMasterId As Integer
        Get
            Return _AuditorMasterId
        End Get
        Set(value As Integer)
            _AuditorMasterId = value
        End Set
    End Property
    Public Property AddressID As Integer
        Get
            Return _AddressID
        End Get
        Set(value As Integer)
            _AddressID = value
        End Set
    End Property
    ''' <summary>
    ''' Returns Id, AuditorMasterId or AddressID for positions 0, 1 and 2, in the same order the
    ''' type and name lookups use.
    ''' </summary>
    Public Overrides Function CurrObjVal() As Object
        Select Case Pvt_Position
            Case 0
                Return Id
            Case 1
                Return AuditorMasterId
            Case 2
                Return AddressID
            ' Any other position returns Nothing here and in GetObjName. The type lookup gives
            ' OleDbType.Empty instead.
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Every valid position maps to OleDbType.Integer, since all three fields are Integers.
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
    Public Overrides Function GetObjName() As Object
        Select Case Pvt_Position
            Case 0
                Return "Id"
            Case 1
                Return "AuditorMasterId"
            Case 2
                Return "AddressID"
            Case Else
        End Select
    End Function
End Class
