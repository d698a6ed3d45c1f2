' Members that the pieces of clsprintMGT use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class ClsprintMGT
    Friend NotInheritable Class ClsGeneralPrint
        Public Shared Function GetnodeHTinfoBycollectionObj(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function Assignvaluetonode(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function CopyRtfTree(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function CleanRtfTree(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private Function FnX(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
    Friend NotInheritable Class Win_Main
        Public Shared CompanyMasterID As Object
        Public Shared AuthorisedCapitalWords As Object
        Public Shared Function getprinthtmpap_Shareamount(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared vwcaption As Object
    End Class
End Class
