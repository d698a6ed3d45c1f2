' Members that the pieces of frm_AddFootNote use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_AddFootNote
    Friend con As Object
    Friend frmMainXBRL As Object
    Friend NotInheritable Class tool
        Public Shared Function XbrlSetForm(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend NotInheritable Class XbrlTools
        Public Shared Function CDbNullToSqlNull(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
End Class
