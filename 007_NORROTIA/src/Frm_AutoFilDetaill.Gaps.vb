' Members that the pieces of Frm_AutoFilDetaill use and no piece declares, written from their callers.
Partial Class Frm_AutoFilDetaill
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property FORM_CAPTION As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend NotInheritable Class VariableConstant
        ' The open type the financial-parameter paths pass (SendOption(1)) when the dialog is shown
        ' before an entry screen: it closes as soon as the row is saved.
        Public Const OpentypeIsInsert As Integer = 1
    End Class
    Friend GL_MainMenu As Object
    Friend GL_LblParentMenu As Object
    Friend NotInheritable Class ActionCombo
        ' Passed where the BLL takes the company id.
        Public Shared ReadOnly Property _Save As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
    End Class
End Class
