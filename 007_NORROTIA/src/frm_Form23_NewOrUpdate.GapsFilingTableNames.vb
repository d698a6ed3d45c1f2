' Names frm_Form23_NewOrUpdate reads as NORROTIA.ENM23_H, NORROTIA.Form23 and NORROTIA.ENM23_FIELDS,
' written from its callers: the table Form23_BLL.GetData hands back (tblForm23, see Form23_DALC) and its columns.

''' <summary>The Form 23 filings table.</summary>
Friend NotInheritable Class ENM23_H
    Public Const TBL_FORM_23 As String = "tblForm23"
End Class

''' <summary>The columns shown in the list of Form 23 filings.</summary>
Friend NotInheritable Class Form23
    Public Const FORM_ID_H As String = "FORMNUMBER"
    ' tblForm23 keeps no creation date: the filing's date (saved beside its place, DataInput4) stands for it.
    Public Const DATE_CREATE_H As String = "dataInput4"
End Class

''' <summary>The key column that edit and delete read back from the hidden list column.</summary>
Friend NotInheritable Class ENM23_FIELDS
    Public Const FORM_IDENTIFICATION As String = "ID"
End Class
