' Members that the pieces of Frm_Period use and no piece declares, written from their callers.
Partial Class Frm_Period
    Friend NotInheritable Class enu_Convert
        Public Shared Function ConvertTo(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend ID As Object
    Friend NumberField As Object
    Friend Const ReportData As String = ""
    Friend WithEvents txt_117 As New TextBox
    Friend WithEvents txt_118 As New TextBox
End Class
