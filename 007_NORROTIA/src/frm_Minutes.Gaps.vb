' Members that frm_Minutes uses and no piece declares, written from their callers.
' The table and column names are those WordUtility_DALC returns: GetTemplateMasterlist and
' GetTemplateMasterdata give TemplateMas, GetTemplate gives TemplateMas and TemplateNode. A minute is
' a TemplateMas row: TempName its name, TempDesc the corporate, FlagN2 its date, TempTypeN the ID of
' the template it was made from; the list keeps the row's ID in sub-item 3.
Partial Public Class frm_Minutes
    Private Const CONST_TABLE As String = "TemplateMas"
    Private Const CONST_COLUMN_TEMP_TYPEOFTEMP As String = "ID="
    Private Const CONST_COLUMN_TEMP_NAME As String = "TempName"
    Private Const CONST_COLUMN_TEMP_CREATEBY As String = "TempDesc"
    Private Const CONST_COLUMN_TEMP_FLAGN2 As String = "FlagN2"
    Private Const CONST_COLUMN_TEMP_FLAGN1 As String = "ID"
    Private Const CONST_COLUMN_TEMP_DESC As String = "TempTypeN"
    Private Const CONST_TABLE_MINUTEDATA As String = "TemplateNode"
    Private Const CONST_COLUMN_TEMPNODE_TAGNAME As String = "TagName"
    Private Const CONST_COLUMN_TEMPNODE_TAGDESC As String = "TagDesc"
    Private Const CONST_COLUMN_TEMPNODE_PARENTID As String = "ParentID"
    Private Const CONST_COLUMN_TEMPNODE_OrderID As String = "OrderID"
    Private Const CONST_COLUMN_TEMPNODE_TAGTYPE As String = "TagType"
    ' The second template frm_PanelleftMinut shows beside the minute: none.
    Private Const WORD_INSERTTAG_TABLE As Integer = 0
    Private Const err_01_SavedCompleted As String = ""
    Private Const TITLE_MESSAGE As String = ""
    Private Const CONST_COLUMN_TEMP_ID As String = "ID"
    Private NotInheritable Class EnumTypeOfTemplate
        Friend Const [enum_LW1] As Integer = 0
    End Class
End Class
