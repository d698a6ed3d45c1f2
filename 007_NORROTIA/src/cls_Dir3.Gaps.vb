' Members that the pieces of cls_Dir3 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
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
