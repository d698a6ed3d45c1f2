' Members that the pieces of clsRtf use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class ClsRtf
    Friend NotInheritable Class EN
        Public Shared Function GetStringValue(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Friend NotInheritable Class W23ACCom
        Public Shared TableName As Object
        Public Shared RoleField As Object
    End Class
End Class
