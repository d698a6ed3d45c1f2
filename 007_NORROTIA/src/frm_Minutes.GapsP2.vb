' Members that frm_Minutes uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_Minutes
    Private Const CONST_TABLE As String = ""
    Private Const CONST_COLUMN_TEMP_TYPEOFTEMP As String = ""
    Private Const CONST_COLUMN_TEMP_NAME As String = ""
    Private Const CONST_COLUMN_TEMP_CREATEBY As String = ""
    Private Const CONST_COLUMN_TEMP_FLAGN2 As Integer = 0
    Private Const CONST_COLUMN_TEMP_FLAGN1 As Integer = 0
    Private Const CONST_COLUMN_TEMP_DESC As String = ""
    Private Const CONST_TABLE_MINUTEDATA As String = ""
    Private Const CONST_COLUMN_TEMPNODE_TAGNAME As Integer = 0
    Private Const CONST_COLUMN_TEMPNODE_TAGDESC As Integer = 0
    Private Const CONST_COLUMN_TEMPNODE_PARENTID As Integer = 0
    Private Const CONST_COLUMN_TEMPNODE_OrderID As Integer = 0
    Private Const CONST_COLUMN_TEMPNODE_TAGTYPE As Integer = 0
    Private Const WORD_INSERTTAG_TABLE As String = ""
    Private Const err_01_SavedCompleted As String = ""
    Private Const TITLE_MESSAGE As String = ""
    Private Const CONST_COLUMN_TEMP_ID As String = ""
    Private NotInheritable Class EnumTypeOfTemplate
        Friend Const [enum_LW1] As Integer = 0
    End Class
End Class
