Partial Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the derived figures of three share capital sections in step with the amounts typed
    ''' into their input boxes. Each handler runs on one input box's TextChanged event. It
    ''' recomputes a section's sum of additions or deductions and its closing balance from the
    ''' current text of every box involved, then writes the results back as text. No running totals
    ''' are kept, so every figure is rebuilt from the boxes on each keystroke and the handlers can
    ''' fire in any order. Text is read with Val, which turns empty or non-numeric text into 0 and
    ''' reads only the leading number.
    ''' </summary>
    Private Sub Section1Addition1_TextChanged(e As Object, i As EventArgs) Handles __n65d0cdc55364cc2d9439ebcf.TextChanged
        ' Sums section one's four addition boxes. A blank box adds 0, so a partly filled section
        ' still gets a total: 200, 50, "" and 10 give 260. The Double result is stored in its
        ' default string form, so a whole sum shows as 260 with no decimals.
        __nca48add3f02da5be26aadd79.Text = Val(__ncc3b39181a7b3677e834cc35.Text) + Val(__nbc5959f43bc6e47175374b67.Text) + Val(__n65d0cdc55364cc2d9439ebcf.Text) + Val(__n0c5490ca2f6d61c2d410e790.Text)
        ' Takes the sum of ten boxes and subtracts the same four-box sum as the line above. That
        ' sum is rebuilt from the input boxes rather than read back from
        ' __nca48add3f02da5be26aadd79, so the two lines give the same result in either order. For
        ' example, ten boxes totalling 1000 with additions of 260 give 740.
        __nb0dc5c381a7c21a3fa9fdc2b.Text = Val(__n2e02f7288d8ba05c1d03e7f5.Text) + Val(__nf700d2c90e33a34b079f7004.Text) + Val(__n86cf384458ee22739ac999ee.Text) + Val(__nd10c8375d0a88efd1bb0fa1a.Text) + Val(__ncde0a477c1bd5d1169068fae.Text) + Val(__n92eba72bd612cf1d4846597b.Text) + Val(__n0dcf836e8c7001d0faf4a4b2.Text) + Val(__n7306c1520838bd3b312946c6.Text) + Val(__nf67213595624d183689a4109.Text) + Val(__n6cd1a1a840a03e7e590161f9.Text) - (Val(__ncc3b39181a7b3677e834cc35.Text) + Val(__nbc5959f43bc6e47175374b67.Text) + Val(__n65d0cdc55364cc2d9439ebcf.Text) + Val(__n0c5490ca2f6d61c2d410e790.Text))

    End Sub
    ''' <summary>
    ''' Runs the same two recalculations as the handler above, triggered by section one's other
    ''' addition box. A change to either formula has to be copied into both handlers, or the figures
    ''' will differ depending on which box was edited last.
    ''' </summary>
    Private Sub Section1Addition2_TextChanged(e As Object, i As EventArgs) Handles __n0c5490ca2f6d61c2d410e790.TextChanged
        __nca48add3f02da5be26aadd79.Text = Val(__ncc3b39181a7b3677e834cc35.Text) + Val(__nbc5959f43bc6e47175374b67.Text) + Val(__n65d0cdc55364cc2d9439ebcf.Text) + Val(__n0c5490ca2f6d61c2d410e790.Text)
        __nb0dc5c381a7c21a3fa9fdc2b.Text = Val(__n2e02f7288d8ba05c1d03e7f5.Text) + Val(__nf700d2c90e33a34b079f7004.Text) + Val(__n86cf384458ee22739ac999ee.Text) + Val(__nd10c8375d0a88efd1bb0fa1a.Text) + Val(__ncde0a477c1bd5d1169068fae.Text) + Val(__n92eba72bd612cf1d4846597b.Text) + Val(__n0dcf836e8c7001d0faf4a4b2.Text) + Val(__n7306c1520838bd3b312946c6.Text) + Val(__nf67213595624d183689a4109.Text) + Val(__n6cd1a1a840a03e7e590161f9.Text) - (Val(__ncc3b39181a7b3677e834cc35.Text) + Val(__nbc5959f43bc6e47175374b67.Text) + Val(__n65d0cdc55364cc2d9439ebcf.Text) + Val(__n0c5490ca2f6d61c2d410e790.Text))

    End Sub
    ''' <summary>
    ''' Each of section two's three addition boxes has its own handler with identical bodies. The
    ''' handler refreshes the additions total and the closing balance but leaves the deductions
    ''' total alone, because that total cannot change when an addition is edited.
    ''' </summary>
    Private Sub Section2Addition1_TextChanged(e As Object, i As EventArgs) Handles __n4b2871da34670fde248604e0.TextChanged
        ' Sums section two's three addition boxes; 20, 5 and "" give 25.
        __n064b59039fc2d97b04d82933.Text = Val(__n4b2871da34670fde248604e0.Text) + Val(__nfd298acc3b6e6831c60e2e0e.Text) + Val(__nf7325fa76ff38c4ed23be2e9.Text)
        ' Computes the closing balance as the opening amount plus the three additions minus the
        ' four deductions. With an opening of 100, additions of 25 and deductions of 10, "abc", 0
        ' and 3, Val reads "abc" as 0, giving 100 + 25 − 13 = 112.
        __n320e5e302b7c4c1bca978524.Text = Val(__n13e645db6ab5483ac7a1529f.Text) + Val(__n4b2871da34670fde248604e0.Text) + Val(__nfd298acc3b6e6831c60e2e0e.Text) + Val(__nf7325fa76ff38c4ed23be2e9.Text) - (Val(__nef408ca4f9423c0a39027166.Text) + Val(__nc58224f42c5ff6ad3a2119c6.Text) + Val(__n4674d5929bf80d90d5d455d3.Text) + Val(__nd6eb61185349af5834ca3f40.Text))
    End Sub
    ''' <summary>
    ''' Works the same way as the first section two addition handler, for the second addition box.
    ''' </summary>
    Private Sub Section2Addition2_TextChanged(e As Object, i As EventArgs) Handles __nfd298acc3b6e6831c60e2e0e.TextChanged
        __n064b59039fc2d97b04d82933.Text = Val(__n4b2871da34670fde248604e0.Text) + Val(__nfd298acc3b6e6831c60e2e0e.Text) + Val(__nf7325fa76ff38c4ed23be2e9.Text)
        __n320e5e302b7c4c1bca978524.Text = Val(__n13e645db6ab5483ac7a1529f.Text) + Val(__n4b2871da34670fde248604e0.Text) + Val(__nfd298acc3b6e6831c60e2e0e.Text) + Val(__nf7325fa76ff38c4ed23be2e9.Text) - (Val(__nef408ca4f9423c0a39027166.Text) + Val(__nc58224f42c5ff6ad3a2119c6.Text) + Val(__n4674d5929bf80d90d5d455d3.Text) + Val(__nd6eb61185349af5834ca3f40.Text))

    End Sub
    ''' <summary>
    ''' Works the same way for the third addition box. The closing formula below must stay identical
    ''' to the one in the other section two handlers.
    ''' </summary>
    Private Sub Section2Addition3_TextChanged(e As Object, i As EventArgs) Handles __nf7325fa76ff38c4ed23be2e9.TextChanged
        __n064b59039fc2d97b04d82933.Text = Val(__n4b2871da34670fde248604e0.Text) + Val(__nfd298acc3b6e6831c60e2e0e.Text) + Val(__nf7325fa76ff38c4ed23be2e9.Text)
        __n320e5e302b7c4c1bca978524.Text = Val(__n13e645db6ab5483ac7a1529f.Text) + Val(__n4b2871da34670fde248604e0.Text) + Val(__nfd298acc3b6e6831c60e2e0e.Text) + Val(__nf7325fa76ff38c4ed23be2e9.Text) - (Val(__nef408ca4f9423c0a39027166.Text) + Val(__nc58224f42c5ff6ad3a2119c6.Text) + Val(__n4674d5929bf80d90d5d455d3.Text) + Val(__nd6eb61185349af5834ca3f40.Text))
    End Sub
    ''' <summary>
    ''' The deduction handlers refresh the deductions total instead of the additions total, then
    ''' recompute the same closing formula, so an edited deduction shows up in both figures.
    ''' </summary>
    Private Sub Section2Deduction1_TextChanged(e As Object, i As EventArgs) Handles __nef408ca4f9423c0a39027166.TextChanged
        ' Sums section two's four deduction boxes; 10, "abc", 0 and 3 give 13. Val stops at the
        ' first character it cannot read, so "1,500" counts as 1, not 1500.
        __n19e3cd7e6f87199d50a61a6f.Text = Val(__nef408ca4f9423c0a39027166.Text) + Val(__nc58224f42c5ff6ad3a2119c6.Text) + Val(__n4674d5929bf80d90d5d455d3.Text) + Val(__nd6eb61185349af5834ca3f40.Text)
        __n320e5e302b7c4c1bca978524.Text = Val(__n13e645db6ab5483ac7a1529f.Text) + Val(__n4b2871da34670fde248604e0.Text) + Val(__nfd298acc3b6e6831c60e2e0e.Text) + Val(__nf7325fa76ff38c4ed23be2e9.Text) - (Val(__nef408ca4f9423c0a39027166.Text) + Val(__nc58224f42c5ff6ad3a2119c6.Text) + Val(__n4674d5929bf80d90d5d455d3.Text) + Val(__nd6eb61185349af5834ca3f40.Text))

    End Sub
    Private Sub Section2Deduction2_TextChanged(e As Object, i As EventArgs) Handles __nc58224f42c5ff6ad3a2119c6.TextChanged
        __n19e3cd7e6f87199d50a61a6f.Text = Val(__nef408ca4f9423c0a39027166.Text) + Val(__nc58224f42c5ff6ad3a2119c6.Text) + Val(__n4674d5929bf80d90d5d455d3.Text) + Val(__nd6eb61185349af5834ca3f40.Text)
        __n320e5e302b7c4c1bca978524.Text = Val(__n13e645db6ab5483ac7a1529f.Text) + Val(__n4b2871da34670fde248604e0.Text) + Val(__nfd298acc3b6e6831c60e2e0e.Text) + Val(__nf7325fa76ff38c4ed23be2e9.Text) - (Val(__nef408ca4f9423c0a39027166.Text) + Val(__nc58224f42c5ff6ad3a2119c6.Text) + Val(__n4674d5929bf80d90d5d455d3.Text) + Val(__nd6eb61185349af5834ca3f40.Text))

    End Sub
    Private Sub Section2Deduction3_TextChanged(e As Object, i As EventArgs) Handles __n4674d5929bf80d90d5d455d3.TextChanged
        __n19e3cd7e6f87199d50a61a6f.Text = Val(__nef408ca4f9423c0a39027166.Text) + Val(__nc58224f42c5ff6ad3a2119c6.Text) + Val(__n4674d5929bf80d90d5d455d3.Text) + Val(__nd6eb61185349af5834ca3f40.Text)
        __n320e5e302b7c4c1bca978524.Text = Val(__n13e645db6ab5483ac7a1529f.Text) + Val(__n4b2871da34670fde248604e0.Text) + Val(__nfd298acc3b6e6831c60e2e0e.Text) + Val(__nf7325fa76ff38c4ed23be2e9.Text) - (Val(__nef408ca4f9423c0a39027166.Text) + Val(__nc58224f42c5ff6ad3a2119c6.Text) + Val(__n4674d5929bf80d90d5d455d3.Text) + Val(__nd6eb61185349af5834ca3f40.Text))
    End Sub
    Private Sub Section2Deduction4_TextChanged(e As Object, i As EventArgs) Handles __nd6eb61185349af5834ca3f40.TextChanged
        __n19e3cd7e6f87199d50a61a6f.Text = Val(__nef408ca4f9423c0a39027166.Text) + Val(__nc58224f42c5ff6ad3a2119c6.Text) + Val(__n4674d5929bf80d90d5d455d3.Text) + Val(__nd6eb61185349af5834ca3f40.Text)
        __n320e5e302b7c4c1bca978524.Text = Val(__n13e645db6ab5483ac7a1529f.Text) + Val(__n4b2871da34670fde248604e0.Text) + Val(__nfd298acc3b6e6831c60e2e0e.Text) + Val(__nf7325fa76ff38c4ed23be2e9.Text) - (Val(__nef408ca4f9423c0a39027166.Text) + Val(__nc58224f42c5ff6ad3a2119c6.Text) + Val(__n4674d5929bf80d90d5d455d3.Text) + Val(__nd6eb61185349af5834ca3f40.Text))
    End Sub
    ''' <summary>
    ''' The opening amount feeds only the closing balance, so this handler leaves both section
    ''' totals untouched.
    ''' </summary>
    Private Sub Section2Opening_TextChanged(e As Object, i As EventArgs) Handles __n13e645db6ab5483ac7a1529f.TextChanged
        __n320e5e302b7c4c1bca978524.Text = Val(__n13e645db6ab5483ac7a1529f.Text) + Val(__n4b2871da34670fde248604e0.Text) + Val(__nfd298acc3b6e6831c60e2e0e.Text) + Val(__nf7325fa76ff38c4ed23be2e9.Text) - (Val(__nef408ca4f9423c0a39027166.Text) + Val(__nc58224f42c5ff6ad3a2119c6.Text) + Val(__n4674d5929bf80d90d5d455d3.Text) + Val(__nd6eb61185349af5834ca3f40.Text))

    End Sub
    ''' <summary>
    ''' Section three follows the same pattern with its own boxes: three additions, four deductions
    ''' and an opening amount held in __n73907589101a7e8ab83178e7.
    ''' </summary>
    Private Sub Section3Addition1_TextChanged(e As Object, i As EventArgs) Handles __nfa3b026410137a2445d8b01e.TextChanged
        __nf2a8f5a7237bff17cfc695b8.Text = Val(__nfa3b026410137a2445d8b01e.Text) + Val(__ne1a664df756c35c7ec9b5c83.Text) + Val(__n6613e3aac3a10d58350a68e3.Text)
        ' The extra parentheses around the additions do not change the result compared with the
        ' other section three handlers. With an opening of 500, additions of 40, 0 and 60, and
        ' deductions of 30, 20, "" and 0, the result is 500 + 100 − 50 = 550.
        __n52ea4c3bb569c1f05997042a.Text = Val(__n73907589101a7e8ab83178e7.Text) + (Val(__nfa3b026410137a2445d8b01e.Text) + Val(__ne1a664df756c35c7ec9b5c83.Text) + Val(__n6613e3aac3a10d58350a68e3.Text)) - (Val(__n39f285e3da4228a7b8b4a901.Text) + Val(__n1627792883c540a7940bb400.Text) + Val(__n7bff368f1e75148da4270692.Text) + Val(__n557c754d26e2667287367a85.Text))

    End Sub
    Private Sub Section3Addition2_TextChanged(e As Object, i As EventArgs) Handles __ne1a664df756c35c7ec9b5c83.TextChanged
        __nf2a8f5a7237bff17cfc695b8.Text = Val(__nfa3b026410137a2445d8b01e.Text) + Val(__ne1a664df756c35c7ec9b5c83.Text) + Val(__n6613e3aac3a10d58350a68e3.Text)
        __n52ea4c3bb569c1f05997042a.Text = Val(__n73907589101a7e8ab83178e7.Text) + Val(__nfa3b026410137a2445d8b01e.Text) + Val(__ne1a664df756c35c7ec9b5c83.Text) + Val(__n6613e3aac3a10d58350a68e3.Text) - (Val(__n39f285e3da4228a7b8b4a901.Text) + Val(__n1627792883c540a7940bb400.Text) + Val(__n7bff368f1e75148da4270692.Text) + Val(__n557c754d26e2667287367a85.Text))

    End Sub
    Private Sub Section3Addition3_TextChanged(e As Object, i As EventArgs) Handles __n6613e3aac3a10d58350a68e3.TextChanged
        __nf2a8f5a7237bff17cfc695b8.Text = Val(__nfa3b026410137a2445d8b01e.Text) + Val(__ne1a664df756c35c7ec9b5c83.Text) + Val(__n6613e3aac3a10d58350a68e3.Text)
        __n52ea4c3bb569c1f05997042a.Text = Val(__n73907589101a7e8ab83178e7.Text) + Val(__nfa3b026410137a2445d8b01e.Text) + Val(__ne1a664df756c35c7ec9b5c83.Text) + Val(__n6613e3aac3a10d58350a68e3.Text) - (Val(__n39f285e3da4228a7b8b4a901.Text) + Val(__n1627792883c540a7940bb400.Text) + Val(__n7bff368f1e75148da4270692.Text) + Val(__n557c754d26e2667287367a85.Text))

    End Sub
    ''' <summary>
    ''' Editing this deduction box refreshes section three's deductions total and its closing
    ''' balance.
    ''' </summary>
    Private Sub Section3Deduction1_TextChanged(e As Object, i As EventArgs) Handles __n39f285e3da4228a7b8b4a901.TextChanged
        ' Sums section three's four deduction boxes; 30, 20, "" and 0 give 50.
        __n42809720add7c9285d851b6b.Text = Val(__n39f285e3da4228a7b8b4a901.Text) + Val(__n1627792883c540a7940bb400.Text) + Val(__n7bff368f1e75148da4270692.Text) + Val(__n557c754d26e2667287367a85.Text)
        ' Uses the same closing formula as section three's addition handlers, so for the same
        ' inputs every handler writes the same closing figure.
        __n52ea4c3bb569c1f05997042a.Text = Val(__n73907589101a7e8ab83178e7.Text) + Val(__nfa3b026410137a2445d8b01e.Text) + Val(__ne1a664df756c35c7ec9b5c83.Text) + Val(__n6613e3aac3a10d58350a68e3.Text) - (Val(__n39f285e3da4228a7b8b4a901.Text) + Val(__n1627792883c540a7940bb400.Text) + Val(__n7bff368f1e75148da4270692.Text) + Val(__n557c754d26e2667287367a85.Text))

    End Sub
End Class
