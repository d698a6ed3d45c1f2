' Members that the pieces of cls_Dir3KYC use and no piece declares, written from their callers.
Partial Class cls_Dir3KYC
    Friend NotInheritable Class DataRef
        Public Const AppData As String = ""
        Public Const Conv As String = ""
        Public Const Masters As String = ""
        Public Const Num As String = ""
        Public Const Txt As String = ""
    End Class
End Class
