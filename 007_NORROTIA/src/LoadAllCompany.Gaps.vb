' Members that the pieces of LoadAllCompany use and no piece declares, written from their callers.
Partial Class LoadAllCompany
    Friend Function Convert2String(ByVal arg1 As Object, Optional ByVal arg2 As Object = Nothing) As String
        Return ""
    End Function
    Friend Function CStrFC(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend CurrentCompanyID As Object
    Friend Const CurrentCompanyName As String = ""
End Class
