Imports W23ACEntity

Imports WebUtilCs.WebUtilCs
Imports System.Data.SqlClient
Imports System.Runtime.CompilerServices
Imports WebUtilCs
Imports System.ComponentModel
Imports NRtfTree

Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Imports BrasatiaException
Imports W23ACBLL
Imports System.Security.Permissions
Imports System.Security.AccessControl
Imports System.Runtime.InteropServices
Imports AdvancedDataGridView
Imports WebControlCS


Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

#Region "Private Variables "

    ''' <summary>
    ''' Business object whose shared Data_finTag record is filled field by field and then saved by
    ''' AddfinTag. Because the same record is reused for every save, each save must set every field
    ''' it relies on before calling AddfinTag.
    ''' </summary>
    Private m_FinTag As FinancialTag_BLL
    ''' <summary>
    ''' Fiscal year stored with amounts from the COL_YEAR1_VALUE column. It is also the year used to
    ''' look up footnotes for COL_MAPELEMENTNAME.
    ''' </summary>
    Private m_year1 As Integer
    ''' <summary>
    ''' Fiscal year paired with the COL_YEAR2_VALUE and COL_MAPELEMENTNAME2 columns, used for the
    ''' same saves and footnote lookups as m_year1.
    ''' </summary>
    Private m_year2 As Integer
    ''' <summary>
    ''' Mapping data passed unchanged to the details dialog.
    ''' </summary>
    Private m_mapData As DataSet
    ''' <summary>
    ''' Footnote data. Its TTagData table is filtered by element name and fiscal year to find the
    ''' stored row for a grid cell. It may be Nothing, and the table may be missing, so every lookup
    ''' checks both first.
    ''' </summary>
    Private m_FootNote As DataSet
    ''Added to the balloon concept 
    Private MyBalloon As ToolTip

    ''' <summary>
    ''' Element names whose edits are passed to UpdateCurrencyCatCheckks. Membership is tested on
    ''' the trimmed element name.
    ''' </summary>
    Private CurrencyCatCheck As Hashtable
    ''' <summary>
    ''' Element names that match an empty branch in ViewDetailClickEvent, so edits to them change no
    ''' dependent totals.
    ''' </summary>
    Private TextEntryCheck As Hashtable
    ''' <summary>
    ''' Element names whose edits are passed to UpdateMapElement.
    ''' </summary>
    Private MapElment As Hashtable
    ''' <summary>
    ''' Flag sent as FlagN2 with year-two saves and passed to the year-two footnote and details
    ''' dialogs.
    ''' </summary>
    Private m_FlagN2 As Integer

