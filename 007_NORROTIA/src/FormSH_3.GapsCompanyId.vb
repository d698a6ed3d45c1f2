' Members that FormSH_3 uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class FormSH_3
    ' Every BLL call passes it where the company id goes: the company worked on.
    Private ReadOnly Property _isServer As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    Private Const _accountof As String = ""
End Class
