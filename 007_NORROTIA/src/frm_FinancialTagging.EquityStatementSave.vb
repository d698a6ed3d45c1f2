Imports System.Windows.Forms
Imports WebWinFormsUI
Imports WinHTMLEditor
Imports WebControlCS
Imports Excel = Microsoft.Office.Interop.Excel
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Imaging

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalculates two equity statement rows, VIEW130 from the preference note and VIEW150 from
    ''' the ordinary share note, as the note figure less its trial-balance figure for the current
    ''' and prior year. Each section writes its totals into the grid and then adds tags through
    ''' AddfinTag on one shared FinancialTag_BLL object, including the two note last-row IDs with
    ''' FlagN1 = 2. Insert is called only once, after both sections, and only if a section took its
    ''' branch. The tree is refreshed on success; otherwise the database error is shown. The three
    ''' period fields supply FYear and FlagN2 on the tags.
    ''' </summary>
    Dim DefaultperiodYr1 As Integer
    ''' <summary>
    ''' FYear for the second tag in each section.
    ''' </summary>
    Dim DefaultperiodYr2 As Integer
    ''' <summary>
    ''' Stored in FlagN2 on the second tag in each section.
    ''' </summary>
    Dim DefaultperiodYr3 As Integer
    Private Sub SaveSOCE()

        Dim objfinTag As New W23ACBLL.FinancialTag_BLL
        ' Starting IDs. Set_Notes_lastrowID is given both variables before each section, and a
        ' row-ID tag is added only when a value is above zero.
        Dim Pref_note_lastrowID As Integer = 2209
        Dim Ordinary_share_lastrowID As Integer = 60045
        ' IsSave stays False unless a section takes its branch, and Insert runs only when it is
        ' True.
        Dim IsSave As Boolean
        Dim Cur_View As String
        Cur_View = "VIEW130"
        ' Cur_View is set to a non-empty literal just above, so this test always passes.
        If Cur_View.Trim.Length > 0 Then
            Set_Notes_lastrowID(Cur_View, Pref_note_lastrowID, Ordinary_share_lastrowID)

            Dim trg As AdvancedDataGridView.TreeGridNode = GetNode(Cur_View)

            If trg IsNot Nothing Then

                Dim total_pref_currentYear As Double = 0
                Dim total_pref_PriorYear As Double = 0

                'Pref_Note
                Dim pref_note As AdvancedDataGridView.TreeGridNode = GetNode("VIEW6")
                ' Both lookups are optional. A missing note leaves the totals at zero, and a
                ' missing trial-balance row means nothing is subtracted.
                Dim pref_note_TB As AdvancedDataGridView.TreeGridNode = GetNode("VIEW7")
                If pref_note IsNot Nothing Then
                    total_pref_currentYear = aari(pref_note.Cells(1).Value)
                    total_pref_PriorYear = aari(pref_note.Cells(2).Value)
                End If
                If pref_note_TB IsNot Nothing Then
                    ' The net is note minus trial balance. For example, a note of 500 and a trial
                    ' balance of 120 give 380 for the current year. Val turns non-numeric text
                    ' into 0 first.
                    total_pref_currentYear = total_pref_currentYear - aari(Val(pref_note_TB.Cells(1).Value))
                    total_pref_PriorYear = total_pref_PriorYear - aari(Val(pref_note_TB.Cells(2).Value))
                End If

                ' A difference in either year alone takes this branch, and both VIEW130 and VIEW133 are
                ' then overwritten.
                If ((aari(trg.Cells("VIEW130").Value) = total_pref_currentYear) = False) Or ((aari(trg.Cells("VIEW133").Value) = total_pref_PriorYear) = False) Then
                    IsSave = True
                    trg.Cells("VIEW130").Value = total_pref_currentYear
                    trg.Cells("VIEW133").Value = total_pref_PriorYear
                    ' Data_finTag is reused for every tag, so each field is set again before each
                    ' AddfinTag call.
                    objfinTag.Data_finTag.ID = 2209
                    objfinTag.Data_finTag.Amount = aari(trg.Cells("VIEW131").Value)
                    objfinTag.Data_finTag.FYear = DefaultperiodYr1
                    objfinTag.Data_finTag.ParentElementName = ""
                    objfinTag.Data_finTag.AccountName = ""
                    objfinTag.Data_finTag.RoleName = ""
                    objfinTag.Data_finTag.ElementName = Common_ClsFunc_Obj.getElementName(trg.Cells("VIEW2").Value)
                    objfinTag.AddfinTag()

                    objfinTag.Data_finTag.ID = 2211
                    ' Unlike the first tag, this amount goes through CDbl, which throws on
                    ' non-numeric text.
                    objfinTag.Data_finTag.Amount = CDbl(trg.Cells("VIEW134").Value)
                    objfinTag.Data_finTag.FYear = DefaultperiodYr2
                    objfinTag.Data_finTag.ParentElementName = ""
                    objfinTag.Data_finTag.AccountName = ""
                    objfinTag.Data_finTag.RoleName = ""
                    objfinTag.Data_finTag.ElementName = Common_ClsFunc_Obj.getElementName(trg.Cells("VIEW7").Value)
                    ' FlagN2 is set only here, and FlagN1 only in the row-ID tags below. This
                    ' method never clears either one afterwards.
                    objfinTag.Data_finTag.FlagN2 = DefaultperiodYr3
                    objfinTag.AddfinTag()

                    ' If the value is zero or less, this tag is skipped.
                    If Pref_note_lastrowID > 0 Then
                        objfinTag.Data_finTag.ID = Pref_note_lastrowID
                        objfinTag.Data_finTag.FlagN1 = 2
                        objfinTag.AddfinTag()
                    End If
                    If Ordinary_share_lastrowID > 0 Then
                        objfinTag.Data_finTag.ID = Ordinary_share_lastrowID
                        objfinTag.Data_finTag.FlagN1 = 2
                        objfinTag.AddfinTag()
                    End If

                End If
            End If

        End If


        Cur_View = "VIEW150"
        If Cur_View.Trim.Length > 0 Then
            ' Follows the same flow as the preference section, using the ordinary share note VIEW2
            ' and its trial-balance row VIEW3.
            Set_Notes_lastrowID(Cur_View, Pref_note_lastrowID, Ordinary_share_lastrowID)

            Dim trg As AdvancedDataGridView.TreeGridNode = GetNode(Cur_View)

            If trg IsNot Nothing Then

                Dim total_ordinary_currentYear As Double = 0
                Dim total_ordinary_PriorYear As Double = 0

                'Ordinary_share_Note
                Dim ordinary_note As AdvancedDataGridView.TreeGridNode = GetNode("VIEW2")
                Dim ordinary_note_TB As AdvancedDataGridView.TreeGridNode = GetNode("VIEW3")
                If ordinary_note IsNot Nothing Then
                    total_ordinary_currentYear = aari(ordinary_note.Cells(1).Value)
                    total_ordinary_PriorYear = aari(ordinary_note.Cells(2).Value)
                End If
                If ordinary_note_TB IsNot Nothing Then
                    ' Here the trial-balance row is read from columns 3 and 4, not 1 and 2 as in
                    ' the preference section.
                    total_ordinary_currentYear = total_ordinary_currentYear - aari(Val(ordinary_note_TB.Cells(3).Value))
                    total_ordinary_PriorYear = total_ordinary_PriorYear - aari(Val(ordinary_note_TB.Cells(4).Value))
                End If

                If ((aari(trg.Cells("VIEW150").Value) = total_ordinary_currentYear) = False) Or ((aari(trg.Cells("VIEW153").Value) = total_ordinary_PriorYear) = False) Then
                    IsSave = True
                    trg.Cells("VIEW150").Value = total_ordinary_currentYear
                    trg.Cells("VIEW153").Value = total_ordinary_PriorYear
                    ' Tags 35701 and 35703 take the places that 2209 and 2211 take above.
                    objfinTag.Data_finTag.ID = 35701
                    objfinTag.Data_finTag.Amount = aari(trg.Cells("VIEW151").Value)
                    objfinTag.Data_finTag.FYear = DefaultperiodYr1
                    objfinTag.Data_finTag.ParentElementName = ""
                    objfinTag.Data_finTag.AccountName = ""
                    objfinTag.Data_finTag.RoleName = ""
                    objfinTag.Data_finTag.ElementName = Common_ClsFunc_Obj.getElementName(trg.Cells("VIEW2").Value)
                    objfinTag.AddfinTag()

                    objfinTag.Data_finTag.ID = 35703
                    objfinTag.Data_finTag.Amount = CDbl(trg.Cells("VIEW154").Value)
                    objfinTag.Data_finTag.FYear = DefaultperiodYr2
                    objfinTag.Data_finTag.ParentElementName = ""
                    objfinTag.Data_finTag.AccountName = ""
                    objfinTag.Data_finTag.RoleName = ""
                    objfinTag.Data_finTag.ElementName = Common_ClsFunc_Obj.getElementName(trg.Cells("VIEW3").Value)
                    objfinTag.Data_finTag.FlagN2 = DefaultperiodYr3
                    objfinTag.AddfinTag()

                    ' Row-ID tags are added again in this section, under the same conditions as in
                    ' the preference section.
                    If Pref_note_lastrowID > 0 Then
                        objfinTag.Data_finTag.ID = Pref_note_lastrowID
                        objfinTag.Data_finTag.FlagN1 = 2
                        objfinTag.AddfinTag()
                    End If
                    If Ordinary_share_lastrowID > 0 Then
                        objfinTag.Data_finTag.ID = Ordinary_share_lastrowID
                        objfinTag.Data_finTag.FlagN1 = 2
                        objfinTag.AddfinTag()
                    End If

                End If
            End If
        End If


        '-------------------------------------

        If IsSave = True Then
            ' If Insert returns False, this object's DatabaseError is the text shown to the user.
            Dim objException As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
            ' A single Insert covers every tag added in both sections.
            If objfinTag.Insert(objException, gConnectionString) = True Then

                Call RefreshTree()

            Else
                MessageBox.Show(objException.DatabaseError, gApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' On failure, Exit Sub skips the two Nothing assignments below.
                Exit Sub
            End If
            objfinTag = Nothing
            objException = Nothing
        End If
    End Sub


End Class
