' Members that frm_ShareApplicationMaster_NewOrUpdate uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_ShareApplicationMaster_NewOrUpdate
    Friend WithEvents FmShareApplicationMDI As New Form
    Private Const ProjectSetting As String = ""
    Private Const getCompMasId As String = ""
    Private Const m_Union As String = ""

    ' A database value as text; "" for a null.
    Private Function getStr(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value.ToString
    End Function
End Class
