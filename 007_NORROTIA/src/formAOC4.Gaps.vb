' Members that the pieces of formAOC4 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class formAOC4
    ''' <summary>
    ''' Every field here is Shared and typed Object, so all formAOC4 instances see one value of
    ''' each, and each starts as Nothing until assigned.
    ''' </summary>
    Friend NotInheritable Class AOC
        Public Shared Col2Major_Inc As Object
        Public Shared Col_Start As Object
        Public Shared Col1Major_Start As Object
        Public Shared Col2Major_Start As Object
        Public Shared Col_Nom As Object
        Public Shared Col_Inc As Object
        Public Shared Col1Major_Inc As Object
    End Class
    ''' <summary>
    ''' Made with the form: FillFormData shows Label5's answer in this combo, and PlaceAnswers puts
    ''' it in the fifth row of the answers panel.
    ''' </summary>
    Private CBcaph7_1 As New WebControl.WebCombo
    Private CBcaph7_2 As New WebControl.WebCombo
    Private Sub CertBind()
    End Sub
    ' The saved answers (Form_AOC4) the display helpers look up: a row by its key (FlagC1), its value and id.
    Private Const ColumnCodeName As String = "FlagC1 = '"
    ''' <summary>
    ''' Each prefix ends on an open quote, so a filter is complete only once a key and a closing
    ''' quote are appended. The amount and value prefixes narrow the key to those starting Amount_
    ''' or value_.
    ''' </summary>
    Private Const ColumnCodeName1 As String = "FlagC1 = 'Amount_"
    Private Const ColumnCodeName2 As String = "FlagC1 = 'value_"
    Private Const ColumnID As String = "Id"
    Private Const Column_Value As String = "DataInput"
    Private ComboBox2 As Object
    Private Const DataTableName As String = "Form_AOC4"
    Private Sub DisplayData()
    End Sub
    Private Sub ExpenditureBind()
    End Sub
    ' Each answer SavingBind writes, shown again with its row's id, so the next save updates it.
    Private Sub FillFormData()
        ' Label4's answer goes through DisplayItems1, unlike the other single answers, which use
        ' DisplayItems.
        DisplayItems(Label1, TextBox1)
        DisplayItems(Label2, TextBox2)
        DisplayItems(Label3, TextBox3)
        DisplayItems1(Label4, TextBox4)
        DisplayItems(Label5, CBcaph7_1)
        DisplayItems(Label6, TextBox5)
        DisplayItems(Label7, TextBox6)
        DisplayItems(Label8, TextBox7)
        ' Each year label is handled once, against lblAmount, before the per-year rows below read
        ' it.
        For Each year As Label In {lblYear1, lblYear2, lblYear3}
            DisplayLabel(lblAmount, year)
        Next
        ' The label pair names the answer, so each year fills its own box. With GetFYear() at
        ' 2024, txtAmount1 holds 2023, txtAmount2 holds 2022 and txtAmount3 holds 2021.
        DisplayItems(lblAmount, lblYear1, txtAmount1)
        DisplayItems(lblAmount, lblYear2, txtAmount2)
        DisplayItems(lblAmount, lblYear3, txtAmount3)
        ' The values use the same year pairing as the amounts, keyed by lblValue and shown through
        ' DisplayItems2.
        DisplayItems2(lblValue, lblYear1, txtValue1)
        DisplayItems2(lblValue, lblYear2, txtValue2)
        DisplayItems2(lblValue, lblYear3, txtValue3)
        DisplayItems(Label40, CBcaph7_2)
        ' This answer is a choice between two radio buttons, not a text box.
        DisplayFromDataSet(lbl_poli, rb_ploiY, rb_ploiN)
        DisplayItems(lbl_othSpecify, Txt_othsefy)
    End Sub
    Private Sub FormatExcelRecords()
    End Sub
    ' No translations ship with the program, so a text is shown as stored.
    Private Function GetLocalizedString(ByVal p1 As Object) As Object
        Return p1
    End Function
    Private Label482 As Object
    Private Label612 As Object
    Private Label675 As Object
    Private Sub RefreshRecord()
    End Sub
    Private Sub SaveCertData()
    End Sub
    Private Sub SaveEspenditure()
    End Sub
    Private Sub SaveFormDataDetail()
    End Sub
    Private Sub SetHeaderSheet1(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object)
    End Sub
    Private Sub SetHeaderSheet2(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object)
    End Sub
    Private Sub SetHeaderSheet3(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object)
    End Sub
    Friend WithEvents TextBox276 As New TextBox
    Friend WithEvents TextBox277 As New TextBox
    Friend WithEvents TextBox278 As New TextBox
    Friend WithEvents TextBox279 As New TextBox
    Friend WithEvents TextBox280 As New TextBox
    Friend WithEvents TextBox281 As New TextBox
    Friend WithEvents TextBox282 As New TextBox
    Friend WithEvents TextBox284 As New TextBox
    Friend WithEvents TextBox285 As New TextBox
    Friend WithEvents TextBox286 As New TextBox
    Friend WithEvents TextBox290 As New TextBox
    Friend WithEvents TextBox295 As New TextBox
    Private _FB_8_LossAllowFC As Object
    Private _ND_3_LossAllowFC As Object
    Private Function checkSMKBalance() As Object
        Return Nothing
    End Function
    Private Function checkSMKType() As Object
        Return Nothing
    End Function
    Private Function checkTranDecimal() As Object
        Return Nothing
    End Function
    ' The check before a save is the declaration's own validation.
    Private Function checkingForm() As Boolean
        Return validateDeclaration()
    End Function
    ' The message shown once the answers are saved.
    Private NotInheritable Class classMessage
        Public Const Success As String = "Form AOC-4 details saved successfully."
    End Class
    Private colAOCAmount As Object
    Private colAOCAmountPrev As Object
    Private colAOCBagianID As Object
    Private colAOCCode As Object
    Private colAOCDescl As Object
    Private colAOCNote As Object
    Private colAOCParentID As Object
    Private colAOCRef As Object
    Private colAOCStatus As Object
    Private colLastperiodBegDate As Object
    Private colLastperiodEndDate As Object
    Private colLastperiodNo As Object
    Private colorCode As Object
    Private colorDesc2 As Object
    Private colorDescl As Object
    Private colorID As Object
    Private colorParentID As Object
    Private csDefDateFormat As Object
    Private csFldID As Object
    Private csFldNumber As Object
    Private csFldString As Object
    Private gAccTypeAltAccount As Object
    Private gfLN As Object
    Private Function isValidString(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private label477 As Object
    Private label478 As Object
    Private label479 As Object
    Private label480 As Object
    Private label481 As Object
    Private label484 As Object
    Private label485 As Object
    Private label486 As Object
    Private label487 As Object
    Private label488 As Object
    Private label493 As Object
    Private label494 As Object
    Private label495 As Object
    ''' <summary>
    ''' One label each is shared by all three year rows; only the year label passed beside it tells
    ''' the rows apart.
    ''' </summary>
    Friend WithEvents lblAmount As New Label
    Friend WithEvents lblValue As New Label
    ' The three financial years before the one worked on, whose amounts the save files under them.
    Friend WithEvents lblYear1 As New Label With {.Name = "lblYear1", .Text = CStr(Common.Glob.GetFYear() - 1)}
    ''' <summary>
    ''' Each Text is worked out once, when the form is built. A later change of the year worked on
    ''' does not relabel these.
    ''' </summary>
    Friend WithEvents lblYear2 As New Label With {.Name = "lblYear2", .Text = CStr(Common.Glob.GetFYear() - 2)}
    Friend WithEvents lblYear3 As New Label With {.Name = "lblYear3", .Text = CStr(Common.Glob.GetFYear() - 3)}
    Private opLeaseAgreement1 As Object
    Private opLeaseAgreement10 As Object
    Private opLeaseAgreement2 As Object
    Private opLeaseAgreement9 As Object
    Private tnRecords As Object
    Private tnRecordsKeu As Object
    Private tnRecordsKeus As Object
    Private tpBukBu As Object
    Private tpBukBu2 As Object
    Private tpBukBu3 As Object
    Private tpSummary As Object
    ''' <summary>
    ''' Box n holds the amount for lblYearn, and txtValuen holds its value.
    ''' </summary>
    Friend WithEvents txtAmount1 As New TextBox
    Friend WithEvents txtAmount2 As New TextBox
    Friend WithEvents txtAmount3 As New TextBox
    Friend WithEvents txtValue1 As New TextBox
    Friend WithEvents txtValue2 As New TextBox
    Friend WithEvents txtValue3 As New TextBox
    Private wbConfirmDeletion As Object
    Private wbDPNMitraTak As Object
    Private wbDef As Object
    Private wbDefS As Object
    Private wbDefSem As Object
    Private wbDefSix As Object
    Private wbFlag As Object
    Private wbIDR As Object
    Private wbIdxOne As Object
    Private wbInfo As Object
    Private wbJmlPinjDgBnkTak As Object
    Private wbKodePBKTakSsI As Object
    Private wbNmBnkTak As Object
    Private wbNon As Object
    Private wbNotChecked As Object
    Private wbOne As Object
    Private wbOneFive As Object
    Private wbOneOne As Object
    Private wbOneTwo As Object
    Private wbPlsChkSMKAkhirTab_1_1 As Object
    Private wbSMKDefault As Object
    Private wbSaldoAwKTakSsI As Object
    Private wbUSD As Object
    Private wbVal As Object
    Private wbdatadellmsg As Object
    Private wbplschkDtlAgustB1 As Object
    Private wbstk_country As Object
    ''' <summary>A record field for the sheet; DBNull gives "" for the string kind, else 0.</summary>
    Private Function xFld(ByVal value As Object, ByVal kind As Object) As Object
        ' The empty value depends on the kind's type, not its content. A String kind, even "N",
        ' gives "", while a numeric kind or Nothing gives 0. A non-null value is returned as it
        ' is.
        If value Is Nothing OrElse IsDBNull(value) Then Return If(TypeOf kind Is String, CObj(""), CObj(0))
        Return value
    End Function
End Class
Partial Class formAOC4
    ''' <summary>
    ''' A signature with no arguments, so ReloadData can be passed to Invoke.
    ''' </summary>
    Private Delegate Sub FBE()
