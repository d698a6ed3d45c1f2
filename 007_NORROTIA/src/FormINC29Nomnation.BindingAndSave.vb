Imports W23ACBLL
Imports System.ComponentModel
Partial Public Class FormINC29Nomnation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the business-layer object for one save only: simpans creates a new instance and sets
    ''' this back to Nothing when done, so the DataBinding overloads, which write into its
    ''' Data_FormINC, can only run during a save.
    ''' </summary>
    Dim _bll As FormNoINC_BLL
    ''' <summary>
    ''' Every GetMappingData variant reads from this dataset; if it, or its TABEL_DATA table, is
    ''' Nothing, they return without touching any control.
    ''' </summary>
    Dim _data As DataSet
    ''' <summary>
    ''' Wait window shown while a save runs; it is closed on both success and failure, and then
    ''' disposed.
    ''' </summary>
    Private frm As frm_wait
    ''' <summary>
    ''' A new object is created for each save and passed to Insert29; when the insert returns False,
    ''' its DatabaseError text is what the user sees.
    ''' </summary>
    Private _exception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Last ItemData value taken from comboKodePosKantorPusat when its selection changes; a
    ''' non-empty value is passed to IsiKotaKantorPusat.
    ''' </summary>
    Private _KodeCabangUtamaAtauKotaEmBitRow As String

    ''' <summary>
    ''' Pairs each label with its input control. The label's Tag picks the stored row, and the
    ''' method variant decides how the stored value is turned into what the control shows. simpans
    ''' calls this after CalculateData so the screen shows the recalculated figures.
    ''' </summary>
    Private Sub RefreshData()
        GetMappingData(Label1, TextBox1)
        GetMappingData(Label2, TextBox2)
        GetMappingData(Label3, TextBox3)
        GetMappingData(Label4, TextBox4)
        GetMappingData(Label5, TextBox5)
        GetMappingData(Label6, TextBox6)
        GetMappingData(Label7, TextBox7)
        ' The three radio buttons share one stored value; which one ends up checked depends on
        ' whether that value matches SW4, SW5 or SW6.
        GetMappingData(Label8, RadioButton1, RadioButton2, RadioButton3)
        GetMappingData(Label9, DateTimePicker1)
        GetMappingData(Label10, TextBox8)
        ' Label11/WebCombo1 is mapped twice. The later WebCombo overload call, further down,
        ' replaces the raw text set here with its TranslateSK form, so that call decides what is
        ' finally shown.
        GetMappingDataText(Label11, WebCombo1)
        GetMappingDataOJKbit(Label12, WebCombo2)
        GetMappingDataDropDownStart(Label13, comboKodePosKantorPusat)
        GetMappingDataDropDownStart(Label14, WebCombo3)
        GetMappingDataDropDownStart(Label15, WebCombo4)
        GetMappingDataKode(Label16, WebCombo5)
        GetMappingData(Label11, WebCombo1)
        GetMappingData(Label17, TextBox9)
        GetMappingData(Label18, TextBox10)
        GetMappingData(Label19, TextBox11)
        GetMappingDataCombobox(Label20, WebCombo6)
        GetMappingData(Label21, TextBox12)
        GetMappingData(Label22, TextBox13)
        GetMappingData(Label23, TextBox14)
        GetMappingData(Label24, TextBox15)
        GetMappingData(Label25, TextBox16)
        GetMappingData(Label26, TextBox17)
        GetMappingData(Label27, TextBox18)
        GetMappingData(Label28, TextBox19)
        GetMappingData(Label29, CheckBox1)
        GetMappingData(Label30, TextBox20)
        GetMappingData(Label31, TextBox21)
        GetMappingData(Label32, TextBox22)
        GetMappingData(Label33, TextBox23)
        GetMappingData(Label34, TextBox24)
        GetMappingData(Label19, TextBox11)
        GetMappingDataCombobox(Label35, WebCombo7)
        GetMappingData(Label36, TextBox25)
        GetMappingData(Label37, TextBox26)
        GetMappingData(Label24, TextBox15)
        GetMappingData(Label38, TextBox27)
        GetMappingData(Label39, TextBox28)
        GetMappingData(Label40, TextBox29)
        GetMappingData(Label41, TextBox30)
        GetMappingData(Label42, DateTimePicker2)
        GetMappingDataText(Label43, ControlIsian1)
        GetMappingDataCombobox(Label44, ControlIsian2)
    End Sub

    ''' <summary>
    ''' Loads one entry into Data_FormINC and adds it with AddFormINC. Id comes from the control's
    ''' Tag, which GetMappingData set from the stored TagValue. TagValue comes from the label's Tag.
    ''' Together they send the entry back under the same keys it was read from. If no row was found
    ''' on load, the control keeps its designer Tag.
    ''' </summary>
    Private Sub DataBinding(ByVal e As Label, ByVal i As TextBox)
        _bll.Data_FormINC.Id = VariableHardCode.CallCameReplace _
                                (i.Tag, VariableHardCodeCase.tambahan)
        _bll.Data_FormINC.DataInput = i.Text
        _bll.Data_FormINC.TagValue = e.Tag
        _bll.Data_FormINC.Fyear = FinYear
        _bll.AddFormINC()
    End Sub
    ''' <summary>
    ''' The first checked button in the order r, rs, rb decides the value; with none checked, SW7 is
    ''' written. Only r's Tag is used as the Id, matching the read side, which sets the Tag on r
    ''' alone.
    ''' </summary>
    Private Sub DataBinding(ByVal e As Label, ByVal r As RadioButton, ByVal rs As RadioButton, ByVal rb As RadioButton)
        _bll.Data_FormINC.Id = VariableHardCode.CallCameReplace _
                    (r.Tag, VariableHardCodeCase.tambahan)
        If r.Checked Then
            _bll.Data_FormINC.DataInput = My.Resources.SW4
        ElseIf rs.Checked Then
            _bll.Data_FormINC.DataInput = My.Resources.SW5
        ElseIf rb.Checked Then
            _bll.Data_FormINC.DataInput = My.Resources.SW6
        Else
            _bll.Data_FormINC.DataInput = My.Resources.SW7
        End If
        _bll.Data_FormINC.TagValue = e.Tag
        _bll.Data_FormINC.Fyear = FinYear
        _bll.AddFormINC()
    End Sub
    ''' <summary>
    ''' An unchecked picker writes an empty string, which the read side turns back into an unchecked
    ''' picker. A checked one writes DateToNumber of the date part only, so the time of day is
    ''' dropped.
    ''' </summary>
    Private Sub DataBinding(ByVal e As Label, ByVal i As DateTimePicker)
        _bll.Data_FormINC.Id = VariableHardCode.CallCameReplace _
                                (i.Tag, VariableHardCodeCase.tambahan)
        If i.Checked Then
            _bll.Data_FormINC.DataInput = WebControlCS.UtilHelper.DateToNumber(i.Value.Date)
        Else
            _bll.Data_FormINC.DataInput = ""
        End If


        _bll.Data_FormINC.TagValue = e.Tag
        _bll.Data_FormINC.Fyear = FinYear
        _bll.AddFormINC()
    End Sub
    ''' <summary>
    ''' Writes the ItemData entry at the selected index rather than the visible text. If that lookup
    ''' throws, this call does not assign DataInput, but the entry is still added.
    ''' </summary>
    Private Sub DataBinding(ByVal e As Label, ByVal i As WebControl.WebCombo)
        _bll.Data_FormINC.Id = VariableHardCode.CallCameReplace _
                                            (CType(i, Control).Tag, VariableHardCodeCase.tambahan)
        Try
            _bll.Data_FormINC.DataInput = i.ItemData(CType(i, ComboBox).SelectedIndex)
        Catch ex As Exception

        End Try

        _bll.Data_FormINC.TagValue = e.Tag
        _bll.Data_FormINC.Fyear = FinYear
        _bll.AddFormINC()
    End Sub
    ''' <summary>
    ''' Stores SW_YES or SW_NO; the read side checks the box only when it finds SW_YES.
    ''' </summary>
    Private Sub DataBinding(ByVal e As Label, ByVal i As CheckBox)
        _bll.Data_FormINC.Id = VariableHardCode.CallCameReplace _
                                (i.Tag, VariableHardCodeCase.tambahan)
        If i.Checked Then
            _bll.Data_FormINC.DataInput = My.Resources.SW_YES
        Else
            _bll.Data_FormINC.DataInput = My.Resources.SW_NO
        End If

        _bll.Data_FormINC.TagValue = e.Tag
        _bll.Data_FormINC.Fyear = FinYear
        _bll.AddFormINC()
    End Sub
    ''' <summary>
    ''' Builds a DataTable.Select filter from TABEL_FIELD_AMRUL, the label's Tag and
    ''' TABEL_TAGTAMBAHAN, and uses only the first matching row. With no match, the text box keeps
    ''' its current text and Tag.
    ''' </summary>
    Private Sub GetMappingData(ByVal e As Label, ByVal i As TextBox)
        If _data Is Nothing Then
            Return
        End If
        If _data.Tables(TABEL_DATA) Is Nothing Then
            Return
        End If
        Dim dr() As System.Data.DataRow
        dr = _data.Tables(TABEL_DATA).Select(TABEL_FIELD_AMRUL & e.Tag & TABEL_TAGTAMBAHAN)
        If dr.Length > 0 Then

            i.Text = CheckKarakterEnter(dr(0)(TABEL_FIELD_DATAINPUT)).Trim
            ' Saving the stored TagValue in the control's Tag is what lets DataBinding write the
            ' edited value back under the same id.
            i.Tag = VariableHardCode.CallCameReplace _
            (dr(0)(TABEL_FIELD_TAGVALUE), _
             VariableHardCodeCase.tambahan)
        End If
    End Sub

    ''' <summary>
    ''' Each comparison converts the stored value with the tambahan case before testing it against
    ''' SW4, SW5 and SW6. A value matching none of them leaves all three buttons as they were.
    ''' </summary>
    Private Sub GetMappingData(ByVal e As Label, ByVal r As RadioButton, ByVal s As RadioButton, ByVal k As RadioButton)
        If _data Is Nothing Then
            Return
        End If
        If _data.Tables(TABEL_DATA) Is Nothing Then
            Return
        End If
        Dim dr() As System.Data.DataRow
        dr = _data.Tables(TABEL_DATA).Select(TABEL_FIELD_AMRUL & e.Tag & TABEL_TAGTAMBAHAN)
        If dr.Length > 0 Then
            If VariableHardCode.CallCameReplace(dr(0)(TABEL_FIELD_DATAINPUT), VariableHardCodeCase.tambahan) = _
                My.Resources.SW4 Then
                r.Checked = True
            ElseIf VariableHardCode.CallCameReplace(dr(0)(TABEL_FIELD_DATAINPUT), VariableHardCodeCase.tambahan) = _
                My.Resources.SW5 Then
                s.Checked = True
            ElseIf VariableHardCode.CallCameReplace(dr(0)(TABEL_FIELD_DATAINPUT), VariableHardCodeCase.tambahan) = _
                My.Resources.SW6 Then
                k.Checked = True
            End If
            ' Only the first button carries the Tag, because DataBinding reads the Id from r
            ' alone.
            r.Tag = VariableHardCode.CallCameReplace _
               (dr(0)(TABEL_FIELD_TAGVALUE), _
                VariableHardCodeCase.tambahan)
        End If

    End Sub

    ''' <summary>
    ''' An empty value, after CheckKarakterEnter and Trim, unchecks the picker. Otherwise the value
    ''' is converted with the tanggal case, cast to Decimal and turned into a date by NumberToDate,
    ''' and the picker is checked.
    ''' </summary>
    Private Sub GetMappingData(ByVal e As Label, ByVal i As DateTimePicker)
        If _data Is Nothing Then
            Return
        End If
        If _data.Tables(TABEL_DATA) Is Nothing Then
            Return
        End If
        Dim dr() As System.Data.DataRow
        dr = _data.Tables(TABEL_DATA).Select(TABEL_FIELD_AMRUL & e.Tag & TABEL_TAGTAMBAHAN)
        If dr.Length > 0 Then
            If CheckKarakterEnter(dr(0)(TABEL_FIELD_DATAINPUT)).Trim.Length = 0 Then
                i.Checked = False
            Else
                Dim dtval As Decimal = CType(VariableHardCode.CallCameReplace _
                                        (dr(0)(TABEL_FIELD_DATAINPUT), _
                                         VariableHardCodeCase.tanggal), Decimal)

                i.Value = WebControlCS.UtilHelper.NumberToDate(dtval)
                i.Checked = True
            End If
            i.Tag = VariableHardCode.CallCameReplace _
                                        (dr(0)(TABEL_FIELD_TAGVALUE), _
                                         VariableHardCodeCase.tambahan)
        End If

    End Sub

    ''' <summary>
    ''' Shows the stored value, read with the reader case, after TranslateSK. Only the combo's Text
    ''' and Tag change; the ByRef parameter itself is never reassigned.
    ''' </summary>
    Private Sub GetMappingData(ByVal e As Label, ByRef i As WebControl.WebCombo)
        If _data Is Nothing Then
            Return
        End If
        If _data.Tables(TABEL_DATA) Is Nothing Then
            Return
        End If
        Dim dr() As System.Data.DataRow
        dr = _data.Tables(TABEL_DATA).Select(TABEL_FIELD_AMRUL & e.Tag & TABEL_TAGTAMBAHAN)
        If dr.Length > 0 Then
            CType(i, ComboBox).Text = VariableHardCode.TranslateSK(VariableHardCode.CallCameReplace(dr(0)(TABEL_FIELD_DATAINPUT), VariableHardCodeCase.reader))
            CType(i, Control).Tag = VariableHardCode _
                                        .CallCameReplace _
                                        (dr(0)(TABEL_FIELD_TAGVALUE), _
                                         VariableHardCodeCase.tambahan)
        End If
        
    End Sub
    ''' <summary>
    ''' Same lookup as the other combo variants, but the display text comes from this form's own
    ''' TranslateKode.
    ''' </summary>
    Private Sub GetMappingDataKode(ByVal e As Label, ByRef i As WebControl.WebCombo)
        If _data Is Nothing Then
            Return
        End If
        If _data.Tables(TABEL_DATA) Is Nothing Then
            Return
        End If
        Dim dr() As System.Data.DataRow
        dr = _data.Tables(TABEL_DATA).Select(TABEL_FIELD_AMRUL & e.Tag & TABEL_TAGTAMBAHAN)
        If dr.Length > 0 Then
          
                CType(i, ComboBox).Text = Me.TranslateKode(CallCameReplace(dr(0)(TABEL_FIELD_DATAINPUT), VariableHardCodeCase.reader))
                CType(i, Control).Tag = CallCameReplace(dr(0)(TABEL_FIELD_TAGVALUE), VariableHardCodeCase.tambahan)
         
        
        End If


    End Sub
    ''' <summary>
    ''' The reader-case value is converted to Integer before TranslateBulan, so a stored "07"
    ''' reaches it as 7. A value that cannot be converted to Integer throws out of this method.
    ''' </summary>
    Private Sub GetMappingDataCombobox(ByVal e As Label, ByRef i As WebControl.WebCombo)
        If _data Is Nothing Then
            Return
        End If
        If _data.Tables(TABEL_DATA) Is Nothing Then
            Return
        End If
        Dim dr() As System.Data.DataRow
        dr = _data.Tables(TABEL_DATA).Select(TABEL_FIELD_AMRUL & e.Tag & TABEL_TAGTAMBAHAN)
        If dr.Length > 0 Then
            CType(i, ComboBox).Text = VariableHardCode.TranslateBulan( _
                                                                      CType( _
                                                                          VariableHardCode.CallCameReplace( _
                                                                              dr(0)(TABEL_FIELD_DATAINPUT), VariableHardCodeCase.reader) _
                                                                              , Integer))
            CType(i, Control).Tag = VariableHardCode.CallCameReplace _
                                        (dr(0)(TABEL_FIELD_TAGVALUE), _
                                         VariableHardCodeCase.tambahan)
        End If

    End Sub
    ''' <summary>
    ''' Shows the reader-case value as plain text with no translation, via CStr.
    ''' </summary>
    Private Sub GetMappingDataText(ByVal e As Label, ByRef i As WebControl.WebCombo)
        If _data Is Nothing Then
            Return
        End If
        If _data.Tables(TABEL_DATA) Is Nothing Then
            Return
        End If
        Dim dr() As System.Data.DataRow
        dr = _data.Tables(TABEL_DATA).Select(TABEL_FIELD_AMRUL & e.Tag & TABEL_TAGTAMBAHAN)
        If dr.Length > 0 Then
            CType(i, ComboBox).Text = CStr(VariableHardCode.CallCameReplace( _
                                                                              dr(0)(TABEL_FIELD_DATAINPUT), VariableHardCodeCase.reader))

            CType(i, Control).Tag = VariableHardCode.CallCameReplace _
                                        (dr(0)(TABEL_FIELD_TAGVALUE), _
                                         VariableHardCodeCase.tambahan)
        End If

    End Sub
    ''' <summary>
    ''' Same row lookup; the display text comes from TranslateEmiten.
    ''' </summary>
    Private Sub GetMappingDataOJKbit(ByVal e As Label, ByRef i As WebControl.WebCombo)
        If _data Is Nothing Then
            Return
        End If
        If _data.Tables(TABEL_DATA) Is Nothing Then
            Return
        End If
        Dim dr() As System.Data.DataRow
        dr = _data.Tables(TABEL_DATA).Select(TABEL_FIELD_AMRUL & e.Tag & TABEL_TAGTAMBAHAN)
        If dr.Length > 0 Then
            CType(i, ComboBox).Text = VariableHardCode.TranslateEmiten( _
                                                                      VariableHardCode.CallCameReplace( _
                                                                              dr(0)(TABEL_FIELD_DATAINPUT), VariableHardCodeCase.reader))
                
            CType(i, Control).Tag = VariableHardCode.CallCameReplace _
                                        (dr(0)(TABEL_FIELD_TAGVALUE), _
                                         VariableHardCodeCase.tambahan)
        End If

    End Sub
    ''' <summary>
    ''' Same row lookup; the display text comes from TranslateDropDown. RefreshData uses this for
    ''' the head-office code combo and two others.
    ''' </summary>
    Private Sub GetMappingDataDropDownStart(ByVal e As Label, ByRef i As WebControl.WebCombo)
        If _data Is Nothing Then
            Return
        End If
        If _data.Tables(TABEL_DATA) Is Nothing Then
            Return
        End If
        Dim dr() As System.Data.DataRow
        dr = _data.Tables(TABEL_DATA).Select(TABEL_FIELD_AMRUL & e.Tag & TABEL_TAGTAMBAHAN)
        If dr.Length > 0 Then
            CType(i, ComboBox).Text = VariableHardCode.TranslateDropDown( _
                                                                      VariableHardCode.CallCameReplace( _
                                                                              dr(0)(TABEL_FIELD_DATAINPUT), VariableHardCodeCase.reader))

            CType(i, Control).Tag = VariableHardCode.CallCameReplace _
                                        (dr(0)(TABEL_FIELD_TAGVALUE), _
                                         VariableHardCodeCase.tambahan)
        End If

    End Sub
   
    ''' <summary>
    ''' Only sets Checked to True on SW_YES; any other value leaves the box in its current state
    ''' rather than clearing it.
    ''' </summary>
    Private Sub GetMappingData(ByVal e As Label, ByVal i As CheckBox)
        If _data Is Nothing Then
            Return
        End If
        If _data.Tables(TABEL_DATA) Is Nothing Then
            Return
        End If
        Dim dr() As System.Data.DataRow
        dr = _data.Tables(TABEL_DATA).Select(TABEL_FIELD_AMRUL & e.Tag & TABEL_TAGTAMBAHAN)
        If dr.Length > 0 Then

            If VariableHardCode.CallCameReplace(dr(0)(TABEL_FIELD_DATAINPUT), VariableHardCodeCase.tambahan) = _
               My.Resources.SW_YES Then
                i.Checked = True
            End If
            i.Tag = VariableHardCode.CallCameReplace _
                 (dr(0)(TABEL_FIELD_TAGVALUE), _
                  VariableHardCodeCase.tambahan)
        End If
    End Sub

    ''' <summary>
    ''' DoWork runs off the UI thread, so InvokeRequired is normally True, and MyDataBinding is run
    ''' on the UI thread through a blocking Invoke. The other branch queues it with BeginInvoke
    ''' without waiting. Invoke rethrows errors from MyDataBinding here, and the Catch passes
    ''' them on, so the worker reports them as its error.
    ''' </summary>
    Private Sub backgrounder_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles backgrounder.DoWork
        Try
            If Me.InvokeRequired Then
                Dim myDataBind As New dlgMyDataBinding(AddressOf MyDataBinding)
                Me.Invoke(myDataBind)
            Else
                Dim myDataBind As New dlgMyDataBinding(AddressOf MyDataBinding)
                Dim theary As IAsyncResult = BeginInvoke(myDataBind)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Raised on the UI thread when the load ends; a load that failed is reported here.
    ''' </summary>
    Private Sub backgrounder_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles backgrounder.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, NamaProyek, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The save only runs when RecFlag returns True; otherwise nothing is written.
    ''' </summary>
    Private Sub simpan(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonSimpan.Click
        If RecFlag() = True Then
            simpans()
        End If

    End Sub

    ''' <summary>
    ''' Order matters here. The wait window is shown first, then a fresh exception object and BLL
    ''' are created, the entries are collected, and Insert29 runs for CurrentPeriod. Recalculation
    ''' and the refresh happen only after a successful insert.
    ''' </summary>
    Private Sub simpans()
        frm = New frm_wait()

        frm.Show()
        ' Repaints the form so the wait window is drawn before the blocking work starts.
        Me.Refresh()

        Try
        _exception = BrasatiaException.BrasatiaException.getNewObject()
        _bll = New W23ACBLL.FormNoINC_BLL
        ' Must follow the creation of the new BLL, because the entries are added to that instance
        ' and Insert29 is called on it.
        InsertData()
        Dim _yes As DialogResult
        If _bll.Insert29(CurrentPeriod, _exception) = True Then
            CalculateData()
            ' Runs after CalculateData so the controls show the recalculated values rather than
            ' the values just typed.
            RefreshData()
            frm.Close()
            Me.Refresh()
            ' The wait window is closed before the message box so it doesn't stay on screen while
            ' the user reads the result.
            _yes = MessageBox.Show(_resString, NamaProyek, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frm.Close()
            ' Lets pending paint messages run so the closed wait window disappears before the
            ' error box blocks the thread.
            Application.DoEvents()
            _yes = MessageBox.Show(_exception.DatabaseError, NamaProyek, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' The BLL is dropped and the wait window disposed whatever the outcome; the next save
        ' builds both again.
        Finally
        _bll = Nothing
        frm.Dispose()
        Me.Refresh()
        End Try
    End Sub
   
    ''' <summary>
    ''' Reads the ItemData at the selected index, not the visible text. Only a non-empty code calls
    ''' IsiKotaKantorPusat to load the matching details; an empty code leaves the other fields
    ''' unchanged.
    ''' </summary>
    Private Sub comboBentukBadanHukumEmiten_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboKodePosKantorPusat.SelectedIndexChanged
        _KodeCabangUtamaAtauKotaEmBitRow = CType(comboKodePosKantorPusat.ItemData(CType(comboKodePosKantorPusat, ComboBox).SelectedIndex), String)
        If _KodeCabangUtamaAtauKotaEmBitRow.Length > 0 Then
            IsiKotaKantorPusat(_KodeCabangUtamaAtauKotaEmBitRow)
        End If

    End Sub
End Class
