' Members that the pieces of Form_MBP use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Form_MBP
    ' Every BLL call passes it where the company id goes: the company worked on.
    Private ReadOnly Property ConnectionString As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    Private Sub InitOnceWithEventHandlers(ByVal p1 As Object)
    End Sub
    ''' <summary>A stored value, as text for "String"; Nothing, DBNull or blank gives 0 for "Integer" and "Numeric" and "" for other kinds.</summary>
    Private Function getValue_checkNULL(ByVal value As Object, ByVal kind As String) As Object
        If value Is Nothing OrElse IsDBNull(value) OrElse (kind <> "String" AndAlso value.ToString.Trim = "") Then Return If(kind = "Integer" OrElse kind = "Numeric", CObj(0), CObj(""))
        Return If(kind = "String", CObj(value.ToString), value)
    End Function
End Class
