' Members that the pieces of frm_LogIN use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_LogIN
    Private CDK_1 As Object
    Private CDK_2 As Object
    Private CDK_3 As Object
    Private DLLp As Object
    Private LNTh As Object
    Private Function RL(ByVal p1 As Object, Optional ByVal p2 As Object = Nothing) As Object
        Return Nothing
    End Function
    Private RL_msgBox_Cation As Object
    Private Spath As Object
    Private blnIsActivated As Object
    Private blnIsDemo As Object
    Private blnIsRegistered As Object
    Private blnRegisterFromMenu As Object
    Private intCompanyCode As Object
    Private intDaysLeft As Object
    Private sCoCode As Object
    Private sCompany As Object
    Private sFILEINfo As Object
End Class
