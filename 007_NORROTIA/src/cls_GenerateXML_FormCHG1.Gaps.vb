' Members that the pieces of cls_GenerateXML_FormCHG1 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class cls_GenerateXML_FormCHG1
    Friend Function vpb(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function vpe(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function vpf(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function vpg(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
End Class
