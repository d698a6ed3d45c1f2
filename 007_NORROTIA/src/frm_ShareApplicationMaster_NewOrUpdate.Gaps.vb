' Members that frm_ShareApplicationMaster_NewOrUpdate uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_ShareApplicationMaster_NewOrUpdate
    ' The editor opens as a child of the main window.
    Friend ReadOnly Property FmShareApplicationMDI As Form
        Get
            Return gg_MdiMain
        End Get
    End Property
    ' The message caption: the program's name.
    Private ReadOnly Property ProjectSetting As String
        Get
            Return MyVariables.ProjectName
        End Get
    End Property
    ' The company being worked on.
    Private ReadOnly Property getCompMasId As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    ' The company whose rows the lists load (set by Sendoption).
    Private ReadOnly Property m_Union As Integer
        Get
            Return m_idCompany
        End Get
    End Property

    ' A database value as text; "" for a null.
    Private Function getStr(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value.ToString
    End Function
End Class
