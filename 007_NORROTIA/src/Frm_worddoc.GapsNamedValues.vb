' Members that Frm_worddoc uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class Frm_worddoc
    Private Const M_NEW_WORDDOC_ADDED As String = ""
    Private Const W2Caption As String = ""
    Private Const M_NOT_WORDDOC As String = ""
    Private Const M_OPEN_DOCUMENT_FILE As String = ""
    Private Const m_TBL01 As String = ""
    Private Const m_Sidc As String = ""
    Private Const M_PROCESSING As String = ""
    Private Const m_Contents As String = ""
    Private Const m_Check As String = ""
    Private Const m_Name_of_Document As String = ""
    Private Const m_Document As String = ""
    Private Const m_DOC21 As Integer = 0
    Friend WithEvents FrmInstance As New Form
    Private Const M_INITIATE_DOCUMENT_OPEN As String = ""
    Private Const M_DELETECONFIRM_WORDDOC As String = ""
    Private Const CURRENTLOCATION As String = ""
    Private Const M_DELETED_WORDDOC As String = ""
    Private Const GLOBALUSERCODE As String = ""
    Private Const m_withlv As String = ""
    Private Const M_SELECTDOC As String = ""
    Private Const M_DOC As String = ""
    Private Const m_AddDoc As String = ""
    Private Const m_DOCS As String = ""
    Private Const m_DOCX As String = ""
End Class
