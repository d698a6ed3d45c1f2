' Members that princhg uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class princhg
    Private Const gstrSaveFilepath As String = ""
    ' The company whose directors sign: the company worked on.
    Private ReadOnly Property gstrclient As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private fileSign As System.Windows.Forms.DialogResult
End Class
