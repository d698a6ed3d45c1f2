' Members that frm_FORM66 uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_FORM66
    Private Const XBRLTable As Integer = 0
    Private Const TCompanyDetails As Integer = 0
    Private Const CNCompanyName As Integer = 0
    Private Const TCodeDirectors As Integer = 0
    Private Const CNCodeDirectorAddress As Integer = 0
    Private Const CNCodeDirectorPosition As Integer = 0
    Private Const CNCodeDirectorName As Integer = 0
    Private Const CNID As Integer = 0
    ' The Data column of the saved rows (tblGeneralInfo: ID, Data, ...).
    Private Const CNData As Integer = 1
End Class
