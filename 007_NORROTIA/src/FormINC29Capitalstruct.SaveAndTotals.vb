Imports BrasatiaException
Imports W23ACBLL
Partial Public Class FormINC29Capitalstruct
    Inherits System.Windows.Forms.Form

    Dim notApp_BLL As W23ACBLL.FormNoINC_BLL
    Dim myDataSet As DataSet
    Private myWait As frm_wait
    'declare untuk penampung exception jika terjadi error di db
    Private WebEx As BrasatiaException.BrasatiaException

    Private Delegate Sub MyDelegate()

    ''' <summary>
    ''' Refills every text box from myDataSet. In the three-argument calls the first label's Tag is
    ''' matched to FIELD_ID and the second label's Tag to FIELD_Tag1, so one row label is used with
    ''' several second labels. A text box with no matching row keeps its current text.
    ''' </summary>
    Private Sub BindData()
        BindData(LabelTotalModal, TextCapitalSdm)
        BindData(LabelBanyaknyaSaham, LabelModalDasar, txtBanyaknyaSahamBermodal)
        BindData(LabelBanyaknyaSaham, LabelModalDitempatkan, TextModalDisetorBanyaknyaSahamBermodal)
        BindData(LabelBanyaknyaSaham, LabelModalDisetor, TextBanyaknyaSahamDisetor)
        BindData(LabelNominalPerLembarSaham, LabelModalDasar, TextJumlahNominalPerLembarSaham)
        BindData(LabelNominalPerLembarSaham, LabelModalDitempatkan, TextModalDisetorJumlahNominalLembarSaham)
        BindData(LabelNominalPerLembarSaham, LabelModalDisetor, TextNominalSahamDisetor)
        BindData(LabelJumlahModal, LabelModalDasar, TextModalditempatkulturKola)
        BindData(LabelJumlahModal, LabelModalDitempatkan, TextModalDisetorModaldiluarSahamModal)
        BindData(LabelJumlahModal, LabelModalDisetor, TextModalDisetorModalDitempatkanSahamBermodal)
        BindData(LabelTotalPenyertaan, TextTotalPenyertaan)
        BindData(LabelSahamPenyertaan, LabelPenyertaanDasar, Textpenuhi)
        BindData(LabelSahamPenyertaan, LabelPenyertaanDitempatkan, TextModalDisetorpenuhi)
        BindData(LabelNominalPenyertaan, LabelPenyertaanDasar, TextModalDisetordaritabungan)
        BindData(LabelNominalPenyertaan, LabelPenyertaanDitempatkan, TextModalDisetordarideposito)
        BindData(LabelJumlahPenyertaan, LabelPenyertaanDasar, Textpenyertaanlainnya)
        BindData(LabelJumlahPenyertaan, LabelPenyertaanDitempatkan, TextModalDisetordaridepositototal)
        BindData(LabelSahamyangdiperdagangkandipasar, TextShahamdiperdagangkan)
        BindData(LabelvolumeSahamtidakditerbitkan, TextSahamtidakditerbitkan)
        BindData(LabelModalyangDisetorOlehPemilikpenuhi, TextModaldisetorpenuhiBentukaset)
        BindData(LabelBentukAset, TextBentukAsetnya)
    End Sub

    ''' <summary>
    ''' The filter is built from the two Tags as quoted text, for example "FIELD_ID = '5' and
    ''' FIELD_Tag1 = '2'", with the constant names replaced by their values (the columns hold text).
    ''' </summary>
    Private Sub BindData(ByVal mlabel As Label, ByVal mlabel1 As Label, ByVal mtext As TextBox)
        If myDataSet IsNot Nothing Then
            If myDataSet.Tables(TABLE_NAME) IsNot Nothing Then
                Dim tmp() As DataRow
                tmp = myDataSet.Tables(TABLE_NAME).Select(FIELD_ID & " = '" & mlabel.Tag & "' and " & FIELD_Tag1 & " = '" & mlabel1.Tag & "'")
                ' Only the first matching row is used. With no match, both the Text and the Tag of
                ' the box stay as they were.
                If tmp.Length > 0 Then
                    mtext.Text = DBApp.GetString(tmp(0).Item(FIELD_VALUE_NAME)).Trim
                    ' The Tag receives the row's id, or DEFAULT_ID when the column is null.
                    ' UpdateData reads this Tag back as the record Id.
                    mtext.Tag = DBApp.IfNull(tmp(0).Item("Id"), DEFAULT_ID)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' This is the single-key variant for values that have no second label. It matches on FIELD_ID
    ''' alone.
    ''' </summary>
    Private Sub BindData(ByVal mlabel As Label, ByVal mtext As TextBox)
        If myDataSet IsNot Nothing Then
            If myDataSet.Tables(TABLE_NAME) IsNot Nothing Then
                Dim tmp() As DataRow
                tmp = myDataSet.Tables(TABLE_NAME).Select(FIELD_ID & " = '" & mlabel.Tag & "'")
                If tmp.Length > 0 Then
                    mtext.Text = DBApp.GetString(tmp(0).Item(FIELD_VALUE_NAME)).Trim
                    mtext.Tag = DBApp.IfNull(tmp(0).Item("Id"), DEFAULT_ID)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies one cell into notApp_BLL.Data_FormINC and calls AddFormINC, so notApp_BLL must
    ''' already exist. The Id comes from the Tag set by BindData, or DEFAULT_ID for a box that was
    ''' never bound. CLng throws on a Tag that cannot convert to a number.
    ''' </summary>
    Private Sub UpdateData(ByVal mlabel As Label, ByVal mlabel1 As Label, ByVal mtext As TextBox)
        notApp_BLL.Data_FormINC.Id = CLng(DBApp.IfNull(mtext.Tag, DEFAULT_ID))
        notApp_BLL.Data_FormINC.DataInput = mtext.Text
        notApp_BLL.Data_FormINC.Fyear = FinYear

        notApp_BLL.Data_FormINC.TagValue = mlabel.Tag
        notApp_BLL.Data_FormINC.Tagvalue1 = mlabel1.Tag

        notApp_BLL.AddFormINC()
    End Sub
    ''' <summary>
    ''' Same as the overload above, but for cells keyed by one label only. It does not set
    ''' Tagvalue1.
    ''' </summary>
    Private Sub UpdateData(ByVal mlabel As Label, ByVal mtext As TextBox)
        notApp_BLL.Data_FormINC.Id = CLng(DBApp.IfNull(mtext.Tag, DEFAULT_ID))
        notApp_BLL.Data_FormINC.DataInput = mtext.Text
        notApp_BLL.Data_FormINC.Fyear = FinYear

        notApp_BLL.Data_FormINC.TagValue = mlabel.Tag

        notApp_BLL.AddFormINC()
    End Sub
    ''' <summary>
    ''' Clearing these boxes also raises their TextChanged handlers, so the derived boxes are
    ''' recomputed while the clearing runs. For example, emptying
    ''' TextModalDisetorModalDitempatkanSahamBermodal last sets TextCapitalSdm to "0" (0+0+0).
    ''' Likewise TextTotalPenyertaan ends as "0", not empty.
    ''' </summary>
    Private Sub ClearActiveForm()
        TextCapitalSdm.Text = ""
        txtBanyaknyaSahamBermodal.Text = ""
        TextModalDisetorBanyaknyaSahamBermodal.Text = ""
        TextJumlahNominalPerLembarSaham.Text = ""
        TextModalDisetorJumlahNominalLembarSaham.Text = ""
        TextModalditempatkulturKola.Text = ""
        TextModalDisetorModaldiluarSahamModal.Text = ""
        TextModalDisetorModalDitempatkanSahamBermodal.Text = ""
        TextTotalPenyertaan.Text = ""
        Textpenuhi.Text = ""
        TextModalDisetorpenuhi.Text = ""
        TextModalDisetordaritabungan.Text = ""
        TextModalDisetordarideposito.Text = ""
        Textpenyertaanlainnya.Text = ""
        TextModalDisetordaridepositototal.Text = ""
    End Sub
    ''' <summary>
    ''' None of these four boxes feeds a calculation handler, so clearing them changes no other box.
    ''' </summary>
    Private Sub ClearActiveForm1()
        TextShahamdiperdagangkan.Text = ""
        TextSahamtidakditerbitkan.Text = ""
        TextModaldisetorpenuhiBentukaset.Text = ""
        TextBentukAsetnya.Text = ""
    End Sub
    ''' <summary>
    ''' Runs as the BackgroundWorker's DoWork handler and runs SaveData on the form's thread,
    ''' through Invoke or a direct call. Form controls may only be touched from the thread that
    ''' created them.
    ''' </summary>
    Private Sub SaveForm_INC(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If InvokeRequired Then
                Invoke(New MyDelegate(AddressOf SaveData))
            Else
                SaveData()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Save sequence for the button. It shows the wait window, creates a fresh WebEx holder and
    ''' business object, runs SaveForm_INC, then calls Insert29. On success it calls GetData and
    ''' then BindData, so the boxes and their Tags are refilled from myDataSet. On failure it shows
    ''' WebEx.DatabaseError.
    ''' </summary>
    Private Sub SimpanData()

        myWait = New frm_wait
        myWait.Show()
        ' Repaints the form before the database work blocks the thread.
        Me.Refresh()

        WebEx = BrasatiaException.BrasatiaException.getNewObject
        notApp_BLL = New W23ACBLL.FormNoINC_BLL

        Try
            SaveForm_INC(Nothing, Nothing)
        Catch ex As Exception
            myWait.Close()
            myWait.Dispose()
            notApp_BLL = Nothing
            MessageBox.Show(ex.Message, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try

        If notApp_BLL.Insert29(_initiator, WebEx) Then
            GetData()
            BindData()
            myWait.Close()
            Me.Refresh()
            Dim mresult As DialogResult = MessageBox.Show(MSG_SIMPAN_DATA, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            myWait.Close()
            ' Lets the closed wait window repaint away before the modal error box appears.
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show(WebEx.DatabaseError, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Dropping the object here means UpdateData can only run inside a later SimpanData call,
        ' which creates a new one.
        notApp_BLL = Nothing
        myWait.Dispose()

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' CheckMod shows its own warning and moves focus to the offending box. Nothing is saved unless
    ''' every check passes.
    ''' </summary>
    Private Sub SaveForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnverify1.Click

        If CheckMod() Then
            SimpanData()
        End If

    End Sub

    ''' <summary>
    ''' Multiplies share count by nominal value into TextModalditempatkulturKola. Val reads only the
    ''' leading number, with a period as the decimal mark, and gives 0 for empty text. For example,
    ''' "100" and "5000" give 500000, while "1,000" reads as 1. The assignment then raises
    ''' HitungTotal, which updates TextCapitalSdm.
    ''' </summary>
    Private Sub HitungSubTotal(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBanyaknyaSahamBermodal.TextChanged
        TextModalditempatkulturKola.Text = Val(txtBanyaknyaSahamBermodal.Text) * Val(TextJumlahNominalPerLembarSaham.Text)
    End Sub
    ''' <summary>
    ''' Same product, raised when the other operand changes, so editing either box updates the
    ''' result.
    ''' </summary>
    Private Sub HitungSubTotal1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextJumlahNominalPerLembarSaham.TextChanged
        TextModalditempatkulturKola.Text = Val(txtBanyaknyaSahamBermodal.Text) * Val(TextJumlahNominalPerLembarSaham.Text)
    End Sub

    ''' <summary>
    ''' Writes the product of Textpenuhi and TextModalDisetordaritabungan into
    ''' Textpenyertaanlainnya. That change raises TotalPenyertaan, which updates
    ''' TextTotalPenyertaan.
    ''' </summary>
    Private Sub HitungPenyertaan(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textpenuhi.TextChanged
        Textpenyertaanlainnya.Text = Val(Textpenuhi.Text) * Val(TextModalDisetordaritabungan.Text)
    End Sub

    ''' <summary>
    ''' TextCapitalSdm is the sum of three amount boxes. For example, 500000, 200000 and empty give
    ''' 700000. HitungTotal1 and HitungTotal2 repeat this formula for the other two boxes, so the
    ''' sum tracks all three.
    ''' </summary>
    Private Sub HitungTotal(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextModalditempatkulturKola.TextChanged
        TextCapitalSdm.Text = Val(TextModalditempatkulturKola.Text) + Val(TextModalDisetorModaldiluarSahamModal.Text) + Val(TextModalDisetorModalDitempatkanSahamBermodal.Text)
    End Sub

    ''' <summary>
    ''' TextTotalPenyertaan is the sum of the two computed participation amounts. TotalPenyertaan1
    ''' repeats this for the second operand.
    ''' </summary>
    Private Sub TotalPenyertaan(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textpenyertaanlainnya.TextChanged
        TextTotalPenyertaan.Text = Val(Textpenyertaanlainnya.Text) + Val(TextModalDisetordaridepositototal.Text)
    End Sub

    Private Sub HitungTotal1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextModalDisetorModaldiluarSahamModal.TextChanged
        TextCapitalSdm.Text = Val(TextModalditempatkulturKola.Text) + Val(TextModalDisetorModaldiluarSahamModal.Text) + Val(TextModalDisetorModalDitempatkanSahamBermodal.Text)
    End Sub

    Private Sub HitungTotal2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextModalDisetorModalDitempatkanSahamBermodal.TextChanged
        TextCapitalSdm.Text = Val(TextModalditempatkulturKola.Text) + Val(TextModalDisetorModaldiluarSahamModal.Text) + Val(TextModalDisetorModalDitempatkanSahamBermodal.Text)
    End Sub

    Private Sub TotalPenyertaan1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextModalDisetordaridepositototal.TextChanged
        TextTotalPenyertaan.Text = Val(Textpenyertaanlainnya.Text) + Val(TextModalDisetordaridepositototal.Text)
    End Sub

    ''' <summary>
    ''' The product written to TextModalDisetorModaldiluarSahamModal raises HitungTotal1. Either
    ''' factor therefore flows on to TextCapitalSdm.
    ''' </summary>
    Private Sub Hitungsematotal(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextModalDisetorBanyaknyaSahamBermodal.TextChanged
        TextModalDisetorModaldiluarSahamModal.Text = Val(TextModalDisetorBanyaknyaSahamBermodal.Text) * Val(TextModalDisetorJumlahNominalLembarSaham.Text)
    End Sub

    Private Sub Hitungsematotal1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextModalDisetorJumlahNominalLembarSaham.TextChanged
        TextModalDisetorModaldiluarSahamModal.Text = Val(TextModalDisetorBanyaknyaSahamBermodal.Text) * Val(TextModalDisetorJumlahNominalLembarSaham.Text)
    End Sub

    ''' <summary>
    ''' The product written to TextModalDisetordaridepositototal raises TotalPenyertaan1, which
    ''' updates TextTotalPenyertaan.
    ''' </summary>
    Private Sub HitungPenyertaandeposito(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextModalDisetorpenuhi.TextChanged
        TextModalDisetordaridepositototal.Text = Val(TextModalDisetorpenuhi.Text) * Val(TextModalDisetordarideposito.Text)
    End Sub

    Private Sub HitungPenyertaandeposito1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextModalDisetordarideposito.TextChanged
        TextModalDisetordaridepositototal.Text = Val(TextModalDisetorpenuhi.Text) * Val(TextModalDisetordarideposito.Text)
    End Sub

    ''' <summary>
    ''' NCSbmain.Action picks the mode. Action 0 clears the four boxes of ClearActiveForm1, and
    ''' Action 1 clears the capital boxes of ClearActiveForm. Any other value changes nothing. In
    ''' both modes the two total boxes and the three group boxes are disabled, so the totals are
    ''' filled only by code.
    ''' </summary>
    Private Sub ItemSize()
        If NCSbmain.Action = 0 Then
            ClearActiveForm1()
            TextCapitalSdm.Enabled = False
            TextTotalPenyertaan.Enabled = False
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
            GroupBox3.Enabled = False
            TextShahamdiperdagangkan.Text = ""
            TextSahamtidakditerbitkan.Text = ""
            TextModaldisetorpenuhiBentukaset.Text = ""
            TextBentukAsetnya.Text = ""
        ElseIf NCSbmain.Action = 1 Then
            ClearActiveForm()
            TextCapitalSdm.Enabled = False
            TextTotalPenyertaan.Enabled = False
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
            GroupBox3.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Second trigger for the Textpenyertaanlainnya product, raised by its other operand.
    ''' </summary>
    Private Sub HitungPenyertaan1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextModalDisetordaritabungan.TextChanged
        Textpenyertaanlainnya.Text = Val(Textpenuhi.Text) * Val(TextModalDisetordaritabungan.Text)
    End Sub

    ''' <summary>
    ''' Returns True only when every applicable check passes. A failure shows one warning, focuses a
    ''' box and returns False, so only the first failure is reported. Action 0 requires a nonzero
    ''' total. JENIS_PERUSAHAAN_A caps the total at BATAS_MODAL. Four cross-checks follow, and
    ''' Action 1 adds the trading-share checks.
    ''' </summary>
    Private Function CheckMod() As Boolean
        Dim mvalid As Boolean = False
        If NCSbmain.Action = 0 Then
            ' Val of empty text is 0, so an untouched form stops here.
            If Val(TextCapitalSdm.Text) = 0 Then
                MessageBox.Show(MSG_MODAL_KOSONG, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtBanyaknyaSahamBermodal.Focus()
                Return mvalid
            End If
        End If
        If GetJenisPerusahaan() = JENIS_PERUSAHAAN_A Then
            If Val(TextCapitalSdm.Text) > BATAS_MODAL Then
                MessageBox.Show(MSG_MODAL_MELEBIHI_BATAS, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TextCapitalSdm.Focus()
                Return mvalid
            End If
        End If
        ' Comparisons are strict, so equal values pass. For example, Textpenuhi 150 against 100
        ' fails, but 100 against 100 passes. After these ElseIf warnings mvalid stays False and
        ' the final Return gives False.
        If Val(Textpenuhi.Text) > Val(txtBanyaknyaSahamBermodal.Text) Then
            MessageBox.Show(MSG_SAHAM_MELEBIHI, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Textpenuhi.Focus()
        ElseIf Val(TextModalDisetorpenuhi.Text) > Val(TextModalDisetorBanyaknyaSahamBermodal.Text) Then
            MessageBox.Show(MSG_SAHAM_DISETOR_MELEBIHI, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextModalDisetorpenuhi.Focus()
        ElseIf Val(Textpenyertaanlainnya.Text) > Val(TextModalditempatkulturKola.Text) Then
            MessageBox.Show(MSG_MODAL_MELEBIHI, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Textpenyertaanlainnya.Focus()
        ElseIf Val(TextModalDisetordaridepositototal.Text) > Val(TextModalDisetorModaldiluarSahamModal.Text) Then
            MessageBox.Show(MSG_MODAL_DISETOR_MELEBIHI, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextModalDisetordaridepositototal.Focus()
        Else
            ' Reached only when all four cross-checks pass. For any Action other than 1, this
            ' passes straight to mvalid = True.
            If NCSbmain.Action = 1 Then
                If Val(TextShahamdiperdagangkan.Text) = 0 Then
                    MessageBox.Show(MSG_SAHAM_DIPERDAGANGKAN_KOSONG, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    TextShahamdiperdagangkan.Focus()
                    Return mvalid
                End If
                If Val(TextSahamtidakditerbitkan.Text) > Val(TextShahamdiperdagangkan.Text) Then
                    MessageBox.Show(MSG_SAHAM_DIPERDAGANGKAN_MELEBIHI, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    TextSahamtidakditerbitkan.Focus()
                    Return mvalid
                End If
                If Val(TextModaldisetorpenuhiBentukaset.Text) > Val(TextShahamdiperdagangkan.Text) Then
                    MessageBox.Show(MSG_SAHAM_DIPERDAGANGKAN_MELEBIHI, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    TextModaldisetorpenuhiBentukaset.Focus()
                    Return mvalid
                End If
                If Val(TextBentukAsetnya.Text) > Val(TextSahamtidakditerbitkan.Text) Then
                    MessageBox.Show(MSG_BENTUK_ASET_MELEBIHI, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    TextBentukAsetnya.Focus()
                    Return mvalid
                End If
                ' Only JENIS_PERUSAHAAN_B limits TextSahamtidakditerbitkan, to BATAS_SAHAM. A
                ' value equal to the limit is accepted.
                If GetJenisPerusahaan() = JENIS_PERUSAHAAN_B Then
                    If Val(TextSahamtidakditerbitkan.Text) > BATAS_SAHAM Then
                        MessageBox.Show(MSG_SAHAM_MELEBIHI_BATAS, ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        TextSahamtidakditerbitkan.Focus()
                        Return mvalid
                    End If
                End If
            End If
            mvalid = True
        End If
        Return mvalid
    End Function

End Class
