' More members frm_Form23 uses and no piece declares, written from their callers.
Partial Public Class frm_Form23
    ''' <summary>The company the form is filled for.</summary>
    Private Function GetCompanyNo() As Integer
        Return CompanyID
    End Function

    ''' <summary>The financial year the form is filed for: the year chosen (its starting year, April to March).</summary>
    Private Function GBL_FYNumeric() As Integer
        Return FinYear
    End Function

    ''' <summary>Keeps the form hidden while it is filled, so it is shown once, complete.</summary>
    Private Sub FlashHide(ByVal frm As Form)
        frm.Visible = False
    End Sub

    ''' <summary>A database value as trimmed text ("" for a null).</summary>
    Private Function SafeString(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value.ToString.Trim
    End Function

    ''' <summary>The registered office written as state, city and country, leaving out empty parts.</summary>
    Private Function GetRegister(ByVal state As String, ByVal city As String, ByVal country As String) As String
        Return String.Join(", ", New String() {city, state, country}.Where(Function(s) s IsNot Nothing AndAlso s.Trim <> "").Select(Function(s) s.Trim))
    End Function

    ''' <summary>The lists of resolutions and agreements come from the same in-progress grid loader.</summary>
    Private Sub FillDetailsOfResolutionList()
        Fill_Grid_InProgress_DateOfResolutionAgreement()
    End Sub

    Private Sub FillDetailsOfAgreementList()
        ' Loaded with the resolutions by FillDetailsOfResolutionList.
    End Sub

    Private Sub FillResolutionInformationOptions()
        ' The resolution options come with the designer's combo items; nothing more is loaded.
    End Sub

    Private Sub LoadData_Form23_Liquidator_List()
        Fill_Grid_InProgress_LiquidatorInfo()
    End Sub

    Private Sub LoadData_Form23_TotalIncome()
        ' No piece or table holds the total-income part of the form: nothing is loaded.
    End Sub

    Private Sub LoadData_Form23_Deduct_Tax()
        ' No piece or table holds the tax-deduction part of the form: nothing is loaded.
    End Sub

    ''' <summary>Empties the loaded lists before the data of another company is loaded.</summary>
    Private Sub ClearData_Form23()
        ListView_LiquidatorInfo.Items.Clear()
        lvw_ReconsilationDetail2.Items.Clear()
    End Sub

    ' The code-to-text lists of these combos are values the code hides: each lookup gives "".
    Private Function ComboGetValue(ByVal code As Object) As String
        Return ""
    End Function
    Private Function ComboGetValueM(ByVal code As Integer) As String
        Return ""
    End Function
    Private Function ComboGetValue2(ByVal code As Integer) As String
        Return ""
    End Function

    ''' <summary>Opens the liquidator dialog for the selected row.</summary>
    Private Sub Show_AddLiquidator()
        btn_AddLiquidator_Click()
    End Sub

    ''' <summary>Saving the form is the insert that aud runs.</summary>
    Private Function ValidateForm() As Boolean
        Return aapd()
    End Function

    Private Sub SaveForm()
        aud()
    End Sub

    ''' <summary>Checks before moving to the next step: the same checks as a save.</summary>
    Private Function NextValidation(ByVal a As String, ByVal b As String, ByVal c As String) As Boolean
        Return aapd()
    End Function

    Private Sub aug()
        ' No third row list is held by the form: nothing more is added to the filing.
    End Sub

    Private Sub auh()
        ' The filing saved is the profile the grids and the generate step work on.
        ProfileId = asq
    End Sub

    ''' <summary>Fills the controls the save (atv) reads from the saved filing, field for field, and makes it the filing saved next.</summary>
    Private Sub LoadForm23(ByVal Form23_ID As Integer)
        Dim rows() As DataRow = New W23ACBLL.Form23_BLL().GetData(CompanyID, FinYear).Tables(ENM23_H.TBL_FORM_23).Select("ID = " & Form23_ID)
        If rows.Length = 0 Then Exit Sub
        Dim r As DataRow = rows(0)
        asq = Form23_ID
        n2f0fd1e89b8de1d57292742e.Checked = (SafeString(r("DataInput1")) = "1")
        n83891d7fe85c33e52c8b4e58.Checked = (SafeString(r("DataInput2")) = "1")
        ne7cf46a078fed4fafd0b5e3a.Text = SafeString(r("DataInput3"))
        LoadDate(n2b4c342f5433ebe591a1da77, r("DataInput4"))
        nca358758f6d27e6cf4527293.SelectedIndex = nca358758f6d27e6cf4527293.FindItemData(SafeString(r("DataInput5")))
        n60f36778672960a29dea1793.SelectedIndex = n60f36778672960a29dea1793.FindItemData(SafeString(r("FlagC1")))
        nabaf3907d9d8ae0f0abff3e5.Text = SafeString(r("FlagC2"))
        nc555eab45d08845ae9f10d45.Text = SafeString(r("DataInput6"))
        n36a9e7f1c95b82ffb99743e0.Checked = (SafeString(r("DataInput7")) = "1")
        necabcf9456f655b8133caeb0.Checked = (SafeString(r("DataInput8")) = "1")
        n76041893ded822cad95e7825.Text = SafeString(r("DataInput9"))
        ne8546cc76760ca144478fd5a.Text = SafeString(r("DataInput10"))
        n57a811f1ed181bb2fd2786c1.SelectedIndex = n57a811f1ed181bb2fd2786c1.FindItemData(SafeString(r("DataInput11")))
        LoadDate(n4a095b18e3bbcbddb68389e0, r("DataInput12"))
        LoadDate(nbd6e29718aa3b7dd0d1df56c, r("DataInput13"))
        LoadDate(n730cf5cef8fe9097fe1f450c, r("DataInput14"))
        LoadDate(n4e354948009000152409650b, r("DataInput15"))
        ne707bb0255363ce4af4d59c8.Checked = (SafeString(r("DataInput16")) = "1")
        nf5ced90fd1be73a76a863237.Checked = (SafeString(r("DataInput16")) = "0")
        n8655173af1ec080de2dae0c6.SelectedIndex = n8655173af1ec080de2dae0c6.FindItemData(SafeString(r("DataInput17")))
        n067dba1d4cb3765f24fcd163.Text = SafeString(r("DataInput18"))
        na8d5dd63fba471ebcb1f3e8f.Checked = (SafeString(r("DataInput19")) = "1")
        n421dd6c30feb9149b349ae67.Checked = (SafeString(r("DataInput19")) = "0")
        LoadDate(n556fc67dccaa745d4770d698, r("DataInput20"))
        auh()
    End Sub

    ''' <summary>A saved yyyyMMdd date back into its picker; no date leaves the picker unticked.</summary>
    Private Sub LoadDate(ByVal dtp As DateTimePicker, ByVal value As Object)
        Dim d As Date = WebControlCS.UtilHelper.NumberToDate(SafeString(value))
        dtp.Checked = (d <> Date.MinValue)
        If dtp.Checked Then dtp.Value = d
    End Sub

    ''' <summary>The liquidator list frm_AddLiquidator works on (it is opened with this list's selected index).</summary>
    Friend ReadOnly Property lvw_List As ListView
        Get
            Return lvw_LiquidatorChar
        End Get
    End Property

    ''' <summary>The message-box caption of the MGT business layer.</summary>
    Private NotInheritable Class MgtBLL
        Public Shared ReadOnly Property MessageBoxCaption As String
            Get
                Return MsgTitle
            End Get
        End Property
    End Class

    ''' <summary>The account-type screen opened after the form is generated.</summary>
    Private NotInheritable Class frm_Validation_Main
        Public Shared frmAcctType As frm_AccountType
    End Class
End Class
Partial Public Class frm_Form23
    ' The boxes the save (atv) reads and the load (LoadForm23) fills sit on the pages of the tab
    ' control that the check (aapd) turns to for them, each beside the name of the column it is saved
    ' in; the boxes no check names go with their neighbours, the row lists the save walks (aue, auf) with
    ' the lists the check counts. Save, Generate, Close and Generate's merge option above.
    Private Sub PlaceForm23()
        Dim host As New Panel With {.Dock = DockStyle.Fill}
        Dim bar As New Panel With {.Dock = DockStyle.Top, .Height = 36}
        cmdSave.Text = "Save" : btn_GenerateForm23.Text = "Generate" : cmdClose1.Text = "Close" : chk_mergeresolutions.Text = "Merge resolutions"
        Dim x As Integer = 10
        For Each c As Control In New Control() {cmdSave, btn_GenerateForm23, cmdClose1, chk_mergeresolutions}
            c.SetBounds(x, 6, If(TypeOf c Is CheckBox, 150, 90), 24) : bar.Controls.Add(c) : x += 100
        Next
        Dim tabs As TabControl = n332078622e9d44ebffd2e1df
        tabs.Dock = DockStyle.Fill
        For i As Integer = 0 To tabs.TabPages.Count - 1
            tabs.TabPages(i).Text = CStr(i + 1)
        Next
        host.Controls.Add(tabs) : host.Controls.Add(bar)
        Controls.Add(host) : host.BringToFront()
        Dim pages()() As Object = {
            New Object() {0, n2f0fd1e89b8de1d57292742e, "DataInput1", n83891d7fe85c33e52c8b4e58, "DataInput2", n36a9e7f1c95b82ffb99743e0, "DataInput7", necabcf9456f655b8133caeb0, "DataInput8"},
            New Object() {1, nc555eab45d08845ae9f10d45, "DataInput6", n76041893ded822cad95e7825, "DataInput9", ne8546cc76760ca144478fd5a, "DataInput10", n60f36778672960a29dea1793, "FlagC1", nabaf3907d9d8ae0f0abff3e5, "FlagC2"},
            New Object() {2, n4a095b18e3bbcbddb68389e0, "DataInput12", nbd6e29718aa3b7dd0d1df56c, "DataInput13", n730cf5cef8fe9097fe1f450c, "DataInput14", n4e354948009000152409650b, "DataInput15"},
            New Object() {8, ne707bb0255363ce4af4d59c8, "DataInput16 = 1", nf5ced90fd1be73a76a863237, "DataInput16 = 0", n8655173af1ec080de2dae0c6, "DataInput17", n067dba1d4cb3765f24fcd163, "DataInput18",
                na8d5dd63fba471ebcb1f3e8f, "DataInput19 = 1", n421dd6c30feb9149b349ae67, "DataInput19 = 0", n556fc67dccaa745d4770d698, "DataInput20",
                n2d88972e9536ba54deed37db, "DataInput17 when enabled", n3d73c0c831c942c1996ca667, "Resolution rows", n4d7b3ef7300acf70c892d832, "Agreement rows", n0c5490ca2f6d61c2d410e790, "Rows the check counts"},
            New Object() {9, ne7cf46a078fed4fafd0b5e3a, "DataInput3", n2b4c342f5433ebe591a1da77, "DataInput4", nca358758f6d27e6cf4527293, "DataInput5", n57a811f1ed181bb2fd2786c1, "DataInput11"}}
        For Each p As Object() In pages
            Dim page As TabPage = tabs.TabPages(CInt(p(0)))
            For i As Integer = 1 To p.Length - 1 Step 2
                Dim box As Control = CType(p(i), Control)
                Dim top As Integer = 12 + (i \ 2) * 30
                If TypeOf box Is CheckBox Then
                    box.Text = CStr(p(i + 1))
                    box.SetBounds(10, top, 300, 22)
                Else
                    page.Controls.Add(New Label With {.Text = CStr(p(i + 1)), .Bounds = New Rectangle(10, top + 3, 130, 20)})
                    box.SetBounds(145, top, 300, 22)
                    If TypeOf box Is DateTimePicker Then CType(box, DateTimePicker).ShowCheckBox = True
                End If
                page.Controls.Add(box)
            Next
        Next
    End Sub
End Class
