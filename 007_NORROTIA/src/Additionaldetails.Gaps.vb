' Members that the pieces of Additionaldetails use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Additionaldetails
    Private clsXBRL As Object
End Class
