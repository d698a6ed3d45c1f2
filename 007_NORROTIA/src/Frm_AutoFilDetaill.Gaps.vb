' Members that the pieces of Frm_AutoFilDetaill use and no piece declares, written from their callers.
Partial Class Frm_AutoFilDetaill
    Friend FORM_CAPTION As Object
    Friend NotInheritable Class VariableConstant
        Public Shared OpentypeIsInsert As Object
    End Class
    Friend NotInheritable Class GL_MainMenu
        Public Shared Function LoadSettings(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class GL_LblParentMenu
        Public Shared Function LoadSettings(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class ActionCombo
        Public Shared _Save As Object
    End Class
End Class
