' Members that the pieces of cls_GenerateXML23B use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class cls_GenerateXML23B
    Private CHECKED_ATTR_VRT_LINE As Object
    Friend NotInheritable Class CommonModule
        Public Shared ERROR_DATA_AVAILABLE_IN_DB_AND_9_2_PART_A_NO_DATA_AVAILABLE_IN_SCREEN_OF_9_2 As Object
    End Class
    Friend NotInheritable Class ErrType
        Public Shared Err As Object
    End Class
    Private FORM_NAME_9_2 As Object
    Private Function GetNumValText(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function GetYesNoText(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private NOT_CHECKED_ATTR_VRT_LINE As Object
    ''' <summary>A stored value, or the given default when it is Nothing or DBNull.</summary>
    Private Function NullValue(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    Private objClient As Object
End Class
