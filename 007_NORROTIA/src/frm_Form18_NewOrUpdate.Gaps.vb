' Members that the pieces of frm_Form18_NewOrUpdate use and no piece declares, written from their callers.
Partial Class frm_Form18_NewOrUpdate
    Friend NotInheritable Class mdlPublicVariables
        Public Const gc_strAppName As String = ""
    End Class
    Friend NotInheritable Class UserCenter
        Public Const DealerCode As String = ""
    End Class
End Class
