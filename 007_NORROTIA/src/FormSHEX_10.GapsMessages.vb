' Members that FormSHEX_10 uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class FormSHEX_10
    Private Const MSG304 As String = ""
    Private Const MSG26 As String = ""
    Private Const MSG305 As String = ""
    Private Const MSG16 As String = ""
    Private Const MSG271 As String = ""
    Private Const MSG306 As String = ""
    Private Const MSG81 As String = ""
    Private Const fno As String = ""
    Private Const MSG294 As String = ""
    Private Const MSG295 As String = ""
    Private Const MSG296 As String = ""
    Private Const MSG297 As String = ""
    Private Const MSG298 As String = ""
    Private Const MSG299 As String = ""
    Private Const SheetName_10 As String = ""
    Private Const Excel_file As String = ""
    Private Const qNum_Code_10 As String = ""
    Private Const MSG300 As String = ""
    Private Const MSG301 As String = ""
    Private Const MSG302 As String = ""
    Private Const MSG303 As String = ""
End Class
