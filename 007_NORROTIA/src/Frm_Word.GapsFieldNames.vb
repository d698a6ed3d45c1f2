' Names that the pieces of this class use and no piece declares, written from their callers. They hold
' table and column names the code hides: plain stand-ins holding "".
Partial Public Class Frm_Word
    Private NotInheritable Class FieldName
        Public Const cId_Taxonomy As String = ""
        Public Const cDocFullPath As String = ""
        Public Const cDocName As String = ""
    End Class
End Class
