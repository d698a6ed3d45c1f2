' Members that the pieces of frm_GenerateXML23ACA use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_GenerateXML23ACA
    Friend NotInheritable Class msMakestr
        ' The value, or the default when it is missing.
        Public Shared Function IsNull(ByVal value As Object, ByVal defaultValue As Object) As Object
            Return CheckNullValue(value, defaultValue)
        End Function
        ' The value as text ("" when it is missing).
        Public Shared Function Math(ByVal value As Object) As String
            Return NullToString(value)
        End Function
        ' The screens' texts stay as the designer wrote them.
        Public Shared Function TranslateForm(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend NotInheritable Class Sessiondata
        ' The financial year worked on.
        Public Shared Function GetFinancialYear() As Integer
            Return FinYear
        End Function
        ' The company worked on.
        Public Shared ReadOnly Property Key As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Shared ReadOnly Property MsgTitle As String
            Get
                Return M_APP_NAME
            End Get
        End Property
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
