' Members that frm_FORM66 uses and no piece declares, written from their callers: the names of the
' tables and columns that XMLData66_BLL hands back.
Partial Public Class frm_FORM66
    ' The values saved for the year (GetData(FYear, ...): tblGeneralInfo, ID, Data, ...).
    Private Const XBRLTable As String = "tblGeneralInfo"
    ' The company's details: the table the data layer's second query fills (PARACOMP, read as ID).
    Private Const TCompanyDetails As String = "ID"
    Private Const CNCompanyName As String = "CompanyName"
    ' The signatories the company may sign with (GetData(CompID): ScheduleData, read as tbl_XMLData66).
    Private Const TCodeDirectors As String = "tbl_XMLData66"
    Private Const CNCodeDirectorName As String = "Auditor"
    Private Const CNCodeDirectorAddress As String = "Auditor_firm"
    Private Const CNCodeDirectorPosition As String = "Auditor_lastname"
    Private Const CNID As String = "ID"
    Private Const CNData As String = "Data"
End Class
