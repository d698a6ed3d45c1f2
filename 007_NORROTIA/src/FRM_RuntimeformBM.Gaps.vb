' Members that the pieces of frm_RuntimeformBM use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_RuntimeformBM
    Public blnOk As Object
    Friend WithEvents grpDynamic As New GroupBox
    Public Function ht_replacedata(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Public ht_RepOfficerData As Object
    Friend NotInheritable Class Webtelctrl
        Public Shared Function NullToString(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function NullToValue(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Public boolflagconfirm As Boolean
    Public ControlHash As New Hashtable
    Public myHash As New Hashtable
    Public WithEvents tbDoc4 As New TabPage
End Class
