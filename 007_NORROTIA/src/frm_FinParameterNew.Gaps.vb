' Members that the pieces of frm_FinParameterNew use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_FinParameterNew
    Private FSChoise As Object
    Private Sub FormatObject(ByVal p1 As Object)
    End Sub
    Friend NotInheritable Class ItemTextConst
        ' The tags of these items, named like the other items' tags.
        Public Const net_capital_budget_north_america_C1 As String = "net_capital_budget_north_america_C1"
        Public Const manpower_C1 As String = "manpower_C1"
        Public Const total_turnover_receive_C1 As String = "total_turnover_receive_C1"
        Public Const comparative_period_restated_because_of_adoption_IFRS8_C1 As String = "comparative_period_restated_because_of_adoption_IFRS8_C1"
    End Class
    ' Writes one item at the next free row (startrow): its number in A, its text in the label column,
    ' its tag and the entry flag (1: an amount row that the save and the load read) in the hidden columns.
    Private Sub SetItemRow(ByVal labelColumn As Object, ByVal itemNo As Object, ByVal p3 As Object, ByVal p4 As Object, ByVal text As Object, ByVal p6 As Object, ByVal tag As Object, ByVal p8 As Object)
        xls.ActiveSheet.Range("A" & startrow).Value = itemNo
        xls.ActiveSheet.Range(labelColumn & startrow).Value = text
        xls.ActiveSheet.Range(orderFin._TAG_CC & startrow).Value = tag
        xls.ActiveSheet.Range(orderFin._F_Type_CC & startrow).Value = 1
        startrow += 1
    End Sub
    Private Sub SetTitleCell(ByVal cell As Object, ByVal row As Object, ByVal columns As Object, ByVal text As Object)
        xls.ActiveSheet.Range(cell).Value = text
    End Sub
    Private WC2013 As Object
    ''' <summary>A stored or typed value; nothing (also an empty cell) gives 0 for the number kinds "I" and "D", "" otherwise.</summary>
    Private Function astr(ByVal value As Object, Optional ByVal kind As String = "") As Object
        Dim number As Boolean = kind = "I" OrElse kind = "D"
        If value Is Nothing OrElse IsDBNull(value) OrElse (number AndAlso Trim(CStr(value)) = "") Then Return If(number, CObj(0), CObj(""))
        Return value
    End Function
    ' The sheet's layout: item rows from row 5 with the number in A, the label in B and the amount
    ' in C; the tag, the entry flag, the stored row id and a note in D to G; the title in A1; the two
    ' single amounts and the amount the check compares below the items. No row or column is locked
    ' by the key handler (0).
    Private ReadOnly orderFin As New SheetLayout
    Private NotInheritable Class SheetLayout
        Public ReadOnly _txt_DoKhop_q1_CD As String = "A1"
        Public ReadOnly _txt_DoKhop_CC As String = "C"
        Public ReadOnly _TAG_CC As String = "D"
        Public ReadOnly _F_Type_CC As String = "E"
        Public ReadOnly _txt_ID_CC As String = "F"
        Public ReadOnly _txt_GhiChu_CC As String = "G"
        Public ReadOnly _turnover_receive_CD As String = "C52"
        Public ReadOnly _temp_013_CE As String = "C53"
        Public ReadOnly _Descpite_CE As String = "C54"
        Public ReadOnly _txt_q2, _txt_q3, _txt_q4, _jan_01_Header_CE, _DESCRIPTION_CF, _expenditure_addtional_CF, _pollution_abatement_expenditure_CF As Integer
    End Class

    ' FinancialParameter_BLL.GetData gives the parameters as table "data" (TagName, Amount, ID,
    ' FlagC1); the sheet reads them as TABLE_FinancialParameters (Summary, Unit, ID, Description) and
    ' looks the set values up in ITEM_Financial_FS.
    Private Function SheetTables(ByVal ds As DataSet) As DataSet
        If ds Is Nothing OrElse ds.Tables("data") Is Nothing Then Return ds
        Dim t As DataTable = ds.Tables("data")
        t.TableName = "TABLE_FinancialParameters"
        t.Columns.Add("Summary", GetType(String), "TagName") : t.Columns.Add("Unit", GetType(Double), "Amount") : t.Columns.Add("Description", GetType(String), "FlagC1")
        Dim items As DataTable = t.Copy()
        items.TableName = "ITEM_Financial_FS"
        ds.Tables.Add(items)
        ' The two single amounts go to their cells, and their row ids to the ids the save passes.
        For Each r As DataRow In t.Select("TagName IN ('turnover_receive_C1', 'temp_013_C1')")
            Dim turnover As Boolean = CStr(r("TagName")) = "turnover_receive_C1"
            xls.ActiveSheet.Range(If(turnover, orderFin._turnover_receive_CD, orderFin._temp_013_CE)).Value = r("Amount")
            If turnover Then prestartrow = CInt(r("ID")) Else vl_finalrow = CInt(r("ID"))
        Next
        Return ds
    End Function
End Class
