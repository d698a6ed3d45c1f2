Partial Public Class FORMDPT_3
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs an ordered chain of checks over the form's controls and stops at the first one that
    ''' fails. Each failure follows the same steps: select the tab holding the control, show a modal
    ''' warning, then focus the control. The function returns True when a check failed and False
    ''' only when every check passed, so a caller must treat True as "do not proceed". Checks at the
    ''' same level are an If/ElseIf chain, so their order decides which problem the user sees first.
    ''' </summary>
    Private Function aapn() As Boolean
        ' Assigning 1 to a Boolean gives True. Every failure path leaves it True, and only the
        ' final success branch clears it.
        Dim e As Boolean = 1
        ' Len(Trim(...)) = 0 catches both an empty box and one holding only spaces. The text
        ' itself is not parsed here, so a non-numeric entry passes this check.
        If Len(Trim(n01ba4719c80b6fe911b091a7.Text)) = 0 Then
            ' The tab is switched before the modal MessageBox.Show. Show blocks until OK is
            ' pressed, and Focus runs only afterwards, when the right page is already visible.
            ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
            ' vvc is passed as the caption argument of every warning in this method.
            MessageBox.Show("Ditare, firma corezpondentului bancar nu poate fi null !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            n01ba4719c80b6fe911b091a7.Focus()
        ElseIf n5afca95c7d5190420fa373fe.Checked = False Then
            ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
            MessageBox.Show("Ditare, nu se acceptã luna 01 a perioadei curente !!!", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            n5afca95c7d5190420fa373fe.Focus()
        ElseIf nce175b867a1e88f9a5799858.Checked = False Then
            ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
            MessageBox.Show("Ditare, nu se acceptã anul perioadei curente !!!", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            nce175b867a1e88f9a5799858.Focus()
        Else
            ' Both bounds are filled and used only in the final amount-consistency branch, after
            ' every field they read has been checked as non-blank.
            Dim rismin As Double
            Dim scamin As Double
            ' .Date drops the time of day, so two pickers on the same day never trip this check. A
            ' current-period date (n5afca95c7d5190420fa373fe) a day earlier than the previous-period
            ' date (n39d286a801db89a2f9790778) does trip it, as its message says. This comparison
            ' runs before n39d286a801db89a2f9790778's Checked state is tested, so it uses that
            ' picker's Value even if the picker is unticked.
            If n5afca95c7d5190420fa373fe.Value.Date < n39d286a801db89a2f9790778.Value.Date Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, data perioadei curente nu poate fi mai mica decît data perioadei precedente !!!", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Focus goes to the second picker, not the first, even though both dates take part
                ' in the comparison.
                n39d286a801db89a2f9790778.Focus()
            ElseIf n39d286a801db89a2f9790778.Checked = False Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, nu se acceptã ultima lunã a anului precedent !!!", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                n39d286a801db89a2f9790778.Focus()
            ElseIf Len(Trim(n05565904fe65aa6c49626e54.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, firma agentului bancar nu poate fi null !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                n05565904fe65aa6c49626e54.Focus()
            ElseIf Len(Trim(nab34c342b3b99152861b162b.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                MessageBox.Show("Ditare, completati campul incasari pe total public in perioada !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                nab34c342b3b99152861b162b.Focus()
            ElseIf Len(Trim(nab34c342b3b99152861b162b.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, completati campul incasari pe total public in perioada !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                nab34c342b3b99152861b162b.Focus()
            ElseIf Len(Trim(nae73cbf5ed35a09a919057d9.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, completati campul incasari pe total public la sfarsitul perioadei !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                nae73cbf5ed35a09a919057d9.Focus()
            ElseIf Len(Trim(na8d5dd63fba471ebcb1f3e8f.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, completati campul numarul de acorduri incetate in perioada !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                na8d5dd63fba471ebcb1f3e8f.Focus()
            ElseIf Len(Trim(n0ce3940bebf2b22a5d2108ec.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, completati campul chirie incasata in perioada !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                n0ce3940bebf2b22a5d2108ec.Focus()
            ElseIf Len(Trim(ne52a17ac92fe77c8d553d5a4.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, completati campul com pentru avans incasata in perioada !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ne52a17ac92fe77c8d553d5a4.Focus()
            ElseIf Len(Trim(n9eefa461c6e7babd740914c9.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                MessageBox.Show("Ditare, completati campul dobanda bonificata in perioada !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                n9eefa461c6e7babd740914c9.Focus()
            ElseIf Len(Trim(nb0dc5c381a7c21a3fa9fdc2b.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, completati campul decontari credite ipotecare !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                nb0dc5c381a7c21a3fa9fdc2b.Focus()
            ElseIf Len(Trim(n2d37035d29adb13da1bc43a5.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                MessageBox.Show("Ditare, completati campul venituri conexe din perioada anterioara precedente !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                n2d37035d29adb13da1bc43a5.Focus()
            ElseIf n2d37035d29adb13da1bc43a5.Text > aapo() Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, venituri din perioada anterioara nu poate fi mai mare decit prevederile specificate !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                n2d37035d29adb13da1bc43a5.Focus()
            ElseIf Len(Trim(nf25a3ecbac0116fdbb747757.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, completati campul incasari pentru imprumuturi din buget !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                nf25a3ecbac0116fdbb747757.Focus()
            ElseIf Len(Trim(n690ba5b8a42559f61d848e99.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, completati campul restituiri imprumuturi in perioada specificata !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                n690ba5b8a42559f61d848e99.Focus()
            ElseIf Len(Trim(n2d8a2f07b3508ed650e91220.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, completati campul operatiuni financiare la FGS !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                n2d8a2f07b3508ed650e91220.Focus()
            ElseIf Len(Trim(n332078622e9d44ebffd2e1df.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, completati campul incasari pentru alte operatiuni financiare !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                n332078622e9d44ebffd2e1df.Focus()
            ElseIf Len(Trim(nf5ced90fd1be73a76a863237.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                Dim sm1 As DialogResult
                sm1 = MessageBox.Show("Ditare, completati campul decontari pentru alte operatiuni financiare !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                nf5ced90fd1be73a76a863237.Focus()
            ElseIf Len(Trim(nee3747da99ef96634d147b4b.Text)) = 0 Then
                ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                MessageBox.Show("Ditare, completati campul incasari pentru venituri financiare in perioada !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                nee3747da99ef96634d147b4b.Focus()
            Else
                ' Upper bound: nf25a3ecbac0116fdbb747757 + n2d8a2f07b3508ed650e91220 +
                ' n332078622e9d44ebffd2e1df - nf5ced90fd1be73a76a863237, each read with Val.
                ' Example: 100 + 20 + 10 - 5 gives rismin = 125.
                rismin = Conversion.Val(nf25a3ecbac0116fdbb747757.Text) + Conversion.Val(n2d8a2f07b3508ed650e91220.Text) + Conversion.Val(n332078622e9d44ebffd2e1df.Text) - Conversion.Val(nf5ced90fd1be73a76a863237.Text)
                ' Lower bound: the same sum, except the first term is n690ba5b8a42559f61d848e99.
                ' With that field at 60 and the other numbers as above, scamin = 60 + 20 + 10 - 5
                ' = 85. So an entry of 85 to 125 passes the next test. If the first term here is
                ' larger than in rismin, the lower bound is above the upper one and no value can
                ' pass.
                scamin = Conversion.Val(n690ba5b8a42559f61d848e99.Text) + Conversion.Val(n2d8a2f07b3508ed650e91220.Text) + Conversion.Val(n332078622e9d44ebffd2e1df.Text) - Conversion.Val(nf5ced90fd1be73a76a863237.Text)
                ' The Text is compared directly with a Double, which compiles only with Option
                ' Strict Off. Visual Basic then converts the string to Double, and text that is
                ' not a number raises InvalidCastException here, whereas Val would give 0. With
                ' the bounds above, 130 fails as too high and 80 fails as too low.
                If (nee3747da99ef96634d147b4b.Text > rismin) Or (nee3747da99ef96634d147b4b.Text < scamin) Then
                    ne52d9c508c502347344d8c07.SelectedTab = ne77b9a9ae9e30b0dbdb6f510
                    Dim sm1 As DialogResult
                    sm1 = MessageBox.Show("Ditare, sint nepotriviri de rezultate la veniturile financiare si sumele din categoria de imprumuturi, decontari aferente imprumuturilor si decontari aferente imprumuturilor nerambursate !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    nee3747da99ef96634d147b4b.Focus()
                ElseIf Len(Trim(nab897fbdedfa502b2d839b6a.Text)) = 0 Then
                    ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                    MessageBox.Show("Ditare, completati campul total fond !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    nab897fbdedfa502b2d839b6a.Focus()
                ElseIf Conversion.Val(nee3747da99ef96634d147b4b.Text) < Conversion.Val(nab897fbdedfa502b2d839b6a.Text) Then
                    ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                    Dim sm1 As DialogResult
                    sm1 = MessageBox.Show("Ditare, totalul încasãrilor comisioane etc. nu poate fi mai mare decît suma fond !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    nab897fbdedfa502b2d839b6a.Focus()
                ElseIf Len(Trim(n4a64a107f0cb32536e5bce6c.Text)) = 0 Then
                    ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                    Dim sm1 As DialogResult
                    sm1 = MessageBox.Show("Ditare, completati campul numarul imprumuturi noi in perioada specificata !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    n4a64a107f0cb32536e5bce6c.Focus()
                ElseIf Conversion.Val(nee3747da99ef96634d147b4b.Text) < Conversion.Val(n4a64a107f0cb32536e5bce6c.Text) Then
                    ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                    Dim sm1 As DialogResult
                    sm1 = MessageBox.Show("Ditare, nu se poate introduce numarul de imprumuturi noi, solicitate in perioada specificata, este mai mare decît suma fond !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    n4a64a107f0cb32536e5bce6c.Focus()
                ElseIf Len(Trim(n2f0fd1e89b8de1d57292742e.Text)) = 0 Then
                    ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                    Dim sm1 As DialogResult
                    sm1 = MessageBox.Show("Ditare, completati campul numar imprumuturi aprobate in perioada specificata din cadrul celor solicitate !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    n2f0fd1e89b8de1d57292742e.Focus()
                ElseIf Conversion.Val(nee3747da99ef96634d147b4b.Text) < Conversion.Val(n2f0fd1e89b8de1d57292742e.Text) Then
                    ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                    MessageBox.Show("Ditare, nu se poate introduce numarul de imprumuturi aprobate , este mai mare decît suma fond !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    n2f0fd1e89b8de1d57292742e.Focus()
                ElseIf Len(Trim(n9c85ae29c8bdc4831e0bebe9.Text)) = 0 Then
                    ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                    Dim sm1 As DialogResult
                    sm1 = MessageBox.Show("Ditare, completati campul numar imprumuturi acordate cumulativ in perioada specificata din cadrul celor aprobate !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    n9c85ae29c8bdc4831e0bebe9.Focus()
                ElseIf Conversion.Val(nee3747da99ef96634d147b4b.Text) < Conversion.Val(n9c85ae29c8bdc4831e0bebe9.Text) Then
                    ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                    MessageBox.Show("Ditare, nu se poate introduce numarul de imprumuturi acordate cumulativ , este mai mare decît suma fond !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    n9c85ae29c8bdc4831e0bebe9.Focus()
                ElseIf Len(Trim(n7cb7c4547cf2653590d7a9ac.Text)) = 0 Then
                    ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                    MessageBox.Show("Ditare, completati campul numar de persoane care au primit imprumut in perioada specificata !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    n7cb7c4547cf2653590d7a9ac.Focus()
                ElseIf n7cb7c4547cf2653590d7a9ac.Text < ((Conversion.Val(n2f0fd1e89b8de1d57292742e.Text) + Conversion.Val(n9c85ae29c8bdc4831e0bebe9.Text)) * 12) Then
                    ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                    MessageBox.Show("Ditare, numarul de persoane care au primit imprumut in perioada specificata, trebuie sa fie minim 12 ori sumele aprobate si acordate !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    n7cb7c4547cf2653590d7a9ac.Focus()
                Else
                    ' All-or-nothing group: if any one of these five controls is ticked or holds
                    ' non-space text, all five become required. If none is touched, the whole
                    ' group is skipped. A box holding only spaces does not trigger the group.
                    If (nf9535535516e208e35e9c0e7.Checked = True) Or (n70e34c863b2cd26829ca7eaf.Text.Trim.Length > 0) Or (n57a811f1ed181bb2fd2786c1.Text.Trim.Length > 0) Or (n8cbe9b40a9caad8751f0d148.Checked = True) Or (n5c6037e17112ad2502ced33a.Text.Trim.Length > 0) Then
                        If nf9535535516e208e35e9c0e7.Checked = False Then
                            ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                            Dim sm1 As DialogResult
                            sm1 = MessageBox.Show("Ditare, completati campul data executiei contractului !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            nf9535535516e208e35e9c0e7.Focus()
                            ' Returning here gives True at once and skips everything below,
                            ' including the date comparison and the second group.
                            Return (e)
                        End If
                        ' Unlike the trigger above, this test compares with "" and uses no Trim.
                        ' Once the group is active, a box holding only spaces therefore passes.
                        If n70e34c863b2cd26829ca7eaf.Text = "" Then
                            ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                            Dim sm1 As DialogResult
                            sm1 = MessageBox.Show("Ditare, completati campul descrierea inregistrarii contabile a capitaliz. veniturilor si chelt. aferente prim imprum. acord. sau deb. la buget, aferente chiriilor, com. avans, precum si din diferente de curs inregistrate in perioada specificata !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            n70e34c863b2cd26829ca7eaf.Focus()
                            Return (e)
                        End If
                        If n57a811f1ed181bb2fd2786c1.Text = "" Then
                            ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                            MessageBox.Show("Ditare, completati campul stadiul imprumuturilor solicitante si neacordate in perioada specificata !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            n57a811f1ed181bb2fd2786c1.Focus()
                            Return (e)
                        End If
                        ' The picker tested here is also the left side of the date comparison
                        ' below.
                        If n8cbe9b40a9caad8751f0d148.Checked = False Then
                            ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                            Dim sm1 As DialogResult
                            sm1 = MessageBox.Show("Ditare, completati campul executia raportarii creditelor nerambursate !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            n8cbe9b40a9caad8751f0d148.Focus()
                            Return (e)
                        End If
                        If n5c6037e17112ad2502ced33a.Text = "" Then
                            ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                            Dim sm1 As DialogResult
                            sm1 = MessageBox.Show("Ditare, completati campul descrierea inregistrarii chetuielilor aferente creditelor nerambursate !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            n5c6037e17112ad2502ced33a.Focus()
                            Return (e)
                        End If
                    End If
                    ' This runs whether or not the group above was active, using the pickers'
                    ' Values even if they are unticked. A date in n8cbe9b40a9caad8751f0d148 one
                    ' day earlier than in nf9535535516e208e35e9c0e7 fails; the same day passes.
                    If n8cbe9b40a9caad8751f0d148.Value.Date < nf9535535516e208e35e9c0e7.Value.Date Then
                        ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                        Dim sm1 As DialogResult
                        sm1 = MessageBox.Show("Ditare, data decontarilor a creditelor nerambursate nu trebuie sa fie mai mica decit data perioadei curente !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' Focus goes to nf9535535516e208e35e9c0e7, the right-hand date of the
                        ' comparison.
                        nf9535535516e208e35e9c0e7.Focus()
                    Else
                        ' A second all-or-nothing group with the same rules as the first: one
                        ' ticked picker or any non-space text makes all four controls required.
                        ' Each missing member returns True immediately.
                        If (n4a095b18e3bbcbddb68389e0.Checked = True) Or (nddc33e37775dda87f02e504e.Text.Trim.Length > 0) Or (n60f36778672960a29dea1793.Text.Trim.Length > 0) Or (n6c166939bbd94a6b63f83d11.Text.Trim.Length > 0) Then
                            If n4a095b18e3bbcbddb68389e0.Checked = False Then
                                ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                                MessageBox.Show("Ditare, completati campul data executiei contractului fidejusiune !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                n4a095b18e3bbcbddb68389e0.Focus()
                                Return (e)
                            End If
                            ' As in the first group, the member tests use = "" without Trim, so
                            ' text of only spaces passes once the group is active.
                            If nddc33e37775dda87f02e504e.Text = "" Then
                                ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                                MessageBox.Show("Ditare, completati campul descrierea inregistrarii contabile aferente operatiunii de fidejusiza !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                nddc33e37775dda87f02e504e.Focus()
                                Return (e)
                            End If
                            If n60f36778672960a29dea1793.Text = "" Then
                                ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                                MessageBox.Show("Ditare, completati campul stadiul creditelor solicitante si neacordate pentru credite fidejusiune in perioada specificata !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                n60f36778672960a29dea1793.Focus()
                                Return (e)
                            End If
                            If n6c166939bbd94a6b63f83d11.Text = "" Then
                                ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                                MessageBox.Show("Ditare, completati campul descrierea inregistrarii contabile aferente datoriei BF fidejusiune issued !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                n6c166939bbd94a6b63f83d11.Focus()
                                Return (e)
                            End If
                        End If
                        ' Unlike the grouped controls, this picker is always required. Its test
                        ' runs only after both groups and the date comparison have passed.
                        If n8655173af1ec080de2dae0c6.Checked = False Then
                            ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                            Dim sm1 As DialogResult
                            sm1 = MessageBox.Show("Ditare,completati campul data executiei contractului !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            n8655173af1ec080de2dae0c6.Focus()
                        ElseIf Len(Trim(ncc3b39181a7b3677e834cc35.Text)) = 0 Then
                            ne52d9c508c502347344d8c07.SelectedTab = n67586e98fad27da0b9968bc0
                            Dim sm1 As DialogResult
                            sm1 = MessageBox.Show("Ditare, completati campul fabricatia/produsul si modalitatea de creditare in perioada specificata din cadrul bancii agent si a imprumuturilor consortiale !", vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ncc3b39181a7b3677e834cc35.Focus()
                        Else
                            ' This is the only place the result becomes False. Assigning 0 to a
                            ' Boolean gives False, and the method returns straight away.
                            e = 0
                            Return e
                        End If
                    End If
                End If
            End If
        End If
        Return e


    End Function
End Class
