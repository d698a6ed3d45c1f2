' Members that the pieces of Frm_Period use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class Frm_Period
    Friend NotInheritable Class enu_Convert
        Public Shared Function ConvertTo(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend Const ID As String = "ID"
    Friend Const Data As String = "Data"
    Friend Const NumberField As String = ""
    ' The table GeneralInfo_BLL.GetData returns, and the filter on a label's element name (its Tag).
    Friend Const ReportData As String = "tblGeneralInfo"
    Friend Const txt_117 As String = "Elementname='"
    Friend Const txt_118 As String = "'"
End Class
