Imports W23ACBLL
Imports BrasatiaException
Imports WebControl
Imports WebUtility
Imports WebControlCS
Imports FormContcs
Imports W23ACBLL.WordUtility_BLL
Imports WebWinFormsUI.Docking
Imports System.Data

''' <summary>
''' Lets the user pick the display formats for date, time and text variables. On load, FillCombo
''' fills the three drop-downs, and then FillFormatSetting selects the saved choice read through
''' WordUtility_BLL. On Save, CheckValidation runs first. The ItemData values of the selected items
''' are then written through the same BLL. Only when that insert succeeds are the global formats
''' updated and the form closed.
''' </summary>
Public Class frm_VariableFormatSetting
    ''' <summary>
    ''' A fresh instance is created on every load and every save, so no BLL state carries over
    ''' between the two.
    ''' </summary>
    Dim m_WordUtilBll As WordUtility_BLL
    Dim FORMAT_ERROR As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Format_Id of the first loaded row, or 0 when nothing was loaded. It is sent back as the
    ''' record Id on save.
    ''' </summary>
    Private m_IntFormatId As Integer

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Because KeyPreview is on, Escape closes the form even while a combo has focus.
    ''' </summary>
    Private Sub frm_VariableFormatSetting_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If (e.KeyCode = Keys.Escape) Then
            Me.Close()

        End If
    End Sub

    Private Sub FillCombo()
        FillStringFormatCombo(cmb_string)
        FillDateFormatCombo(cmb_Date)
        FillTimeFormatCombo(cmb_time)
    End Sub
    ''' <summary>
    ''' The saved row gives its ID, the text case, the date pattern and the time pattern.
    ''' </summary>
    Private Sub FillFormatSetting()
        Dim ds As DataSet
        Dim Cultur As New System.Globalization.CultureInfo("en-US")

        m_IntFormatId = 0
        m_WordUtilBll = New WordUtility_BLL
        ds = m_WordUtilBll.GetDataFormatSetting
        If IsNothing(ds) = False Then
            If ds.Tables("FormatSetting") Is Nothing = False Then
                If ds.Tables("FormatSetting").Rows.Count > 0 Then
                    m_IntFormatId = CInt(CheckDBNull(ds.Tables("FormatSetting").Rows(0)("ID"), enumObjectType.IntType))
                    ' The text case 0, 1 and 2 maps to upper, lower and camel case. Any other value
                    ' leaves the text combo as it was.
                    Dim StringFormat As Object = CheckDBNull(ds.Tables("FormatSetting").Rows(0)("txtformat"), enumObjectType.IntType)
                    If (StringFormat = 0) Then
                        cmb_string.Text = "Upper Case"
                    ElseIf (StringFormat = 1) Then
                        cmb_string.Text = "Lower Case"
                    ElseIf (StringFormat = 2) Then
                        cmb_string.Text = "Camel Case"
                    End If
                    ' The combo text is today's date formatted with the stored pattern under
                    ' en-US, so the wording does not depend on the machine's culture.
                    cmb_Date.Text = Date.Now.Date.ToString(CheckDBNull(ds.Tables("FormatSetting").Rows(0)("dateformat"), enumObjectType.StrType), Cultur)
                    cmb_time.Text = Date.Now.ToString(CheckDBNull(ds.Tables("FormatSetting").Rows(0)("timeformat"), enumObjectType.StrType), Cultur)
                End If
            End If
        End If
    End Sub
    Private Sub frm_VariableFormatSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCombo()
        ' The combos must be filled before their text is set from the saved setting.
        FillFormatSetting()
    End Sub
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim gIntTextFormat As Object, gStrDateFormat As Object, gStrTimeFormat As Object
        If CheckValidation() Then
            FORMAT_ERROR = BrasatiaException.BrasatiaException.getNewObject()
            m_WordUtilBll = New WordUtility_BLL
            ' When nothing was loaded, this Id is 0.
            m_WordUtilBll.Data_FormatSettingMas.Id = m_IntFormatId
            m_WordUtilBll.Data_FormatSettingMas.dateformat = cmb_Date.ItemData(cmb_Date.SelectedIndex)
            m_WordUtilBll.Data_FormatSettingMas.timeformat = cmb_time.ItemData(cmb_time.SelectedIndex)
            m_WordUtilBll.Data_FormatSettingMas.txtformat = cmb_string.ItemData(cmb_string.SelectedIndex)
            ' The settings must be added to the BLL list before InsertFormatSetting writes them.
            m_WordUtilBll.AddFormatSettingMasList()
            If m_WordUtilBll.InsertFormatSetting(FORMAT_ERROR) Then
                ' The globals change only after a successful insert, so a failed save leaves the
                ' application formats untouched.
                gIntTextFormat = cmb_string.ItemData(cmb_string.SelectedIndex)
                gStrDateFormat = cmb_Date.ItemData(cmb_Date.SelectedIndex)
                gStrTimeFormat = cmb_time.ItemData(cmb_time.SelectedIndex)
                Me.Close()
            Else
                Dim ModuleMessage As DialogResult
                ' The form stays open on failure, so the user can retry or close it.
                ModuleMessage = MessageBox.Show(FORMAT_ERROR.DatabaseError, gStrMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks date, then time, then text. It stops at the first empty combo, warns, focuses that
    ''' combo and returns False.
    ''' </summary>
    Private Function CheckValidation()
        CheckValidation = True
        If cmb_Date.Text = "" Then
            CheckValidation = False
            MessageBox.Show("Please Select Date Format", gStrMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmb_Date.Focus()
        ElseIf cmb_time.Text = "" Then
            CheckValidation = False
            MessageBox.Show("Please Select Time Format", gStrMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmb_time.Focus()
        ElseIf cmb_string.Text = "" Then
            CheckValidation = False
            Dim ModuleMessage As DialogResult
            ModuleMessage = MessageBox.Show("Please Select String Format", gStrMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmb_string.Focus()
        End If
    End Function
End Class
