' Members that the pieces of frm_ViewSummary use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_ViewSummary
    Private AY_PeriodCy As Object
    Private AppStartPath As Object
    Private DisplaySummaryDetail As Object
    Private FreeVersion As Object
    Private MtitleXbrl As Object
    Friend NotInheritable Class RichText
        Public Shared Function fillValueEntryCellinTable(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function getDatasourceandElementType(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function fillRichTextCell(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function refreshandrestructurestontetags(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Friend NotInheritable Class SheetTypeVG
        Public Shared TableofSummary As Object
    End Class
    Private Varformname As Object
    Private frm_CWPAS_Name As Object
    ' The comparison a summary row opens (frm_CurrPreTaxComparison), as frm_Validationsumlist opens it.
    Private frm_CWP_Name As String = "Standalone"
    Private frm_Sch_Name As Object
    Private Function getleafValue(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
End Class
