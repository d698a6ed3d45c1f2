' Members that the pieces of frm_Form23_NewOrUpdate use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_Form23_NewOrUpdate
    ' Each shown column takes the width of its widest text; the hidden id column (width 0) stays hidden.
    Friend Sub AutoFitColumnWidth(ByVal list As ListView)
        For Each col As ColumnHeader In list.Columns
            If col.Width > 0 Then col.Width = -2
        Next
    End Sub
    Friend NotInheritable Class ENMR
        Public Shared Resource_Err_Info As Object
    End Class
    ' The window the opened filing is shown in: the main window.
    Friend ReadOnly Property frm_menu23AC_xbrl As Form
        Get
            Return gg_MdiMain
        End Get
    End Property
    Friend NotInheritable Class GlobalVar
        Public Const ApplicationName As String = ""
        ' The company whose rows are listed and deleted, and the year GetData takes with it.
        Public Shared ReadOnly Property BaseCompanyID As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Shared ReadOnly Property GetUserID As Integer
            Get
                Return GlobalVariables.CurrentYear
            End Get
        End Property
    End Class
End Class
