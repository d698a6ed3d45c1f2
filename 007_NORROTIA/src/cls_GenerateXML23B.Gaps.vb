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
    Private Function NullValue(ByVal p1 As Object, Optional ByVal p2 As Object = Nothing) As Object
        Return Nothing
    End Function
    Private objClient As Object
End Class
