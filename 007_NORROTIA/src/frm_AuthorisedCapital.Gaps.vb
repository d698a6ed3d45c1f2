' Members that the pieces of frm_AuthorisedCapital use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_AuthorisedCapital
    Private Sub AssignFormProperty(ByVal p1 As Object)
    End Sub
    ' Every BLL call passes SourceReg where the company id goes: the company worked on.
    Friend NotInheritable Class FromSource
        Public Shared ReadOnly Property SourceReg As Integer
            Get
                Return gCompanyID
            End Get
        End Property
    End Class
    Private Sub ResizeListViewColumns(ByVal p1 As Object)
    End Sub
    ''' <summary>Null or DBNull as empty text.</summary>
    Private Function ToSafeString(ByVal p1 As Object) As Object
        If p1 Is Nothing OrElse IsDBNull(p1) Then Return ""
        Return CStr(p1)
    End Function
    Private msg_title As Object
End Class