End Class
Partial Class formAOC4
    ''' <summary>The date-type choice dialog that the sheet opens for its date columns.</summary>
    Friend Class Frm_DateType
        Inherits Form
        ''' <summary>
        ''' The option the caller sent last; it is "" until SendOption is called.
        ''' </summary>
        Private _option As String = ""
        ''' <summary>
        ''' Keeps the option and also uses it as the dialog's caption, so sending it before showing
        ''' the dialog titles the window with it.
        ''' </summary>
        Public Sub SendOption(ByVal opt As String)
            _option = opt
            Me.Text = opt
        End Sub
    End Class
End Class
Partial Class formAOC4
    ''' <summary>
    ''' The seven answer boxes. PlaceAnswers pairs TextBox1–3 with Label1–3, then TextBox4 with
    ''' Label4 and TextBox5–7 with Label6–8, because Label5's row takes CBcaph7_1.
    ''' </summary>
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents TextBox2 As New TextBox
    Friend WithEvents TextBox3 As New TextBox
    Friend WithEvents TextBox4 As New TextBox
    Friend WithEvents TextBox5 As New TextBox
    Friend WithEvents TextBox6 As New TextBox
    Friend WithEvents TextBox7 As New TextBox
    ' The answers the save reads, a row each beside their labels on a panel under the tabs; a label
    ' with no key of its own is keyed by its name, so each answer is saved and found again apart.
    Private ReadOnly pnlAnswers As New Panel With {.Name = "pnlAnswers", .AutoScroll = True}
    Private Sub PlaceAnswers()
        Dim rows As Control()() = {New Control() {Label1, TextBox1}, New Control() {Label2, TextBox2}, New Control() {Label3, TextBox3},
            New Control() {Label4, TextBox4}, New Control() {Label5, CBcaph7_1}, New Control() {Label6, TextBox5}, New Control() {Label7, TextBox6},
            New Control() {Label8, TextBox7}, New Control() {Label40, CBcaph7_2}}
        ' There are eleven keys but nine rows. lbl_poli and lbl_othSpecify get a name and tag here
        ' but are not placed on the panel.
        Dim keys As Label() = {Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label40, lbl_poli, lbl_othSpecify}
        ' Split with no delimiter breaks on spaces. The names must stay in the same order as keys,
        ' because they are matched index by index.
        Dim names As String() = Split("Label1 Label2 Label3 Label4 Label5 Label6 Label7 Label8 Label40 lbl_poli lbl_othSpecify")
        For i As Integer = 0 To keys.Length - 1
            ' A blank name is taken from the same position in names, then a blank tag from the
            ' name. CStr of a Nothing tag is "", so an untagged Label3 ends up keyed "Label3".
            If keys(i).Name = "" Then keys(i).Name = names(i)
            If CStr(keys(i).Tag) = "" Then keys(i).Tag = keys(i).Name
        Next
        ' Clearing first means a second call rebuilds the panel instead of stacking the rows
        ' again.
        pnlAnswers.Controls.Clear()
        ' The height fits the rows: 9 × 28 + 8 = 260 pixels. The panel sits 6 pixels below
        ' TabControl1 and matches its width.
        pnlAnswers.SetBounds(TabControl1.Left, TabControl1.Bottom + 6, TabControl1.Width, rows.Length * 28 + 8)
        For i As Integer = 0 To rows.Length - 1
            ' A label with no text shows its name, so every row is labelled.
            If rows(i)(0).Text = "" Then rows(i)(0).Text = rows(i)(0).Name
            ' Rows are 28 pixels apart. The 22-high box starts 3 pixels above its 20-high label so
            ' the two line up. The last row (i = 8) puts the label at y 232 and the box at y 229.
            rows(i)(0).SetBounds(5, 8 + i * 28, 300, 20) : rows(i)(1).SetBounds(310, 5 + i * 28, 480, 22)
            pnlAnswers.Controls.AddRange(rows(i))
        Next
        ' BringToFront keeps the panel drawn above any control it overlaps.
        Controls.Add(pnlAnswers) : pnlAnswers.BringToFront()
    End Sub
    ' The reload the form's worker starts on load (formAOC4_Load), on the form's own thread.
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Invoke runs ReloadData on the form's thread and waits for it to return. The worker
        ' finishes only after the reload, and the window stays busy while it runs.
        Me.Invoke(New FBE(AddressOf ReloadData))
    End Sub
End Class
