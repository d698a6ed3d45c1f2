Imports WebControlCS
Imports WebControl
Imports Brasatia.Web.WebUtil23AC.Brasatia_Web_WebUtil_1_1
Imports Brasatia.BrasatiaException
Imports W23ACBLL
Imports W23ACEntity
Imports System.ComponentModel
Imports BrasatiaException
Imports System.Data.SqlClient
Imports WebUtilCs
Imports RegistrationCommn
Imports WebWinFormsUI.Docking

Partial Public Class frm_GenerateXmlNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form's three grids and its general-details panel from datasets held in fields,
    ''' saves single general-info choices, and starts XML generation. Board report rows come from
    ''' the ReportFootnote table of DsReportDataForSave; each row is completed from the saved values
    ''' in DsReportFootnote and the element headers in DsReportData. Auditor report rows come from
    ''' DsAuditorReport, with heading ids taken from a DefaultText table. Loading starts on form
    ''' load through BgWorker, which marshals FillData onto the UI thread. Each filler leaves its
    ''' grid empty when its dataset or table is missing, and generation runs only after
    ''' ValidateTab1Controls returns True.
    ''' </summary>
    Private ClsObjGI As GeneralInfo_BLL
    ''' <summary>
    ''' Read only by FiledvalueFoot, through its ReportElement table keyed by ColId.
    ''' </summary>
    Private DsReportData As DataSet
    ''' <summary>
    ''' Supplies the ReportFootnote rows behind the board grid and the single GeneralDetails row.
    ''' </summary>
    Private DsReportDataForSave As DataSet
    Private Fyear As Integer
    Private Flag_C1 As String
    ''' <summary>
    ''' Holds the saved ReportFootnote values, keyed by FTagID and FColTagId, and the DefaultText
    ''' table that FillGridAuditr uses.
    ''' </summary>
    Private DsReportFootnote As DataSet
    ''' <summary>
    ''' Its DefaultText table is used only by GenerateFootnoteValue, which FillGridAuditrpvs calls.
    ''' </summary>
    Private DsDefaultValue As DataSet
    Private DsAuditorReport As DataSet
    ''' <summary>
    ''' Set to True just before GenerateXml runs.
    ''' </summary>
    Private validcheck As Boolean
    ''' <summary>
    ''' generate Tags and their value for Board of director report
    ''' </summary>
    Private Sub GenerateForBoardofdirectorsreportCorrect(ByRef newCell As DataGridViewRow, ByVal ColID As Integer, ByVal TagId As Integer)
        ' Only the first saved row whose FTagID equals TagId and FColTagId equals ColID is used.
        ' With no match, or no dataset, the three cells keep their empty defaults. Both ids are
        ' integers, so the filter text needs no quoting.
        Dim Dr() As DataRow
        If Not Me.DsReportFootnote Is Nothing Then
            If Me.DsReportFootnote.Tables("ReportFootnote") IsNot Nothing Then
                Dr = Me.DsReportFootnote.Tables("ReportFootnote").Select("FTagID=" & TagId & " and FColTagId=" & ColID)
                If Dr.Length > 0 Then
                    ' FIsNill must be a value CBool accepts; the amount is rounded to two decimals
                    ' before display.
                    newCell.Cells(Me.ColCheck.Index).Value = CBool(Dr(0).Item("FIsNill"))
                    newCell.Cells(Me.ColValue.Index).Value = UtilHelper.Round(Dr(0).Item("FAmount"), 2)
                    newCell.Cells(Me.ColRepText.Index).Value = UtilHelper.Cnvsingle(Dr(0).Item("FtextT"))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the board grid with one row per ReportFootnote row. The grid is cleared first, so
    ''' the counter i always equals the index that Rows.Add returns.
    ''' </summary>
    Public Sub FillGridBoardrpt()
        Me.GidBoradrpt.Rows.Clear()
        Dim i As Integer = 0
        If Not Me.DsReportDataForSave Is Nothing Then
            If Me.DsReportDataForSave.Tables("ReportFootnote") IsNot Nothing Then
                If Me.DsReportDataForSave.Tables("ReportFootnote").Rows.Count > 0 Then
                    For Each row1 As DataRow In Me.DsReportDataForSave.Tables("ReportFootnote").Rows
                        Dim newRowNO As Integer = Me.GidBoradrpt.Rows.Add()
                        ' Column id 1 is always passed, so only saved values for column tag 1 ever
                        ' appear.
                        GenerateForBoardofdirectorsreportCorrect(Me.GidBoradrpt.Rows(i), 1, CInt(row1("ID")))
                        Me.GidBoradrpt.Rows(i).Cells(Me.ColReportTag.Index).Value = row1("FTagName")
                        ' dispFHeader goes into FiledValue's status slot and dispFStatus into its
                        ' heading slot, so the text reads tag/header/status.
                        Me.GidBoradrpt.Rows(i).Cells(Me.ColFootnoteName.Index).Value = FiledValue(row1("dispFTagName"), row1("dispFHeader"), row1("dispFStatus"))
                        Me.GidBoradrpt.Rows(i).Cells(Me.ColFootReference.Index).Value = FiledvalueFoot(CInt(row1("FColId")))
                        ' The row ID goes into ColRepTagId here, whereas ShowGridBoardrpt stores
                        ' it in ColID.
                        Me.GidBoradrpt.Rows(i).Cells(Me.ColRepTagId.Index).Value = row1("ID")
                        i = i + 1
                    Next
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fires on every CheckedChanged, so it runs when the radio button is unchecked as well as when
    ''' it is checked. Apart from the target id column, it builds the same rows as FillGridBoardrpt.
    ''' </summary>
    Private Sub ShowGridBoardrpt() Handles RbtnShowBoardReport.CheckedChanged
        Me.GidBoradrpt.Rows.Clear()
        Dim i As Integer = 0
        If Not Me.DsReportDataForSave Is Nothing Then
            If Me.DsReportDataForSave.Tables("ReportFootnote") IsNot Nothing Then
                If Me.DsReportDataForSave.Tables("ReportFootnote").Rows.Count > 0 Then
                    For Each row1 As DataRow In Me.DsReportDataForSave.Tables("ReportFootnote").Rows
                        Dim newRowNO As Integer = Me.GidBoradrpt.Rows.Add()
                        GenerateForBoardofdirectorsreportCorrect(Me.GidBoradrpt.Rows(i), 1, CInt(row1("ID")))
                        Me.GidBoradrpt.Rows(i).Cells(Me.ColReportTag.Index).Value = row1("FTagName")
                        Me.GidBoradrpt.Rows(i).Cells(Me.ColFootnoteName.Index).Value = FiledValue(row1("dispFTagName"), row1("dispFHeader"), row1("dispFStatus"))
                        Me.GidBoradrpt.Rows(i).Cells(Me.ColFootReference.Index).Value = FiledvalueFoot(CInt(row1("FColId")))
                        Me.GidBoradrpt.Rows(i).Cells(Me.ColID.Index).Value = row1("ID")
                        i = i + 1
                    Next
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Gets heading ids from DsDefaultValue through GenerateFootnoteValue, whereas FillGridAuditr
    ''' reads DsReportFootnote and also fills the heading description.
    ''' </summary>
    Public Sub FillGridAuditrpvs()
        Me.GidAuditRpt.Rows.Clear()
        Dim i As Integer = 0
        If Not Me.DsAuditorReport Is Nothing Then
            If Me.DsAuditorReport.Tables("AuditorReport") IsNot Nothing Then
                If Me.DsAuditorReport.Tables("AuditorReport").Rows.Count > 0 Then
                    For Each row1 As DataRow In Me.DsAuditorReport.Tables("AuditorReport").Rows
                        Dim newRowNO As Integer = Me.GidAuditRpt.Rows.Add()
                        GenerateFootnoteValue(Me.GidAuditRpt.Rows(i), CInt(row1("ID")))
                        Me.GidAuditRpt.Rows(i).Cells(Me.ColRepTagId1.Index).Value = row1("TagID")
                        Me.GidAuditRpt.Rows(i).Cells(Me.ColFootnoteName0.Index).Value = FiledvalueFootForAuditorReportCorrect(CInt(row1("RepID")))
                        ' The same RepID test picks the label set in
                        ' FiledvalueFootForAuditorReportCorrect, so the tag column and its label
                        ' change together: RefID for the correct-report id, AuditTag otherwise.
                        If CInt(row1("RepID")) = ReportConstant.AuditorsReportCorrectID Then
                            Me.GidAuditRpt.Rows(i).Cells(Me.ColReportTag1.Index).Value = row1("RefID")
                        Else
                            Me.GidAuditRpt.Rows(i).Cells(Me.ColReportTag1.Index).Value = row1("AuditTag")
                        End If

                        Me.GidAuditRpt.Rows(i).Cells(Me.ColID1.Index).Value = row1("ID")
                        i = i + 1
                    Next
                End If
            End If
        End If
    End Sub
    Public Sub FillGridAuditr()
        Me.GidAuditRpt.Rows.Clear()
        Dim i As Integer = 0
        If Not Me.DsAuditorReport Is Nothing Then
            If Me.DsAuditorReport.Tables("AuditorReport") IsNot Nothing Then
                If Me.DsAuditorReport.Tables("AuditorReport").Rows.Count > 0 Then
                    For Each row1 As DataRow In Me.DsAuditorReport.Tables("AuditorReport").Rows
                        Me.GidAuditRpt.Rows.Add()
                        ' The lookup key is the row's ID, not its TagID, even though it is matched
                        ' against DefaultText.TagID.
                        GenerateAuditorFootnoteValue(Me.GidAuditRpt.Rows(i), CInt(row1("ID")))
                        Me.GidAuditRpt.Rows(i).Cells(Me.ColRepTagId1.Index).Value = row1("TagID")
                        Me.GidAuditRpt.Rows(i).Cells(Me.ColFootnoteName0.Index).Value = FiledvalueFootForAuditorReportCorrect(CInt(row1("RepID")))
                        If CInt(row1("RepID")) = ReportConstant.AuditorsReportCorrectID Then
                            Me.GidAuditRpt.Rows(i).Cells(Me.ColReportTag1.Index).Value = row1("RefID")
                        Else
                            Me.GidAuditRpt.Rows(i).Cells(Me.ColReportTag1.Index).Value = row1("AuditTag")
                        End If
                        Me.GidAuditRpt.Rows(i).Cells(Me.ColID1.Index).Value = row1("ID")
                        i = i + 1
                    Next
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets only the heading tag id, taken from the first DefaultText row whose TagID matches. That
    ''' ID must convert with CInt, and nothing changes when no row matches.
    ''' </summary>
    Private Sub GenerateFootnoteValue(ByRef newCell As DataGridViewRow, ByVal TagId As Integer)
        Dim Dr() As DataRow
        If Not Me.DsDefaultValue Is Nothing Then
            If Me.DsDefaultValue.Tables("DefaultText") IsNot Nothing Then
                Dr = Me.DsDefaultValue.Tables("DefaultText").Select("TagID=" & TagId & "")
                If Dr.Length > 0 Then
                    newCell.Cells(Me.ColHeaderTag.Index).Value = CInt(Dr(0).Item("ID"))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same lookup as GenerateFootnoteValue but against DsReportFootnote. It also fills the heading
    ''' description from HeadID.
    ''' </summary>
    Private Sub GenerateAuditorFootnoteValue(ByRef newCell As DataGridViewRow, ByVal TagId As Integer)
        Dim Dr() As DataRow
        If Not Me.DsReportFootnote Is Nothing Then
            If Me.DsReportFootnote.Tables("DefaultText") IsNot Nothing Then
                Dr = Me.DsReportFootnote.Tables("DefaultText").Select("TagID=" & TagId & "")
                If Dr.Length > 0 Then
                    newCell.Cells(Me.ColHeadTagId.Index).Value = CInt(Dr(0).Item("ID"))
                    newCell.Cells(Me.ColHeadingDesc.Index).Value = UtilHelper.Cnvsingle(Dr(0).Item("HeadID"))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Appends each non-empty part followed by "/", so any non-empty result ends in a slash. For
    ''' example ("A", "", "C") gives "A/C/", and three empty parts give "".
    ''' </summary>
    Private Function FiledValue(ByVal AuditReportingTagname As String, ByVal AuditreportingStatus As String, ByVal AuditreportingHeading As String) As String
        Dim FiledvalueFoot As String = ""
        If AuditReportingTagname <> "" Then
            FiledvalueFoot = AuditReportingTagname & "/"
        End If
        If AuditreportingStatus <> "" Then
            FiledvalueFoot = FiledvalueFoot & AuditreportingStatus & "/"
        End If
        If AuditreportingHeading <> "" Then
            FiledvalueFoot = FiledvalueFoot & AuditreportingHeading & "/"
        End If
        Return FiledvalueFoot
    End Function
    ''' <summary>
    ''' Returns the Element_Header of the first ReportElement row whose ColId equals fieldID. It
    ''' returns "" when the dataset, table or row is missing.
    ''' </summary>
    Private Function FiledvalueFoot(ByVal fieldID As Integer) As String
        Dim FootValue As String = ""
        If Not Me.DsReportData Is Nothing Then
            If Not Me.DsReportData.Tables("ReportElement") Is Nothing Then
                Dim Dr() As DataRow = Me.DsReportData.Tables("ReportElement").Select("ColId=" & fieldID)
                If Dr.Length > 0 Then
                    FootValue = CnvsinglecompTb(Dr(0)("Element_Header"))
                End If
            End If
        End If
        Return FootValue
    End Function

    ''' <summary>
    ''' Builds fixed label text from resources, with no trailing slash. The correct-report id gets
    ''' three parts (audit tag/heading/state); any other id gets two.
    ''' </summary>
    Private Function FiledvalueFootForAuditorReportCorrect(ByVal fieldID As Integer) As String
        Dim FiledvalueFoot As String = ""

        If fieldID = ReportConstant.AuditorsReportCorrectID Then
            FiledvalueFoot = ResourceRKEA_AUD.Common_labelAudittag0_Text & "/" & ResourceRKEA_AUD.Common_labelHeading_Text & "/" & ResourceRKEA_AUD.Common_labelState_Text
        Else
            FiledvalueFoot = ResourceRKEA_AUD.Common_labelAudittag0_Text0 & "/" & ResourceRKEA_AUD.Common_LabelHead_Text
        End If

        Return FiledvalueFoot
    End Function
    ''' <summary>
    ''' Reads only the first GeneralDetails row. When IsApplicable is not 1, the three detail inputs
    ''' are cleared before the group is disabled, so no stale entries remain in a disabled panel.
    ''' </summary>
    Private Sub FillGeneralDetails() Handles RbtnGeneralDetails.CheckedChanged
        If Not Me.DsReportDataForSave Is Nothing Then
            If Me.DsReportDataForSave.Tables("GeneralDetails") IsNot Nothing Then
                If Me.DsReportDataForSave.Tables("GeneralDetails").Rows.Count > 0 Then
                    Me.TxtValue1.Text = CnvsinglecompTb(Me.DsReportDataForSave.Tables("GeneralDetails").Rows(0)("Name"))
                    Me.TxtValue2.Text = CnvsinglecompTb(Me.DsReportDataForSave.Tables("GeneralDetails").Rows(0)("Code"))
                    If CnvsinglecompTb(Me.DsReportDataForSave.Tables("GeneralDetails").Rows(0)("IsApplicable")) = 1 Then
                        Me.GrpDetails.Enabled = True
                    Else
                        Me.TxtDetail1.Text = ""
                        Me.TxtDetail2.Text = ""
                        Me.CmbDetail.Text = ""
                        Me.GrpDetails.Enabled = False
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' DoWork runs on a pool thread, so InvokeRequired is normally True. Invoke then runs FillData
    ''' on the UI thread and holds the worker until it finishes. The BeginInvoke branch only queues
    ''' FillData.
    ''' </summary>
    Private Sub BgWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgWorker.DoWork
        If Me.InvokeRequired Then
            Me.Invoke(New InvokeDelegate(AddressOf FillData))
        Else
            Me.BeginInvoke(New InvokeDelegate(AddressOf FillData))
        End If
    End Sub
    ''' <summary>
    ''' Maximizes the form before starting the worker.
    ''' </summary>
    Private Sub frm_GenerateXmlNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        Me.BgWorker.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Handling DataError keeps the grid from showing its default error dialog for cell values it
    ''' cannot format or parse.
    ''' </summary>
    Private Sub GidReportData_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles GidReportData.DataError
        e.Cancel = False
    End Sub
    Private Sub GidBoradrpt_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles GidBoradrpt.DataError
        e.Cancel = False
    End Sub
    Private Sub GidAuditRpt_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles GidAuditRpt.DataError
        e.Cancel = False
    End Sub
    ''' <summary>
    ''' Commits a cell as soon as it turns dirty, so check box and combo edits take effect at once
    ''' instead of when the cell loses focus.
    ''' </summary>
    Private Sub GidReportData_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GidReportData.CurrentCellDirtyStateChanged
        If Me.GidReportData.IsCurrentCellDirty Then
            Me.GidReportData.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    Private Sub GidBoradrpt_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GidBoradrpt.CurrentCellDirtyStateChanged
        If Me.GidBoradrpt.IsCurrentCellDirty Then
            Me.GidBoradrpt.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    Private Sub GidAuditRpt_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GidAuditRpt.CurrentCellDirtyStateChanged
        If Me.GidAuditRpt.IsCurrentCellDirty Then
            Me.GidAuditRpt.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    ''' <summary>
    ''' Nothing happens when validation fails; validcheck is set only on the path that generates.
    ''' </summary>
    Private Sub BtnGenerate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGenerate.Click
        If ValidateTab1Controls() Then
            validcheck = True
            GenerateXml()
        End If
    End Sub
    ''' <summary>
    ''' The combo's Tag is the record ID and the label's Tag the element name. If reading ItemData
    ''' at SelectedIndex throws, for example with no selection (-1), the exception is swallowed and
    ''' nothing is saved. All fields are assigned before
    ''' AddGeneralInfo is called.
    ''' </summary>
    Private Sub SaveSingleGeneralInfo(ByVal SenderLabel As Label, ByVal SenderCombo As WebControl.WebCombo)
        ClsObjGI.Data_GeneralInfo.ID = CnvsinglecompTb(SenderCombo.Tag)
        Try
            ClsObjGI.Data_GeneralInfo.Data = SenderCombo.ItemData(SenderCombo.SelectedIndex)
        Catch ex As Exception
            Exit Sub

        End Try

        ClsObjGI.Data_GeneralInfo.Fyear = Me.Fyear
        ClsObjGI.Data_GeneralInfo.Elementname = SenderLabel.Tag
        ClsObjGI.Data_GeneralInfo.FlagC1 = Me.Flag_C1
        ClsObjGI.AddGeneralInfo()
    End Sub
    ''' <summary>
    ''' Reads ItemData1 at one below the selection: selected index 3 reads entry 2. Index 0 asks for
    ''' entry -1, and that failure is swallowed like the others.
    ''' </summary>
    Private Sub SaveSingleGeneralInfoNegative(ByVal SenderLabel As Label, ByVal SenderCombo As WebControl.WebCombo)
        ClsObjGI.Data_GeneralInfo.ID = CnvsinglecompTb(SenderCombo.Tag)
        Try
            ClsObjGI.Data_GeneralInfo.Data = SenderCombo.ItemData1(SenderCombo.SelectedIndex - 1)
        Catch ex As Exception
            Exit Sub

        End Try

        ClsObjGI.Data_GeneralInfo.Fyear = Me.Fyear
        ClsObjGI.Data_GeneralInfo.Elementname = SenderLabel.Tag
        ClsObjGI.Data_GeneralInfo.FlagC1 = Me.Flag_C1
        ClsObjGI.AddGeneralInfo()
    End Sub
    ''' <summary>
    ''' Performs the same steps as SaveSingleGeneralInfo, reading ItemData at SelectedIndex.
    ''' </summary>
    Private Sub SaveSingleGeneralInfoNotCombo(ByVal SenderLabel As Label, ByVal SenderCombo As WebControl.WebCombo)
        ClsObjGI.Data_GeneralInfo.ID = CnvsinglecompTb(SenderCombo.Tag)
        Try
            ClsObjGI.Data_GeneralInfo.Data = SenderCombo.ItemData(SenderCombo.SelectedIndex)
        Catch ex As Exception
            Exit Sub

        End Try
        ClsObjGI.Data_GeneralInfo.Fyear = Me.Fyear
        ClsObjGI.Data_GeneralInfo.Elementname = SenderLabel.Tag
        ClsObjGI.Data_GeneralInfo.FlagC1 = Me.Flag_C1
        ClsObjGI.AddGeneralInfo()
    End Sub
End Class
