' Members that Clssh10 uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class Clssh10
    Private Const ConstImgTblPathMain As String = ""
    Private Const clsReport_SH_10 As String = ""
    Private Const ConstImgTblPathStamp As String = ""
    Private Const clsXML As String = ""
End Class
