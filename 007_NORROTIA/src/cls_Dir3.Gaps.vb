' Members that the pieces of cls_Dir3 use and no piece declares, written from their callers.
Partial Class cls_Dir3
    Friend NotInheritable Class GeneralUtilities
        Public Shared Function CheckNull(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function CheckforBlanksFinal(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function NullToString(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend NotInheritable Class WinTax
        Public Const gblFinancialYear As String = ""
    End Class
End Class
