' More members frm_Form8 uses and no piece declares, written from their callers.
' Controls the restore code (dgu/dgv/dgt) reads are created with the form and not placed on it: the first
' argument of each restore call is the Label whose Tag holds the filter, check boxes and radio pairs are
' typed by the call they go to, and a second argument that can be a picker or a combo stays Object.
Partial Public Class frm_Form8
    Friend __n05565904fe65aa6c49626e54 As Object
    Friend __n064b59039fc2d97b04d82933 As New Label
    Friend __n089d70f819696ba295dc0635 As New Label
    Friend __n10d76ebde09e23d3c615f5d7 As New CheckBox
    Friend __n13e645db6ab5483ac7a1529f As New CheckBox
    Friend __n1e2eadba7fb98449151906ce As Object
    Friend __n2d8a2f07b3508ed650e91220 As Object
    Friend __n2fa1b377bf67309f65e5e7bc As New RadioButton
    Friend __n323b730f87b4e7cc0948351a As New Label
    Friend __n34a6225b83a638ed08f01ecd As New Label
    Friend __n34a6d9e79e0e668b4d0283fa As Object
    Friend __n37ef2f6b62faeeb64a7c0f51 As Object
    Friend __n421dd6c30feb9149b349ae67 As New Label
    Friend __n564521f665be2c789b876705 As New CheckBox
    Friend __n5ea6d85d0fbe5fe428c0ac09 As Object
    Friend __n5ed9f33e4b004682e03bed14 As New Label
    Friend __n662bb6846ad57116d123d130 As Object
    Friend __n67df21b268fabeed13b2f2e4 As New RadioButton
    Friend __n6bfa5bd58e24750ac6e6ff1e As Object
    Friend __n6c166939bbd94a6b63f83d11 As Object
    Friend __n6cd1a1a840a03e7e590161f9 As New Label
    Friend __n6e708a45221ae89ebdacccf4 As New Label
    Friend __n6f6fd8e92a9e76e81324d5db As New Label
    Friend __n6f8fa5feb9d88713c8bae7c3 As New Label
    Friend __n7991e5727f4e5f4d6d8e679e As Object
    Friend __n80416d354a8d496f8fa74c5b As Object
    Friend __n8553b42f632bfb7fa1f436ce As New Label
    Friend __n8cbe9b40a9caad8751f0d148 As New Label
    Friend __n9bc23741223ce09509d6bc0f As New RadioButton
    Friend __n9c85ae29c8bdc4831e0bebe9 As New Label
    Friend __n9fb9d223021739797a567e44 As New Label
    Friend __na55d69c8253f3bee6326d2ea As New CheckBox
    Friend __na768f894220cdae2ac798d95 As Object
    Friend __na7f9045547466ec8dd4ae6db As New Label
    Friend __na8d5dd63fba471ebcb1f3e8f As Object
    Friend __naa885d1d2fc9879a4af1d726 As Object
    Friend __naa891924644baa2b5f8d6179 As Object
    Friend __nab2491c3b754d3ba49e93fb0 As Object
    Friend __nab34c342b3b99152861b162b As Object
    Friend __nae73cbf5ed35a09a919057d9 As New Label
    Friend __nb8bb74ad7ace7895f89696e6 As Object
    Friend __nc2af9027bdd4ca217729bb92 As New Label
    Friend __nc3c2c3dcff3b4badbcd94162 As New CheckBox
    Friend __nc745bff5807b8395268c224c As Object
    Friend __nca6c6588fa01171b20074034 As Object
    Friend __ncc3b39181a7b3677e834cc35 As Object
    Friend __nce43ee4403938454977cd110 As New Label
    Friend __nd10c8375d0a88efd1bb0fa1a As New Label
    Friend __nd388221116240aed3ee378a5 As Object
    Friend __nd68f7bf845d67f3870c38017 As Object
    Friend __ne36943f76016107417e1f078 As Object
    Friend __ne492ba2583428d98c712a540 As Object
    Friend __ne8822f532ae9349b2b5743c4 As New CheckBox
    Friend __ned804b775aa34afd5d7e38e5 As Object
    Friend __nf0f639189843668f480629df As Object
    Friend __nf2a8f1265933826335a2594c As New CheckBox
    Friend __nf2a8f5a7237bff17cfc695b8 As New Label
    Friend __nf36a1756634f1e6665ec124d As Object
    Friend __nf54b6bd467e5893e66a69e5e As Object
    Friend __nfbc5bc32805d29f815000497 As Object
    Friend __nfdd13a0e89ad611dd149566d As New Label
    Friend TextBox8 As New TextBox
    Friend TextBox18 As New TextBox
    Friend TextBox19 As New TextBox
    Friend TextBox21 As New TextBox
    Friend TextBox23 As New TextBox
    Friend TextBox27 As New TextBox
    Friend TextBox28 As New TextBox
    Friend TextBox29 As New TextBox
    Friend TextBox30 As New TextBox

    ''' <summary>Fills the title and company pickers of the signatory part.</summary>
    Private NotInheritable Class ComboLoader
        ' The title list is a value the code hides: the picker is only emptied.
        Public Shared Sub LoadTitle(ByVal target As Object)
            Dim cmb As ComboBox = TryCast(target, ComboBox)
            If cmb IsNot Nothing Then cmb.Items.Clear()
        End Sub
        ' No table of the program lists the companies for this picker: it is only emptied.
        Public Shared Sub LoadCompany(ByVal target As Object)
            Dim cmb As ComboBox = TryCast(target, ComboBox)
            If cmb IsNot Nothing Then cmb.Items.Clear()
        End Sub
    End Class

    Private Sub save_data()
        ' The form's answers are stored by the Insert before it; nothing more is saved here.
    End Sub

    ''' <summary>
    ''' Restores one text box, as the date and combo overloads do: the first row matching the
    ''' label's Tag gives the text, and the raw value is kept in Tag.
    ''' </summary>
    Private Sub dgu(ByVal lbl As Label, ByVal txt As TextBox)
        If Not dgg Is Nothing Then
            If Not dgg.Tables("T_FILL_RPT") Is Nothing Then
                Dim rows As DataRow() = dgg.Tables("T_FILL_RPT").Select("" & lbl.Tag & "")
                If rows.Length > 0 Then
                    txt.Text = NullToString(rows(0)(""))
                    txt.Tag = NullToValue(rows(0)(""), "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores one answer whose control type the pieces do not fix: it goes to the overload for the
    ''' control it is at run time (picker, combo or text box); any other control is left alone.
    ''' </summary>
    Private Sub dgu(ByVal lbl As Label, ByVal ctl As Object)
        If TypeOf ctl Is DateTimePicker Then
            dgu(lbl, DirectCast(ctl, DateTimePicker))
        ElseIf TypeOf ctl Is WebControl.WebCombo Then
            dgu(lbl, DirectCast(ctl, WebControl.WebCombo))
        ElseIf TypeOf ctl Is TextBox Then
            dgu(lbl, DirectCast(ctl, TextBox))
        End If
    End Sub

    ''' <summary>The three-argument restore call of dhj: no overload shows what it fills, so it restores nothing.</summary>
    Private Sub dgu(ByVal lbl As Label, ByVal first As Object, ByVal second As Object)
    End Sub
End Class
