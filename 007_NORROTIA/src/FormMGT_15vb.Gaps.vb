' Members that the pieces of FormMGT_15vb use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class FormMGT_15vb
    ' A table name the code hides: a plain stand-in holding "".
    Private ClsstringMDetail As String = ""
    Private ClsstringorderDownbymdetID As Object
    Private ClstrssMitemID As Object
    Private CollemsId As Object
    ' The name of the table this list is read from is a name the code hides: a plain stand-in holding "".
    Private CollemsName As String = ""
    Private Item1 As Object
    Private Item2 As Object
    Private Item3 As Object
    Private ItemOrderid As Object
    Private Function KillTask(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object) As Object
        Return Nothing
    End Function
    Private MitemIds As Object
    Private NamePDFMGT15 As Object
    Private OptiontitlMGT15 As Object
    ''' <summary>Null or DBNull as empty text.</summary>
    Private Function RegNull(ByVal p1 As Object) As Object
        If p1 Is Nothing OrElse IsDBNull(p1) Then Return ""
        Return CStr(p1)
    End Function
    Private knCoId As Object
    Private knTemp As Object
    Private knfinid As Object
    Private pdfportable As Object
    Private w23acCoDesc As Object
End Class
