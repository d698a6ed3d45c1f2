' Members that cls_GenerateXML_FormCHG4 uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False), except the XML tag
' pieces and date formats GenerateXml and getContent write with, which are given.
Partial Public Class cls_GenerateXML_FormCHG4
    Private Const GCN As String = "xbrli"
    Private Const CHG4_03 As Integer = 0
    Private Const YesCode As String = ""
    Private Const NoCode As String = ""
    Private Const TrueValue As String = ""
    Private Const FORMAT_DATE As String = "yyyy-MM-dd"
    Private Const FORMAT_YEAR As String = "yyyy"
    Private Const SO As String = ""
    Private Const CTXRefID As String = ""
    Private Const SC As String = ">"
    Private Const EOTS As String = "</"
    Private Const CNS As String = ":"
    Private Const EOT As String = "</"
    Private Const SESS_VslNo As Integer = 0
End Class
