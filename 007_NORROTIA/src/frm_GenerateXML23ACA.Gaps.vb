' Members that the pieces of frm_GenerateXML23ACA use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_GenerateXML23ACA
    Friend NotInheritable Class msMakestr
        Public Shared Function IsNull(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function Math(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function TranslateForm(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend NotInheritable Class Sessiondata
        Public Shared Function GetFinancialYear(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Const Key As String = ""
        Public Const MsgTitle As String = ""
    End Class
    ' The main window that child screens open in.
    Friend NotInheritable Class W23ACMain
        Public Shared ReadOnly Property newMain As Form
            Get
                Return gg_MdiMain
            End Get
        End Property
    End Class
End Class
