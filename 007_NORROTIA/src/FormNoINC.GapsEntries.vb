' More members FormNoINC uses and no piece declares, written from their callers.
Partial Public Class FormNoINC
    ''' <summary>The session the form works in: the company and the date of the day.</summary>
    Private NotInheritable Class mData
        Public Shared ReadOnly Property Comp_Code As Integer
            Get
                Return CompanyID
            End Get
        End Property
        ''' <summary>The date of the day as the number the business layer stores.</summary>
        Public Shared ReadOnly Property Server_Date As Integer
            Get
                Return CInt(WebControlCS.UtilHelper.DateToNumber(Date.Today))
            End Get
        End Property
    End Class

    ' Numbers the form draws by id are values the code hides: a plain stand-in giving 0.
    Private NotInheritable Class Math23
        Public Shared Function Rand(ByVal id As Integer) As Integer
            Return 0
        End Function
    End Class

    ''' <summary>Fills the type combo before the form is shown, and shows the entries saved for the filing.</summary>
    Private Sub CreateForm(ByVal frm As Form)
        FillTypeCombo()
        LoadFromINC()
        ShowFromINC()
    End Sub

    ''' <summary>Runs on the UI thread for the background check: the form is activated again.</summary>
    Private Sub _ReIsActive()
        Me.Activate()
    End Sub

    ''' <summary>Puts the filing's saved answers (objDs_FormINC) in their entries, with their row ids.</summary>
    Private Sub ShowFromINC()
        For Each e As KeyValuePair(Of Label, Control) In m_Entries
            Dim rb() As RadioButton = e.Value.Controls.OfType(Of RadioButton)().ToArray()
            If TypeOf e.Value Is TextBox Then FillInputText_TextBox(e.Key, DirectCast(e.Value, TextBox))
            If TypeOf e.Value Is DateTimePicker Then FillDate_DateTimePicker(e.Key, DirectCast(e.Value, DateTimePicker))
            If TypeOf e.Value Is CheckBox Then FillNCheckBox(e.Key, DirectCast(e.Value, CheckBox))
            If rb.Length = 3 Then FillData_INC_RadioButton(e.Key, rb(0), rb(1), rb(2))
            If rb.Length = 2 Then FillMNDRadioButtonGrup2(e.Key, rb(0), rb(1))
        Next
    End Sub
    ''' <summary>Queues every entry of the screen on objBLL under its label's tag, for the save's Insert.</summary>
    Private Sub CreateObject()
        For Each e As KeyValuePair(Of Label, Control) In m_Entries
            Dim rb() As RadioButton = e.Value.Controls.OfType(Of RadioButton)().ToArray()
            If TypeOf e.Value Is TextBox Then SaveData_INC_TextBox(e.Key, DirectCast(e.Value, TextBox))
            If TypeOf e.Value Is DateTimePicker Then SaveData_INC_DateTimePicker(e.Key, DirectCast(e.Value, DateTimePicker))
            If TypeOf e.Value Is CheckBox Then SaveData_INC_CheckBox(e.Key, DirectCast(e.Value, CheckBox))
            If rb.Length = 3 Then SaveData_INC_RadioButton(e.Key, rb(0), rb(1), rb(2))
            If rb.Length = 2 Then SaveData_INC_RadioButton2(e.Key, rb(0), rb(1))
        Next
    End Sub
    ''' <summary>After a save the rows just written are read back, so the entries carry their ids and a new save updates them.</summary>
    Private Sub AddLine()
        LoadFromINC()
        ShowFromINC()
    End Sub

    ' The entries, each with the label beside it: its Tag (the entry's name) is the key its answer is saved under.
    Private ReadOnly m_Entries As New List(Of KeyValuePair(Of Label, Control))

    ''' <summary>
    ''' Places every entry the save queues on a scrolling page, three to a row, each beside a label showing its
    ''' name (its key); each choice of radio buttons, last, has a row to itself. Search (show the saved entries), Save and
    ''' Close are in a bar above. A new entry's row id is 0.
    ''' </summary>
    Private Sub PlaceNoInc()
        Dim page As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}, bar As New Panel With {.Dock = DockStyle.Top, .Height = 40}
        Controls.Add(bar) : Controls.Add(page) : bar.BringToFront() : page.BringToFront()
        btnSearch.Text = "Search" : Btn_Save.Text = "Save" : Btn_Exit.Text = "Close"
        btnSearch.SetBounds(10, 8, 90, 26) : Btn_Save.SetBounds(110, 8, 90, 26) : Btn_Exit.SetBounds(210, 8, 90, 26)
        bar.Controls.AddRange({btnSearch, Btn_Save, Btn_Exit})
        Dim radios As New List(Of String)
        For Each p As Reflection.PropertyInfo In GetType(FormNoINC).GetProperties(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
            Dim c As Control = TryCast(p.GetValue(Me), Control)
            If (TypeOf c Is TextBox OrElse TypeOf c Is DateTimePicker OrElse TypeOf c Is CheckBox) AndAlso Not TypeOf c Is RadioButton Then m_Entries.Add(New KeyValuePair(Of Label, Control)(New Label With {.Text = p.Name, .Tag = p.Name}, c))
        Next
        For Each group As String In {"rub_stampY rub_stampN rub_stampNA", "rub_addy rub_AddN", "radio3from9msg radio5from9msg", "RBNoRevoca RBSenzaSpese RBSospensione", "RadioButton3 RadioButton4", "btn_estblishment btn_factory"}
            Dim choice As New Panel, names() As String = group.Split(" "c)
            For i As Integer = 0 To names.Length - 1
                Dim rb As RadioButton = DirectCast(GetType(FormNoINC).GetProperty(names(i), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Me), RadioButton)
                rb.Text = names(i) : rb.SetBounds(i * 150, 0, 150, 22) : choice.Controls.Add(rb)
            Next
            m_Entries.Add(New KeyValuePair(Of Label, Control)(New Label With {.Text = names(0), .Tag = names(0)}, choice))
        Next
        Dim plain As Integer = m_Entries.FindIndex(Function(e) e.Value.Controls.Count > 0)
        For i As Integer = 0 To m_Entries.Count - 1
            Dim lbl As Label = m_Entries(i).Key, box As Control = m_Entries(i).Value
            If i < plain Then lbl.SetBounds(10 + (i Mod 3) * 420, 13 + (i \ 3) * 28, 150, 20) Else lbl.SetBounds(10, 13 + ((plain + 2) \ 3 + i - plain) * 28, 150, 20)
            box.SetBounds(lbl.Left + 155, lbl.Top - 3, If(i < plain, 255, 450), 22)
            box.Name = lbl.Text : box.Tag = "0"
            If box.Controls.Count > 0 Then box.Controls(0).Tag = "0"
            page.Controls.Add(lbl) : page.Controls.Add(box)
        Next
    End Sub
    ' The steps below have no body in any piece and no caller shows what they hold: each does nothing.
    Private Sub SetControls()
    End Sub
    Private Sub SaveDetailLine()
    End Sub
    Private Sub CrYddmmyyyy()
    End Sub
    Private Sub FilltxtJudul()
    End Sub
    Private Sub FillActivity(ByVal key As String)
    End Sub
End Class
