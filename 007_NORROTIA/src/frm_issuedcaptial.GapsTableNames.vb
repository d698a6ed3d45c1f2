' Names that the pieces of this class use and no piece declares, written from their callers. They hold
' table and column names the code hides: plain stand-ins holding "".
Partial Public Class frm_issuedcaptial
    Private NotInheritable Class TableNames
        Public Const T_SHAREFOLIO_MEM As String = ""
        Public Const T_SHAREFOLIO_MBP As String = ""
        Public Const T_SHAREFOLIO_MBS As String = ""
    End Class
End Class
