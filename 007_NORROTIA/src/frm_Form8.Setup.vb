Imports System
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports W23ACBLL
Imports System.Windows.Forms.ScrollBar
Imports System.Drawing
Imports WebControl
Imports System.Text
Imports WebWinFormsUI.Docking
Imports System.Collections

Partial Public Class frm_Form8
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtDTExciseCellNo As WebControl.WebTextBox
    Friend WithEvents lblDTExciseCellID As System.Windows.Forms.Label
    Friend WithEvents dcPctNtdCompanyGM As WebControl.WebCombo
    Friend WithEvents dcPctNtdTitleFirmSOP As WebControl.WebCombo
    Friend WithEvents lblPctNtdTitleFirmSOP As System.Windows.Forms.Label
    Friend WithEvents txtDTPctNtdFacAddress As WebControl.WebTextBox
    Friend WithEvents lblPctNtdFacAddress As System.Windows.Forms.Label
    Friend WithEvents lblDTPctNtdTinNo As System.Windows.Forms.Label
    Friend WithEvents txtPctNtdTinNo As WebControl.WebTextBox
    Friend WithEvents txtDTPctNtdTinNo As WebControl.WebTextBox
    Friend WithEvents lblPctNtdTinNo As System.Windows.Forms.Label
    Friend WithEvents lblDTPctNtdStateCode As System.Windows.Forms.Label
    Friend WithEvents txtDTPctNtdStateCode As WebControl.WebTextBox
    Friend WithEvents lblDTPctNtdDistrict As System.Windows.Forms.Label
    Friend WithEvents txtDTPctNtdDistrictName As WebControl.WebTextBox
    Friend WithEvents lblDTPctNtdTown As System.Windows.Forms.Label
    Friend WithEvents txtDTPctNtdTown As WebControl.WebTextBox
    Friend WithEvents lblPctNtdChangeBy As System.Windows.Forms.Label
    Friend WithEvents txtDTPctNtdChangeBy As WebControl.WebTextBox
    Friend WithEvents lblDTPctNtdChangeDate As System.Windows.Forms.Label
    Friend WithEvents txtDTPctNtdChangeDate As WebControl.WebTextBox
    Friend WithEvents lblPctNtdExciseCellID As System.Windows.Forms.Label
    Friend WithEvents txtDTPctNtdExciseCellNo As WebControl.WebTextBox
    ''' <summary>
    ''' The Load methods below fetch this grid's columns by index from ConstTable and cast them with
    ''' CType, so an index that lands on a non-combo column throws InvalidCastException when the
    ''' column is read.
    ''' </summary>
    Friend WithEvents dgDesign As GenericDataGridView.GenericDataGridView
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPctNtdDivision As System.Windows.Forms.Label
    Friend WithEvents dtpPctNtdMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPctSRPRsPerLvlPerMonth As WebControl.WebTextBox
    Friend WithEvents lblPctNtdPremiseWH As System.Windows.Forms.Label
    Friend WithEvents dtpPctNtdEffDateRegnCese As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPctNtdFacWareHouseAddress As WebControl.WebTextBox
    Friend WithEvents txtPctNtdWareHouseCode As WebControl.WebTextBox
    Friend WithEvents lblPctNtdDeglAddress As System.Windows.Forms.Label
    Friend WithEvents lblPctNtdProcessing As System.Windows.Forms.Label
    Friend WithEvents txtPctNtdReason As WebControl.WebTextBox
    Friend WithEvents lblPctNtdRemark As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmPctNtdAdminDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApplicableDropOutOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriorDesignation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriorFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriorTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CurrentDesignation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CurrentFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CurrentTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents State As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents District As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Town As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents PremiseWH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExciseCellPAN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LicensedAreaAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmPctNtdDelete As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Stores the form type, excise code and form id in shared fields before any list is filled,
    ''' then fills the lists and grid columns and sets control states. The order matters:
    ''' LoadDistrictData must fill ds_Form18District before LoadTownCell can read it.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, Optional ByVal Form8_ID As Integer = -1)
        Dim gn_Form8_ID As Object
        Dim gs_ExciseCode As Object
        Dim gs_FrmType As Object

        NORROTIA.ColorSetting.SetBackColortoForm(Me)

        gs_FrmType = FrmType
        gs_ExciseCode = GetBasicCnt.vtf_GetExciseCode()
        ' Form8_ID defaults to -1 when the caller omits it, and the value is kept in gn_Form8_ID
        ' for the check below.
        gn_Form8_ID = Form8_ID

        LoadDesignation()
        Loadcombo()
        LoadTitleFirm()
        math_district()
        ' This second call queries the designation data again and rebuilds ddp_Change_Design, so
        ' its selection is reset to the ConstTable index.
        LoadDesignation()

        ComboLoader.LoadTitle(dcPctNtdTitle)
        ComboLoader.LoadCompany(dcPctNtdCompany)
        ComboLoader.LoadTitle(dcDTPctNtdTitle)
        ComboLoader.LoadCompany(dcDTPctNtdCompany)
        ComboLoader.LoadTitle(dcPctNtdTitleFirmSOP)

        ' These calls rebuild the grid's combo column lists from the GetBasicCnt datasets. They
        ' run here once, and again whenever their radio buttons change.
        LoadDistrictColumn()
        LoadStateColumn()
        LoadDistrictData()
        Excisenumber()

        ' The delete handling and these two Enabled states apply only when the id passed in equals
        ' the ConstTable value. Other ids leave both controls as the designer set them.
        If gn_Form8_ID = ConstTable.GetInt(120808) Then

            Delete_both_form()
            block_Des.Enabled = CBool(ConstTable.GetInt(120812))
            Delete_DrpDwn.Enabled = CBool(ConstTable.GetInt(120816))

        End If

        ' The StandUp branch clears the warehouse ID and sets the checkbox and the warehouse
        ' selection. The StandDown branch only changes Enabled, so any text, check or selection
        ' already there is kept.
        If optPctNtdRadStandUp.Checked = True Then
            txtPctNtdFacWareHouseID.Text = ""
            txtPctNtdFacWareHouseID.Enabled = CBool(ConstTable.GetInt(120820))
            ChkPctNtdFac_Ware_premise_same.Checked = CBool(ConstTable.GetInt(120824))
            ChkPctNtdFac_Ware_premise_same.Enabled = CBool(ConstTable.GetInt(120828))
            dcPctNtdWareHouse.SelectedIndex = ConstTable.GetInt(120832)
            dcPctNtdWareHouse.Enabled = CBool(ConstTable.GetInt(120836))
        ElseIf optPctNtdRadStandDown.Checked = True Then
            txtPctNtdFacWareHouseID.Enabled = CBool(ConstTable.GetInt(120840))
            ChkPctNtdFac_Ware_premise_same.Enabled = CBool(ConstTable.GetInt(120844))
            dcPctNtdWareHouse.Enabled = CBool(ConstTable.GetInt(120848))
        End If

        ' The second RemoveAt's index is applied after the first tab is gone, so every tab behind
        ' the first removed one has already moved down by one. An index past the end throws
        ' ArgumentOutOfRangeException.
        PctNtdSummary.TabPages.RemoveAt(ConstTable.GetInt(120852))

        PctNtdSummary.TabPages.RemoveAt(ConstTable.GetInt(120856))

        ' When the option is unchecked, the excise cell number is cleared as well as having its
        ' Enabled state set, so no stale value stays in the disabled box.
        If chkApplicablePctNtd.Checked = False Then
            txtPctNtdDTExciseCellNo.Text = ""
            txtPctNtdDTExciseCellNo.Enabled = CBool(ConstTable.GetInt(120860))
        End If

    End Sub


#Region "Designation and grid data"

    ''' <summary>
    ''' This runs from Sendoption, again on the form's Load event, and on every DataError of
    ''' dgPctNtdDetails. Each run replaces ds_Form18District with a fresh query result.
    ''' </summary>
    Private Sub LoadDistrictData() Handles MyBase.Load, dgPctNtdDetails.DataError
        obj_XmlStructureMas = New XmlStructureMas_BLL()
        ds_Form18District = obj_XmlStructureMas.GetData_Form18_District()
        ' Only the business object is released. The returned dataset stays in ds_Form18District
        ' for LoadTownCell.
        obj_XmlStructureMas = Nothing

    End Sub

#Region " Form18 Grid State Names and District Select"
    ' To bind the state names into the state column of the grid
    Private Sub LoadStateColumn() Handles _
      optPctNtdStateYes.CheckedChanged, optPctNtdStateNo.CheckedChanged

        ' The list is set on the column, so every row's cell in that column offers the same items.
        Dim cmbstatecolumn As DataGridViewComboBoxColumn = _
            CType(dgDesign.Columns(ConstTable.GetInt(120864)), DataGridViewComboBoxColumn)
        Dim StateHash As New Hashtable
        ' Clearing first matters because switching between the two radio buttons raises
        ' CheckedChanged on both, so this runs twice per switch. Without the clear the entries
        ' would be doubled.
        cmbstatecolumn.Items.Clear()
        ' This first fixed entry is added even when no state data is loaded. The second fixed
        ' entry is added only when dsFrm25_State exists.
        cmbstatecolumn.Items.Add(StringTable.GetString(366661))
        If Not GetBasicCnt.dsFrm25_State Is Nothing Then
            cmbstatecolumn.Items.Add(StringTable.GetString(366674))
            Dim dr_state As DataRow
            For Each dr_state In GetBasicCnt.dsFrm25_State.Rows
                ' One item is added per state row, in table order, from the named field. newIndex
                ' is not read.
                Dim newIndex As Integer = cmbstatecolumn.Items.Add(dr_state(StringTable.GetString(357478)))
            Next
        End If

    End Sub

    ' To bind the district names into the district column of the grid
    Private Sub LoadDistrictColumn() Handles _
      optPctNtdDistrictYes.CheckedChanged, optPctNtdDistrictNo.CheckedChanged
        ' This fills a different column index than LoadStateColumn. Unlike the state list, it gets
        ' only one fixed entry before the rows.
        Dim cmbstatecolumn As DataGridViewComboBoxColumn = CType(dgDesign.Columns(ConstTable.GetInt(120868)), DataGridViewComboBoxColumn)
        Dim StateHash As New Hashtable


        cmbstatecolumn.Items.Clear()
        cmbstatecolumn.Items.Add(StringTable.GetString(366661))
        If Not GetBasicCnt.dsFrm25_District Is Nothing Then
            Dim dr_state As DataRow
            For Each dr_state In GetBasicCnt.dsFrm25_District.Rows

                Dim newIndex As Integer = cmbstatecolumn.Items.Add(dr_state(StringTable.GetString(366679)))
            Next
        End If
    End Sub

#End Region

#Region " Form18 Grid District Names and Town Names Select"

    ''' <summary>
    ''' Fills the town choices of a single cell in row gn_CurrentRow, filtered by DistrictName, so
    ''' each row can hold its own list.
    ''' </summary>
    Private Sub LoadTownCell(ByVal DistrictName As String)

        ' AndAlso short-circuits, so the row lookup runs only when the first test passes. The If(...)
        ' turns whether the cell value is Nothing into 1 or 0 for comparison with a ConstTable value.
        If gn_CurrentRow > ConstTable.GetInt(120872) AndAlso If(dgDesign.Rows(gn_CurrentRow).Cells(ConstTable.GetInt(120876)).Value Is Nothing, 1, 0) = ConstTable.GetInt(120880) Then
            Dim cmbstatecolumn As DataGridViewComboBoxCell = CType(dgDesign.Rows(gn_CurrentRow).Cells(ConstTable.GetInt(120884)), DataGridViewComboBoxCell)
            ' The cell is emptied before the filter runs, so a district with no matching rows
            ' leaves an empty choice list.
            cmbstatecolumn.Items.Clear()
            Dim DistrictHash As New Hashtable
            ' ds_Form18District must already be set by LoadDistrictData, or reading Tables throws
            ' NullReferenceException.
            If Not ds_Form18District.Tables(StringTable.GetString(366702)) Is Nothing Then
                ' When the district is this fixed entry, the same entry is the only choice and no
                ' lookup is made.
                If DistrictName = StringTable.GetString(366674) Then
                    cmbstatecolumn.Items.Add(StringTable.GetString(366674))
                Else
                    Dim FindDistrict_Name As DataRow()
                    Dim dr_district As DataRow
                    ' The filter expression is built by placing DistrictName between two fixed
                    ' strings. Each matching row adds one item from the named field, in the order
                    ' Select returns them.
                    FindDistrict_Name = ds_Form18District.Tables(StringTable.GetString(366702)).Select(StringTable.GetString(366725) & DistrictName & StringTable.GetString(3113))
                    For Each dr_district In FindDistrict_Name
                        Dim newIndex As Integer = cmbstatecolumn.Items.Add(dr_district(StringTable.GetString(357634)))
                    Next
                End If
            End If
        End If

    End Sub


#End Region
    ''' <summary>
    ''' This queries the designation master on every call, including each CheckedChanged of the two
    ''' radio buttons, so the list always shows the current data.
    ''' </summary>
    Private Sub LoadDesignation() Handles optPctNtdDesignationYes.CheckedChanged, optPctNtdDesignationNo.CheckedChanged
        obj_DesignationMaster = New DesignationMaster()
        ds_Designation = obj_DesignationMaster.GetDesignationData()
        obj_DesignationMaster = Nothing
        ' Items and ItemData are parallel lists: the entry at index i in Items pairs with the
        ' value at index i in ItemData. That is why both are cleared together and filled in the
        ' same loop.
        ddp_Change_Design.Items.Clear()
        ddp_Change_Design.ItemData.Clear()
        If Not ds_Designation Is Nothing Then
            If Not ds_Designation.Tables(StringTable.GetString(267321)) Is Nothing Then
                Dim dr As DataRow
                For Each dr In ds_Designation.Tables(StringTable.GetString(267321)).Rows
                    Dim newIndex As Integer
                    newIndex = ddp_Change_Design.Items.Add(dr(StringTable.GetString(267356)))
                    ' The second field is stored at the same position as the name just added,
                    ' which keeps the two lists aligned.
                    newIndex = ddp_Change_Design.ItemData.Add(dr(StringTable.GetString(220813)))
                Next

            End If
        End If
        ' The selection is set to the ConstTable index after every rebuild, whether or not any
        ' rows were loaded.
        ddp_Change_Design.SelectedIndex = ConstTable.GetInt(120904)

    End Sub


#End Region


End Class
