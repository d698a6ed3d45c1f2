' Members that the pieces of clsRtf use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class ClsRtf
    Friend NotInheritable Class EN
        ''' <summary>Null or DBNull as empty text.</summary>
        Public Shared Function GetStringValue(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
            Return CStr(args(0))
        End Function
    End Class
    Friend NotInheritable Class W23ACCom
        Public Shared TableName As Object
        Public Shared RoleField As Object
    End Class
End Class
