' Members that the pieces of MGTEx use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class MGTEx
    Friend Function ReplaceNC(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend vub As Object
    Friend vuc As Object
End Class
