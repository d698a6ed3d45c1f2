' Members that frm_Form2_NewOrUpdate uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_Form2_NewOrUpdate
    Private NotInheritable Class CommanVariable
        Friend Const [c_Form2Table] As String = ""
        Friend Const [c_FormxbrlID] As String = ""
        Friend Const [c_FormxbrlName] As String = ""
        Friend Const [c_Status] As String = ""
        Friend Const [fnew] As String = ""
        Friend Const [MessageboxTitle] As String = ""
        Friend Const [Msg_ConfirmDeleteForm] As String = ""
        Friend Const [Msg_FormDeleted] As String = ""
        Friend Const [Msg_FormNotDeletedWarngint] As String = ""
        Friend Const [pickFormFromAvailableForms] As String = ""
    End Class
End Class
