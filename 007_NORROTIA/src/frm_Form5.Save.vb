Imports W23ACBLL
Imports W23ACEntity


Partial Public Class frm_Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wait window shown while the answers are saved; it is created, closed and disposed inside
    ''' clx.
    ''' </summary>
    Private ckp As frm_wait
    ''' <summary>
    ''' Business object that every clr, cls and cly overload fills; it is rebuilt at the start of
    ''' each save and set to Nothing at the end.
    ''' </summary>
    Private ckq As Form5_BLL
    ''' <summary>
    ''' Error holder passed to Insert; its DatabaseError text is what the failure message box shows.
    ''' </summary>
    Private ckr As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Stamped as FrmType on every queued row, both Data_Form5 and Data_Form5_2.
    ''' </summary>
    Private cks As String
    ''' <summary>
    ''' Copied into FlagN1 of the Data_Form5_2 row.
    ''' </summary>
    Private ckt As Integer
    ''' <summary>
    ''' Holds the ID returned by a successful Insert; cly reads it as the Data_Form5_2 ID at the
    ''' moment cly runs.
    ''' </summary>
    Private cku As Integer

    Private Sub clx()
        ckp = New frm_wait
        ckp.Show()
        ' The save runs synchronously on the UI thread, so DoEvents lets the wait window paint
        ' before the long run of calls blocks the message loop.
        Application.DoEvents()

        ' A fresh business object and error holder for each save, so rows queued by an earlier
        ' save are not reused.
        ckq = New Form5_BLL
        ckr = BrasatiaException.BrasatiaException.getNewObject

        ' Each call queues one row; Visual Basic picks the overload from the declared type of the
        ' second control (date picker, radio button, combo or text box).
        Me.clr(__na8d5dd63fba471ebcb1f3e8f, __n421dd6c30feb9149b349ae67)
        Me.clr(__n131cb2a662cfa434ccfd981f, __n9b0d9ea2b13953454052944b)
        Me.clr(__n44602a999abbebedf7de0ae1, __n86cf384458ee22739ac999ee)
        Me.clr(__n80416d354a8d496f8fa74c5b, __n6f6fd8e92a9e76e81324d5db)
        Me.clr(__nfd43c46a32827174ded67c66, __ned84881810218c8698a054fd)
        Me.clr(__n5b14ff9634f797f01b64af99, __n1627792883c540a7940bb400)
        Me.clr(__nace2f803026668b66bf08686, __n42809720add7c9285d851b6b)
        Me.clr(__nd68f7bf845d67f3870c38017, __nf54b6bd467e5893e66a69e5e)
        Me.clr(__n52ea4c3bb569c1f05997042a, __n3e8bc906d747a3ebcfcef434)
        Me.clr(__n52b8ce9529783f5de541b487, __n3b1b07a15d2ef91320f5ba77)
        Me.clr(__n4a35ad75f928b2364bae7003, __n2fa1b377bf67309f65e5e7bc)
        Me.clr(__n37ef2f6b62faeeb64a7c0f51, __nc7b89cfb9abf2c4cb212a484)
        Me.clr(__n089d70f819696ba295dc0635, __nd94ad3e9fab9eff7b6322694)

        ' Five-way choice: the ID comes from the first radio button's Tag, and the first checked
        ' button in argument order decides the stored value.
        Me.cls(__n14c85afd45ee6028313acea4, __na7f9045547466ec8dd4ae6db, __n2aebe12132ddb192f4a5160f, __n6d2bae4fd9f6892ec95bdbc8, __n05565904fe65aa6c49626e54)

        Me.clr(__nae73cbf5ed35a09a919057d9, __n9eefa461c6e7babd740914c9)
        Me.clr(__n37bb3b15f28a17babc239305, __ncf13d96a83a46484f881f389)
        Me.clr(__n49958ca2e72a5dc877c0fa9f, __n1b660866f12d0bbf96a8dbde)
        Me.clr(__n988af319139bfea146ca2abd, __nad406961a6518e07ac4e4003)
        ' Three-way choice between two radio buttons, with a third value stored when neither is
        ' checked.
        Me.clr(__ndffc5883aeb580c84ea339b2, __ndf5a59a3fc11519aaa5e9566, __n4e354948009000152409650b)

        ' These rows share one GroupBox, so they get the same ElementName, and the code argument,
        ' stored as FlagC1, is what tells them apart.
        Me.clr(__nabaf3907d9d8ae0f0abff3e5, __n67df21b268fabeed13b2f2e4, A.k.sj(340141))
        Me.clr(__nabaf3907d9d8ae0f0abff3e5, __nbc5959f43bc6e47175374b67, A.k.sj(340150))
        Me.clr(__nabaf3907d9d8ae0f0abff3e5, __n97593e9d571686f39790eeee, A.k.sj(340159))
        Me.clr(__nabaf3907d9d8ae0f0abff3e5, __na7c8b8d447cd4c99415c906a, A.k.sj(340168))
        Me.clr(__nabaf3907d9d8ae0f0abff3e5, __n7f5465b4bea12e7c94f8ff2e, A.k.sj(340177))
        Me.clr(__nabaf3907d9d8ae0f0abff3e5, __n92eba72bd612cf1d4846597b, A.k.sj(340186))
        Me.clr(__n7fac881506fcb40e1779538a, __naf6e7a8f6997348343d9e0e7, A.k.sj(340195))
        Me.clr(__n7fac881506fcb40e1779538a, __nce43ee4403938454977cd110, A.k.sj(340202))


        Me.clr(__na8e774a529ecac8cd402f402, __n453c5964ad7110b8e05e51d3)
        Me.clr(__n3da5c199770b6698291ece54, __n34d9ef9208d1b26bc3c7c614)
        Me.clr(__naa891924644baa2b5f8d6179, __nfdd13a0e89ad611dd149566d)

        Me.clr(__nffd2b38b328fe2e10d03587f, __ne52a17ac92fe77c8d553d5a4)
        Me.clr(__n556fc67dccaa745d4770d698, __nf038decc242e73ab95e6a7bc)
        Me.clr(__nb0dc5c381a7c21a3fa9fdc2b, __n2d37035d29adb13da1bc43a5)
        Me.clr(__nba3f41a0f9a89d07b7bfb26e, __n0cbe2530826620a35c083d1e)
        Me.clr(__n3d73c0c831c942c1996ca667, __n5ef358b2b0d9ec7733f53e68)
        Me.clr(__n690ba5b8a42559f61d848e99, __n332078622e9d44ebffd2e1df)
        Me.clr(__nf5ced90fd1be73a76a863237, __n2d88972e9536ba54deed37db)
        Me.clr(__n14016934aaeb3931346dc771, __nbd3dd7a61e34584edd374ac1)
        Me.clr(__n39d286a801db89a2f9790778, __nce175b867a1e88f9a5799858)
        Me.clr(__nee3747da99ef96634d147b4b, __n2ecc640698d4b261e06ed01d)
        Me.clr(__n8cbe9b40a9caad8751f0d148, __nd388221116240aed3ee378a5)
        Me.clr(__nbe6554d953b60391e44550af, __n5ed9f33e4b004682e03bed14)
        Me.clr(__ncc3b39181a7b3677e834cc35, __nd10c8375d0a88efd1bb0fa1a)
        Me.clr(__n6c166939bbd94a6b63f83d11, __n6cd1a1a840a03e7e590161f9)
        Me.clr(__n67399f7b7b578ddfb367d6e7, __nf67213595624d183689a4109)
        Me.clr(__n0b2971bb3cda0c3dbef0deb1, __n4c989e7b0bdd8d9c81d6e18d)
        Me.clr(__n53bd9133146631a2a2a89188, __n9385514d971afeefb74d9e1a)
        Me.clr(__nc42522128b49193de8cd45d8, __ne4c4dc8820db4972223043f6)
        Me.clr(__n9bc23741223ce09509d6bc0f, __n0bccb20c1e6954898629a4af)
        Me.clr(__n843aca209575764c854c7fa9, __nc3aefc14ee1131201d705d4d)
        Me.clr(__n9c9ab1903bd128857c6fee15, __n7bff368f1e75148da4270692)
        Me.clr(__n4674d5929bf80d90d5d455d3, __n0b57459772db2f3f6986a135)
        Me.clr(__n557c754d26e2667287367a85, __nb94f82274fe77dff278988a9)
        Me.clr(__n8193d835eb3a0be71e44c520, __n5e85a80a2860b31e0ded8881)
        Me.clr(__na768f894220cdae2ac798d95, __n064b59039fc2d97b04d82933)
        Me.clr(__nf2a8f5a7237bff17cfc695b8, __nc7b99f1c681eaad2096f54c0)
        Me.clr(__n7fac881506fcb40e1779538a, __nca6c6588fa01171b20074034, A.k.sj(340209))
        Me.clr(__n7fac881506fcb40e1779538a, __n48986d85f8c0a0601ef7c44a, A.k.sj(340236))
        Me.clr(__nabaf3907d9d8ae0f0abff3e5, __n167fa3bd837a7c1db48f1fdd, A.k.sj(340275))
        Me.clr(__nabaf3907d9d8ae0f0abff3e5, __ncde0a477c1bd5d1169068fae, A.k.sj(340296))
        Me.clr(__nabaf3907d9d8ae0f0abff3e5, __n1d862ab0c2c6246bdfa5a7e5, A.k.sj(340319))
        Me.clr(__nabaf3907d9d8ae0f0abff3e5, __na5d1bfc41f7c667e3904d7c6, A.k.sj(340346))
        Me.clr(__nabaf3907d9d8ae0f0abff3e5, __n9429193a40303966886d9f1d, A.k.sj(340367))
        Me.clr(__nabaf3907d9d8ae0f0abff3e5, __n60f36778672960a29dea1793, A.k.sj(340388))
        Me.clr(__ndc0e9c3658a1a3ed1ec94274, __n9d1e0e2d9459d06523ad13e2)
        Me.clr(__n68aa2e2ee5dff96e3355e6c7, __n58f7b0780592032e4d8602a3)
        Me.clr(__n8f11b05da785e43e713d0377, __n452ba1ddef80246c48be7690)
        Me.clr(__n2f0fd1e89b8de1d57292742e, __n7cb7c4547cf2653590d7a9ac)
        Me.clr(__ne36943f76016107417e1f078, __n76003d0023ae381a7c0a88a2)
        Me.clr(__nf334b7ac5bcab376b6d8bcbf, __ne7d8059f4dab08d0644e81d8)
        Me.clr(__nb8bb74ad7ace7895f89696e6, __n83891d7fe85c33e52c8b4e58)
        Me.clr(__n1f18d650d205d71d934c3646, __nffe679bb831c95b67dc17819)
        Me.clr(__n77adfc95029e73b173f60e55, __nbd4fc42a21f1f860a1030e6e)
        Me.clr(__nbe626255b985e345f5d5e023, __n1e2eadba7fb98449151906ce)
        Me.clr(__n9c7ab60687139eb2964970da, __n128989930f03905ed4506023)
        Me.clr(__nebf16fe7c400f116de46b932, __ne3e334b9572c1ffaa6f92aee)
        Me.clr(__n373f49926f195fbfd091394b, __n94b6d7efebcc0a9b91c8b7d4)
        Me.clr(__n537587babf76979b6002f99f, __n3e60aa79a49adc360cb6fd1b)
        Me.clr(__ne049042885f55a69bb497828, __nde02a9e3b3e97b411fae5869)
        Me.clr(__nf36a1756634f1e6665ec124d, __n7eb70257593da06f682a3ddd)
        Me.clr(__n323b730f87b4e7cc0948351a, __nc04b5bb1a5b2eb3e9cd48054)
        Me.clr(__nc2af9027bdd4ca217729bb92, __ne0c06eba2f471b2fd8b6b4c8)
        Me.clr(__ne492ba2583428d98c712a540, __n34a6d9e79e0e668b4d0283fa)
        Me.clr(__n29562390b2d654a415390612, __nb733dd90414d2265835f29ce)
        Me.clr(__nf14d0b72b8bd9edd441c881b, __nd5ed949ae07bd0a886af07b6)
        Me.clr(__nc34a0b4e6f1297c63e046fcd, __nea46a36dd6711d4b9757a4a3)
        Me.clr(__n6f8fa5feb9d88713c8bae7c3, __n70b8a1eedb165e0b9517ce29)
        Me.clr(__n6d7b54f0ec7443b5090dc85a, __ne8822f532ae9349b2b5743c4)
        Me.clr(__n13e645db6ab5483ac7a1529f, __n73907589101a7e8ab83178e7)
        Me.clr(__na55d69c8253f3bee6326d2ea, __n9fdded952da6a0b5e0b5caa9)
        Me.clr(__nf2a8f1265933826335a2594c, __nfa3b026410137a2445d8b01e)
        Me.clr(__nc3c2c3dcff3b4badbcd94162, __nac9e61d54eb6967e212c06aa)
        Me.clr(__n10d76ebde09e23d3c615f5d7, __ne1a664df756c35c7ec9b5c83)
        Me.clr(__n564521f665be2c789b876705, __nfd298acc3b6e6831c60e2e0e)
        Me.clr(__n50cff72c8e550546d661ec23, __na12871fee210fb8619291eae)
        Me.clr(__necabcf9456f655b8133caeb0, __n5c6037e17112ad2502ced33a)
        Me.clr(__ned804b775aa34afd5d7e38e5, __n6bfa5bd58e24750ac6e6ff1e)

        Me.cly(__n421dd6c30feb9149b349ae67, __nf038decc242e73ab95e6a7bc, __n2d37035d29adb13da1bc43a5, __nc79b932e1e1da3c0e098e5ad)

        ' Any result above the value of A.j.re(96716) counts as success; anything else is treated
        ' as a failure and the error text in ckr is shown.
        Dim newId As Integer = ckq.Insert(A.dy.vvs, ckr)
        If newId > A.j.re(96716) Then
            ' The new ID is kept in cku before clz and cma run, so that both can see it.
            cku = newId
            clz()
            cma()

            ' The wait window is closed before the message box, so it does not stay on screen
            ' behind the modal dialog.
            ckp.Close()
            Application.DoEvents()
            MessageBox.Show(A.k.sj(244417), A.dy.vvc, CType(A.j.re(96720), MessageBoxButtons), CType(A.j.re(96724), MessageBoxIcon))
        Else
            ckp.Close()
            Application.DoEvents()
            ' Shows the database error text collected in ckr during Insert.
            MessageBox.Show(ckr.DatabaseError, A.dy.vvc, CType(A.j.re(96728), MessageBoxButtons), CType(A.j.re(96732), MessageBoxIcon))
        End If

        ' Cleanup runs on both branches; the wait window was already closed above and is disposed
        ' here.
        ckq = Nothing
        ckp.Dispose()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Date answer. The ID comes from the picker's Tag through A.ea.vxv, and CLng throws if that
    ''' result is not convertible to Long.
    ''' </summary>
    Private Sub clr(ByVal elm As Label, ByVal dtp As DateTimePicker)
        ckq.Data_Form5.ID = CLng(A.ea.vxv(dtp.Tag, A.k.sj(220912)))
        ' When the picker is unchecked, DataInput is not assigned here, so the row carries
        ' whatever Data_Form5 already holds.
        If dtp.Checked Then
            ' The chosen date is stored as the text of the number that UtilHelper.DateToNumber
            ' returns, not as a formatted date.
            ckq.Data_Form5.DataInput = CStr(WebControlCS.UtilHelper.DateToNumber(dtp.Value))
        End If
        ckq.Data_Form5.ElementName = CStr(elm.Tag)
        ckq.Data_Form5.FrmType = cks
        ckq.AddForm5List()
    End Sub
    ''' <summary>
    ''' Yes/no answer: one of two fixed values, depending only on whether this radio button is
    ''' checked.
    ''' </summary>
    Private Sub clr(ByVal elm As Label, ByVal per As RadioButton)
        ckq.Data_Form5.ID = CLng(A.ea.vxv(per.Tag, A.k.sj(220912)))
        If per.Checked Then
            ckq.Data_Form5.DataInput = CStr(A.j.re(96736))
        Else
            ckq.Data_Form5.DataInput = CStr(A.j.re(96740))
        End If
        ckq.Data_Form5.ElementName = CStr(elm.Tag)
        ckq.Data_Form5.FrmType = cks
        ckq.AddForm5List()
    End Sub
    ''' <summary>
    ''' If per is checked, its value wins even when peo is also checked. For example, with per
    ''' unchecked and peo checked, the row gets the second value, and with neither checked it gets
    ''' the third.
    ''' </summary>
    Private Sub clr(ByVal elm As Label, ByVal per As RadioButton, ByVal peo As RadioButton)
        ckq.Data_Form5.ID = CLng(A.ea.vxv(per.Tag, A.k.sj(220912)))
        If per.Checked Then
            ckq.Data_Form5.DataInput = CStr(A.j.re(96744))
        ElseIf peo.Checked Then
            ckq.Data_Form5.DataInput = CStr(A.j.re(96748))
        Else
            ckq.Data_Form5.DataInput = CStr(A.j.re(96752))
        End If
        ckq.Data_Form5.ElementName = CStr(elm.Tag)
        ckq.Data_Form5.FrmType = cks
        ckq.AddForm5List()
    End Sub

    ''' <summary>
    ''' Same pattern as the three-way overload extended to four buttons. Only per's Tag supplies the
    ''' ID, so the other buttons' Tags are never read.
    ''' </summary>
    Private Sub cls(ByVal elm As Label, ByVal per As RadioButton, ByVal peo As RadioButton, ByVal pej As RadioButton, ByVal pet As RadioButton)
        ckq.Data_Form5.ID = CLng(A.ea.vxv(per.Tag, A.k.sj(220912)))
        If per.Checked Then
            ckq.Data_Form5.DataInput = CStr(A.j.re(96756))
        ElseIf peo.Checked Then
            ckq.Data_Form5.DataInput = CStr(A.j.re(96760))
        ElseIf pej.Checked Then
            ckq.Data_Form5.DataInput = CStr(A.j.re(96764))
        ElseIf pet.Checked Then
            ckq.Data_Form5.DataInput = CStr(A.j.re(96768))
        Else
            ckq.Data_Form5.DataInput = CStr(A.j.re(96772))
        End If
        ckq.Data_Form5.ElementName = CStr(elm.Tag)
        ckq.Data_Form5.FrmType = cks
        ckq.AddForm5List()
    End Sub

    ''' <summary>
    ''' Stores the item data of the selected combo entry rather than its display text.
    ''' </summary>
    Private Sub clr(ByVal elm As Label, ByVal ctl As WebControl.WebCombo)
        ckq.Data_Form5.ID = CLng(A.ea.vxv(ctl.Tag, A.k.sj(220912)))
        ' If reading the selected item data throws, the exception is swallowed, DataInput is left
        ' unassigned and the row is still queued.
        Try
            ckq.Data_Form5.DataInput = CStr(ctl.ItemData(ctl.SelectedIndex))
        Catch exp As Exception
        End Try
        ckq.Data_Form5.ElementName = CStr(elm.Tag)
        ckq.Data_Form5.FrmType = cks
        ckq.AddForm5List()
    End Sub
    ''' <summary>
    ''' Same body as the WebCombo overload of clr; it exists under the cls name.
    ''' </summary>
    Private Sub cls(ByVal elm As Label, ByVal ctl As WebControl.WebCombo)
        ckq.Data_Form5.ID = CLng(A.ea.vxv(ctl.Tag, A.k.sj(220912)))
        Try
            ckq.Data_Form5.DataInput = CStr(ctl.ItemData(ctl.SelectedIndex))
        Catch exp As Exception
        End Try
        ckq.Data_Form5.ElementName = CStr(elm.Tag)
        ckq.Data_Form5.FrmType = cks
        ckq.AddForm5List()
    End Sub
    ''' <summary>
    ''' Stores the raw text with no trimming or validation, so an empty box gives an empty string.
    ''' </summary>
    Private Sub clr(ByVal elm As Label, ByVal txt As TextBox)
        ckq.Data_Form5.ID = CLng(A.ea.vxv(txt.Tag, A.k.sj(220912)))
        ckq.Data_Form5.DataInput = txt.Text
        ckq.Data_Form5.ElementName = CStr(elm.Tag)
        ckq.Data_Form5.FrmType = cks
        ckq.AddForm5List()
    End Sub
    ''' <summary>
    ''' Coded amount inside a group: FlagC1 takes the trimmed result of A.ea.aazp on the code, and
    ''' ElementName comes from the GroupBox Tag.
    ''' </summary>
    Private Sub clr(ByVal elm As GroupBox, ByVal txt As TextBox, ByVal code As String)
        ckq.Data_Form5.ID = CLng(A.ea.vxv(txt.Tag, A.k.sj(220912)))
        ckq.Data_Form5.DataInput = txt.Text
        ckq.Data_Form5.FlagC1 = A.ea.aazp(code).Trim
        ckq.Data_Form5.ElementName = CStr(elm.Tag)
        ckq.Data_Form5.FrmType = cks
        ckq.AddForm5List()
    End Sub
    ''' <summary>
    ''' Same as the GroupBox overload, but with the element name taken from a label's Tag.
    ''' </summary>
    Private Sub clr(ByVal elm As Label, ByVal txt As TextBox, ByVal code As String)
        ckq.Data_Form5.ID = CLng(A.ea.vxv(txt.Tag, A.k.sj(220912)))
        ckq.Data_Form5.DataInput = txt.Text
        ckq.Data_Form5.FlagC1 = A.ea.aazp(code).Trim
        ckq.Data_Form5.ElementName = CStr(elm.Tag)
        ckq.Data_Form5.FrmType = cks
        ckq.AddForm5List()
    End Sub
    ''' <summary>
    ''' Builds the single Data_Form5_2 summary row and queues it with AddForm5_2_List instead of
    ''' AddForm5List.
    ''' </summary>
    Private Sub cly(ByVal elm As DateTimePicker, ByVal txt1 As TextBox, ByVal txt2 As TextBox, ByVal elm1 As DateTimePicker)
        ckq.Data_Form5_2.ID = cku
        If __na7f9045547466ec8dd4ae6db.Checked Then
            ckq.Data_Form5_2.DataInput1 = __na7f9045547466ec8dd4ae6db.Text
        ElseIf __n2aebe12132ddb192f4a5160f.Checked Then
            ckq.Data_Form5_2.DataInput1 = __n2aebe12132ddb192f4a5160f.Text
        ElseIf __n6d2bae4fd9f6892ec95bdbc8.Checked Then
            ckq.Data_Form5_2.DataInput1 = __n6d2bae4fd9f6892ec95bdbc8.Text
        ElseIf __n05565904fe65aa6c49626e54.Checked Then
            ckq.Data_Form5_2.DataInput1 = __n05565904fe65aa6c49626e54.Text
        ElseIf __naa885d1d2fc9879a4af1d726.Checked Then
            ckq.Data_Form5_2.DataInput1 = __naa885d1d2fc9879a4af1d726.Text
        End If
        ckq.Data_Form5_2.DataInput2 = __n34d9ef9208d1b26bc3c7c614.Text
        ckq.Data_Form5_2.FrmType = cks
        ckq.Data_Form5_2.FlagN1 = ckt

        ckq.AddForm5_2_List()
    End Sub
    ''' <summary>
    ''' Check-box answer inside a group: one of two fixed values depending on Checked, plus the
    ''' trimmed code in FlagC1 to tell apart the boxes that share one GroupBox Tag.
    ''' </summary>
    Private Sub clr(ByVal elm As GroupBox, ByVal chk As CheckBox, ByVal code As String)
        ckq.Data_Form5.ID = CLng(A.ea.vxv(chk.Tag, A.k.sj(220912)))
        If chk.Checked Then
            ckq.Data_Form5.DataInput = CStr(A.j.re(96776))
        Else
            ckq.Data_Form5.DataInput = CStr(A.j.re(96780))
        End If
        ckq.Data_Form5.FlagC1 = A.ea.aazp(code).Trim
        ckq.Data_Form5.ElementName = CStr(elm.Tag)
        ckq.Data_Form5.FrmType = cks
        ckq.AddForm5List()
    End Sub

End Class
