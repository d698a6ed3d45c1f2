#Region "Imports"

Imports W23ACEntity
Imports W23ACBLL
Imports WebControl
Imports WBR23ACClass
Imports WBR23ACXbrlClass
Imports WebUtil23AC
Imports WinInterop.Docking
Imports AdvancedDataGridView
Imports FormResizer


#End Region

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

#Region "Variables"

    ''' <summary>
    ''' Business-layer object whose Data_finTag record both save routines fill field by field
    ''' before calling AddfinTag.
    ''' </summary>
    Dim mms As FinancialTag_BLL
    ''' <summary>
    ''' Current-year value: written as FYear on ID 1 saves, used as the AOFlagF3 filter for
    ''' current-year footnote lookups, and compared with 1 to choose the refresh routine after a
    ''' tag save.
    ''' </summary>
    Dim mmv As Integer
    ''' <summary>
    ''' Previous-year counterpart of mmv, used for ID 2 saves and previous-year footnote
    ''' lookups.
    ''' </summary>
    Dim mmw As Integer

    ''' <summary>
    ''' Its Amendmentkey table is filtered by element name and year to find an existing footnote
    ''' row and its GenSheetSrNo.
    ''' </summary>
    Private mng As DataSet
    ''' <summary>
    ''' One ToolTip reused by every PopupBalloon call, so each call overwrites the title, icon
    ''' and style set by the previous one.
    ''' </summary>
    Private mnp As ToolTip
    ''' <summary>
    ''' Lookup of GenHead29 values; a match sends a tag save's totals to mpg ahead of every
    ''' other rule.
    ''' </summary>
    Private mnu As Hashtable
    ''' <summary>
    ''' Lookup of GenSubHead29 values; a match skips every parent-total update below the head
    ''' check.
    ''' </summary>
    Private mnv As Hashtable
    ''' <summary>
    ''' Lookup of GenNotes29 values; a match sends totals to mph.
    ''' </summary>
    Private mnw As Hashtable
    ''' <summary>
    ''' Sent as FlagN2 on previous-year saves and forwarded to the footnote and detail forms.
    ''' </summary>
    Private mnz As Integer

#End Region

    ''' <summary>
    ''' Saves the node's amount as a current-year tag with ID 1 and year mmv, by filling the
    ''' shared Data_finTag record and then calling AddfinTag. Concatenating the cell value with
    ''' "" before CStr turns an empty or DBNull cell into an empty string before it reaches
    ''' aasu.
    ''' </summary>
    Private Sub mox(node As AdvancedDataGridView.TreeGridNode)
        With mms
            .Data_finTag.ID = 1
            .Data_finTag.Amount = aasu(CStr(node.Cells(GenAmount29).Value & ""))
            .Data_finTag.FYear = mmv
            .Data_finTag.ElementName = CStr(node.Cells(GenElement29).Value)
            .AddfinTag()
        End With

    End Sub

    ''' <summary>
    ''' Previous-year save: ID 2 and year mmw. Unlike the current-year save, it also sets FlagN2
    ''' from mnz.
    ''' </summary>
    Private Sub moy(node As AdvancedDataGridView.TreeGridNode)
        With mms
            .Data_finTag.ID = 2
            .Data_finTag.Amount = aasu(CStr(node.Cells(GenAmount29).Value & ""))
            .Data_finTag.FYear = mmw
            .Data_finTag.ElementName = CStr(node.Cells(GenElement29).Value)
            .Data_finTag.FlagN2 = Me.mnz
            .AddfinTag()
        End With
    End Sub

    ''' <summary>
    ''' Opens the footnote dialog for the current-year column of the selected row. FootNodeSaved
    ''' is cleared first, so only a save made inside this dialog can trigger the refresh at the
    ''' end.
    ''' </summary>
    Private Sub moy(sender As Object, e As System.EventArgs) Handles MenuItem1.Click

        FootNodeSaved = False

        Dim rows() As DataRow
        Dim footNoteForm As New frm_AddFootNote
        If Me.mng IsNot Nothing Then
            If Me.mng.Tables(Amendmentkey) IsNot Nothing Then

                ' The element name is trimmed and its single quotes are doubled. For example,
                ' a'b becomes 'a''b' in the Select filter, so the quote does not end the
                ' string literal.
                rows = Me.mng.Tables(Amendmentkey).Select("" & GenElement29 & "='" & CStr(Me.dgvMain.CurrentNode.Cells(GenElement29).Value).Trim.Replace("'", "''") & "' and " & AOFlagF3 & "=" & mmv)
            End If
        End If

        ' rows remains Nothing when mng or its Amendmentkey table is absent. That case and an
        ' empty match both open the dialog without an existing row; the branches differ only
        ' in the row passed.
        If rows IsNot Nothing Then
            If rows.Length > 0 Then
                footNoteForm.SendOption(CStr(dgvMain.CurrentNode.Cells(GenNewLable29).Value), rows(0), mmv, Status.RunningText)
            Else
                footNoteForm.SendOption(CStr(dgvMain.CurrentNode.Cells(GenNewLable29).Value), Nothing, mmv, Status.RunningText)
            End If
        Else
            footNoteForm.SendOption(CStr(dgvMain.CurrentNode.Cells(GenNewLable29).Value), Nothing, mmv, Status.RunningText)
        End If

        ' ShowDialog blocks until the form closes. FootNodeSaved is then checked, and mop
        ' receives 1 for this current-year path, while the previous-year handler passes 2.
        footNoteForm.ShowDialog()
        If FootNodeSaved Then
            mox()
            mop(dgvMain.CurrentNode, CStr(dgvMain.CurrentNode.Cells(GenElement29).Value), 1)
        End If
    End Sub

    ''' <summary>
    ''' Previous-year footnote dialog. It matches on mmw and passes mnz where the current-year
    ''' handler passes Status.RunningText.
    ''' </summary>
    Private Sub moz(sender As Object, e As System.EventArgs) Handles MenuItem2.Click

        FootNodeSaved = False
        Dim footNoteForm As New frm_AddFootNote
        Dim rows() As DataRow
        If Me.mng IsNot Nothing Then
            If Me.mng.Tables(Amendmentkey) IsNot Nothing Then

                rows = Me.mng.Tables(Amendmentkey).Select("" & GenElement29 & "='" & CStr(Me.dgvMain.CurrentNode.Cells(GenElement29).Value).Trim.Replace("'", "''") & "' and " & AOFlagF3 & "=" & mmw)
            End If
        End If

        If rows IsNot Nothing Then
            If rows.Length > 0 Then
                footNoteForm.SendOption(CStr(dgvMain.CurrentNode.Cells(GenNewLable29).Value), rows(0), mmw, Me.mnz)
            Else
                footNoteForm.SendOption(CStr(dgvMain.CurrentNode.Cells(GenNewLable29).Value), Nothing, mmw, Me.mnz)
            End If
        Else
            footNoteForm.SendOption(CStr(dgvMain.CurrentNode.Cells(GenNewLable29).Value), Nothing, mmw, Me.mnz)
        End If

        ' The dialog result is not read; only FootNodeSaved decides whether the refresh runs.
        Dim result As DialogResult = footNoteForm.ShowDialog()
        If FootNodeSaved Then
            mox()
            mop(dgvMain.CurrentNode, CStr(dgvMain.CurrentNode.Cells(GenElement29).Value), 2)
        End If

    End Sub

    ''' <summary>
    ''' Shows a hover tip with a stored value: the GenNewValue29 entry of the row's Tag over the
    ''' element column, or its GenOldValue29 entry over the label column. A negative RowIndex (the
    ''' header) returns early.
    ''' </summary>
    Private Sub mor(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMain.CellMouseEnter, btnViewValue.Click

        If e.RowIndex < 0 Then Exit Sub

        If e.ColumnIndex = GenElement29 Then
            If CStr(Me.dgvMain.Rows(e.RowIndex).Tag(GenNewValue29)).Trim.Length > 0 Then
                PopupBalloon(CStr(Me.dgvMain.Rows(e.RowIndex).Tag(GenNewValue29)).Trim, Me, , "View Value")
            End If
        ElseIf e.ColumnIndex = GenNewLable29 Then
            If CStr(Me.dgvMain.Rows(e.RowIndex).Tag(GenOldValue29)).Trim.Length > 0 Then
                PopupBalloon(CStr(Me.dgvMain.Rows(e.RowIndex).Tag(GenOldValue29)).Trim, Me, , "View Value")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Places the balloon relative to the mouse and shows it for 2500 ms. With the default
    ''' offsets of 20 and the mouse at (300, 400), it is shown at (320, 380).
    ''' </summary>
    Public Sub PopupBalloon(ByVal _Message As String, ByVal _Control As System.Windows.Forms.Control, Optional ByVal _TipIcon As System.Windows.Forms.ToolTipIcon = ToolTipIcon.Info, Optional ByVal _TipTitle As String = "Input Validation Error..!!", Optional ByVal addXaXIS As Integer = 20, Optional ByVal addyaXIS As Integer = 20)
        Me.mnp.IsBalloon = True
        Me.mnp.ToolTipTitle = _TipTitle
        Me.mnp.ToolTipIcon = _TipIcon
        Me.mnp.UseAnimation = True
        Me.mnp.UseFading = True
        Me.mnp.Show(_Message, _Control, _Control.PointToClient(System.Windows.Forms.Control.MousePosition).X + addXaXIS, _Control.PointToClient(System.Windows.Forms.Control.MousePosition).Y - addyaXIS, 2500)
    End Sub

    Private Sub mpa(sender As Object, e As System.EventArgs) Handles AxWebButton.ClickEvent, __nf299791cddd3d6664f667084.ClickEvent

    End Sub

    ''' <summary>
    ''' Opens the detail view for the selected node and then handles footnote saves and tag
    ''' saves independently, so both can take effect after one dialog.
    ''' </summary>
    Private Sub mpb(sender As Object, e As EventArgs) Handles Btn_ViewDetails.Click

        Dim viewDetails As New frm_ViewDetails

        ' Both sheet numbers stay 1 unless a footnote row for that year supplies GenSheetSrNo.
        Dim currentSheetNo, previousSheetNo As Integer
        currentSheetNo = 1
        previousSheetNo = 1

        Dim rows() As DataRow
        If Me.mng IsNot Nothing Then
            If Me.mng.Tables(Amendmentkey) IsNot Nothing Then

                rows = Me.mng.Tables(Amendmentkey).Select("" & GenElement29 & "='" & CStr(Me.dgvMain.CurrentNode.Cells(GenElement29).Value).Trim.Replace("'", "''") & "' and " & AOFlagF3 & "=" & mmv)

                If rows.Length > 0 Then
                    ' Only the first matching row's sheet number is used; it is concatenated
                    ' with "" before CInt.
                    currentSheetNo = CInt(rows(0)(GenSheetSrNo) & "")
                End If

            End If
        End If
        ' Cleared between lookups so that the previous-year result never comes from the
        ' current-year search.
        rows = Nothing
        If Me.mng IsNot Nothing Then
            If Me.mng.Tables(Amendmentkey) IsNot Nothing Then

                rows = Me.mng.Tables(Amendmentkey).Select("" & GenElement29 & "='" & CStr(Me.dgvMain.CurrentNode.Cells(GenElement29).Value).Trim.Replace("'", "''") & "' and " & AOFlagF3 & "=" & mmw)
                If rows.Length > 0 Then
                    previousSheetNo = CInt(rows(0)(GenSheetSrNo) & "")
                End If

            End If
        End If
        rows = Nothing

        ' Old value and amount are captured before the dialog, so the parent-total routines
        ' can receive both the before and after figures.
        Dim oldValueBefore As Double = CDbl(Me.dgvMain.CurrentNode.Cells(GenOldValue29).Value & "")
        Dim amountBefore As Double = CDbl(Me.dgvMain.CurrentNode.Cells(GenAmount29).Value & "")

        viewDetails.SendOption(mne, Me.dgvMain.CurrentNode, currentSheetNo, previousSheetNo, Me.mnz)

        Dim result As System.Windows.Forms.DialogResult = viewDetails.ShowDialog()
        viewDetails = Nothing


        ' A footnote save here refreshes both year columns, 1 and 2, since this view handles
        ' both years at once.
        If FootNodeSaved Then
            mox()
            mop(Me.dgvMain.CurrentNode, CStr(dgvMain.CurrentNode.Cells(GenElement29).Value), 1)
            mop(Me.dgvMain.CurrentNode, CStr(dgvMain.CurrentNode.Cells(GenElement29).Value), 2)
        End If

        ' After a tag save, the parent total routine is chosen by an ordered chain of rules;
        ' the first matching rule wins.
        If TagDataSaved Then

            moy()
            mop(Me.dgvMain.CurrentNode, CStr(Me.dgvMain.CurrentNode.Cells(GenElement29).Value))


            Dim amountAfter As Double = CDbl(Me.dgvMain.CurrentNode.Cells(GenAmount29).Value & "")
            Dim newValueAfter As Double = CDbl(Me.dgvMain.CurrentNode.Cells(GenNewValue29).Value & "")
            ' Example: a node whose head is not in mnu, whose subhead is not in mnv, whose
            ' notes are not in mnw, and whose trimmed GenSno29 is "(c)" goes to mpd with the
            ' new amount and value.
            If mnu.Contains(CStr(Me.dgvMain.CurrentNode.Cells(GenHead29).Value).Trim) Then
                Me.mpg(Me.dgvMain.CurrentNode.Parent, amountAfter, newValueAfter, oldValueBefore, amountBefore)
            Else
                If Not mnv.Contains(CStr(Me.dgvMain.CurrentNode.Cells(GenSubHead29).Value).Trim) Then
                    If mnw.Contains(CStr(Me.dgvMain.CurrentNode.Cells(GenNotes29).Value).Trim) Then
                        Me.mph(Me.dgvMain.CurrentNode.Parent, amountAfter, newValueAfter, oldValueBefore, amountBefore)
                    ElseIf CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(a)" = True Then
                        Me.moz(Me.dgvMain.CurrentNode.Parent, amountAfter, newValueAfter)
                    ElseIf CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "" = True Then
                        Me.mpc(Me.dgvMain.CurrentNode.Parent, amountAfter, newValueAfter)
                    ElseIf CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(b)" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(c)" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(d)" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(e)" = True Then
                        Me.mpd(Me.dgvMain.CurrentNode.Parent, amountAfter, newValueAfter)
                    ElseIf CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(a) Estimated life (valuation period) - Age of related employees - (i) Under 40 years - Rates used" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(a) Estimated life (valuation period) - Age of related employees - (ii) 40 years to 45 years - Rates used" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(a) Estimated life (valuation period) - Age of related employees - (iii) 45 years to 50 years - Rates used" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(a) Estimated life (valuation period) - Age of related employees - (iv) 50 years to 55 years - Rates used" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(a) Estimated life (valuation period) - Age of related employees - (v) 55 years and above - Rates used" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "- Short service" = True Then
                        Me.mpe(Me.dgvMain.CurrentNode.Parent, amountAfter, newValueAfter)
                    ElseIf CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "- Positive" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "- Negative" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "- Total" = True Then
                        Me.mpf(Me.dgvMain.CurrentNode.Parent, amountAfter, newValueAfter)
                    ElseIf CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(i)" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(ii)" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(iii)" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(iv)" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(v)" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(vi)" = True Or CStr(Me.dgvMain.CurrentNode.Cells(GenSno29).Value).Trim = "(vii)" = True Then
                        ' Roman-numeral items pass only the parent node, with no amounts.
                        Me.mor(Me.dgvMain.CurrentNode.Parent)
                    Else
                        ' Fallback for unrecognised serial numbers: both the before and after
                        ' figures are passed, together with False.
                        Me.mop(Me.dgvMain.CurrentNode.Parent, amountAfter, newValueAfter, oldValueBefore, amountBefore, False)
                    End If
                End If
            End If

            ' Runs after the parent totals are updated. An empty tag type runs mpo, mpn, mpp,
            ' mpq and mpm in that order; otherwise mmv equal to 1 selects mpl and any other
            ' value selects mpk.
            moy()
            If cmb_tagtype.Text = "" Then
                mpo()
                mpn()
                mpp()
                mpq()
                mpm()
            ElseIf mmv = 1 Then
                mpl()
            Else
                mpk()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shared handler for load, closing, grid events and the worker's DoWork. Off the UI thread
    ''' it runs mou synchronously through Invoke; on it, BeginInvoke queues mou to run after the
    ''' current event returns. Any exception raised here is caught and ignored.
    ''' </summary>
    Private Sub mop(sender As Object, e As System.EventArgs) Handles Me.FormClosing, MyBase.Load, dgvMain.CellDoubleClick, dgvMain.MouseClick, dgvMain.CellMouseClick, dgvMain.CellBeginEdit, dgvMain.KeyDown, dgvMain.NodeExpanding, bgwLoad.DoWork
        Try
            If Me.InvokeRequired Then
                Dim myReturn = Me.Invoke(New bt(AddressOf mou))
            Else
                Dim ar As IAsyncResult = Me.BeginInvoke(New bt(AddressOf mou))
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
