' Members that the pieces of Form23ACErrList use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Form23ACErrList
    Private MESSAGETYPE_MESSAGE As Object
End Class
