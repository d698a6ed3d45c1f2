' Members that the pieces of ShareApplicationMaster use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_ShareApplicationMaster
    Private LastAction As Object
    Private MalaysiaID As Object
    Private Function ReturnCodeType(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function ReturnDesignationType(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function ReturnNationalityType(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function ReturnPositionType(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    ''' <summary>A stored value, or the given default when it is Nothing or DBNull.</summary>
    Private Function ReturnValueSingle(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    Private iMalaysiaCode As Object
    Private iNO_OF_DirectorID As Object
    Private mPublic As Object
End Class
