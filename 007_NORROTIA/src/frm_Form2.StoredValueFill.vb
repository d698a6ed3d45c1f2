Imports System.Windows.Forms
Imports Microsoft.VisualBasic.CompilerServices
Imports WebControl

Partial Public Class frm_Form2
    Inherits System.Windows.Forms.Form

    Private kuf As DataSet
    Private kuh As DataSet
    ''' <summary>
    ''' Source of the stored detail rows. Every filler checks it and its table before selecting, and
    ''' kvg sets it to Nothing after each fill, so a later TextChanged on the watched boxes does
    ''' nothing until it is assigned again.
    ''' </summary>
    Private kuo As DataSet

    ''' <summary>
    ''' Entry point for a fill, raised by TextChanged on two boxes. It runs only when kuo holds the
    ''' detail table and that table's row count passes the guard.
    ''' </summary>
    Private Sub kvg() Handles __n1d862ab0c2c6246bdfa5a7e5.TextChanged, __nd10c8375d0a88efd1bb0fa1a.TextChanged
        If kuo IsNot Nothing Then

            If kuo.Tables(A.k.sj(594366)) IsNot Nothing Then
                If kuo.Tables(A.k.sj(594366)).Rows.Count > A.j.re(352668) Then


                    ' kvh runs first, so the controls it fills already hold their stored values
                    ' when kvi and kvj run.
                    kvh()
                    kvi()
                    kvj()
                End If
            End If
        End If
        ' This sits outside the Ifs, so kuo is released even when the table is missing or the
        ' count guard fails. Each assignment of kuo therefore gives at most one fill.
        kuo = Nothing
    End Sub

    ''' <summary>
    ''' Copies the stored rows into the screen controls. Each call pairs a label, whose Tag supplies
    ''' the row key, with a control to fill. The compiler picks the overload from the control's
    ''' declared type: date picker, text box, check box, radio pair or combo.
    ''' </summary>
    Private Sub kvh() Handles __n7ca19a2994e0f667ba5e504e.TextChanged, __n39d286a801db89a2f9790778.TextChanged
        If kuo IsNot Nothing Then
            If kuo.Tables(A.k.sj(594366)) IsNot Nothing Then
                If kuo.Tables(A.k.sj(594366)).Rows.Count > A.j.re(352672) Then

                    ' With two arguments, kux resolves to the DateTimePicker or the plain TextBox
                    ' overload, depending on the declared type of the second control.
                    kux(__n14c85afd45ee6028313acea4, __nf0f639189843668f480629df)
                    kux(__na8d5dd63fba471ebcb1f3e8f, __n9eefa461c6e7babd740914c9)
                    kux(__na8e774a529ecac8cd402f402, __n453c5964ad7110b8e05e51d3)

                    ' One stored value decides which of the two radio buttons is checked.
                    kuw(__n52b8ce9529783f5de541b487, __ncbc2e44043c8b5adad4fc1a9, __n3b1b07a15d2ef91320f5ba77)

                    ' These calls share one label, so its Tag is the common key. Each fixed suffix
                    ' selects a different row, which lets one key fill several check boxes or text
                    ' boxes.
                    kux(__n047da525b8931691a621d885, __n0b2971bb3cda0c3dbef0deb1, A.k.sj(593020))
                    kux(__n047da525b8931691a621d885, __n53bd9133146631a2a2a89188, A.k.sj(593045))
                    kux(__n047da525b8931691a621d885, __n9385514d971afeefb74d9e1a, A.k.sj(593052))
                    kux(__n047da525b8931691a621d885, __nc42522128b49193de8cd45d8, A.k.sj(593059))
                    kux(__n047da525b8931691a621d885, __n4c989e7b0bdd8d9c81d6e18d, A.k.sj(220498))
                    kux(__n047da525b8931691a621d885, __n2bc88c94aea0ca2beb655111, A.k.sj(593066))
                    kux(__n047da525b8931691a621d885, __n8553b42f632bfb7fa1f436ce, A.k.sj(593079))
                    kux(__n047da525b8931691a621d885, __n57bfd1cb0adda3d94315053f, A.k.sj(593094))
                    kux(__n047da525b8931691a621d885, __nab2491c3b754d3ba49e93fb0, A.k.sj(593107))
                    kux(__n047da525b8931691a621d885, __nd8f7d74ec3a8f99d48818dd8, A.k.sj(593120))
                    kux(__n047da525b8931691a621d885, __nbea0b72e71bfe7f15a88c253, A.k.sj(593133))
                    kux(__n047da525b8931691a621d885, __n6e708a45221ae89ebdacccf4, A.k.sj(593148))

                    ' The three combo fillers differ only in how the value becomes text: kuz goes
                    ' through the kuf lookup, kuy through the kuh lookup, and kva uses the value
                    ' as stored.
                    kuz(__n47f844a39ac23142445523cb, __nf700d2c90e33a34b079f7004)
                    kuy(__n218dce40be32f613cff79013, __n49958ca2e72a5dc877c0fa9f)
                    kva(__na37473f76d4814e67eb34285, __n4e399d0536e9eb556ea05e7c)

                    kux(__na7f9045547466ec8dd4ae6db, __n0c5490ca2f6d61c2d410e790)
                    kux(__n05565904fe65aa6c49626e54, __nae73cbf5ed35a09a919057d9)
                    kux(__nab34c342b3b99152861b162b, __nb4cc09a903fa62a167ff8ad0)
                    kux(__ne52a17ac92fe77c8d553d5a4, __n0ce3940bebf2b22a5d2108ec)

                    kux(__n1d2e36c0b4cdd850e7b387b3, __n56b0b5c83946730ecf5ab1ec, A.k.sj(593161))
                    kux(__n1d2e36c0b4cdd850e7b387b3, __n5afca95c7d5190420fa373fe, A.k.sj(593194))
                    kux(__n1d2e36c0b4cdd850e7b387b3, __n39d286a801db89a2f9790778, A.k.sj(593225))
                    kux(__n1d2e36c0b4cdd850e7b387b3, __nce175b867a1e88f9a5799858, A.k.sj(593258))

                    kux(__nee3747da99ef96634d147b4b, __n2ecc640698d4b261e06ed01d, A.k.sj(593289))
                    kux(__nee3747da99ef96634d147b4b, __nf36a1756634f1e6665ec124d, A.k.sj(593328))
                    kux(__nee3747da99ef96634d147b4b, __n7ca19a2994e0f667ba5e504e, A.k.sj(593365))
                    kux(__nee3747da99ef96634d147b4b, __n8cbe9b40a9caad8751f0d148, A.k.sj(593404))

                    kux(__nd388221116240aed3ee378a5, __ncc3b39181a7b3677e834cc35, A.k.sj(593447))
                    kux(__nd388221116240aed3ee378a5, __nd10c8375d0a88efd1bb0fa1a, A.k.sj(593486))
                    kux(__nd388221116240aed3ee378a5, __n6c166939bbd94a6b63f83d11, A.k.sj(593523))
                    kux(__nd388221116240aed3ee378a5, __n6cd1a1a840a03e7e590161f9, A.k.sj(593562))

                    kux(__nbe6554d953b60391e44550af, __n7991e5727f4e5f4d6d8e679e, A.k.sj(593605))
                    kux(__nbe6554d953b60391e44550af, __nd41ab920863795a707bd1797, A.k.sj(593642))
                    kux(__nbe6554d953b60391e44550af, __n9fb9d223021739797a567e44, A.k.sj(593677))
                    kux(__nbe6554d953b60391e44550af, __nfbc5bc32805d29f815000497, A.k.sj(593714))

                    kux(__n5ed9f33e4b004682e03bed14, __n678feb3f747a2d2f550e9442, A.k.sj(593755))
                    kux(__n5ed9f33e4b004682e03bed14, __n4a35ad75f928b2364bae7003, A.k.sj(593798))
                    kux(__n5ed9f33e4b004682e03bed14, __n2fa1b377bf67309f65e5e7bc, A.k.sj(593839))
                    kux(__n5ed9f33e4b004682e03bed14, __n67df21b268fabeed13b2f2e4, A.k.sj(593882))

                    kux(__n167fa3bd837a7c1db48f1fdd, __n97593e9d571686f39790eeee, A.k.sj(593929))
                    kux(__n167fa3bd837a7c1db48f1fdd, __n1d862ab0c2c6246bdfa5a7e5, A.k.sj(593972))
                    kux(__n167fa3bd837a7c1db48f1fdd, __na7c8b8d447cd4c99415c906a, A.k.sj(594013))
                    kux(__n167fa3bd837a7c1db48f1fdd, __na5d1bfc41f7c667e3904d7c6, A.k.sj(594056))

                    kux(__nbc5959f43bc6e47175374b67, __n7f5465b4bea12e7c94f8ff2e)
                    kux(__n9c85ae29c8bdc4831e0bebe9, __n2d8a2f07b3508ed650e91220)

                    kux(__ncde0a477c1bd5d1169068fae, __n9429193a40303966886d9f1d, A.k.sj(594103))
                    kux(__ncde0a477c1bd5d1169068fae, __n92eba72bd612cf1d4846597b, A.k.sj(594126))
                    kux(__ncde0a477c1bd5d1169068fae, __n60f36778672960a29dea1793, A.k.sj(594147))
                    kux(__ncde0a477c1bd5d1169068fae, __nabaf3907d9d8ae0f0abff3e5, A.k.sj(594170))

                    kux(__nba2aef4e8af127c8f0356848, __n3c71c1a61228bd976f7a3e0f, A.k.sj(594197))
                    kux(__nba2aef4e8af127c8f0356848, __n27e585329a694b76ebd58676, A.k.sj(594218))
                    kux(__nba2aef4e8af127c8f0356848, __n97eafe52c20479ce5d2e4479, A.k.sj(594239))

                    kux(__n67399f7b7b578ddfb367d6e7, __nf67213595624d183689a4109, A.k.sj(594260))

                    kux(__n7a4f21b2c6b9c69afb76b227, __n131cb2a662cfa434ccfd981f, A.k.sj(594291))
                    kux(__n7a4f21b2c6b9c69afb76b227, __n9b0d9ea2b13953454052944b, A.k.sj(594316))
                    kux(__n7a4f21b2c6b9c69afb76b227, __n37bb3b15f28a17babc239305, A.k.sj(594341))

                    kux(__ncf13d96a83a46484f881f389, __n83cc0c779806c41457a9e876)

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Date filler. The matched row's value column either sets only the Checked state or is turned
    ''' into a date through a late-bound helper call.
    ''' </summary>
    Private Sub kux(ByVal lbl As Label, ByVal picker As DateTimePicker)
        If kuo IsNot Nothing Then
            If kuo.Tables(A.k.sj(594366)) IsNot Nothing Then
                ' The filter is the label's Tag joined as text between two fixed pieces. Every
                ' single-key filler builds this same filter shape, so the label's Tag must already
                ' be set.
                Dim rows() As DataRow = kuo.Tables(A.k.sj(594366)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If rows.Length > A.j.re(352676) Then
                    ' When the value converts to one fixed code, Checked is set from a fixed flag
                    ' and Value is left as it was. Any other value is turned into a date.
                    If A.ea.vxv(rows(A.j.re(352680)).Item(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(352684) Then
                        picker.Checked = A.j.re(352692) <> 0
                        picker.Tag = A.ea.vxv(rows(A.j.re(352696)).Item(A.k.sj(220813)), A.k.sj(220912))
                    Else
                        picker.Checked = A.j.re(352700) <> 0
                        ' A shared method of WebControlCS.UtilHelper is called by name through
                        ' late binding. Passing Nothing as the instance together with the type
                        ' makes LateGet look up a shared member.
                        Dim methodName As String = A.k.sj(245175)
                        Dim args As Object() = New Object(A.j.re(352704) - 1) {}
                        Dim argIndex As Integer = A.j.re(352708)
                        Dim rowIndex As Integer = A.j.re(352712)
                        Dim columnName As String = A.k.sj(245156)
                        args(argIndex) = rows(rowIndex).Item(columnName)
                        ' There is one copy-back flag per argument. After the call, LateGet leaves
                        ' the flag set only if the method took that argument ByRef.
                        Dim copyBack As Boolean() = New Boolean(A.j.re(352716) - 1) {}
                        copyBack(A.j.re(352720)) = A.j.re(352724) <> 0
                        Dim result As Object = NewLateBinding.LateGet(Nothing, GetType(WebControlCS.UtilHelper), methodName, args, Nothing, Nothing, copyBack)
                        ' When the argument was ByRef, whatever the method wrote into it is stored
                        ' back into the row's value column, so the DataSet row itself can change
                        ' during a fill.
                        If copyBack(A.j.re(352728)) Then
                            rows(rowIndex).Item(columnName) = args(A.j.re(352732))
                        End If
                        ' CDate throws InvalidCastException when the helper's result is not
                        ' convertible to a date. Nothing here catches it, so it leaves kvh
                        ' uncaught.
                        picker.Value = CDate(result)
                        picker.Tag = A.ea.vxv(rows(A.j.re(352736)).Item(A.k.sj(220813)), A.k.sj(220912))
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Radio-pair filler. The value is compared with two fixed codes, one per button.
    ''' </summary>
    Private Sub kuw(ByVal lbl As Label, ByVal firstOption As RadioButton, ByVal secondOption As RadioButton)
        If kuo IsNot Nothing Then
            If kuo.Tables(A.k.sj(594366)) IsNot Nothing Then
                Dim rows() As DataRow = kuo.Tables(A.k.sj(594366)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If rows.Length > A.j.re(352740) Then
                    ' A value matching neither code leaves both buttons as they were.
                    If A.ea.vxv(rows(A.j.re(352744)).Item(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(352748) Then
                        firstOption.Checked = A.j.re(352756) <> 0
                    ElseIf A.ea.vxv(rows(A.j.re(352760)).Item(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(352764) Then
                        secondOption.Checked = A.j.re(352772) <> 0
                    End If
                    ' The row's Tag column is stored only on the first button, whichever button
                    ' was checked.
                    firstOption.Tag = A.ea.vxv(rows(A.j.re(352776)).Item(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Check-box filler for keys that carry a suffix. The filter adds a fixed separator and the
    ''' suffix after the label's Tag, so label plus suffix select one row.
    ''' </summary>
    Private Sub kux(ByVal lbl As Label, ByVal check As CheckBox, ByVal fieldSuffix As String)
        If kuo IsNot Nothing Then
            If kuo.Tables(A.k.sj(594366)) IsNot Nothing Then
                Dim rows() As DataRow = kuo.Tables(A.k.sj(594366)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(340432) & fieldSuffix & A.k.sj(3113))
                If rows.Length > A.j.re(352780) Then
                    ' The value is compared with two fixed codes, each giving a fixed Checked
                    ' state. Other values leave Checked untouched, but the Tag below is still
                    ' written.
                    If A.ea.vxv(rows(A.j.re(352784)).Item(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(352788) Then
                        check.Checked = A.j.re(352796) <> 0
                    ElseIf A.ea.vxv(rows(A.j.re(352800)).Item(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(352804) Then
                        check.Checked = A.j.re(352812) <> 0
                    End If
                    check.Tag = A.ea.vxv(rows(A.j.re(352816)).Item(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Combo filler whose stored value is a numeric id, shown as the text that kux(Integer) finds
    ''' in kuh.
    ''' </summary>
    Private Sub kuy(ByVal lbl As Label, ByVal combo As WebCombo)
        If kuo IsNot Nothing Then
            If kuo.Tables(A.k.sj(594366)) IsNot Nothing Then
                Dim rows() As DataRow = kuo.Tables(A.k.sj(594366)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If rows.Length > A.j.re(352820) Then
                    ' CInt throws if the converted value is not numeric. An id with no match in
                    ' kuh gives an empty combo text.
                    combo.Text = kux(CInt(A.ea.vxv(rows(A.j.re(352824)).Item(A.k.sj(245156)), A.k.sj(220912))))
                    combo.Tag = A.ea.vxv(rows(A.j.re(352828)).Item(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as kuy, but the id is turned into text through aarx and the kuf table.
    ''' </summary>
    Private Sub kuz(ByVal lbl As Label, ByVal combo As WebCombo)
        If kuo IsNot Nothing Then
            If kuo.Tables(A.k.sj(594366)) IsNot Nothing Then
                Dim rows() As DataRow = kuo.Tables(A.k.sj(594366)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If rows.Length > A.j.re(352832) Then
                    combo.Text = aarx(CInt(A.ea.vxv(rows(A.j.re(352836)).Item(A.k.sj(245156)), A.k.sj(220912))))
                    combo.Tag = A.ea.vxv(rows(A.j.re(352840)).Item(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up a numeric id in a kuf table. Three string columns of the matched row are passed to
    ''' the three-string kuw, whose result becomes the display text.
    ''' </summary>
    Private Function aarx(ByVal pID_NazioneAPP As Integer) As String
        Dim aarxs As String = ""
        If kuf IsNot Nothing Then
            If kuf.Tables(A.k.sj(244031)) IsNot Nothing Then

                ' The integer is appended to a fixed filter prefix. For example, an id of 380
                ' gives the prefix followed by "380".
                Dim dr() As DataRow = kuf.Tables(A.k.sj(244031)).Select(A.k.sj(245231) & pID_NazioneAPP)
                If dr.Length > A.j.re(352844) Then
                    aarxs = kuw(CStr(A.ea.vxv(dr(A.j.re(352848)).Item(A.k.sj(244054)), A.k.sj(244065))), CStr(A.ea.vxv(dr(A.j.re(352852)).Item(A.k.sj(244068)), A.k.sj(244065))), CStr(A.ea.vxv(dr(A.j.re(352856)).Item(A.k.sj(244079)), A.k.sj(244065))))
                End If
            End If
        End If
        ' Returns an empty string when kuf, its table or a matching row is missing.
        Return aarxs
    End Function

    ''' <summary>
    ''' Looks up a numeric id in a kuh table and returns one column of the match as text through
    ''' A.ea.aazp. It returns an empty string on any miss.
    ''' </summary>
    Private Function kux(ByVal pID_NazioneAPP As Integer) As String
        Dim kuxs As String = ""
        If kuh IsNot Nothing Then
            If kuh.Tables(A.k.sj(267321)) IsNot Nothing Then

                Dim dr() As DataRow = kuh.Tables(A.k.sj(267321)).Select(A.k.sj(245231) & pID_NazioneAPP)
                If dr.Length > A.j.re(352860) Then
                    kuxs = A.ea.aazp(dr(A.j.re(352864)).Item(A.k.sj(267356)))
                End If
            End If
        End If
        Return kuxs
    End Function

    ''' <summary>
    ''' Combo filler that shows the stored value as text with no lookup.
    ''' </summary>
    Private Sub kva(ByVal lbl As Label, ByVal combo As WebCombo)
        If kuo IsNot Nothing Then
            If kuo.Tables(A.k.sj(594366)) IsNot Nothing Then
                Dim rows() As DataRow = kuo.Tables(A.k.sj(594366)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If rows.Length > A.j.re(352868) Then
                    ' Here the value is converted with a different A.ea.vxv argument than in the
                    ' other fillers before CStr, and nothing compares it with a code.
                    combo.Text = CStr(A.ea.vxv(rows(A.j.re(352872)).Item(A.k.sj(245156)), A.k.sj(244065)))
                    combo.Tag = A.ea.vxv(rows(A.j.re(352876)).Item(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Text-box filler for a single key. The matched row's value becomes the box's text.
    ''' </summary>
    Private Sub kux(ByVal lbl As Label, ByVal box As TextBox)
        If kuo IsNot Nothing Then
            If kuo.Tables(A.k.sj(594366)) IsNot Nothing Then
                Dim rows() As DataRow = kuo.Tables(A.k.sj(594366)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If rows.Length > A.j.re(352880) Then
                    ' Spaces at both ends of the stored text are removed, so "  ABC " is shown as
                    ' "ABC".
                    box.Text = A.ea.aazp(rows(A.j.re(352884)).Item(A.k.sj(245156))).Trim()
                    box.Tag = A.ea.vxv(rows(A.j.re(352888)).Item(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Text-box filler for keys with a suffix. It uses the same filter shape as the suffixed
    ''' check-box filler, so label Tag plus suffix pick one row.
    ''' </summary>
    Private Sub kux(ByVal lbl As Label, ByVal box As TextBox, ByVal fieldSuffix As String)
        If kuo IsNot Nothing Then
            If kuo.Tables(A.k.sj(594366)) IsNot Nothing Then
                Dim rows() As DataRow = kuo.Tables(A.k.sj(594366)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(340432) & fieldSuffix & A.k.sj(3113))
                If rows.Length > A.j.re(352892) Then
                    box.Text = A.ea.aazp(rows(A.j.re(352896)).Item(A.k.sj(245156))).Trim()
                    ' As in every filler, the row's Tag column is recorded on the control's Tag
                    ' after the value is placed.
                    box.Tag = A.ea.vxv(rows(A.j.re(352900)).Item(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub

End Class
