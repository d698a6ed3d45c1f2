' Members that the pieces of frm_DetailswrtCompaniesNew use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_DetailswrtCompaniesNew
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property AssemblyTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Function ConvertNull_EmptyStr(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    Friend Sub EP(ByVal arg1 As Object)
    End Sub
    ' The financial year chosen.
    Friend Function Get_FinancialYear() As Integer
        Return FinYear
    End Function
    ' The text an answer's item data holds ("" for none).
    Friend Function Get_Value(ByVal arg1 As Object) As String
        If arg1 Is Nothing OrElse IsDBNull(arg1) Then Return ""
        Return CStr(arg1)
    End Function
    ' Passed where the BLL takes the company id: the company worked on.
    Friend Function GetConstr() As Integer
        Return CLSCompny.c_CompId
    End Function
    ' The neighbouring pages, opened through the main window.
    Friend NotInheritable Class goFrmBSNotes
        Public Shared Sub Frm_ShareCapital()
            gg_MdiMain.Frm_ShareCapital()
        End Sub
        Public Shared Sub Open_frm_DetlSpecBnkNotes()
            gg_MdiMain.Open_frm_DetlSpecBnkNotes()
        End Sub
        Public Shared Sub frm_DetailedProfitLoss()
            gg_MdiMain.frm_DetailedProfitLoss()
        End Sub
    End Class
End Class
