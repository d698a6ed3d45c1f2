' Members that the pieces of frm_Form18_NewOrUpdate use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_Form18_NewOrUpdate
    Friend NotInheritable Class mdlPublicVariables
        Public Const gc_strAppName As String = ""
    End Class
    Friend NotInheritable Class UserCenter
        ' The company whose rows are listed and deleted (GetData and DeleteRec take it as Compid).
        Public Shared ReadOnly Property DealerCode As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
    End Class
    ' VB6.Format as the code calls it (Microsoft.VisualBasic.Compatibility's VB6 module): the value
    ' formatted with the pattern; an empty pattern gives the value's text.
    Friend NotInheritable Class VB6
        Public Shared Function Format(ByVal value As Object, Optional ByVal style As String = "") As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return Strings.Format(value, style)
        End Function
    End Class
End Class
