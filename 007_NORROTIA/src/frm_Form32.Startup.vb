Imports W23ACBLL
Imports System.ComponentModel
Imports WebUtilCS.KeyCompare
Imports WebUtilCS.StringCompare
Imports WinHTMLEditorControl.WinHTMLEditor
Imports System.Data.SqlClient
Imports WebUtilCS.WebUtil23AC
Imports System.String
Imports W23ACBLL.Form32_BLL

Partial Public Class frm_Form32
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-created controls are declared WithEvents so that event handlers elsewhere in the
    ''' class can attach to them through Handles clauses.
    ''' </summary>
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoSoftcopy As WebControl.WebRadioButton
    Friend WithEvents rdoOriginal As WebControl.WebRadioButton
    Friend WithEvents dgvGrid1 As GenericDataGridView.GenericDataGridView
    Friend WithEvents dgvGrid2 As GenericDataGridView.GenericDataGridView
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents WebCombo1 As WebControl.WebCombo
    Friend WithEvents WebCombo2 As WebControl.WebCombo
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents WebTextBox1 As WebControl.WebTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button

    ''' <summary>
    ''' Adds the whole ArrayList as a single element of plst_DelData rather than merging its items,
    ''' so plst_DelData grows by one entry per call, each holding the rows marked for deletion by
    ''' that call.
    ''' </summary>
    Function OE_delData(ByVal arrList_OE_DelData As ArrayList)
        plst_DelData.Add(arrList_OE_DelData)
    End Function

    ''' <summary>
    ''' Entry point for showing the screen: the year, form type and record ID must be stored before
    ''' frm_Form32_Load runs, because init_COMBO queries by pintYear_Name and Load_DataMaster
    ''' receives pint_Form32_ID. When Form32_ID is omitted, it defaults to 0 and is passed on
    ''' unchanged.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, Optional ByVal Form32_ID As Integer = 0)
        Dim pstrFrmType As Object
        Me.Centered()
        pintYear_Name = WebUtil23AC.Helper.GetYearName
        pstrFrmType = FrmType
        pint_Form32_ID = Form32_ID
        frm_Form32_Load()
    End Sub
    ''' <summary>
    ''' Runs the whole setup on the UI thread behind a wait window. The order matters: init_COMBO
    ''' fills Dataset_Cbo, which init_Radio later reads. The record itself is loaded last, after the
    ''' combos, text, grids and radio buttons are ready to receive it.
    ''' </summary>
    Sub frm_Form32_Load()
        fWait = New frm_wait()
        Try
        fWait.Show()

        ' Pumps pending window messages so the wait form can paint before the blocking setup calls
        ' start.
        Application.DoEvents()

        init_COMBO()
        init_text()
        SetGridText()
        Load_RadioHTML()
        init_Datagridview()
        init_Radio()

        ' Loads the saved record for the ID stored by Sendoption into the controls prepared above.
        Load_DataMaster(pint_Form32_ID)


        Finally
            fWait.Hide()
            fWait.Dispose()
        End Try


        ' Lets the screen repaint the area the wait form covered before control returns to the
        ' caller.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Fetches the master data for the current user and year into Dataset_Cbo, which the rest of
    ''' the load shares. The BLL instance serves only this one call and is released right after it.
    ''' </summary>
    Private Sub init_COMBO()
        Dim objForm32_BLL As Form32_BLL
        objForm32_BLL = New Form32_BLL
        Dataset_Cbo = objForm32_BLL.GetMasterdata(WW_UserName, pintYear_Name)
        objForm32_BLL = Nothing
    End Sub

    Private Sub init_Radio()
        Dim G_Option As Object
        ' Default checked states are set first, so they stay in effect when the dataset, the table
        ' or enough rows are missing and none of the branches below runs.
        Me.rdoSoftcopy.Checked = PRTOPTION_GW05
        Me.rdoOriginal.Checked = PRTOPTION_GW05_AMEND
        ' Each level is checked in turn, so a missing dataset or table leaves the defaults in
        ' place instead of raising an error.
        If Not Dataset_Cbo Is Nothing Then
            If Not Dataset_Cbo.Tables(TableComboUser) Is Nothing Then
                If Dataset_Cbo.Tables(TableComboUser).Rows.Count > MIN_Com Then
                    ' The choice depends only on the first row: its G05 name column is trimmed
                    ' before its length is compared, so a value made only of spaces counts at its
                    ' trimmed length.
                    If Dataset_Cbo.Tables(TableComboUser).Rows(0)(GetCol_G05_Name).ToString.Trim.Length > MIN_Com Then
                        Me.rdoOriginal.Enabled = IS_RADIO_CHECKED_G05_AMEND
                        Me.rdoOriginal.Checked = IS_RADIO_CHECKED_G05_AMEND
                        Me.rdoSoftcopy.Enabled = IS_RADIO_CHECKED_G05
                        ' G_Option records which branch was taken, so later code can tell the two
                        ' setups apart without reading the radio buttons again.
                        G_Option = ALL_DOC_
                    Else
                        ' In this branch the soft-copy option is enabled and checked, and the
                        ' original option only has its enabled state set, leaving its checked
                        ' state from the defaults above.
                        Me.rdoSoftcopy.Enabled = IS_RADIO_CHECKED_G05
                        Me.rdoSoftcopy.Checked = IS_RADIO_CHECKED_G05
                        Me.rdoOriginal.Enabled = IS_RADIO_CHECKED_G05_AMEND
                        G_Option = PRETEST_
                    End If
                End If
            End If
        End If
    End Sub

End Class
