' Members that the pieces of FormADT_1 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class FormADT_1
    Friend ReadOnly sys_GetNameProgram As String = M_APP_NAME
    ' A stored or typed value as text: "" when there is none.
    Friend Function tb_getTextSql(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function
    Friend NotInheritable Class SysMsg
        Public Const AdaugatCuSucc As String = "Record saved successfully."
        Public Const TrebuieBifatBifa As String = "Please add the auditor appointed to the list."
        Public Const TrebuieSaFieDoiAnLuniDate As String = "The period of appointment must end after it begins."
        Public Const AtentioneAiIncludActivitate As String = "Please enter the number of years of the appointment."
        Public Const TrebuieSaFieNrIntre As String = "The appointment cannot be for more than 12 years."
        Public Const AtentoneNuAiIndPersPerPerioadaSele As String = "Please enter the number of years of the appointment."
        Public Const NuSePermiteAdugareaAicMaiMultDeo As String = "No more than 12 auditors can be ticked."
        Public Shared TrebuieCheckatBitulDe4 As Object
        Public Const TrebuieCheckatBitulDo0 As String = "Please tick the association box."
        Public Shared TrebuieBifatBifaSiPaAic As Object
        Public Shared CampObligatoriuCNPAdminis As Object
        Public Shared TrebuieCNPDe13 As Object
        Public Shared CampObligatoriuNrDerTel As Object
        Public Shared TrebuieCompletatCampulNotificarilor As Object
        Public Shared TrebuieCheckatBitulMiesureleP As Object
        Public Const TrebuieCompletataOptiun As String = "Please fill in the AIE option."
    End Class
    ' The saved answer the label's Tag keys, or Nothing.
    Private Function SavedAnswer(ByVal lbl As Label) As DataRow
        Dim rows() As DataRow = _Datadt.Tables("FormADT_1").Select("TagId = '" & CStr(lbl.Tag) & "'")
        Return If(rows.Length > 0, rows(0), Nothing)
    End Function
    ' Shows a saved answer as SaveFormADT_1Data stored it, and keeps its Id in the control's Tag.
    Friend Sub GetFormADT_1Data(ByVal lbl As Label, ByVal ctl As Control)
        Dim row As DataRow = SavedAnswer(lbl)
        If row Is Nothing Then Exit Sub
        Dim value As String = tb_getTextSql(row("DataInput1"))
        ctl.Tag = row("Id")
        If TypeOf ctl Is DateTimePicker Then
            DirectCast(ctl, DateTimePicker).Checked = value <> ""
            If value <> "" Then DirectCast(ctl, DateTimePicker).Value = WebControlCS.UtilHelper.NumberToDate(value)
        ElseIf TypeOf ctl Is CheckBox Then
            DirectCast(ctl, CheckBox).Checked = value = "1"
        ElseIf TypeOf ctl Is WebControl.WebCombo Then
            Dim combo As WebControl.WebCombo = DirectCast(ctl, WebControl.WebCombo)
            For n As Integer = 0 To combo.ItemData.Count - 1
                If CStr(combo.ItemData(n)) = value Then combo.SelectedIndex = n
            Next
        Else
            ctl.Text = value
        End If
    End Sub
    ' A two-way answer: "0" is the first button, any other value the second.
    Friend Sub GetFormADT_1Rdo(ByVal lbl As Label, ByVal first As RadioButton, ByVal second As RadioButton)
        Dim row As DataRow = SavedAnswer(lbl)
        If row Is Nothing Then Exit Sub
        first.Tag = row("Id")
        If tb_getTextSql(row("DataInput1")) = "0" Then first.Checked = True Else second.Checked = True
    End Sub
    Friend NotInheritable Class resstring_alert
        Public Shared msg_grid_ira As Object
        Public Shared deleteconfirm As Object
        Public Shared msg_AllControl_To_Blank As Object
        Public Shared recordsuccessfully_deleted As Object
    End Class
    ' The launchers pass the mode and the saved form's id (0 or less for a new one): it is shown, saved
    ' and written to XML for the year worked on.
    Friend Sub SendOption(ByVal FrmType As String, ByVal MasterRecordId As Integer)
        yearid = FinYear
        eyear = FinYear
        month = Math.Max(MasterRecordId, 0)
        _IdAdt_ = month
    End Sub
    Friend msg_heading As Object
    Friend lbl24 As New Label With {.Tag = "lbl24"}
    Friend rdobx23ba As New RadioButton
    Friend lbl26 As New Label With {.Tag = "lbl26"}
    Friend rdobx25ba As New RadioButton
    Friend lbl28 As New Label With {.Tag = "lbl28"}
    Friend txtbox27b As New TextBox
    Friend lbl30 As New Label With {.Tag = "lbl30"}
    Friend rdobx29ba As New RadioButton
    Friend lbl32 As New Label With {.Tag = "lbl32"}
    Friend dtp31 As New DateTimePicker
    Friend lbl34 As New Label With {.Tag = "lbl34"}
    Friend txtbox33 As New TextBox
    Friend lbl36 As New Label With {.Tag = "lbl36"}
    Friend rdobx35ba As New RadioButton
    Friend lbl38 As New Label With {.Tag = "lbl38"}
    Friend txtbox37b As New TextBox
    Friend lbl40 As New Label With {.Tag = "lbl40"}
    Friend rdobx39ba As New RadioButton
    Friend lbl42 As New Label With {.Tag = "lbl42"}
    Friend txtbox41b As New TextBox
    Friend lbl44 As New Label With {.Tag = "lbl44"}
    Friend txtbox43b As New TextBox
    Friend lbl46 As New Label With {.Tag = "lbl46"}
    Friend txtbox45b As New TextBox
    Friend lbl48 As New Label With {.Tag = "lbl48"}
    Friend txtbox47 As New TextBox
    Friend lbl50 As New Label With {.Tag = "lbl50"}
    Friend txtbox49b As New TextBox
    Friend lbl52 As New Label With {.Tag = "lbl52"}
    ' The explanation and the AIE option the save's check asks for, each saved under its label's Tag.
    Friend lblTxtBdA As New Label With {.Tag = "lblTxtBdA", .Text = "Explanations"}
    Friend lblaieA As New Label With {.Tag = "lblaieA", .Text = "AIE option"}
    ' The two ticks the save's check asks for (each shows its own text), saved under these keys.
    Friend lblAsociatia As New Label With {.Tag = "lblAsociatia"}
    Friend lblaie As New Label With {.Tag = "lblaie"}
    Private Sub SaveFormADT_1Data(ByVal lbl As Label, ByVal chk As CheckBox)
        _FormADT1_BLL.Data_FormADT_1.Id = Val(chk.Tag)
        _FormADT1_BLL.Data_FormADT_1.DataInput1 = If(chk.Checked, "1", "0")
        _FormADT1_BLL.Data_FormADT_1.TagId = lbl.Tag
        _FormADT1_BLL.Data_FormADT_1.Fyear = eyear
        _FormADT1_BLL.AddFormADT_1List()
    End Sub
    Friend ReadOnly Property sys_GetLongYear As Integer
        Get
            Return FinYear
        End Get
    End Property
    Friend Function GetDecodeValue(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend rdobx23bb As New RadioButton
    Friend rdobx25bb As New RadioButton
    Friend rdobx29bb As New RadioButton
    Friend rdobx35bb As New RadioButton
    ' The three-way answer SaveFormADT_1Amt stores: 0 the button, 1 the box, 2 neither.
    Friend Sub GetFormADT_1Amt(ByVal lbl As Label, ByVal first As RadioButton, ByVal other As CheckBox)
        Dim row As DataRow = SavedAnswer(lbl)
        If row Is Nothing Then Exit Sub
        first.Tag = row("Id")
        first.Checked = tb_getTextSql(row("DataInput1")) = "0"
        other.Checked = tb_getTextSql(row("DataInput1")) = "1"
    End Sub
    Friend Sub adt1_ClControls(ParamArray args() As Object)
    End Sub
    Friend Sub adt1_IncLoaderCombo()
        getDropDownDataauditor()
    End Sub
    ' Stages the filing for the year (dated the day it is saved), its answers and its auditors.
    Friend Sub adt1_InMemori()
        _FormADT1_BLL.Data_MasterFormADT_1.Id = _IdAdt_
        _FormADT1_BLL.Data_MasterFormADT_1.FYear = eyear
        _FormADT1_BLL.Data_MasterFormADT_1.DataInput1 = CStr(WebControlCS.UtilHelper.DateToNumber(Date.Today))
        _FormADT1_BLL.ADDMasterFormADT_1()
        FormADT_1_DataSave()
        SaveAuditorDetails()
    End Sub
    ' The save passes this as the company id: the company worked on.
    Friend ReadOnly Property sys_GetId As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend Sub adt1_Incaltec(ParamArray args() As Object)
    End Sub
    ' Reads the filing back and shows its answers and, a row each, its auditors.
    Friend Sub adt1_IncLoader()
        If _IdAdt_ <= 0 Then Exit Sub
        _Datadt = New W23ACBLL.FormADT1_BLL().GetFrom_ADT1(sys_GetId, _IdAdt_)
        LoadFormADT_1Data()
        If _Datadt.Tables("ADT1_AuditorDetails") Is Nothing Then Exit Sub
        For Each saved As DataRow In _Datadt.Tables("ADT1_AuditorDetails").Rows
            adt1_dg1_DataGridView.Rows.Add(False, CInt(saved("AuditorId")))
        Next
        LoadAuditorDetails()
    End Sub
    Friend istestautomation As Object
    Friend NotInheritable Class constcls
        Public Shared auditadt_subid As Object
    End Class
    Friend NotInheritable Class CLS1
        Public Shared Function ClearControl(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class DBConnect
        Public Shared Function ExecuteNonQueries(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class Stored_Procedures
        Public Shared Usp_auditor_letterver As Object
    End Class
End Class

Partial Class FormADT_1
    Private Delegate Sub adtDelegate()

    ' Run on the UI thread by the load worker (IncarcareDate): the codes of the company's auditors to
    ' choose from (as the auditor master lists them), the grid, and the filing opened.
    Private Sub adt1_IncLoaderData()
        _Lookupdt = New W23ACBLL.FormADT1_BLL().GetMasterdata(sys_GetId)
        If _Lookupdt.Tables("AuditorMaster") IsNot Nothing Then
            For Each auditor As DataRow In _Lookupdt.Tables("AuditorMaster").Rows
                Column7.Items.Add(CInt(auditor("id")))
            Next
        End If
        ' The row for a new entry was made before the list was known: it is made again to offer it.
        grd_AuditorDetails.AllowUserToAddRows = False
        grd_AuditorDetails.AllowUserToAddRows = True
        adt1_IncLoaderGrid()
        adt1_IncLoader()
    End Sub

    ' Places the answers a row each, every input beside its label (captioned with its key; the pairs
    ' of options in a box of their own; sizes in pixels), the auditors' grid, the boxes the save's checks read, and
    ' the buttons. The three names the code gives the auditors' grid are one grid.
    Private Sub PlaceItems()
        AutoScaleMode = AutoScaleMode.None
        adt1_dg1_DataGridView = grd_AuditorDetails
        dgvAuditorDetails = grd_AuditorDetails
        AudApoinmentFrom = New WebControlCS.GroupDataGridView.CalendarColumn With {.HeaderText = "From"}
        AudApoinmentTo = New WebControlCS.GroupDataGridView.CalendarColumn With {.HeaderText = "To"}
        Column2.HeaderText = "Appointed" : Column7.HeaderText = "Auditor code" : Column6.HeaderText = "Years" : Column4.HeaderText = "Not eligible"
        Column1.Visible = False : CmbAuditorName.Visible = False
        grd_AuditorDetails.Columns.AddRange(Column2, Column7, AudApoinmentFrom, AudApoinmentTo, Column6, Column4, Column1, CmbAuditorName)
        grd_AuditorDetails.SetBounds(400, 12, 700, 250)
        Dim answers As Control()() = {New Control() {lbl24, rdobx23ba, rdobx23bb}, New Control() {lbl26, rdobx25ba, rdobx25bb}, New Control() {lbl28, txtbox27b},
            New Control() {lbl30, rdobx29ba, rdobx29bb}, New Control() {lbl32, dtp31}, New Control() {lbl34, txtbox33}, New Control() {lbl36, rdobx35ba, rdobx35bb},
            New Control() {lbl38, txtbox37b}, New Control() {lbl40, rdobx39ba, rdobx6ba}, New Control() {lbl42, txtbox41b}, New Control() {lbl44, txtbox43b},
            New Control() {lbl46, txtbox45b}, New Control() {lbl48, txtbox47}, New Control() {lbl50, txtbox49b}}
        For n As Integer = 0 To answers.Length - 1
            Dim y As Integer = 12 + n * 30
            answers(n)(0).Text = CStr(answers(n)(0).Tag)
            answers(n)(0).SetBounds(12, y + 3, 80, 20)
            If answers(n).Length = 2 Then
                answers(n)(1).SetBounds(100, y, 260, 22)
                Controls.AddRange({answers(n)(0), answers(n)(1)})
            Else
                Dim pair As New Panel
                pair.SetBounds(100, y, 260, 24)
                answers(n)(1).Text = "(a)" : answers(n)(1).SetBounds(0, 2, 60, 20)
                answers(n)(2).Text = "(b)" : answers(n)(2).SetBounds(70, 2, 60, 20)
                pair.Controls.AddRange({answers(n)(1), answers(n)(2)})
                Controls.AddRange({answers(n)(0), pair})
            End If
        Next
        chk_Asociatia.Text = "Association" : chk_Asociatia.SetBounds(400, 275, 200, 22)
        cbo_aie.Text = "AIE (section A)" : cbo_aie.SetBounds(620, 275, 200, 22)
        lblTxtBdA.SetBounds(400, 308, 90, 20) : rtxt_TxtBdA.SetBounds(500, 305, 600, 22)
        lblaieA.SetBounds(400, 338, 90, 20) : cboaieA.SetBounds(500, 335, 600, 22)
        adt1_cmdInsert.Text = "Save" : adt1_cmdInsert.SetBounds(12, 440, 90, 28)
        adt1_cmdCancel.Text = "Close" : adt1_cmdCancel.SetBounds(112, 440, 90, 28)
        tlb_windows.Text = "XML" : tlb_windows.SetBounds(212, 440, 90, 28)
        Btn_Checklist.Text = "Checklist" : Btn_Checklist.SetBounds(312, 440, 90, 28)
        Controls.AddRange({grd_AuditorDetails, chk_Asociatia, cbo_aie, lblTxtBdA, rtxt_TxtBdA, lblaieA, cboaieA, adt1_cmdInsert, adt1_cmdCancel, tlb_windows, Btn_Checklist})
    End Sub
End Class
