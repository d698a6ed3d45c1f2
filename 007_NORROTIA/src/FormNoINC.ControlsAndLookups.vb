Imports WinHTMLEditorControl
Imports System.io
Imports System.Math


Partial Public Class FormNoINC
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Designer-declared controls. WithEvents lets Handles clauses elsewhere in the class bind to
    ''' their events, so renaming one means updating those clauses as well.
    ''' </summary>
    Friend WithEvents txt_from_event_code As WebControl.WebTextBox
    Friend WithEvents txtbranch_of_regist As WebControl.WebTextBox
    Friend WithEvents lblbranch_of_regist As System.Windows.Forms.Label
    Friend WithEvents txt_Pre_ID As WebControl.WebTextBox
    Friend WithEvents txtPay_Pre_ID As WebControl.WebTextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblIME3 As System.Windows.Forms.Label
    Friend WithEvents lblIME2 As System.Windows.Forms.Label
    Friend WithEvents lblIME1 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblbxbriefd As System.Windows.Forms.Label
    Friend WithEvents txtamtfromnonm As WebControl.WebTextBox
    Friend WithEvents txtipqlmkmsgewhere As WebControl.WebTextBox
    Friend WithEvents txtFine As WebControl.WebTextBox
    Friend WithEvents txtPass_parM As WebControl.WebTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chknumonocloe As System.Windows.Forms.CheckBox
    Friend WithEvents chkwimnotwerk As System.Windows.Forms.CheckBox
    Friend WithEvents chk18paskdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkairimbarii As System.Windows.Forms.CheckBox
    Friend WithEvents chkOther As System.Windows.Forms.CheckBox
    Friend WithEvents groupbx2w9 As System.Windows.Forms.GroupBox
    Friend WithEvents chkfin As System.Windows.Forms.GroupBox
    Friend WithEvents radio3from9msg As System.Windows.Forms.RadioButton
    Friend WithEvents radio5from9msg As System.Windows.Forms.RadioButton
    Friend WithEvents btnclear As System.Windows.Forms.Button
    Friend WithEvents Groupii29t As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Entry point used before the form is shown. It sets mVasRecordID, which LoadFromINC later
    ''' passes to the business layer, so this call must come before the search button is used. It
    ''' also stamps mPreviousInc with the server date held in mData.
    ''' </summary>
    Public Sub SendOption(ByVal FrmType As String, ByVal MasterRecordId As Integer) ' for PreviousInc
        Dim mPreviousInc As Object
        CreateForm(Me)
        mPreviousInc = mData.Server_Date
        mVasRecordID = MasterRecordId
    End Sub

#End Region

    ''' <summary>
    ''' The same routine is wired to the form's Load, its KeyDown and the worker's DoWork. It
    ''' maximizes the window and starts the background worker. It then loads the master data before
    ''' the lookup lists, all on the calling thread.
    ''' </summary>
    Private Sub FormNoINC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.KeyDown, MyBase.Load, BackgroundWorker1.DoWork
        If Me.InvokeRequired Then Return
        Me.WindowState = FormWindowState.Maximized
        If Not BackgroundWorker1.IsBusy Then BackgroundWorker1.RunWorkerAsync()
        LoadMasterData()
        LoadLookups()
    End Sub

    ''' <summary>
    ''' Parameterless overload of the entry point. It takes the record id from gs_SS_ID instead of
    ''' from an argument and leaves mPreviousInc untouched.
    ''' </summary>
    Public Sub SendOption()
        CreateForm(Me)
        mVasRecordID = gs_SS_ID
    End Sub

    ''' <summary>
    ''' The search runs synchronously on the UI thread. The wait form is shown first, and DoEvents
    ''' gives it a chance to paint before the blocking data calls begin.
    ''' </summary>
    Private Sub btnSearch_Click() Handles btnSearch.Click
        frmWait = New frm_wait
        frmWait.Show()
        Application.DoEvents()
        Try
            ' LoadFromINC must run first, because it fills dsFromINC for the current mVasRecordID
            ' before the later steps use it.
            LoadFromINC()
            ShowFromINC()
            LoadDistrict()
            SetControls()
        Finally
            ' The wait form is closed and then disposed, with DoEvents after each step so the screen
            ' repaints before control returns to the user.
            frmWait.Close()
            Application.DoEvents()
            frmWait.Dispose()
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Runs whenever the type selection changes. It reloads the district list and fills the type
    ''' list when it is empty, then refetches the sub-work list and the registry-office list.
    ''' </summary>
    Private Sub LoadLookups() Handles cboType.SelectedIndexChanged
        LoadDistrict()
        If cboType.Items.Count = 0 Then FillTypeCombo()
        LoadSubwork()
        LoadRoc()
    End Sub

    ''' <summary>
    ''' Also wired to the refresh button. A fresh business object is created for each call and
    ''' released afterwards, so no connection state carries over between loads. The data is scoped
    ''' to mData.Comp_Code.
    ''' </summary>
    Private Sub LoadMasterData() Handles btnRefresh.Click
        Dim mFormBLL As W23ACBLL.FormNoINC_BLL, dsMaster As DataSet
        mFormBLL = New W23ACBLL.FormNoINC_BLL
        dsMaster = mFormBLL.GetMasterdata(mData.Comp_Code)
        mFormBLL = Nothing
    End Sub

    ''' <summary>
    ''' Fetches the filing record for the current company and mVasRecordID into objDs_FormINC, where the Fill helpers read it. If
    ''' mVasRecordID was never set, it is passed at its default value.
    ''' </summary>
    Private Sub LoadFromINC()
        Dim mFormBLL As W23ACBLL.FormNoINC_BLL
        mFormBLL = New W23ACBLL.FormNoINC_BLL
        objDs_FormINC = mFormBLL.GetFrom_INC(mData.Comp_Code, mVasRecordID)
        mFormBLL = Nothing
    End Sub

    ''' <summary>
    ''' Also wired to the clear button. The registry-office data is requested for mData.Server_Date,
    ''' so the list depends on the server's date rather than the local clock.
    ''' </summary>
    Private Sub LoadRoc() Handles btnclear.Click
        Dim mXmlBLL As W23ACBLL.XmlStructureMas_BLL, dsRoc As DataSet
        mXmlBLL = New W23ACBLL.XmlStructureMas_BLL
        dsRoc = mXmlBLL.GetData_Form18_Roc(mData.Server_Date)
        mXmlBLL = Nothing
    End Sub

    ''' <summary>
    ''' Fills dsSubwork, which FillSubworkCombo reads later. If that method runs before this one, it
    ''' leaves its list empty.
    ''' </summary>
    Private Sub LoadSubwork()
        Dim mXmlBLL As W23ACBLL.XmlStructureMas_BLL
        mXmlBLL = New W23ACBLL.XmlStructureMas_BLL
        dsSubwork = mXmlBLL.GetSubwork()
        mXmlBLL = Nothing
    End Sub

    ''' <summary>
    ''' Shares the same business class as LoadRoc and LoadSubwork, but holds it in its own field,
    ''' mDistrictBLL.
    ''' </summary>
    Private Sub LoadDistrict()
        Dim mDistrictBLL As W23ACBLL.XmlStructureMas_BLL, dsDistrict As DataSet
        mDistrictBLL = New W23ACBLL.XmlStructureMas_BLL
        dsDistrict = mDistrictBLL.GetData_Form18_District()
        mDistrictBLL = Nothing
    End Sub

    ''' <summary>
    ''' Items and ItemData are cleared and then appended in matching pairs, so entry i in Items
    ''' always corresponds to entry i in ItemData. Any new entry must be added to both lists to keep
    ''' them aligned.
    ''' </summary>
    Private Sub FillTypeCombo()
        cboType.Items.Clear()
        cboType.ItemData.Clear()
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
        cboType.Items.Add("")
        cboType.ItemData.Add("")
    End Sub

    ''' <summary>
    ''' Maps a code to display text. Select Case takes the first case that matches, and a code that
    ''' matches none of them returns the initial value of result.
    ''' </summary>
    Private Function GetStatusText(ByVal code As String) As String
        Dim result As String = ""
        Select Case code
            Case ""
                result = ""
            Case ""
                result = ""
            Case ""
                result = ""
            Case ""
                result = ""
            Case ""
                result = ""
        End Select
        Return result
    End Function

    ''' <summary>
    ''' Rebuilds the sub-work list from the rows of dsSubwork that the filter built around code
    ''' selects. Both lists are cleared first, so they stay empty when the dataset or the table is
    ''' absent.
    ''' </summary>
    Private Sub FillSubworkCombo(ByVal code As String)
        cboSubwork.Items.Clear()
        cboSubwork.ItemData.Clear()
        If dsSubwork IsNot Nothing Then
            If dsSubwork.Tables("") IsNot Nothing Then
                Dim dr As DataRow
                Dim i As Integer
                ' The filter expression is built by joining text around code, so any quote or
                ' operator inside code becomes part of the expression.
                Dim rows() As DataRow = dsSubwork.Tables("").Select("" & code & "")
                ' Each selected row adds exactly one entry to Items and one to ItemData, in the
                ' order returned by Select. This keeps the two lists index-aligned, the same way
                ' FillTypeCombo does.
                For i = 0 To rows.Length - 1
                    dr = rows(i)
                    cboSubwork.Items.Add(CheckNull(dr(""), ""))
                    cboSubwork.ItemData.Add(CheckNull(dr(""), ""))
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The ElseIf chain is tested from top to bottom and stops at the first match, so an earlier
    ''' branch hides any later branch that tests the same code. A code that matches no branch
    ''' returns the initial value of result.
    ''' </summary>
    Private Function GetDescription(ByVal code As String) As String
        Dim result As String = ""
        If code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        ElseIf code = "" Then
            result = ""
        End If
        Return result
    End Function
End Class
