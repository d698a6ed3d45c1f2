' Members of Presentation that the main program's side panel reads: the entry the
' director list starts with and the id whose company details it shows. No file holds their values,
' so they are plain stand-ins holding the type's empty value.
Partial Public Class Presentation
    Public Shared DefaultDir As String = ""
    Public Shared DefaultDirectorId As Integer = 0
End Class
