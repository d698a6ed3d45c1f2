Imports AdvancedDataGridView
Imports W23ACBLL
Imports WebUtilCs.WebUtility
Imports WebUtilCs.tblUser
Imports WebUtilCs.tblModule
Imports WebUtilCs.WebFormManager
Imports WebUtilCs.WebValidator
Imports W23ACBLL.tblUser_BLL
Imports W23ACBLL.tblCompany_BLL
Imports W23ACBLL.Taxonomy_BLL
Imports W23ACBLL.FinancialTag_BLL
Imports W23ACEntity.Taxonomy_ENT
Imports W23ACEntity.FinancialTag_ENT
Imports WebControlCS.IndexFields
Imports WebControlCS.IndexFieldTypes
Imports NORROTIA.frm_ReportMapping
Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Year key used both as the FYear of current-year tags and as the wins_year_trans filter when
    ''' FindTransId looks up existing current-year rows.
    ''' </summary>
    Dim XBRL_LinkroleCurrentYear As Integer
    Dim XBRL_LinkrolePreviousYear As Integer

    ''' <summary>
    ''' Holds the FinMAST table that FindTransId searches for existing transaction ids of a header.
    ''' </summary>
    Dim dsTransIndexDefinition As DataSet
    ''' <summary>
    ''' Written into FlagN2 of each previous-year tag added by Save_Table17_aoc4; current-year tags
    ''' never have it assigned here.
    ''' </summary>
    Dim ParentTransId As Integer

    ''' <summary>
    ''' Works through two header sections in order, a sum and then a difference, adds their tags to
    ''' a single FinancialTag_BLL, and commits everything with one Insert at the end. The second
    ''' section reads the first header's freshly written totals, so the sections must not be
    ''' reordered.
    ''' </summary>
    Private Sub Save_Table17_aoc4()
        Dim objDataRowCurrentYear, objDataRowPreviousYear As TreeGridNode
        Dim Subtotal_CY, Subtotal_PY As Double
        Dim HeaderCode As String
        Dim objFinTagBll As New FinancialTag_BLL
        Dim obj_excp As BrasatiaException.BrasatiaException

        ' Both are reset to 0 by every FindTransId call, so each section sees only the ids of its
        ' own header.
        Dim ID_CY, ID_PY As Integer
        ID_CY = 0
        ID_PY = 0

        '---(Q1)Particular of other provision,other receivable----------------------
        HeaderCode = aasx("Q1Q15aoc4")
        ' An empty result from aasx means the element has no FinTran row, and the whole section is
        ' skipped.
        If HeaderCode.Trim.Length > 0 Then
            FindTransId(HeaderCode, ID_CY, ID_PY)

            objDataRowCurrentYear = FindNodeByCode(HeaderCode)
            ' If this node is missing it stays Nothing, and the second section then skips its
            ' subtraction.
            If objDataRowCurrentYear IsNot Nothing Then

                Subtotal_CY = 0.0
                Subtotal_PY = 0.0

                Dim row5mCY, row6mCY, row7mCY, row8mnCY, row12PCY, row13sbCY, row17cpCY, row18othCY, row20oinCY As TreeGridNode
                Dim row5mPY, row6mPY, row7mPY, row8mnPY, row12PPY, row13sbPY, row17cpPY, row18othPY, row20oinPY As TreeGridNode

                row5mCY = FindNodeByCode(aasx("Q1Q5maoc4"))
                row5mPY = FindNodeByCode(aasx("Q1Q5maoc4pw"))

                row6mCY = FindNodeByCode(aasx("Q1Q6maoc4"))
                row6mPY = FindNodeByCode(aasx("Q1Q6maoc4pw"))

                row7mCY = FindNodeByCode(aasx("Q1Q7maoc4"))
                row7mPY = FindNodeByCode(aasx("Q1Q7maoc4pw"))

                row8mnCY = FindNodeByCode(aasx("Q1Q8mnaoc4"))
                row8mnPY = FindNodeByCode(aasx("Q1Q8mnaoc4pw"))

                row12PCY = FindNodeByCode(aasx("Q1Q12aoc4"))
                row12PPY = FindNodeByCode(aasx("Q1Q12aoc4pw"))

                row13sbCY = FindNodeByCode(aasx("Q1Q13aoc4"))
                row13sbPY = FindNodeByCode(aasx("Q1Q13aoc4pw"))

                row17cpCY = FindNodeByCode(aasx("Q1Q17aoc4"))
                row17cpPY = FindNodeByCode(aasx("Q1Q17aoc4pw"))

                row18othCY = FindNodeByCode(aasx("Q1Q18aoc4"))
                row18othPY = FindNodeByCode(aasx("Q1Q18aoc4pw"))

                row20oinCY = FindNodeByCode(aasx("Q1Q20aoc4"))
                row20oinPY = FindNodeByCode(aasx("Q1Q20aoc4pw"))

                ' Each node is tested for Nothing before its cell is read. The previous-year total is
                ' built from the Amount_CY cell of the paired pw node, not from an Amount_PY cell.
                ' Val turns text with no leading number into 0.
                If row5mCY IsNot Nothing Then
                    Subtotal_CY = Subtotal_CY + Val(row5mCY.Cells("Amount_CY").Value)
                    If row5mPY IsNot Nothing Then Subtotal_PY = Subtotal_PY + Val(row5mPY.Cells("Amount_CY").Value)
                End If

                If row6mCY IsNot Nothing Then
                    Subtotal_CY = Subtotal_CY + Val(row6mCY.Cells("Amount_CY").Value)
                    If row6mPY IsNot Nothing Then Subtotal_PY = Subtotal_PY + Val(row6mPY.Cells("Amount_CY").Value)
                End If

                If row7mCY IsNot Nothing Then
                    Subtotal_CY = Subtotal_CY + Val(row7mCY.Cells("Amount_CY").Value)
                    If row7mPY IsNot Nothing Then Subtotal_PY = Subtotal_PY + Val(row7mPY.Cells("Amount_CY").Value)
                End If

                If row8mnCY IsNot Nothing Then
                    Subtotal_CY = Subtotal_CY + Val(row8mnCY.Cells("Amount_CY").Value)
                    If row8mnPY IsNot Nothing Then Subtotal_PY = Subtotal_PY + Val(row8mnPY.Cells("Amount_CY").Value)
                End If

                If row12PCY IsNot Nothing Then
                    Subtotal_CY = Subtotal_CY + Val(row12PCY.Cells("Amount_CY").Value)
                    If row12PPY IsNot Nothing Then Subtotal_PY = Subtotal_PY + Val(row12PPY.Cells("Amount_CY").Value)
                End If

                If row13sbCY IsNot Nothing Then
                    Subtotal_CY = Subtotal_CY + Val(row13sbCY.Cells("Amount_CY").Value)
                    If row13sbPY IsNot Nothing Then Subtotal_PY = Subtotal_PY + Val(row13sbPY.Cells("Amount_CY").Value)
                End If

                If row17cpCY IsNot Nothing Then
                    Subtotal_CY = Subtotal_CY + Val(row17cpCY.Cells("Amount_CY").Value)
                    If row17cpPY IsNot Nothing Then Subtotal_PY = Subtotal_PY + Val(row17cpPY.Cells("Amount_CY").Value)
                End If

                If row18othCY IsNot Nothing Then
                    Subtotal_CY = Subtotal_CY + Val(row18othCY.Cells("Amount_CY").Value)
                    If row18othPY IsNot Nothing Then Subtotal_PY = Subtotal_PY + Val(row18othPY.Cells("Amount_CY").Value)
                End If
                If row20oinCY IsNot Nothing Then
                    Subtotal_CY = Subtotal_CY + Val(row20oinCY.Cells("Amount_CY").Value)
                    If row20oinPY IsNot Nothing Then Subtotal_PY = Subtotal_PY + Val(row20oinPY.Cells("Amount_CY").Value)
                End If

                ' Writing the subtotals back to the header row lets the second section reuse them.
                ' The tags below are built from these cells, so they carry exactly the displayed
                ' totals.
                objDataRowCurrentYear.Cells("Amount_CY").Value = Subtotal_CY
                objDataRowCurrentYear.Cells("Amount_PY").Value = Subtotal_PY

                ' ID 0 is set on both new tags, the current-year one here and the previous-year
                ' one below, each keyed to the header's wins_elementname.
                objFinTagBll.Data_finTag.ID = 0
                objFinTagBll.Data_finTag.Amount = Val(objDataRowCurrentYear.Cells("Amount_CY").Value)
                objFinTagBll.Data_finTag.FYear = XBRL_LinkroleCurrentYear
                objFinTagBll.Data_finTag.ParentElementName = ""
                objFinTagBll.Data_finTag.AccountName = ""
                objFinTagBll.Data_finTag.RoleName = ""
                objFinTagBll.Data_finTag.ElementName = CType(objDataRowCurrentYear.Cells("wins_elementname").Value, String)
                objFinTagBll.AddfinTag()

                objFinTagBll.Data_finTag.ID = 0
                objFinTagBll.Data_finTag.Amount = Val(objDataRowCurrentYear.Cells("Amount_PY").Value)
                objFinTagBll.Data_finTag.FYear = XBRL_LinkrolePreviousYear
                objFinTagBll.Data_finTag.ParentElementName = ""
                objFinTagBll.Data_finTag.AccountName = ""
                objFinTagBll.Data_finTag.RoleName = ""
                objFinTagBll.Data_finTag.ElementName = CType(objDataRowCurrentYear.Cells("wins_elementname").Value, String)
                objFinTagBll.Data_finTag.FlagN2 = ParentTransId
                objFinTagBll.AddfinTag()

                ' The existing FinMAST rows found by FindTransId get one more AddfinTag call each.
                ' Only ID and FlagN1 are assigned first; every other field keeps the value set for
                ' the previous-year tag just above.
                If ID_CY > 0 Then
                    objFinTagBll.Data_finTag.ID = ID_CY
                    objFinTagBll.Data_finTag.FlagN1 = 101
                    objFinTagBll.AddfinTag()
                End If

                If ID_PY > 0 Then
                    objFinTagBll.Data_finTag.ID = ID_PY
                    objFinTagBll.Data_finTag.FlagN1 = 101
                    objFinTagBll.AddfinTag()
                End If
            End If
        End If

        '---(Q1)Particular of other provision,other receivable-----------------------
        HeaderCode = aasx("Q1Q26aoc4")
        ' FindTransId overwrites ID_CY and ID_PY here, so the ids from the first section are not
        ' reused.
        If HeaderCode.Trim.Length > 0 Then
            FindTransId(HeaderCode, ID_CY, ID_PY)

            objDataRowPreviousYear = FindNodeByCode(HeaderCode)
            If objDataRowPreviousYear IsNot Nothing Then
                ' pf and pt are the current-year and previous-year results of this header. Each is
                ' the Q1Q22rpiaoc4 row's amount minus the first header's subtotal. Example: row
                ' amounts CY 500, PY 400 and subtotals CY 320, PY 250 give pf 180 and pt 150.
                Dim pf, pt As Double
                pf = 0.0
                pt = 0.0

                Dim row22rpiCY As TreeGridNode
                row22rpiCY = FindNodeByCode(aasx("Q1Q22rpiaoc4"))

                ' If that row is missing, pf and pt stay 0 and the subtraction below makes them
                ' the negated subtotals, for example -320 and -250.
                If row22rpiCY IsNot Nothing Then
                    ' These two assignments treat an empty or null cell as 0.
                    pf = Val(NullToString(row22rpiCY.Cells("Amount_CY").Value))
                    pt = Val(NullToString(row22rpiCY.Cells("Amount_PY").Value))
                End If

                ' This is true only when the first section found its header node; otherwise pf and
                ' pt are the row amounts unchanged.
                If objDataRowCurrentYear IsNot Nothing Then
                    pf = pf - Val(objDataRowCurrentYear.Cells("Amount_CY").Value)
                    pt = pt - Val(objDataRowCurrentYear.Cells("Amount_PY").Value)
                End If

                objDataRowPreviousYear.Cells("Amount_CY").Value = pf
                objDataRowPreviousYear.Cells("Amount_PY").Value = pt

                objFinTagBll.Data_finTag.ID = 0
                objFinTagBll.Data_finTag.Amount = Val(objDataRowPreviousYear.Cells("Amount_CY").Value)
                objFinTagBll.Data_finTag.FYear = XBRL_LinkroleCurrentYear
                objFinTagBll.Data_finTag.ParentElementName = ""
                objFinTagBll.Data_finTag.AccountName = ""
                objFinTagBll.Data_finTag.RoleName = ""
                objFinTagBll.Data_finTag.ElementName = CType(objDataRowPreviousYear.Cells("wins_elementname").Value, String)
                objFinTagBll.AddfinTag()

                objFinTagBll.Data_finTag.ID = 0
                objFinTagBll.Data_finTag.Amount = Val(objDataRowPreviousYear.Cells("Amount_PY").Value)
                objFinTagBll.Data_finTag.FYear = XBRL_LinkrolePreviousYear
                objFinTagBll.Data_finTag.ParentElementName = ""
                objFinTagBll.Data_finTag.AccountName = ""
                objFinTagBll.Data_finTag.RoleName = ""
                objFinTagBll.Data_finTag.ElementName = CType(objDataRowPreviousYear.Cells("wins_elementname").Value, String)
                objFinTagBll.Data_finTag.FlagN2 = ParentTransId
                objFinTagBll.AddfinTag()

                If ID_CY > 0 Then
                    objFinTagBll.Data_finTag.ID = ID_CY
                    objFinTagBll.Data_finTag.FlagN1 = 101
                    objFinTagBll.AddfinTag()
                End If

                ' In this section the existing previous-year row receives FlagN1 111, while the
                ' other three existing-row calls in this method use 101.
                If ID_PY > 0 Then
                    objFinTagBll.Data_finTag.ID = ID_PY
                    objFinTagBll.Data_finTag.FlagN1 = 111
                    objFinTagBll.AddfinTag()
                End If

            End If
        End If

        obj_excp = BrasatiaException.BrasatiaException.getNewObject()
        ' Insert runs once for all tags added above, even when both sections were skipped. On
        ' success the particular tree is rebuilt through Load_ParticularTree.
        If objFinTagBll.Insert(obj_excp, WebUtilCs.ConnectionString) = True Then
            Load_ParticularTree()
        Else     'encounter error  
            Dim dlgresult As DialogResult = MessageBox.Show((obj_excp.DatabaseError), WebUtilCs.dlgCaption_error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Exiting here skips the two Nothing assignments below; the dialog result is not used.
            Exit Sub
        End If

        objFinTagBll = Nothing

        obj_excp = Nothing

    End Sub

    ''' <summary>
    ''' Returns through its ByRef arguments the wins_fin_trans_id of the FinMAST rows that match the
    ''' header in the current and the previous year. Each stays 0 when FinMAST is absent or no row
    ''' matches.
    ''' </summary>
    Private Sub FindTransId(ByVal HeaderCode As String, ByRef ID_CY As Integer, ByRef ID_PY As Integer)
        ID_CY = 0
        ID_PY = 0

        If dsTransIndexDefinition IsNot Nothing Then
            If dsTransIndexDefinition.Tables("FinMAST") IsNot Nothing Then
                Try
                    ' HeaderCode is concatenated without quotes, so the filter compares
                    ' wins_elementname with the trimmed id text as a literal. Only the first
                    ' matching row is used.
                    Dim DRs As DataRow() = dsTransIndexDefinition.Tables("FinMAST").Select("wins_elementname = " & HeaderCode.Trim & " and wins_year_trans=" & CStr(XBRL_LinkroleCurrentYear))
                    If DRs.Length > 0 Then
                        ID_CY = CInt(Nz(DRs(0).Item("wins_fin_trans_id"), "0"))
                    End If

                    Dim DRs_PY As DataRow() = dsTransIndexDefinition.Tables("FinMAST").Select("wins_elementname = " & HeaderCode.Trim & " and wins_year_trans=" & CStr(XBRL_LinkrolePreviousYear))
                    If DRs_PY.Length > 0 Then
                        ID_PY = CInt(Nz(DRs_PY(0).Item("wins_fin_trans_id"), "0"))
                    End If
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps an API element name to the wins_fin_trans_id of the first FinTran row whose
    ''' wins_api_element matches the trimmed name. Callers treat an empty return as "not present",
    ''' either skipping a section or passing the empty code to FindNodeByCode.
    ''' </summary>
    Private Function aasx(ByVal header As String) As String
        Dim Header_ID As String = ""
        If objDS IsNot Nothing Then
            If objDS.Tables("FinTran") IsNot Nothing Then
                Dim DRs As DataRow() = objDS.Tables("FinTran").Select("wins_api_element =" & q(header.Trim()) & "")
                If DRs.Length > 0 Then
                    Header_ID = NullToString(DRs(0).Item("wins_fin_trans_id"))
                End If
            End If
        End If
        Return Header_ID
    End Function

End Class