#End Region

    ''' <summary>
    ''' Saves the year-one amount of a node. A null cell becomes ConstGridCommaColon before
    ''' FormatAmount runs.
    ''' </summary>
    Private Sub Node_ValueChanged(ByVal e As TreeGridNode)

        ' Setting ID to zero before AddfinTag clears any ID left over from an earlier save on the
        ' shared record.
        Me.m_FinTag.Data_finTag.ID = 0
        Me.m_FinTag.Data_finTag.Amount = FormatAmount(CStr(ReturnEmptyStrIfNull1(e.Cells(COL_YEAR1_VALUE).Value, ConstGridCommaColon)))
        Me.m_FinTag.Data_finTag.FYear = m_year1
        Me.m_FinTag.Data_finTag.ElementName = ReturnStringFromNullString(e.Cells(COL_MAPELEMENTNAME).Value)
        Me.m_FinTag.AddfinTag()

    End Sub

    ''' <summary>
    ''' Saves the year-two amount of a node, keyed by COL_MAPELEMENTNAME2. Unlike the year-one save,
    ''' it also sets FlagN2 from m_FlagN2.
    ''' </summary>
    Private Sub Node_ValueChanged2(ByVal e As TreeGridNode)

        Me.m_FinTag.Data_finTag.ID = 0

        Me.m_FinTag.Data_finTag.Amount = FormatAmount(CStr(ReturnEmptyStrIfNull1(e.Cells(COL_YEAR2_VALUE).Value, ConstGridCommaColon)))
        Me.m_FinTag.Data_finTag.FYear = m_year2
        Me.m_FinTag.Data_finTag.ElementName = ReturnStringFromNullString(e.Cells(COL_MAPELEMENTNAME2).Value)
        Me.m_FinTag.Data_finTag.FlagN2 = m_FlagN2
        Me.m_FinTag.AddfinTag()

    End Sub

    ''' <summary>
    ''' Opens the footnote dialog for the year-one element of the current node. It reloads footnotes
    ''' and refreshes the node flag only when FootNodeSaved is true once the dialog closes.
    ''' </summary>
    Private Sub FootNoteClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_FootNote.Click

        ' Cleared before the dialog opens, so the test after ShowDialog reflects only this dialog
        ' session.
        Me.FootNodeSaved = ModuleValue.FALSE_VALUE
        Dim Rows() As DataRow = Nothing

        If m_FootNote IsNot Nothing Then
            If m_FootNote.Tables(TTagData) IsNot Nothing Then
                ' Builds a DataTable.Select filter that matches the trimmed, quoted element name
                ' and the year-one fiscal year.
                Rows = m_FootNote.Tables(TTagData).Select(CAttributeName & CStringQuotedStringC(ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value)).Trim() & CStringCAnd & CAttributeFYear & CStringEqual & CStr(m_year1))
            End If
        End If

        Dim form As New frm_AddFootNote

        ' The dialog receives the first matching footnote row. It receives Nothing when the table
        ' is missing or no row matches.
        If Rows IsNot Nothing Then
            If Rows.Length > ModuleValue.FALSE_VALUE Then
                form.SendOption(Me.Grid_Financial.CurrentNode.Cells(FootNoteColumn).Value, Rows(ModuleValue.FALSE_VALUE), m_year1, QCNotSelected)
            Else
                form.SendOption(Me.Grid_Financial.CurrentNode.Cells(FootNoteColumn).Value, Nothing, m_year1, QCNotSelected)
            End If
        Else
            form.SendOption(Me.Grid_Financial.CurrentNode.Cells(FootNoteColumn).Value, Nothing, m_year1, QCNotSelected)
        End If


        ' ShowDialog is modal, so the FootNodeSaved test below runs only after the user closes the
        ' dialog.
        Dim DialRes As DialogResult = form.ShowDialog


        If Me.FootNodeSaved Then

            ' Footnotes are reloaded before UpdateNodeFlag runs, so the flag is computed from the
            ' newly saved data.
            LoadFootNotes()
            UpdateNodeFlag(Me.Grid_Financial.CurrentNode, ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value), QCApplicable)

        End If

    End Sub

    ''' <summary>
    ''' Year-two counterpart of FootNoteClickEvent. It filters by COL_MAPELEMENTNAME2 and m_year2,
    ''' and it passes m_FlagN2 where the year-one handler passes QCNotSelected.
    ''' </summary>
    Private Sub FootNoteClickEvent1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_FootNotePrevious.Click

        Me.FootNodeSaved = ModuleValue.FALSE_VALUE
        Dim Rows() As DataRow = Nothing
        Dim form As New frm_AddFootNote

        If m_FootNote IsNot Nothing Then
            If m_FootNote.Tables(TTagData) IsNot Nothing Then
                Rows = m_FootNote.Tables(TTagData).Select(CAttributeName & CStringQuotedStringC(ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME2).Value)).Trim() & CStringCAnd & CAttributeFYear & CStringEqual & CStr(m_year2))
            End If
        End If


        If Rows IsNot Nothing Then
            If Rows.Length > ModuleValue.FALSE_VALUE Then
                form.SendOption(Me.Grid_Financial.CurrentNode.Cells(FootNoteColumn2).Value, Rows(ModuleValue.FALSE_VALUE), m_year2, m_FlagN2)
            Else
                form.SendOption(Me.Grid_Financial.CurrentNode.Cells(FootNoteColumn2).Value, Nothing, m_year2, m_FlagN2)
            End If
        Else
            form.SendOption(Me.Grid_Financial.CurrentNode.Cells(FootNoteColumn2).Value, Nothing, m_year2, m_FlagN2)
        End If

        form.ShowDialog()

        If Me.FootNodeSaved Then

            LoadFootNotes()
            UpdateNodeFlag(Me.Grid_Financial.CurrentNode, ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME2).Value), QCApplicable2)

        End If


    End Sub

    ''' <summary>
    ''' Shows a hint balloon when the mouse enters either footnote column. The hint appears only if
    ''' the row's Tag holds a non-blank MapElementName value. That value becomes the message, and
    ''' CCAddNotationOnNow becomes the title.
    ''' </summary>
    Private Sub Grid_Financial_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid_Financial.CellMouseEnter

        If e.RowIndex >= ModuleValue.FALSE_VALUE Then

            If e.ColumnIndex = FootNoteColumn Then
                ' The row Tag is read late-bound by MapElementName, so it must be an object that
                ' can be indexed by that key.
                Dim Position As Object = Me.Grid_Financial.Rows(e.RowIndex).Tag
                If ReturnStringFromNullString(Position(MapElementName)).Trim().Length > ModuleValue.FALSE_VALUE Then

                    PopupBalloon(ReturnStringFromNullString(Me.Grid_Financial.Rows(e.RowIndex).Tag(MapElementName)).Trim(), Me, ToolTipIcon.Info, CCAddNotationOnNow)
                End If
            ElseIf e.ColumnIndex = FootNoteColumn2 Then
                Dim Position As Object = Me.Grid_Financial.Rows(e.RowIndex).Tag
                If ReturnStringFromNullString(Position(MapElementName)).Trim().Length > ModuleValue.FALSE_VALUE Then

                    PopupBalloon(ReturnStringFromNullString(Me.Grid_Financial.Rows(e.RowIndex).Tag(MapElementName)).Trim(), Me, ToolTipIcon.Info, CCAddNotationOnNow)
                End If
            End If


        End If

    End Sub
    ' Cell Balloon Concept... Expose the below sub proc with parameters as a _Message:string and _Control:Object of your choice... It will be put up a nice ToopTip near the mouse pointer
    Public Sub PopupBalloon(ByVal _Message As String, ByVal _Control As Control, Optional ByVal _TipIcon As ToolTipIcon = ToolTipIcon.Info, Optional ByVal _TipTitle As String = "Input Validation Error..!!", Optional ByVal addXaXIS As Integer = 20, Optional ByVal addyaXIS As Integer = 20)

        ' Style properties are set on every call because MyBalloon is one shared ToolTip and
        ' earlier callers may have passed a different icon or title.
        MyBalloon.IsBalloon = ModuleValue.TRUE_VALUE
        MyBalloon.ToolTipTitle = _TipTitle
        MyBalloon.ToolTipIcon = _TipIcon
        MyBalloon.UseAnimation = ModuleValue.TRUE_VALUE
        MyBalloon.UseFading = ModuleValue.TRUE_VALUE
        MyBalloon.Show(_Message, _Control, _Control.PointToClient(Windows.Forms.Control.MousePosition).X + addXaXIS, _Control.PointToClient(Windows.Forms.Control.MousePosition).Y - addyaXIS, ModuleValue.CONST_DURATION)
    End Sub

    Private Sub btn_Help_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Help.ClickEvent

    End Sub

    ''' <summary>
    ''' Opens the details dialog for the current node. Afterwards it refreshes footnote flags, tag
    ''' status and dependent totals, depending on which saves took place.
    ''' </summary>
    Private Sub ViewDetailClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_ViewDetails.Click

        Dim form As New frm_ViewDetails

        ' Defaults used when no footnote row exists. A matching row replaces them with its
        ' CAttributeFlagTN2 value, and a null in that value becomes ConstZeroValue before CInt.
        Dim FlagValue1 As Integer = N2
        Dim FlagValue2 As Integer = N3
        Dim drow() As DataRow

        If m_FootNote IsNot Nothing Then
            If m_FootNote.Tables(TTagData) IsNot Nothing Then
                drow = m_FootNote.Tables(TTagData).Select(CAttributeName & CStringQuotedStringC(ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value)).Trim() & CStringCAnd & CAttributeFYear & CStringEqual & CStr(m_year1))
                If drow.Length > ModuleValue.FALSE_VALUE Then
                    FlagValue1 = CInt(ReturnEmptyStrIfNull1(drow(ModuleValue.FALSE_VALUE)(CAttributeFlagTN2), ConstZeroValue))
                End If
            End If
        End If

        drow = Nothing

        If m_FootNote IsNot Nothing Then
            If m_FootNote.Tables(TTagData) IsNot Nothing Then
                drow = m_FootNote.Tables(TTagData).Select(CAttributeName & CStringQuotedStringC(ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME2).Value)).Trim() & CStringCAnd & CAttributeFYear & CStringEqual & CStr(m_year2))
                If drow.Length > ModuleValue.FALSE_VALUE Then
                    FlagValue2 = CInt(ReturnEmptyStrIfNull1(drow(ModuleValue.FALSE_VALUE)(CAttributeFlagTN2), ConstZeroValue))
                End If
            End If
        End If

        drow = Nothing

        ' Both amounts are read before the dialog opens. The update routines below can then
        ' receive the amounts from before the edit as well as the reloaded amounts.
        Dim FlagValueAct1 As Double = CDbl(ReturnEmptyStrIfNull1(Me.Grid_Financial.CurrentNode.Cells(COL_YEAR1_VALUE).Value, ConstGridCommaColon))
        Dim FlagValueAct2 As Double = CDbl(ReturnEmptyStrIfNull1(Me.Grid_Financial.CurrentNode.Cells(COL_YEAR2_VALUE).Value, ConstGridCommaColon))

        form.SendOption(m_mapData, Me.Grid_Financial.CurrentNode, FlagValue1, FlagValue2, m_FlagN2)
        Dim DialRes As DialogResult = form.ShowDialog
        form = Nothing

        ' Footnote flags are refreshed for both year columns, using QCApplicable for year one and
        ' QCApplicable2 for year two.
        If Me.FootNodeSaved Then

            LoadFootNotes()
            UpdateNodeFlag(Me.Grid_Financial.CurrentNode, ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value), QCApplicable)
            UpdateNodeFlag(Me.Grid_Financial.CurrentNode, ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME2).Value), QCApplicable2)

        End If

        ' Tag data is reloaded before the current amounts are read again, so AmountAct1 and
        ' AmountAct2 hold the saved values.
        If Me.TagDataSaved Then
            LoadTagData()
            UpdateNodeStatus(Me.Grid_Financial.CurrentNode, ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value))

            Dim AmountAct1 As Double = CDbl(ReturnEmptyStrIfNull1(Me.Grid_Financial.CurrentNode.Cells(COL_YEAR1_VALUE).Value, ConstGridCommaColon))
            Dim AmountAct2 As Double = CDbl(ReturnEmptyStrIfNull1(Me.Grid_Financial.CurrentNode.Cells(COL_YEAR2_VALUE).Value, ConstGridCommaColon))


            ' Selects which totals routine runs from the trimmed element name. The first matching
            ' branch wins, so a name found in CurrencyCatCheck never reaches the later branches.
            ' An element found in TextEntryCheck falls into an empty branch and skips the
            ' UpdateParentAmount fallback.
            If CurrencyCatCheck.Contains(ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim()) Then
                UpdateCurrencyCatCheckks(Me.Grid_Financial.CurrentNode.Parent, AmountAct1, AmountAct2, FlagValueAct1, FlagValueAct2)

            ElseIf TextEntryCheck.Contains(ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim()) Then

            ElseIf MapElment.Contains(ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim()) Then
                ' The same branch shape as the currency case: the parent node receives both the
                ' current amounts and the amounts from before the dialog.
                UpdateMapElement(Me.Grid_Financial.CurrentNode.Parent, AmountAct1, AmountAct2, FlagValueAct1, FlagValueAct2)

            ElseIf ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CProfitBeforeTax Then
                ' Profit-before-tax and the branches that follow pass only the current amounts to
                ' their routines.
                UpdateProfitTax(Me.Grid_Financial.CurrentNode.Parent, AmountAct1, AmountAct2)

            ElseIf ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CDevelopmntCostEnd Then
                UpdateDevelopmntCost(Me.Grid_Financial.CurrentNode.Parent, AmountAct1, AmountAct2)

            ElseIf ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CBasicEPS Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CDilutedEPS Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CBasicEPSCurrency Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CDilutedEPSCurrency Then
                UpdateEPS(Me.Grid_Financial.CurrentNode.Parent, AmountAct1, AmountAct2)

            ElseIf ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CIntangibleEleBegin Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CIntangibleEleAmort Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CIntangibleEleDisposal Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CIntangibleEleImpair Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CIntangibleEleRevalu Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CIntangibleEleEnd Then
                UpdateIntangibleElement(Me.Grid_Financial.CurrentNode.Parent, AmountAct1, AmountAct2)

            ElseIf ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CENDDevelopmntCost Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CENDIntangibleEle Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CEndDevelopmntCosts Then
                UpdateImparisonLoss(Me.Grid_Financial.CurrentNode.Parent, AmountAct1, AmountAct2)

            ElseIf ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CDevelopmntCostsBegin Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CDevelopmntCostsAdditio Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CDevelopmntCostsDisposa Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CDevelopmntCostsImpai Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CDevelopmntCostsOther Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CDevelopmntCostsNetExchan Or ReturnStringFromNullString(Me.Grid_Financial.CurrentNode.Cells(COL_MAPELEMENTNAME).Value).Trim() = CDevelopmntCostsEnd Then
                ' Development cost movement elements recompute from the parent node alone, without
                ' any amounts passed in.
                UpdateDevelopmntCosts(Me.Grid_Financial.CurrentNode.Parent)

            Else
                ' Fallback for every other element. It passes the current and earlier amounts,
                ' plus TRUE_VALUE as the last argument, to UpdateParentAmount for the parent node.
                UpdateParentAmount(Me.Grid_Financial.CurrentNode.Parent, AmountAct1, AmountAct2, FlagValueAct1, FlagValueAct2, ModuleValue.TRUE_VALUE)
            End If

            ' Tag data is reloaded a second time after the totals routines run, so the
            ' completeness checks below read the state that follows them.
            LoadTagData()

            'Added in order to disable save step only when all the Custom steps are completed.
            If ((cmb_tagtype.Text = CStrNotMappedGuidance)) Then
                CheckAllSavedCustom()
                CheckAllOtherSaved()
                CheckAllBalanceSaved()
                CheckAllEQuitySaved()
                CheckAllCashFlowSaved()
            Else
                ' When the not-mapped guidance type is not selected, only the profit-and-balance
                ' style check runs. Whether m_year1 equals MonthFirst decides between the current
                ' and previous variants.
                If (Me.m_year1 = MonthFirst) Then
                    CheckAllPBSaved()
                Else
                    CheckAllPBSavedPrevious()
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' DoWork runs on a worker thread. It hands OperationCompleted to the UI thread instead of
    ''' running it directly.
    ''' </summary>
    Private Sub bgw_Process_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw_Process.DoWork
        Try
            ' From the worker thread InvokeRequired is true, so Invoke blocks until
            ' OperationCompleted finishes on the UI thread, and the method returns. The
            ' BeginInvoke path is reached only when the call is already on the form's thread,
            ' where it queues the call rather than running it inline.
            If Me.InvokeRequired Then
                Me.Invoke(New OperationCompletedDelegate(AddressOf OperationCompleted))
                Return
            End If
            Me.BeginInvoke(New OperationCompletedDelegate(AddressOf OperationCompleted))
        Catch ex As Exception
            Throw
        End Try

    End Sub

End Class
