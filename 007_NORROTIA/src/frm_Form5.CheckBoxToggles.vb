Imports W23AC.DBUtils
Imports W23AC.DBTables
Imports W23AC.DBProcedures
Imports W23AC.DBTypes
Imports W23AC.RegExpValidator
Imports W23AC.GlobalVariables
Imports W23AC.BLL
Imports W23AC.Entities
Imports W23AC.ReportUtils
Imports System.Drawing.Printing

Imports nrtftree.Library


Imports System.Web.Services.Protocols

Partial Public Class frm_Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Forwards the checkbox's CheckedChanged to cmd, so the enable-or-clear logic lives in a
    ''' method that can also be called without an event.
    ''' </summary>
    Private Sub clx(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n67df21b268fabeed13b2f2e4.CheckedChanged
        cmd()
    End Sub
    ''' <summary>
    ''' Keeps one text box and two date pickers in step with the checkbox. When it is ticked, all
    ''' three are enabled and keep their contents. When it is cleared, the text is emptied, both
    ''' pickers are reset and unticked, and all three are disabled, so no stale value stays behind a
    ''' locked control.
    ''' </summary>
    Private Sub cmd()
        If CType(__n67df21b268fabeed13b2f2e4, CheckBox).Checked = True Then
            __n167fa3bd837a7c1db48f1fdd.Enabled = True
            __nc7b89cfb9abf2c4cb212a484.Enabled = True
            __nd94ad3e9fab9eff7b6322694.Enabled = True
        Else
            CType(__n167fa3bd837a7c1db48f1fdd, TextBox).Text = ""
            __n167fa3bd837a7c1db48f1fdd.Enabled = False
            ' The date is reset to the current time before the picker is unticked and disabled. A
            ' later re-enable then starts from today, not from the last date entered.
            __nc7b89cfb9abf2c4cb212a484.Value = DateTime.Now
            __nc7b89cfb9abf2c4cb212a484.Checked = False
            __nc7b89cfb9abf2c4cb212a484.Enabled = False
            __nd94ad3e9fab9eff7b6322694.Value = DateTime.Now
            __nd94ad3e9fab9eff7b6322694.Checked = False
            __nd94ad3e9fab9eff7b6322694.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The next handlers follow one pattern. Each checkbox forwards to a helper that enables its
    ''' text box when ticked, or empties and disables it when cleared.
    ''' </summary>
    Private Sub cly(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nbc5959f43bc6e47175374b67.CheckedChanged
        cme()
    End Sub
    Private Sub cme()
        If CType(__nbc5959f43bc6e47175374b67, CheckBox).Checked = True Then
            __ncde0a477c1bd5d1169068fae.Enabled = True
        Else
            ' The text is emptied before the box is disabled, so a cleared option never leaves a
            ' value behind.
            CType(__ncde0a477c1bd5d1169068fae, TextBox).Text = ""
            __ncde0a477c1bd5d1169068fae.Enabled = False
        End If
    End Sub

    Private Sub clz(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n97593e9d571686f39790eeee.CheckedChanged
        cmf()
    End Sub
    Private Sub cmf()
        If CType(__n97593e9d571686f39790eeee, CheckBox).Checked = True Then
            __n1d862ab0c2c6246bdfa5a7e5.Enabled = True
        Else
            CType(__n1d862ab0c2c6246bdfa5a7e5, TextBox).Text = ""
            __n1d862ab0c2c6246bdfa5a7e5.Enabled = False
        End If
    End Sub

    Private Sub cma(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __na7c8b8d447cd4c99415c906a.CheckedChanged
        cmg()
    End Sub
    Private Sub cmg()
        If CType(__na7c8b8d447cd4c99415c906a, CheckBox).Checked = True Then
            __na5d1bfc41f7c667e3904d7c6.Enabled = True
        Else
            CType(__na5d1bfc41f7c667e3904d7c6, TextBox).Text = ""
            __na5d1bfc41f7c667e3904d7c6.Enabled = False
        End If
    End Sub

    Private Sub cmc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n7f5465b4bea12e7c94f8ff2e.CheckedChanged
        cmh()
    End Sub
    Private Sub cmh()
        If CType(__n7f5465b4bea12e7c94f8ff2e, CheckBox).Checked = True Then
            __n9429193a40303966886d9f1d.Enabled = True
        Else
            CType(__n9429193a40303966886d9f1d, TextBox).Text = ""
            __n9429193a40303966886d9f1d.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This shares its name with the parameterless cmd above. VB tells them apart by signature:
    ''' this one is the event handler, and it only forwards to cmi.
    ''' </summary>
    Private Sub cmd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n92eba72bd612cf1d4846597b.CheckedChanged
        cmi()
    End Sub
    Private Sub cmi()
        If CType(__n92eba72bd612cf1d4846597b, CheckBox).Checked = True Then
            __n60f36778672960a29dea1793.Enabled = True
        Else
            CType(__n60f36778672960a29dea1793, TextBox).Text = ""
            __n60f36778672960a29dea1793.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sums two amount fields into a total field whenever either one changes. For example, 120.5
    ''' and 30 give "150.5". An empty text counts as zero; CType on non-numeric text
    ''' raises InvalidCastException.
    ''' </summary>
    Private Sub cme(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n5ed9f33e4b004682e03bed14.TextChanged, __n2ecc640698d4b261e06ed01d.TextChanged
        Dim st As Double = TextToDouble(CType(__n2ecc640698d4b261e06ed01d, TextBox).Text) + TextToDouble(CType(__n5ed9f33e4b004682e03bed14, TextBox).Text)
        CType(__nd10c8375d0a88efd1bb0fa1a, TextBox).Text = CType(st, String)
    End Sub

    ''' <summary>
    ''' Zero-quantity lock for the first quantity, rate and amount group. A quantity of zero empties
    ''' and disables both the rate and the amount. Any other number enables them again.
    ''' </summary>
    Private Sub cmj()
        ' The text is trimmed before conversion, so " 0 " counts as zero. The text must still
        ' convert to Double.
        If CType(__n58f7b0780592032e4d8602a3, TextBox).Text.Trim = "" Then Exit Sub
        Dim amount As Double = CType(CType(__n58f7b0780592032e4d8602a3, TextBox).Text.Trim, Double)
        If amount = 0 Then
            ' Emptying the rate raises its TextChanged. cmr then skips the product because its own
            ' guard needs a non-empty rate.
            CType(__n452ba1ddef80246c48be7690, TextBox).Text = ""
            CType(__n7cb7c4547cf2653590d7a9ac, TextBox).Text = ""
            __n452ba1ddef80246c48be7690.Enabled = False
            __n7cb7c4547cf2653590d7a9ac.Enabled = False
        Else
            __n452ba1ddef80246c48be7690.Enabled = True
            __n7cb7c4547cf2653590d7a9ac.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The same zero lock for the second group. Its product is in cms, which runs on either the
    ''' quantity or the rate.
    ''' </summary>
    Private Sub cmk()
        If CType(__n76003d0023ae381a7c0a88a2, TextBox).Text.Trim = "" Then Exit Sub
        Dim amount As Double = CType(CType(__n76003d0023ae381a7c0a88a2, TextBox).Text.Trim, Double)
        If amount = 0 Then
            CType(__ne7d8059f4dab08d0644e81d8, TextBox).Text = ""
            __ne7d8059f4dab08d0644e81d8.Enabled = False
            CType(__n83891d7fe85c33e52c8b4e58, TextBox).Text = ""
            __n83891d7fe85c33e52c8b4e58.Enabled = False
        Else
            __ne7d8059f4dab08d0644e81d8.Enabled = True
            __n83891d7fe85c33e52c8b4e58.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The zero lock for a quantity that controls a single field and has no product handler tied to
    ''' it.
    ''' </summary>
    Private Sub cml()
        If CType(__nffe679bb831c95b67dc17819, TextBox).Text.Trim = "" Then Exit Sub
        Dim amount As Double = CType(CType(__nffe679bb831c95b67dc17819, TextBox).Text.Trim, Double)
        If amount = 0 Then
            CType(__nbd4fc42a21f1f860a1030e6e, TextBox).Text = ""
            __nbd4fc42a21f1f860a1030e6e.Enabled = False
        Else
            __nbd4fc42a21f1f860a1030e6e.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The zero lock for the third product group. Its product is in cmt.
    ''' </summary>
    Private Sub cmm()
        If CType(__n128989930f03905ed4506023, TextBox).Text.Trim = "" Then Exit Sub
        Dim amount As Double = CType(CType(__n128989930f03905ed4506023, TextBox).Text.Trim, Double)
        If amount = 0 Then
            CType(__ne3e334b9572c1ffaa6f92aee, TextBox).Text = ""
            __ne3e334b9572c1ffaa6f92aee.Enabled = False
            CType(__n94b6d7efebcc0a9b91c8b7d4, TextBox).Text = ""
            __n94b6d7efebcc0a9b91c8b7d4.Enabled = False
        Else
            __ne3e334b9572c1ffaa6f92aee.Enabled = True
            __n94b6d7efebcc0a9b91c8b7d4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The zero lock for the group whose product is in cmu.
    ''' </summary>
    Private Sub cmn()
        If CType(__n3e60aa79a49adc360cb6fd1b, TextBox).Text.Trim = "" Then Exit Sub
        Dim amount As Double = CType(CType(__n3e60aa79a49adc360cb6fd1b, TextBox).Text.Trim, Double)
        If amount = 0 Then
            CType(__nde02a9e3b3e97b411fae5869, TextBox).Text = ""
            __nde02a9e3b3e97b411fae5869.Enabled = False
            CType(__n7eb70257593da06f682a3ddd, TextBox).Text = ""
            __n7eb70257593da06f682a3ddd.Enabled = False
        Else
            __nde02a9e3b3e97b411fae5869.Enabled = True
            __n7eb70257593da06f682a3ddd.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The zero lock for the group whose product is in cmv.
    ''' </summary>
    Private Sub cmo()
        If CType(__ne0c06eba2f471b2fd8b6b4c8, TextBox).Text.Trim = "" Then Exit Sub
        Dim amount As Double = CType(CType(__ne0c06eba2f471b2fd8b6b4c8, TextBox).Text.Trim, Double)
        If amount = 0 Then
            CType(__n34a6d9e79e0e668b4d0283fa, TextBox).Text = ""
            __n34a6d9e79e0e668b4d0283fa.Enabled = False
            CType(__nb733dd90414d2265835f29ce, TextBox).Text = ""
            __nb733dd90414d2265835f29ce.Enabled = False
        Else
            __n34a6d9e79e0e668b4d0283fa.Enabled = True
            __nb733dd90414d2265835f29ce.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The zero lock for the group whose product is in cmw.
    ''' </summary>
    Private Sub cmp()
        If CType(__nd5ed949ae07bd0a886af07b6, TextBox).Text.Trim = "" Then Exit Sub
        Dim amount As Double = CType(CType(__nd5ed949ae07bd0a886af07b6, TextBox).Text.Trim, Double)
        If amount = 0 Then
            CType(__nea46a36dd6711d4b9757a4a3, TextBox).Text = ""
            __nea46a36dd6711d4b9757a4a3.Enabled = False
            CType(__n70b8a1eedb165e0b9517ce29, TextBox).Text = ""
            __n70b8a1eedb165e0b9517ce29.Enabled = False
        Else
            __nea46a36dd6711d4b9757a4a3.Enabled = True
            __n70b8a1eedb165e0b9517ce29.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The zero lock for the group whose product is in cmx.
    ''' </summary>
    Private Sub cmq()
        If CType(__n73907589101a7e8ab83178e7, TextBox).Text.Trim = "" Then Exit Sub
        Dim amount As Double = CType(CType(__n73907589101a7e8ab83178e7, TextBox).Text.Trim, Double)
        If amount = 0 Then
            CType(__n9fdded952da6a0b5e0b5caa9, TextBox).Text = ""
            __n9fdded952da6a0b5e0b5caa9.Enabled = False
            CType(__nfa3b026410137a2445d8b01e, TextBox).Text = ""
            __nfa3b026410137a2445d8b01e.Enabled = False
        Else
            __n9fdded952da6a0b5e0b5caa9.Enabled = True
            __nfa3b026410137a2445d8b01e.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' The zero lock for the group whose product is in cmy.
    ''' </summary>
    Private Sub cmr()
        If CType(__nac9e61d54eb6967e212c06aa, TextBox).Text.Trim = "" Then Exit Sub
        Dim amount As Double = CType(CType(__nac9e61d54eb6967e212c06aa, TextBox).Text.Trim, Double)
        If amount = 0 Then
            CType(__ne1a664df756c35c7ec9b5c83, TextBox).Text = ""
            __ne1a664df756c35c7ec9b5c83.Enabled = False
            CType(__nfd298acc3b6e6831c60e2e0e, TextBox).Text = ""
            __nfd298acc3b6e6831c60e2e0e.Enabled = False
        Else
            __ne1a664df756c35c7ec9b5c83.Enabled = True
            __nfd298acc3b6e6831c60e2e0e.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' A zero here empties and disables the first addend of the sum handled by cme. Emptying it
    ''' raises that field's TextChanged, which runs the sum again.
    ''' </summary>
    Private Sub cms()
        If CType(__nce175b867a1e88f9a5799858, TextBox).Text.Trim = "" Then Exit Sub
        Dim amount As Double = CType(CType(__nce175b867a1e88f9a5799858, TextBox).Text.Trim, Double)
        If amount = 0 Then
            CType(__n2ecc640698d4b261e06ed01d, TextBox).Text = ""
            __n2ecc640698d4b261e06ed01d.Enabled = False
        Else
            __n2ecc640698d4b261e06ed01d.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The same lock for the second addend of that sum.
    ''' </summary>
    Private Sub cmt()
        If CType(__nd388221116240aed3ee378a5, TextBox).Text.Trim = "" Then Exit Sub
        Dim amount As Double = CType(CType(__nd388221116240aed3ee378a5, TextBox).Text.Trim, Double)
        If amount = 0 Then
            CType(__n5ed9f33e4b004682e03bed14, TextBox).Text = ""
            __n5ed9f33e4b004682e03bed14.Enabled = False
        Else
            __n5ed9f33e4b004682e03bed14.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' On each key release in the code field, the whole text is replaced with its uppercase form. The
    ''' conversion works on the text as it stands when KeyUp fires, and the caret is put back.
    ''' </summary>
    Private Sub cmf(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __ne52a17ac92fe77c8d553d5a4.KeyUp
        Dim pos As Integer = CType(__ne52a17ac92fe77c8d553d5a4, TextBox).SelectionStart
        CType(__ne52a17ac92fe77c8d553d5a4, TextBox).Text = CType(__ne52a17ac92fe77c8d553d5a4, TextBox).Text.ToUpper
        CType(__ne52a17ac92fe77c8d553d5a4, TextBox).SelectionStart = pos
    End Sub

    ''' <summary>
    ''' These handlers tie each quantity field's TextChanged to its parameterless zero-lock method.
    ''' The overloaded names are resolved by signature.
    ''' </summary>
    Private Sub cmg(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nce175b867a1e88f9a5799858.TextChanged
        cms()

    End Sub

    Private Sub cmh(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nd388221116240aed3ee378a5.TextChanged
        cmt()

    End Sub

    ''' <summary>
    ''' This quantity field's TextChanged also drives cmr. One edit both updates the lock and
    ''' recomputes the amount.
    ''' </summary>
    Private Sub cmi(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n58f7b0780592032e4d8602a3.TextChanged
        cmj()

    End Sub

    Private Sub cmj(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n76003d0023ae381a7c0a88a2.TextChanged
        cmk()

    End Sub

    Private Sub cmk(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nffe679bb831c95b67dc17819.TextChanged
        cml()

    End Sub

    Private Sub cml(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n128989930f03905ed4506023.TextChanged
        cmm()

    End Sub

    Private Sub cmm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n3e60aa79a49adc360cb6fd1b.TextChanged
        cmn()

    End Sub

    Private Sub cmn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __ne0c06eba2f471b2fd8b6b4c8.TextChanged
        cmo()

    End Sub


    Private Sub cmo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nd5ed949ae07bd0a886af07b6.TextChanged
        cmp()

    End Sub

    Private Sub cmp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n73907589101a7e8ab83178e7.TextChanged
        cmq()

    End Sub

    Private Sub cmq(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nac9e61d54eb6967e212c06aa.TextChanged
        cmr()

    End Sub


    ''' <summary>
    ''' Copies a reference code into one of three text boxes, chosen by the Name of the text box
    ''' passed in. Only the first row of the query table is used. All three branches read the same
    ''' field, Fld_CODICEENTE.
    ''' </summary>
    Private Sub clr(ByVal txt As TextBox)

        ' The checks run in order: the DataSet exists, the named table exists, and the table has
        ' rows. The DataTableCollection indexer by name returns Nothing for a missing table, so
        ' row 0 is reached only when all three hold.
        If Not clm Is Nothing Then
            If Not clm.Tables(Tbl_Ult_Danni_Queries) Is Nothing Then
                If clm.Tables(Tbl_Ult_Danni_Queries).Rows.Count > 0 Then
                    ' A Name that matches none of the three constants leaves every text box
                    ' unchanged.
                    If txt.Name = txt_CodiceEnte Then
                        CType(__nf038decc242e73ab95e6a7bc, TextBox).Text = CType(clm.Tables(Tbl_Ult_Danni_Queries).Rows(0).Item(Fld_CODICEENTE), String)
                    ElseIf txt.Name = CodiceVariante Then
                        CType(__n4c989e7b0bdd8d9c81d6e18d, TextBox).Text = CType(clm.Tables(Tbl_Ult_Danni_Queries).Rows(0).Item(Fld_CODICEENTE), String)
                    ElseIf txt.Name = CodiceRamo Then
                        CType(__n9d1e0e2d9459d06523ad13e2, TextBox).Text = CType(clm.Tables(Tbl_Ult_Danni_Queries).Rows(0).Item(Fld_CODICEENTE), String)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Amount equals quantity times rate, recomputed when either input changes. For example,
    ''' quantity 3 and rate 2.5 write "7.5" to the amount field. The Double is turned into text by
    ''' implicit conversion under the current culture.
    ''' </summary>
    Private Sub cmr(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n452ba1ddef80246c48be7690.TextChanged, __n58f7b0780592032e4d8602a3.TextChanged
        ' The product is skipped while either input is empty. Typing into the first field alone
        ' therefore leaves the amount as it was instead of converting an empty string.
        If CType(__n58f7b0780592032e4d8602a3, TextBox).Text <> "" And CType(__n452ba1ddef80246c48be7690, TextBox).Text <> "" Then
            CType(__n7cb7c4547cf2653590d7a9ac, TextBox).Text = CType(CType(__n58f7b0780592032e4d8602a3, TextBox).Text, Double) * CType(CType(__n452ba1ddef80246c48be7690, TextBox).Text, Double)
        End If
    End Sub


    ''' <summary>
    ''' Quantity times rate for the second group, triggered by either the quantity or the rate
    ''' field's TextChanged.
    ''' </summary>
    Private Sub cms(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __ne7d8059f4dab08d0644e81d8.TextChanged, __n76003d0023ae381a7c0a88a2.TextChanged
        If CType(__n76003d0023ae381a7c0a88a2, TextBox).Text <> "" And CType(__ne7d8059f4dab08d0644e81d8, TextBox).Text <> "" Then
            CType(__n83891d7fe85c33e52c8b4e58, TextBox).Text = CType(CType(__n76003d0023ae381a7c0a88a2, TextBox).Text, Double) * CType(CType(__ne7d8059f4dab08d0644e81d8, TextBox).Text, Double)
        End If
    End Sub

    ''' <summary>
    ''' Quantity times rate for the third group, triggered by either input. For example, 4 and 10
    ''' give "40".
    ''' </summary>
    Private Sub cmt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __ne3e334b9572c1ffaa6f92aee.TextChanged, __n128989930f03905ed4506023.TextChanged
        If CType(__n128989930f03905ed4506023, TextBox).Text <> "" And CType(__ne3e334b9572c1ffaa6f92aee, TextBox).Text <> "" Then
            CType(__n94b6d7efebcc0a9b91c8b7d4, TextBox).Text = CType(CType(__n128989930f03905ed4506023, TextBox).Text, Double) * CType(CType(__ne3e334b9572c1ffaa6f92aee, TextBox).Text, Double)
        End If
    End Sub

    ''' <summary>
    ''' Quantity times rate for the group locked by cmn. A non-empty guard on both inputs comes
    ''' before the multiply.
    ''' </summary>
    Private Sub cmu(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nde02a9e3b3e97b411fae5869.TextChanged, __n3e60aa79a49adc360cb6fd1b.TextChanged
        If CType(__n3e60aa79a49adc360cb6fd1b, TextBox).Text <> "" And CType(__nde02a9e3b3e97b411fae5869, TextBox).Text <> "" Then
            CType(__n7eb70257593da06f682a3ddd, TextBox).Text = CType(CType(__n3e60aa79a49adc360cb6fd1b, TextBox).Text, Double) * CType(CType(__nde02a9e3b3e97b411fae5869, TextBox).Text, Double)
        End If
    End Sub

    ''' <summary>
    ''' Quantity times rate for the group locked by cmo. If the quantity is set to zero, the lock
    ''' empties the rate, and this guard then stops recomputation.
    ''' </summary>
    Private Sub cmv(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n34a6d9e79e0e668b4d0283fa.TextChanged, __ne0c06eba2f471b2fd8b6b4c8.TextChanged
        If CType(__ne0c06eba2f471b2fd8b6b4c8, TextBox).Text <> "" And CType(__n34a6d9e79e0e668b4d0283fa, TextBox).Text <> "" Then
            CType(__nb733dd90414d2265835f29ce, TextBox).Text = CType(CType(__ne0c06eba2f471b2fd8b6b4c8, TextBox).Text, Double) * CType(CType(__n34a6d9e79e0e668b4d0283fa, TextBox).Text, Double)
        End If
    End Sub

    ''' <summary>
    ''' Quantity times rate for the group locked by cmp. It fires on either input and writes the
    ''' product as text.
    ''' </summary>
    Private Sub cmw(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nea46a36dd6711d4b9757a4a3.TextChanged, __nd5ed949ae07bd0a886af07b6.TextChanged
        If CType(__nd5ed949ae07bd0a886af07b6, TextBox).Text <> "" And CType(__nea46a36dd6711d4b9757a4a3, TextBox).Text <> "" Then
            CType(__n70b8a1eedb165e0b9517ce29, TextBox).Text = CType(CType(__nd5ed949ae07bd0a886af07b6, TextBox).Text, Double) * CType(CType(__nea46a36dd6711d4b9757a4a3, TextBox).Text, Double)
        End If
    End Sub

    ''' <summary>
    ''' Quantity times rate for the group locked by cmq. The two Handles events keep the amount
    ''' current from either side.
    ''' </summary>
    Private Sub cmx(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n9fdded952da6a0b5e0b5caa9.TextChanged, __n73907589101a7e8ab83178e7.TextChanged
        If CType(__n73907589101a7e8ab83178e7, TextBox).Text <> "" And CType(__n9fdded952da6a0b5e0b5caa9, TextBox).Text <> "" Then
            CType(__nfa3b026410137a2445d8b01e, TextBox).Text = CType(CType(__n73907589101a7e8ab83178e7, TextBox).Text, Double) * CType(CType(__n9fdded952da6a0b5e0b5caa9, TextBox).Text, Double)
        End If
    End Sub

    ''' <summary>
    ''' Quantity times rate for the last group, locked by cmr.
    ''' </summary>
    Private Sub cmy(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __ne1a664df756c35c7ec9b5c83.TextChanged, __nac9e61d54eb6967e212c06aa.TextChanged
        If CType(__nac9e61d54eb6967e212c06aa, TextBox).Text <> "" And CType(__ne1a664df756c35c7ec9b5c83, TextBox).Text <> "" Then
            CType(__nfd298acc3b6e6831c60e2e0e, TextBox).Text = CType(CType(__nac9e61d54eb6967e212c06aa, TextBox).Text, Double) * CType(CType(__ne1a664df756c35c7ec9b5c83, TextBox).Text, Double)
        End If
    End Sub


    Private Sub cmz(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nd26b715881de3752c4e857a1.Click

    End Sub

    ''' <summary>
    ''' Checkbox toggle for a single text box. Clearing the checkbox empties the text box before
    ''' disabling it, so no hidden value stays behind.
    ''' </summary>
    Private Sub cna(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __naf6e7a8f6997348343d9e0e7.CheckedChanged
        If CType(__naf6e7a8f6997348343d9e0e7, CheckBox).Checked = True Then
            __nca6c6588fa01171b20074034.Enabled = True
        Else
            CType(__nca6c6588fa01171b20074034, TextBox).Text = ""
            __nca6c6588fa01171b20074034.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The same toggle for another option and its text box.
    ''' </summary>
    Private Sub cnb(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __nce43ee4403938454977cd110.CheckedChanged
        If CType(__nce43ee4403938454977cd110, CheckBox).Checked = True Then
            __n48986d85f8c0a0601ef7c44a.Enabled = True
        Else
            CType(__n48986d85f8c0a0601ef7c44a, TextBox).Text = ""
            __n48986d85f8c0a0601ef7c44a.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both radio buttons raise CheckedChanged when the selection moves, but only the state of the
    ''' second one is read. The code field is enabled only while that button is selected, and
    ''' emptied and disabled otherwise, whichever button raised the event.
    ''' </summary>
    Private Sub cnc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n9eefa461c6e7babd740914c9.CheckedChanged, __n5ea6d85d0fbe5fe428c0ac09.CheckedChanged
        If CType(__n5ea6d85d0fbe5fe428c0ac09, RadioButton).Checked = True Then
            __ne52a17ac92fe77c8d553d5a4.Enabled = True
        Else
            CType(__ne52a17ac92fe77c8d553d5a4, TextBox).Text = ""
            __ne52a17ac92fe77c8d553d5a4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the first field minus the second into a result field whenever either changes. An
    ''' empty text counts as zero; any other text must convert to Double.
    ''' </summary>
    Private Sub cnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __n332078622e9d44ebffd2e1df.TextChanged, __n5ef358b2b0d9ec7733f53e68.TextChanged
        ' For example, 100 and 40 give "60". A larger second value gives a negative result, such
        ' as 40 and 100 giving "-60".
        Dim st As Double = TextToDouble(CType(__n332078622e9d44ebffd2e1df, TextBox).Text) - TextToDouble(CType(__n5ef358b2b0d9ec7733f53e68, TextBox).Text)
        CType(__nbd3dd7a61e34584edd374ac1, TextBox).Text = CType(st, String)
    End Sub

    Private Function TextToDouble(ByVal t As String) As Double
        If t.Trim = "" Then Return 0
        Return CType(t, Double)
    End Function
End Class
