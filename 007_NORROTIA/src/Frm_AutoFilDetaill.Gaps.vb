' Members that the pieces of Frm_AutoFilDetaill use and no piece declares, written from their callers.
Partial Class Frm_AutoFilDetaill
    Friend FORM_CAPTION As Object
    Friend NotInheritable Class VariableConstant
        Public Shared OpentypeIsInsert As Object
    End Class
    Friend GL_MainMenu As Object
    Friend GL_LblParentMenu As Object
    Friend NotInheritable Class ActionCombo
        Public Shared _Save As Object
    End Class
End Class
